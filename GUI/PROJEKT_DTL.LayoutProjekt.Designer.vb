Partial Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Auswahl")
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Bearbeiten")
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Projektbild" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(zuordnen mit Doppelklick)", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        CType(Me.txtPJwbffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJland3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJzahlplan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJnabzvst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJsteuertyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJuserPF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJuserPF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJrekreis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJletztrenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJmandant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJmailref, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJsachb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJuserfibu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJuserZF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJuserMNG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJkvkreg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJuserZF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJland2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJuserfibu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJwcd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJwbfmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJustproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJwbf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtPJprojektnrMng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DOKVL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJprojektnrDok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.txtPJmailQR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdirCQR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdirCloud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePortal.SuspendLayout()
        CType(Me.txtWWgeob, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWlink2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWhnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWlift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWlink1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        CType(Me.txtPJplzA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJortA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWstrasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWgeol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWvkcp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWvktg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext3a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext1a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWvktopz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.txtPJhwbklasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJhwbwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext4a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext5a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtPJfoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJprsperre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJvbkbmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJmandantNEU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJvbkSF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJvbkEN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJvbkAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJlogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJhabenzins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJbauzeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdokRE0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdokRE8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdokRE6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdokRE5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdokRE2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdokRE4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdokRE3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdokRE7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJdokRE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJzfdokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJwvdokument2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJwvdokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJvvdokument2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJvvdokument1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJbefestflaeche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJnetflwohnen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJnetflbuero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJnetflgeschaeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJnetflgesamt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJfllagerkeller, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJfltiefgarage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJflallgemeinbereiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPageWohnen
        '
        Me.TabPageWohnen.Controls.Add(Me.Baulos_LST_BLprojektnr1)
        Me.TabPageWohnen.Location = New System.Drawing.Point(1, 20)
        Me.TabPageWohnen.Name = "TabPageWohnen"
        Me.TabPageWohnen.Size = New System.Drawing.Size(319, 273)
        '
        'Baulos_LST_BLprojektnr1
        '
        Me.Baulos_LST_BLprojektnr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Baulos_LST_BLprojektnr1.AutoScroll = True
        Me.Baulos_LST_BLprojektnr1.BackColor = System.Drawing.Color.White
        Me.Baulos_LST_BLprojektnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Baulos_LST_BLprojektnr1.Location = New System.Drawing.Point(3, 3)
        Me.Baulos_LST_BLprojektnr1.Name = "Baulos_LST_BLprojektnr1"
        Me.Baulos_LST_BLprojektnr1.Size = New System.Drawing.Size(323, 267)
        Me.Baulos_LST_BLprojektnr1.TabIndex = 21
        '
        'ec_bereich
        '
        Me.ec_bereich.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ec_bereich.AutoSize = False
        Me.ec_bereich.DisplayMember = ""
        Me.ec_bereich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        ValueListItem26.DataValue = "KV1"
        ValueListItem26.DisplayText = "Kaufvertrag Konsument"
        ValueListItem27.DataValue = "KV2"
        ValueListItem27.DisplayText = "Kaufvertrag Anleger"
        ValueListItem28.DataValue = "KV3"
        ValueListItem28.DisplayText = "Kaufvertrag Anleger brutto"
        ValueListItem36.DataValue = "KSW"
        ValueListItem36.DisplayText = "Kaufvertrag Sonderwunsch"
        ValueListItem37.DataValue = "RES"
        ValueListItem37.DisplayText = "Reservierung"
        ValueListItem38.DataValue = "Leer"
        ValueListItem38.DisplayText = "—————————————"
        ValueListItem39.DataValue = "RE0"
        ValueListItem39.DisplayText = "Anzahlung"
        ValueListItem34.DataValue = "RE1"
        ValueListItem34.DisplayText = "Zahlungsanforderung"
        ValueListItem33.DataValue = "RE7"
        ValueListItem33.DisplayText = "Abruf Bankgarantie"
        ValueListItem32.DataValue = "RE3"
        ValueListItem32.DisplayText = "Rechnung (Mehrpreise)"
        ValueListItem29.DataValue = "RE4"
        ValueListItem29.DisplayText = "Gutschrift (Minderpreise)"
        ValueListItem30.DataValue = "RE2"
        ValueListItem30.DisplayText = "Rechnungsbeleg"
        ValueListItem31.DataValue = "RE8"
        ValueListItem31.DisplayText = "Sofortrechnung"
        ValueListItem35.DataValue = "RZ1"
        ValueListItem35.DisplayText = "Gebührenrechnung"
        ValueListItem3.DataValue = "RZ2"
        ValueListItem3.DisplayText = "Teilrechnung"
        ValueListItem4.DataValue = "RZ3"
        ValueListItem4.DisplayText = "Schlussrechnung"
        ValueListItem11.DataValue = "Leer"
        ValueListItem11.DisplayText = "—————————————"
        ValueListItem13.DataValue = "RE5"
        ValueListItem13.DisplayText = "Teilrechnung (GU)"
        ValueListItem9.DataValue = "RE6"
        ValueListItem9.DisplayText = "Schlussrechnung (GU)"
        ValueListItem10.DataValue = "Leer"
        ValueListItem10.DisplayText = "—————————————"
        ValueListItem12.DataValue = "WVW"
        ValueListItem12.DisplayText = "Werkvertrag"
        ValueListItem6.DataValue = "WVN"
        ValueListItem6.DisplayText = "Werkvertrag-Änderung"
        ValueListItem7.DataValue = "WVE"
        ValueListItem7.DisplayText = "Werkvertrag-Nachtrag (einzel)"
        ValueListItem8.DataValue = "ZF1"
        ValueListItem8.DisplayText = "Zahlungsfreigabe"
        ValueListItem5.DataValue = "ZF2"
        ValueListItem5.DisplayText = "Zahlungsfreigabe SR"
        ValueListItem1.DataValue = "ZF3"
        ValueListItem1.DisplayText = "Zahlungsfreigabe Gutschrift"
        ValueListItem2.DataValue = "Leer"
        ValueListItem2.DisplayText = "—————————————"
        ValueListItem14.DataValue = "MVT"
        ValueListItem14.DisplayText = "Mietvertrag"
        ValueListItem15.DataValue = "MV1"
        ValueListItem15.DisplayText = "Miete Indexanpassung"
        ValueListItem16.DataValue = "Leer"
        ValueListItem16.DisplayText = "—————————————"
        ValueListItem17.DataValue = "998"
        ValueListItem17.DisplayText = "* Kopfzeilen"
        ValueListItem18.DataValue = "999"
        ValueListItem18.DisplayText = "* Fusszeilen"
        ValueListItem19.DataValue = "997"
        ValueListItem19.DisplayText = "* Logo für Reports"
        ValueListItem20.DataValue = "Leer"
        ValueListItem20.DisplayText = "—————————————"
        ValueListItem21.DataValue = "ZTD"
        ValueListItem21.DisplayText = "Dokument zu Einheiten"
        Me.ec_bereich.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem26, ValueListItem27, ValueListItem28, ValueListItem36, ValueListItem37, ValueListItem38, ValueListItem39, ValueListItem34, ValueListItem33, ValueListItem32, ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem35, ValueListItem3, ValueListItem4, ValueListItem11, ValueListItem13, ValueListItem9, ValueListItem10, ValueListItem12, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem5, ValueListItem1, ValueListItem2, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21})
        Me.ec_bereich.LimitToList = True
        Me.ec_bereich.Location = New System.Drawing.Point(426, 82)
        Me.ec_bereich.MaxDropDownItems = 30
        Me.ec_bereich.MaxLength = 3
        Me.ec_bereich.Name = "ec_bereich"
        Me.ec_bereich.Size = New System.Drawing.Size(106, 16)
        Me.ec_bereich.TabIndex = 151
        Me.ec_bereich.TabStop = False
        Me.ec_bereich.ValueMember = ""
        Me.ec_bereich.Visible = False
        '
        'ec_file
        '
        Me.ec_file.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ec_file.AutoSize = False
        EditorButton1.Key = "Auswahl"
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        EditorButton2.Key = "Bearbeiten"
        EditorButton2.Text = "Bearbeiten"
        Me.ec_file.ButtonsRight.Add(EditorButton1)
        Me.ec_file.ButtonsRight.Add(EditorButton2)
        Me.ec_file.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_file.Location = New System.Drawing.Point(327, 45)
        Me.ec_file.MaxLength = 50
        Me.ec_file.Name = "ec_file"
        Me.ec_file.Size = New System.Drawing.Size(281, 16)
        Me.ec_file.TabIndex = 152
        Me.ec_file.Visible = False
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.pBilder)
        Me.UltraTabPageControl8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(20, 1)
        Me.UltraTabPageControl8.Margin = New System.Windows.Forms.Padding(0)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(666, 138)
        '
        'pBilder
        '
        Me.pBilder.AllowDrop = True
        Me.pBilder.BackColor = System.Drawing.Color.Transparent
        Me.pBilder.Location = New System.Drawing.Point(0, 0)
        Me.pBilder.Margin = New System.Windows.Forms.Padding(0)
        Me.pBilder.Name = "pBilder"
        Me.pBilder.Size = New System.Drawing.Size(666, 138)
        Me.pBilder.TabIndex = 0
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.AllowDrop = True
        Me.UltraTabPageControl9.Controls.Add(Me.pDokumente)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Margin = New System.Windows.Forms.Padding(0)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(666, 138)
        '
        'pDokumente
        '
        Me.pDokumente.AllowDrop = True
        Me.pDokumente.BackColor = System.Drawing.Color.Transparent
        Me.pDokumente.Location = New System.Drawing.Point(0, 0)
        Me.pDokumente.Margin = New System.Windows.Forms.Padding(0)
        Me.pDokumente.Name = "pDokumente"
        Me.pDokumente.Size = New System.Drawing.Size(666, 138)
        Me.pDokumente.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Fotobox)
        Me.TabPage1.Controls.Add(Me.txtPJplz)
        Me.TabPage1.Controls.Add(Me.UltraLabel47)
        Me.TabPage1.Controls.Add(Me.txtPJbereich)
        Me.TabPage1.Controls.Add(Me.lblChkPJweb)
        Me.TabPage1.Controls.Add(Me.ChkPJweb)
        Me.TabPage1.Controls.Add(Me.lblPJprojektnr)
        Me.TabPage1.Controls.Add(Me.txtPJprojektnr)
        Me.TabPage1.Controls.Add(Me.lblPJname)
        Me.TabPage1.Controls.Add(Me.txtPJname)
        Me.TabPage1.Controls.Add(Me.txtPJkurzzeichen)
        Me.TabPage1.Controls.Add(Me.lblPJprojektstatus)
        Me.TabPage1.Controls.Add(Me.txtPJprojektstatus)
        Me.TabPage1.Controls.Add(Me.lblPJprojektart)
        Me.TabPage1.Controls.Add(Me.txtPJprojektart)
        Me.TabPage1.Controls.Add(Me.lblPJort)
        Me.TabPage1.Controls.Add(Me.txtPJort)
        Me.TabPage1.Controls.Add(Me.lblPJstrasse)
        Me.TabPage1.Controls.Add(Me.txtPJstrasse)
        Me.TabPage1.Controls.Add(Me.lblPJkggemeinde)
        Me.TabPage1.Controls.Add(Me.txtPJkggemeinde)
        Me.TabPage1.Controls.Add(Me.txtPJgstnummer)
        Me.TabPage1.Controls.Add(Me.txtPJeinlagezahl)
        Me.TabPage1.Controls.Add(Me.lblPJbemerkung)
        Me.TabPage1.Controls.Add(Me.txtPJbemerkung)
        Me.TabPage1.Controls.Add(Me.lblPJloek)
        Me.TabPage1.Controls.Add(Me.txtPJloek)
        Me.TabPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'Fotobox
        '
        Me.Fotobox.BackColor = System.Drawing.Color.Transparent
        Me.Fotobox.BorderShadowColor = System.Drawing.Color.Empty
        Me.Fotobox.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.Fotobox.Location = New System.Drawing.Point(9, 245)
        Me.Fotobox.Name = "Fotobox"
        Me.Fotobox.Size = New System.Drawing.Size(160, 117)
        Me.Fotobox.TabIndex = 1002
        UltraToolTipInfo1.ToolTipText = "Projektbild" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(zuordnen mit Doppelklick)"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.Fotobox, UltraToolTipInfo1)
        '
        'txtPJplz
        '
        Me.txtPJplz.AutoSize = False
        Me.txtPJplz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJplz.Location = New System.Drawing.Point(176, 184)
        Me.txtPJplz.MaxLength = 10
        Me.txtPJplz.Name = "txtPJplz"
        Me.txtPJplz.Size = New System.Drawing.Size(81, 20)
        Me.txtPJplz.TabIndex = 6
        '
        'UltraLabel47
        '
        Appearance101.TextVAlignAsString = "Middle"
        Me.UltraLabel47.Appearance = Appearance101
        Me.UltraLabel47.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel47.Location = New System.Drawing.Point(9, 72)
        Me.UltraLabel47.Name = "UltraLabel47"
        Me.UltraLabel47.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel47.TabIndex = 56
        Me.UltraLabel47.Text = "Bereich"
        '
        'txtPJbereich
        '
        Me.txtPJbereich.AutoSize = False
        Me.txtPJbereich.DisplayMember = "CodeText"
        Me.txtPJbereich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbereich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJbereich.LimitToList = True
        Me.txtPJbereich.Location = New System.Drawing.Point(176, 72)
        Me.txtPJbereich.MaxDropDownItems = 20
        Me.txtPJbereich.MaxLength = 3
        Me.txtPJbereich.Name = "txtPJbereich"
        Me.txtPJbereich.Size = New System.Drawing.Size(170, 20)
        Me.txtPJbereich.TabIndex = 2
        Me.txtPJbereich.ValueMember = "Code"
        '
        'lblChkPJweb
        '
        Appearance102.TextVAlignAsString = "Middle"
        Me.lblChkPJweb.Appearance = Appearance102
        Me.lblChkPJweb.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblChkPJweb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChkPJweb.Location = New System.Drawing.Point(464, 100)
        Me.lblChkPJweb.Name = "lblChkPJweb"
        Me.lblChkPJweb.Size = New System.Drawing.Size(170, 20)
        Me.lblChkPJweb.TabIndex = 55
        Me.lblChkPJweb.Text = "Freigabe für Internet"
        '
        'ChkPJweb
        '
        Me.ChkPJweb.BackColor = System.Drawing.Color.Transparent
        Me.ChkPJweb.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPJweb.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ChkPJweb.Location = New System.Drawing.Point(665, 100)
        Me.ChkPJweb.Name = "ChkPJweb"
        Me.ChkPJweb.Size = New System.Drawing.Size(29, 20)
        Me.ChkPJweb.TabIndex = 54
        Me.ChkPJweb.TabStop = False
        '
        'lblPJprojektnr
        '
        Appearance103.TextVAlignAsString = "Middle"
        Me.lblPJprojektnr.Appearance = Appearance103
        Me.lblPJprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.lblPJprojektnr.Name = "lblPJprojektnr"
        Me.lblPJprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblPJprojektnr.TabIndex = 1
        Me.lblPJprojektnr.Text = "Projekt"
        '
        'txtPJprojektnr
        '
        Me.txtPJprojektnr.AutoSize = False
        Me.txtPJprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtPJprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtPJprojektnr.Name = "txtPJprojektnr"
        Me.txtPJprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.txtPJprojektnr.TabIndex = 13
        Me.txtPJprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtPJprojektnr.TabStop = False
        '
        'lblPJname
        '
        Appearance104.TextVAlignAsString = "Middle"
        Me.lblPJname.Appearance = Appearance104
        Me.lblPJname.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJname.Location = New System.Drawing.Point(9, 44)
        Me.lblPJname.Name = "lblPJname"
        Me.lblPJname.Size = New System.Drawing.Size(160, 20)
        Me.lblPJname.TabIndex = 1
        Me.lblPJname.Text = "Bezeichnung / Projektcode"
        '
        'txtPJname
        '
        Me.txtPJname.AutoSize = False
        Me.txtPJname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJname.Location = New System.Drawing.Point(176, 44)
        Me.txtPJname.MaxLength = 60
        Me.txtPJname.Name = "txtPJname"
        Me.txtPJname.Size = New System.Drawing.Size(270, 20)
        Me.txtPJname.TabIndex = 0
        '
        'txtPJkurzzeichen
        '
        Me.txtPJkurzzeichen.AutoSize = False
        Me.txtPJkurzzeichen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJkurzzeichen.Location = New System.Drawing.Point(464, 44)
        Me.txtPJkurzzeichen.MaxLength = 60
        Me.txtPJkurzzeichen.Name = "txtPJkurzzeichen"
        Me.txtPJkurzzeichen.Size = New System.Drawing.Size(215, 20)
        Me.txtPJkurzzeichen.TabIndex = 1
        '
        'lblPJprojektstatus
        '
        Appearance105.TextVAlignAsString = "Middle"
        Me.lblPJprojektstatus.Appearance = Appearance105
        Me.lblPJprojektstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJprojektstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJprojektstatus.Location = New System.Drawing.Point(9, 100)
        Me.lblPJprojektstatus.Name = "lblPJprojektstatus"
        Me.lblPJprojektstatus.Size = New System.Drawing.Size(160, 20)
        Me.lblPJprojektstatus.TabIndex = 1
        Me.lblPJprojektstatus.Text = "Projektstatus"
        '
        'txtPJprojektstatus
        '
        Me.txtPJprojektstatus.AutoSize = False
        Me.txtPJprojektstatus.DisplayMember = "CodeText"
        Me.txtPJprojektstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJprojektstatus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJprojektstatus.LimitToList = True
        Me.txtPJprojektstatus.Location = New System.Drawing.Point(176, 100)
        Me.txtPJprojektstatus.MaxDropDownItems = 20
        Me.txtPJprojektstatus.MaxLength = 3
        Me.txtPJprojektstatus.Name = "txtPJprojektstatus"
        Me.txtPJprojektstatus.Size = New System.Drawing.Size(170, 20)
        Me.txtPJprojektstatus.TabIndex = 3
        Me.txtPJprojektstatus.ValueMember = "Code"
        '
        'lblPJprojektart
        '
        Appearance106.TextVAlignAsString = "Middle"
        Me.lblPJprojektart.Appearance = Appearance106
        Me.lblPJprojektart.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJprojektart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJprojektart.Location = New System.Drawing.Point(9, 128)
        Me.lblPJprojektart.Name = "lblPJprojektart"
        Me.lblPJprojektart.Size = New System.Drawing.Size(160, 20)
        Me.lblPJprojektart.TabIndex = 1
        Me.lblPJprojektart.Text = "Projektart"
        '
        'txtPJprojektart
        '
        Me.txtPJprojektart.AutoSize = False
        Me.txtPJprojektart.DisplayMember = "CodeText"
        Me.txtPJprojektart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJprojektart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJprojektart.LimitToList = True
        Me.txtPJprojektart.Location = New System.Drawing.Point(176, 128)
        Me.txtPJprojektart.MaxDropDownItems = 20
        Me.txtPJprojektart.MaxLength = 3
        Me.txtPJprojektart.Name = "txtPJprojektart"
        Me.txtPJprojektart.Size = New System.Drawing.Size(170, 20)
        Me.txtPJprojektart.TabIndex = 4
        Me.txtPJprojektart.ValueMember = "Code"
        '
        'lblPJort
        '
        Appearance107.TextVAlignAsString = "Middle"
        Me.lblPJort.Appearance = Appearance107
        Me.lblPJort.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJort.Location = New System.Drawing.Point(9, 184)
        Me.lblPJort.Name = "lblPJort"
        Me.lblPJort.Size = New System.Drawing.Size(160, 20)
        Me.lblPJort.TabIndex = 1
        Me.lblPJort.Text = "Ort"
        '
        'txtPJort
        '
        Me.txtPJort.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtPJort.ButtonsRight.Add(EditorButton3)
        Me.txtPJort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJort.Location = New System.Drawing.Point(263, 184)
        Me.txtPJort.MaxLength = 50
        Me.txtPJort.Name = "txtPJort"
        Me.txtPJort.Size = New System.Drawing.Size(301, 20)
        Me.txtPJort.TabIndex = 7
        '
        'lblPJstrasse
        '
        Appearance108.TextVAlignAsString = "Middle"
        Me.lblPJstrasse.Appearance = Appearance108
        Me.lblPJstrasse.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJstrasse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJstrasse.Location = New System.Drawing.Point(9, 156)
        Me.lblPJstrasse.Name = "lblPJstrasse"
        Me.lblPJstrasse.Size = New System.Drawing.Size(160, 20)
        Me.lblPJstrasse.TabIndex = 1
        Me.lblPJstrasse.Text = "Strasse"
        '
        'txtPJstrasse
        '
        Me.txtPJstrasse.AutoSize = False
        Me.txtPJstrasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJstrasse.Location = New System.Drawing.Point(176, 156)
        Me.txtPJstrasse.MaxLength = 50
        Me.txtPJstrasse.Name = "txtPJstrasse"
        Me.txtPJstrasse.Size = New System.Drawing.Size(388, 20)
        Me.txtPJstrasse.TabIndex = 5
        '
        'lblPJkggemeinde
        '
        Appearance109.TextVAlignAsString = "Middle"
        Me.lblPJkggemeinde.Appearance = Appearance109
        Me.lblPJkggemeinde.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJkggemeinde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJkggemeinde.Location = New System.Drawing.Point(9, 212)
        Me.lblPJkggemeinde.Name = "lblPJkggemeinde"
        Me.lblPJkggemeinde.Size = New System.Drawing.Size(160, 20)
        Me.lblPJkggemeinde.TabIndex = 1
        Me.lblPJkggemeinde.Text = "KG / GSt-Nr. / EZ"
        '
        'txtPJkggemeinde
        '
        Me.txtPJkggemeinde.AutoSize = False
        Me.txtPJkggemeinde.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJkggemeinde.Location = New System.Drawing.Point(176, 212)
        Me.txtPJkggemeinde.MaxLength = 50
        Me.txtPJkggemeinde.Name = "txtPJkggemeinde"
        Me.txtPJkggemeinde.Size = New System.Drawing.Size(170, 20)
        Me.txtPJkggemeinde.TabIndex = 8
        '
        'txtPJgstnummer
        '
        Me.txtPJgstnummer.AutoSize = False
        Me.txtPJgstnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJgstnummer.Location = New System.Drawing.Point(357, 212)
        Me.txtPJgstnummer.MaxLength = 250
        Me.txtPJgstnummer.Name = "txtPJgstnummer"
        Me.txtPJgstnummer.Size = New System.Drawing.Size(207, 20)
        Me.txtPJgstnummer.TabIndex = 9
        '
        'txtPJeinlagezahl
        '
        Me.txtPJeinlagezahl.AutoSize = False
        Me.txtPJeinlagezahl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJeinlagezahl.Location = New System.Drawing.Point(576, 212)
        Me.txtPJeinlagezahl.MaxLength = 250
        Me.txtPJeinlagezahl.Name = "txtPJeinlagezahl"
        Me.txtPJeinlagezahl.Size = New System.Drawing.Size(100, 20)
        Me.txtPJeinlagezahl.TabIndex = 10
        '
        'lblPJbemerkung
        '
        Appearance111.TextVAlignAsString = "Middle"
        Me.lblPJbemerkung.Appearance = Appearance111
        Me.lblPJbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbemerkung.Location = New System.Drawing.Point(176, 241)
        Me.lblPJbemerkung.Name = "lblPJbemerkung"
        Me.lblPJbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.lblPJbemerkung.TabIndex = 1
        Me.lblPJbemerkung.Text = "Bemerkungen"
        '
        'txtPJbemerkung
        '
        Me.txtPJbemerkung.AcceptsReturn = True
        Me.txtPJbemerkung.AcceptsTab = True
        Me.txtPJbemerkung.AlwaysInEditMode = True
        Me.txtPJbemerkung.AutoSize = False
        Me.txtPJbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbemerkung.Location = New System.Drawing.Point(176, 263)
        Me.txtPJbemerkung.Multiline = True
        Me.txtPJbemerkung.Name = "txtPJbemerkung"
        Me.txtPJbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPJbemerkung.ShowOverflowIndicator = True
        Me.txtPJbemerkung.Size = New System.Drawing.Size(500, 99)
        Me.txtPJbemerkung.TabIndex = 11
        '
        'lblPJloek
        '
        Appearance112.TextVAlignAsString = "Middle"
        Me.lblPJloek.Appearance = Appearance112
        Me.lblPJloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJloek.Location = New System.Drawing.Point(9, 373)
        Me.lblPJloek.Name = "lblPJloek"
        Me.lblPJloek.Size = New System.Drawing.Size(160, 20)
        Me.lblPJloek.TabIndex = 1
        Me.lblPJloek.Text = "Löschkennzeichen (*)"
        '
        'txtPJloek
        '
        Me.txtPJloek.AutoSize = False
        Me.txtPJloek.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPJloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJloek.Location = New System.Drawing.Point(176, 373)
        Me.txtPJloek.MaxLength = 1
        Me.txtPJloek.Name = "txtPJloek"
        Me.txtPJloek.Size = New System.Drawing.Size(18, 20)
        Me.txtPJloek.TabIndex = 12
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJaedatBAS)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJaeuserBAS)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJteambl)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJteamvk)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJteamlp)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJteamlk)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJteambl)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJteamvk)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJteamlp)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJteamlk)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJbasvst)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel99)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJuegabeP5)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJuegabe5)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJuegabeP4)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJuegabe4)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJsollzins)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJsollzins)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel94)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel93)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel92)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel91)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel90)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJgewerbeM2)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJeinheitenM2)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJuegabeP3)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJuegabe3)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJuegabeP2)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJuegabe2)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJuegabeP)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel88)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel83)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel86)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJanteil)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJkostenREvvk)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJkostenREvvk)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel89)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJerloesRE)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJerloesRE)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJkostenRE)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJkostenRE)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJgrundkosten)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJgrundkosten)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJfinanzierung)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJfinanzierung)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJdb1vj)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJdb1vj)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJrohliste)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel85)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJvksperre)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJvksperre)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel84)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJuegabe)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJgewerbe)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJgewerbe)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJeinheiten)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJeinheiten)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJeinheiten2)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJtiefgarage)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJtiefgarage)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJabstellplaetze)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJabstellplaetze)
        Me.UltraTabPageControl7.Controls.Add(Me.lblPJparkplaetze)
        Me.UltraTabPageControl7.Controls.Add(Me.txtPJparkplaetze)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(713, 414)
    End Sub

End Class
