Partial Class KVERTRAG_DTL_GU
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KVERTRAG_DTL_GU))
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKuebergabe = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKuebergabe = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtKVKbesonderes = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKrabatt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVskonto1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVzahlziel = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKzahlziel = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblERskontotage1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKskontotage = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblERskonto1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKskonto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKVKbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdExecute = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKVKvertragsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVKdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVKmwstproz = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKmwstproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Kvertrag_pos_LST_GU_KVPvertragsnr2 = New GUI.Kvertrag_pos_LST_GU_KVPvertragsnr()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtKVKglrecht = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKglvertrag = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKthbank = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKVKthbic = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKthkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtKVKkunde = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKgrundbuch = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKgrundbuch = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVKzpname = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKzpnamexx = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKadnr2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKsteuertyp = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKsteuertyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVKbesonderes = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKbesonderesxx = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKVKletztzahltermin = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKkvgfnummer = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKkvgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKkvgfnrpos = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKkvgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKVKletztzahltermin = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtKVKstatus = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKVKprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKvvgfnummer = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKvvgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKvvgfnrpos = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKvvgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKVKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtKVKuebergabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKbesonderes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKrabatt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKzahlziel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKskontotage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKskonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKvertragsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtKVKglrecht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKglvertrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthbank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthbic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtKVKkunde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKgrundbuch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKzpnamexx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKsteuertyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKbesonderesxx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKkvgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKkvgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKletztzahltermin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKvvgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKvvgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.UltraLabel13)
        Me.TabPage1.Controls.Add(Me.lblKVKuebergabe)
        Me.TabPage1.Controls.Add(Me.txtKVKuebergabe)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtKVKbesonderes)
        Me.TabPage1.Controls.Add(Me.UltraLabel12)
        Me.TabPage1.Controls.Add(Me.UltraLabel10)
        Me.TabPage1.Controls.Add(Me.UltraLabel9)
        Me.TabPage1.Controls.Add(Me.UltraLabel8)
        Me.TabPage1.Controls.Add(Me.txtKVKrabatt)
        Me.TabPage1.Controls.Add(Me.lblWVskonto1)
        Me.TabPage1.Controls.Add(Me.lblWVzahlziel)
        Me.TabPage1.Controls.Add(Me.txtKVKzahlziel)
        Me.TabPage1.Controls.Add(Me.lblERskontotage1)
        Me.TabPage1.Controls.Add(Me.txtKVKskontotage)
        Me.TabPage1.Controls.Add(Me.lblERskonto1)
        Me.TabPage1.Controls.Add(Me.txtKVKskonto)
        Me.TabPage1.Controls.Add(Me.txtKVKbezeichnung)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.cmdExecute)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.lblKVKvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtKVKvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblKVKadnr)
        Me.TabPage1.Controls.Add(Me.txtKVKadnr)
        Me.TabPage1.Controls.Add(Me.txtKVKvertragsart)
        Me.TabPage1.Controls.Add(Me.lblKVKdatum)
        Me.TabPage1.Controls.Add(Me.txtKVKdatum)
        Me.TabPage1.Controls.Add(Me.lblKVKmwstproz)
        Me.TabPage1.Controls.Add(Me.txtKVKmwstproz)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel13
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance10
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(417, 254)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(88, 20)
        Me.UltraLabel13.TabIndex = 10
        Me.UltraLabel13.Text = "Tage netto"
        '
        'lblKVKuebergabe
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblKVKuebergabe.Appearance = Appearance15
        Me.lblKVKuebergabe.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKuebergabe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKuebergabe.Location = New System.Drawing.Point(9, 310)
        Me.lblKVKuebergabe.Name = "lblKVKuebergabe"
        Me.lblKVKuebergabe.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKuebergabe.TabIndex = 132
        Me.lblKVKuebergabe.Text = "Datum Übergabe"
        '
        'txtKVKuebergabe
        '
        Me.txtKVKuebergabe.AutoSize = False
        Me.txtKVKuebergabe.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKuebergabe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKuebergabe.Location = New System.Drawing.Point(176, 310)
        Me.txtKVKuebergabe.MaskInput = "{date}"
        Me.txtKVKuebergabe.Name = "txtKVKuebergabe"
        Me.txtKVKuebergabe.Size = New System.Drawing.Size(89, 20)
        Me.txtKVKuebergabe.TabIndex = 12
        Me.txtKVKuebergabe.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtKVKuebergabe.Value = Nothing
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 44)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 130
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtKVKbesonderes
        '
        Me.txtKVKbesonderes.AutoSize = False
        Me.txtKVKbesonderes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKbesonderes.Location = New System.Drawing.Point(176, 282)
        Me.txtKVKbesonderes.MaxLength = 50
        Me.txtKVKbesonderes.Name = "txtKVKbesonderes"
        Me.txtKVKbesonderes.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKbesonderes.Size = New System.Drawing.Size(500, 20)
        Me.txtKVKbesonderes.TabIndex = 11
        '
        'UltraLabel12
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance11
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(9, 282)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel12.TabIndex = 119
        Me.UltraLabel12.Text = "Zahlungskonditionen Text"
        '
        'UltraLabel10
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance8
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(225, 226)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(21, 20)
        Me.UltraLabel10.TabIndex = 117
        Me.UltraLabel10.Text = "%"
        '
        'UltraLabel9
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance9
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(225, 198)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(21, 20)
        Me.UltraLabel9.TabIndex = 116
        Me.UltraLabel9.Text = "%"
        '
        'UltraLabel8
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 226)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel8.TabIndex = 115
        Me.UltraLabel8.Text = "Rabatt"
        '
        'txtKVKrabatt
        '
        Me.txtKVKrabatt.AutoSize = False
        Me.txtKVKrabatt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKrabatt.Location = New System.Drawing.Point(176, 226)
        Me.txtKVKrabatt.MaskInput = "nn.nn"
        Me.txtKVKrabatt.Name = "txtKVKrabatt"
        Me.txtKVKrabatt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVKrabatt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKrabatt.Size = New System.Drawing.Size(45, 20)
        Me.txtKVKrabatt.TabIndex = 6
        Me.txtKVKrabatt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblWVskonto1
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblWVskonto1.Appearance = Appearance4
        Me.lblWVskonto1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVskonto1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVskonto1.Location = New System.Drawing.Point(299, 254)
        Me.lblWVskonto1.Name = "lblWVskonto1"
        Me.lblWVskonto1.Size = New System.Drawing.Size(21, 20)
        Me.lblWVskonto1.TabIndex = 113
        Me.lblWVskonto1.Text = "%"
        '
        'lblWVzahlziel
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblWVzahlziel.Appearance = Appearance5
        Me.lblWVzahlziel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVzahlziel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVzahlziel.Location = New System.Drawing.Point(9, 254)
        Me.lblWVzahlziel.Name = "lblWVzahlziel"
        Me.lblWVzahlziel.Size = New System.Drawing.Size(160, 20)
        Me.lblWVzahlziel.TabIndex = 112
        Me.lblWVzahlziel.Text = "Zahlungskonditionen"
        '
        'txtKVKzahlziel
        '
        Me.txtKVKzahlziel.AutoSize = False
        Me.txtKVKzahlziel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKzahlziel.Location = New System.Drawing.Point(378, 254)
        Me.txtKVKzahlziel.MaskInput = "nnn"
        Me.txtKVKzahlziel.Name = "txtKVKzahlziel"
        Me.txtKVKzahlziel.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKzahlziel.Size = New System.Drawing.Size(31, 20)
        Me.txtKVKzahlziel.TabIndex = 9
        Me.txtKVKzahlziel.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERskontotage1
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblERskontotage1.Appearance = Appearance6
        Me.lblERskontotage1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERskontotage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERskontotage1.Location = New System.Drawing.Point(317, 254)
        Me.lblERskontotage1.Name = "lblERskontotage1"
        Me.lblERskontotage1.Size = New System.Drawing.Size(55, 20)
        Me.lblERskontotage1.TabIndex = 9
        Me.lblERskontotage1.Text = "Skonto"
        '
        'txtKVKskontotage
        '
        Me.txtKVKskontotage.AutoSize = False
        Me.txtKVKskontotage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKskontotage.Location = New System.Drawing.Point(176, 254)
        Me.txtKVKskontotage.MaskInput = "nnn"
        Me.txtKVKskontotage.Name = "txtKVKskontotage"
        Me.txtKVKskontotage.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKskontotage.Size = New System.Drawing.Size(31, 20)
        Me.txtKVKskontotage.TabIndex = 7
        Me.txtKVKskontotage.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERskonto1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblERskonto1.Appearance = Appearance2
        Me.lblERskonto1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERskonto1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERskonto1.Location = New System.Drawing.Point(210, 254)
        Me.lblERskonto1.Name = "lblERskonto1"
        Me.lblERskonto1.Size = New System.Drawing.Size(35, 20)
        Me.lblERskonto1.TabIndex = 110
        Me.lblERskonto1.Text = "Tage"
        '
        'txtKVKskonto
        '
        Me.txtKVKskonto.AutoSize = False
        Me.txtKVKskonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKskonto.Location = New System.Drawing.Point(250, 254)
        Me.txtKVKskonto.MaskInput = "nn.nn"
        Me.txtKVKskonto.Name = "txtKVKskonto"
        Me.txtKVKskonto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVKskonto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKskonto.Size = New System.Drawing.Size(45, 20)
        Me.txtKVKskonto.TabIndex = 8
        Me.txtKVKskonto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtKVKbezeichnung
        '
        Me.txtKVKbezeichnung.AcceptsReturn = True
        Me.txtKVKbezeichnung.AcceptsTab = True
        Me.txtKVKbezeichnung.AlwaysInEditMode = True
        Me.txtKVKbezeichnung.AutoSize = False
        Me.txtKVKbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKbezeichnung.Location = New System.Drawing.Point(176, 100)
        Me.txtKVKbezeichnung.Multiline = True
        Me.txtKVKbezeichnung.Name = "txtKVKbezeichnung"
        Me.txtKVKbezeichnung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKbezeichnung.ShowOverflowIndicator = True
        Me.txtKVKbezeichnung.Size = New System.Drawing.Size(500, 90)
        Me.txtKVKbezeichnung.TabIndex = 4
        '
        'UltraLabel3
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 100)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 29
        Me.UltraLabel3.Text = "Bezeichnung"
        '
        'cmdExecute
        '
        Me.cmdExecute.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExecute.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdExecute.Location = New System.Drawing.Point(537, 372)
        Me.cmdExecute.Name = "cmdExecute"
        Me.cmdExecute.Size = New System.Drawing.Size(159, 24)
        Me.cmdExecute.TabIndex = 28
        Me.cmdExecute.Text = "GU-Auftrag bearbeiten"
        Me.cmdExecute.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdExecute.Visible = False
        '
        'txtSUBE1
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.txtSUBE1.Appearance = Appearance12
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(344, 44)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE1.TabIndex = 26
        '
        'lblKVKvertragsnr
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblKVKvertragsnr.Appearance = Appearance16
        Me.lblKVKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKvertragsnr.Location = New System.Drawing.Point(9, 16)
        Me.lblKVKvertragsnr.Name = "lblKVKvertragsnr"
        Me.lblKVKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKvertragsnr.TabIndex = 1
        Me.lblKVKvertragsnr.Text = "Vertragsnummer"
        '
        'txtKVKvertragsnr
        '
        Me.txtKVKvertragsnr.AutoSize = False
        Me.txtKVKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.txtKVKvertragsnr.MaskInput = "nnnnnn"
        Me.txtKVKvertragsnr.Name = "txtKVKvertragsnr"
        Me.txtKVKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtKVKvertragsnr.TabIndex = 0
        Me.txtKVKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblKVKadnr
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblKVKadnr.Appearance = Appearance17
        Me.lblKVKadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKadnr.Location = New System.Drawing.Point(9, 44)
        Me.lblKVKadnr.Name = "lblKVKadnr"
        Me.lblKVKadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKadnr.TabIndex = 1
        Me.lblKVKadnr.Text = "Auftraggeber"
        '
        'txtKVKadnr
        '
        Me.txtKVKadnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtKVKadnr.ButtonsRight.Add(EditorButton1)
        Me.txtKVKadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKadnr.Location = New System.Drawing.Point(176, 44)
        Me.txtKVKadnr.MaskInput = "nnnnnn"
        Me.txtKVKadnr.Name = "txtKVKadnr"
        Me.txtKVKadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtKVKadnr.TabIndex = 2
        Me.txtKVKadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtKVKvertragsart
        '
        Me.txtKVKvertragsart.AutoSize = False
        Me.txtKVKvertragsart.DisplayMember = "CodeText"
        Me.txtKVKvertragsart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKvertragsart.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtKVKvertragsart.LimitToList = True
        Me.txtKVKvertragsart.Location = New System.Drawing.Point(344, 16)
        Me.txtKVKvertragsart.MaxLength = 3
        Me.txtKVKvertragsart.Name = "txtKVKvertragsart"
        Me.txtKVKvertragsart.Size = New System.Drawing.Size(150, 20)
        Me.txtKVKvertragsart.TabIndex = 1
        Me.txtKVKvertragsart.ValueMember = "Code"
        '
        'lblKVKdatum
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblKVKdatum.Appearance = Appearance19
        Me.lblKVKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKdatum.Location = New System.Drawing.Point(9, 72)
        Me.lblKVKdatum.Name = "lblKVKdatum"
        Me.lblKVKdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKdatum.TabIndex = 1
        Me.lblKVKdatum.Text = "Datum"
        '
        'txtKVKdatum
        '
        Me.txtKVKdatum.AutoSize = False
        Me.txtKVKdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKdatum.Location = New System.Drawing.Point(176, 72)
        Me.txtKVKdatum.MaskInput = "{date}"
        Me.txtKVKdatum.Name = "txtKVKdatum"
        Me.txtKVKdatum.Size = New System.Drawing.Size(95, 20)
        Me.txtKVKdatum.TabIndex = 3
        Me.txtKVKdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtKVKdatum.Value = Nothing
        '
        'lblKVKmwstproz
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblKVKmwstproz.Appearance = Appearance20
        Me.lblKVKmwstproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKmwstproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKmwstproz.Location = New System.Drawing.Point(9, 198)
        Me.lblKVKmwstproz.Name = "lblKVKmwstproz"
        Me.lblKVKmwstproz.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKmwstproz.TabIndex = 1
        Me.lblKVKmwstproz.Text = "MwSt-%"
        '
        'txtKVKmwstproz
        '
        Me.txtKVKmwstproz.AutoSize = False
        Me.txtKVKmwstproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKmwstproz.Location = New System.Drawing.Point(176, 198)
        Me.txtKVKmwstproz.MaskInput = "nn.nn"
        Me.txtKVKmwstproz.Name = "txtKVKmwstproz"
        Me.txtKVKmwstproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVKmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKmwstproz.Size = New System.Drawing.Size(43, 20)
        Me.txtKVKmwstproz.TabIndex = 5
        Me.txtKVKmwstproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Kvertrag_pos_LST_GU_KVPvertragsnr2)
        Me.TabPage2.Controls.Add(Me.UltraLabel4)
        Me.TabPage2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(713, 414)
        '
        'Kvertrag_pos_LST_GU_KVPvertragsnr2
        '
        Me.Kvertrag_pos_LST_GU_KVPvertragsnr2.AutoScroll = True
        Me.Kvertrag_pos_LST_GU_KVPvertragsnr2.BackColor = System.Drawing.Color.White
        Me.Kvertrag_pos_LST_GU_KVPvertragsnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Kvertrag_pos_LST_GU_KVPvertragsnr2.Location = New System.Drawing.Point(9, 39)
        Me.Kvertrag_pos_LST_GU_KVPvertragsnr2.Name = "Kvertrag_pos_LST_GU_KVPvertragsnr2"
        Me.Kvertrag_pos_LST_GU_KVPvertragsnr2.Size = New System.Drawing.Size(695, 365)
        Me.Kvertrag_pos_LST_GU_KVPvertragsnr2.TabIndex = 4
        '
        'UltraLabel4
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance21
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Text = "Positionen:"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Dokument_Anhänge)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(9, 12)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(695, 390)
        Me.Dokument_Anhänge.TabIndex = 2
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVKglrecht)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVKglvertrag)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVKthbank)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVKthbic)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVKthkonto)
        Me.UltraTabPageControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'txtKVKglrecht
        '
        Me.txtKVKglrecht.AutoSize = False
        Me.txtKVKglrecht.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKglrecht.Location = New System.Drawing.Point(179, 328)
        Me.txtKVKglrecht.MaxLength = 50
        Me.txtKVKglrecht.Name = "txtKVKglrecht"
        Me.txtKVKglrecht.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKglrecht.Size = New System.Drawing.Size(500, 20)
        Me.txtKVKglrecht.TabIndex = 51
        '
        'UltraLabel7
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance22
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(12, 328)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel7.TabIndex = 53
        Me.UltraLabel7.Text = "Rechtl. Grundlagen"
        '
        'txtKVKglvertrag
        '
        Me.txtKVKglvertrag.AutoSize = False
        Me.txtKVKglvertrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKglvertrag.Location = New System.Drawing.Point(179, 300)
        Me.txtKVKglvertrag.MaxLength = 50
        Me.txtKVKglvertrag.Name = "txtKVKglvertrag"
        Me.txtKVKglvertrag.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKglvertrag.Size = New System.Drawing.Size(500, 20)
        Me.txtKVKglvertrag.TabIndex = 50
        '
        'UltraLabel6
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance23
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(12, 300)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 52
        Me.UltraLabel6.Text = "Vertragsgrundlagen"
        '
        'UltraLabel5
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance24
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 83)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 33
        Me.UltraLabel5.Text = "Bankgarantie:"
        '
        'UltraLabel1
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance25
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 18
        Me.UltraLabel1.Text = "Treuhandkonto Blz"
        '
        'txtKVKthbank
        '
        Appearance61.BackColor = System.Drawing.Color.White
        Me.txtKVKthbank.Appearance = Appearance61
        Me.txtKVKthbank.AutoSize = False
        Me.txtKVKthbank.BackColor = System.Drawing.Color.White
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtKVKthbank.ButtonsRight.Add(EditorButton2)
        Me.txtKVKthbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKthbank.Location = New System.Drawing.Point(176, 16)
        Me.txtKVKthbank.MaxLength = 10
        Me.txtKVKthbank.Name = "txtKVKthbank"
        Me.txtKVKthbank.Size = New System.Drawing.Size(110, 20)
        Me.txtKVKthbank.TabIndex = 19
        '
        'txtKVKthbic
        '
        Appearance67.BackColor = System.Drawing.Color.White
        Me.txtKVKthbic.Appearance = Appearance67
        Me.txtKVKthbic.AutoSize = False
        Me.txtKVKthbic.BackColor = System.Drawing.Color.White
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtKVKthbic.ButtonsRight.Add(EditorButton3)
        Me.txtKVKthbic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKthbic.Location = New System.Drawing.Point(301, 16)
        Me.txtKVKthbic.MaxLength = 11
        Me.txtKVKthbic.Name = "txtKVKthbic"
        Me.txtKVKthbic.Size = New System.Drawing.Size(110, 20)
        Me.txtKVKthbic.TabIndex = 15
        Me.txtKVKthbic.Visible = False
        '
        'UltraLabel2
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance44
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 44)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 16
        Me.UltraLabel2.Text = "Treuhandkonto Kontonr"
        '
        'txtKVKthkonto
        '
        Appearance75.BackColor = System.Drawing.Color.White
        Me.txtKVKthkonto.Appearance = Appearance75
        Me.txtKVKthkonto.AutoSize = False
        Me.txtKVKthkonto.BackColor = System.Drawing.Color.White
        Me.txtKVKthkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKthkonto.Location = New System.Drawing.Point(176, 44)
        Me.txtKVKthkonto.MaxLength = 20
        Me.txtKVKthkonto.Name = "txtKVKthkonto"
        Me.txtKVKthkonto.Size = New System.Drawing.Size(110, 20)
        Me.txtKVKthkonto.TabIndex = 17
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKkunde)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKgrundbuch)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKgrundbuch)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKzpname)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKzpnamexx)
        Me.UltraTabPageControl3.Controls.Add(Me.txtSUBE2)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKadnr2)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKadnr2)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKsteuertyp)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKsteuertyp)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKbesonderes)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKbesonderesxx)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKletztzahltermin)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKkvgfnummer)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKkvgfnummer)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKkvgfnrpos)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKkvgfnrpos)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKletztzahltermin)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKstatus)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKprojektnr)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKvvgfnummer)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKvvgfnummer)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKvvgfnrpos)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKvvgfnrpos)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKVKloek)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKloek)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 414)
        '
        'txtKVKkunde
        '
        Me.txtKVKkunde.AutoSize = False
        Me.txtKVKkunde.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKkunde.Location = New System.Drawing.Point(471, 343)
        Me.txtKVKkunde.MaxLength = 20
        Me.txtKVKkunde.Name = "txtKVKkunde"
        Me.txtKVKkunde.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKkunde.Size = New System.Drawing.Size(110, 20)
        Me.txtKVKkunde.TabIndex = 119
        '
        'UltraLabel11
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance68
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(304, 343)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel11.TabIndex = 120
        Me.UltraLabel11.Text = "Kundennummer"
        '
        'lblKVKgrundbuch
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblKVKgrundbuch.Appearance = Appearance69
        Me.lblKVKgrundbuch.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKgrundbuch.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKgrundbuch.Location = New System.Drawing.Point(268, 190)
        Me.lblKVKgrundbuch.Name = "lblKVKgrundbuch"
        Me.lblKVKgrundbuch.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKgrundbuch.TabIndex = 55
        Me.lblKVKgrundbuch.Text = "Grundbuchseintragung"
        '
        'txtKVKgrundbuch
        '
        Me.txtKVKgrundbuch.AutoSize = False
        Me.txtKVKgrundbuch.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKgrundbuch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKgrundbuch.Location = New System.Drawing.Point(435, 190)
        Me.txtKVKgrundbuch.MaskInput = "{date}"
        Me.txtKVKgrundbuch.Name = "txtKVKgrundbuch"
        Me.txtKVKgrundbuch.Size = New System.Drawing.Size(89, 20)
        Me.txtKVKgrundbuch.TabIndex = 53
        Me.txtKVKgrundbuch.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtKVKgrundbuch.Value = Nothing
        '
        'lblKVKzpname
        '
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblKVKzpname.Appearance = Appearance70
        Me.lblKVKzpname.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKzpname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKzpname.Location = New System.Drawing.Point(268, 162)
        Me.lblKVKzpname.Name = "lblKVKzpname"
        Me.lblKVKzpname.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKzpname.TabIndex = 51
        Me.lblKVKzpname.Text = "Zahlplan"
        '
        'txtKVKzpnamexx
        '
        Me.txtKVKzpnamexx.AutoSize = False
        Me.txtKVKzpnamexx.DisplayMember = "Bezeichnung"
        Me.txtKVKzpnamexx.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKzpnamexx.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtKVKzpnamexx.Location = New System.Drawing.Point(435, 162)
        Me.txtKVKzpnamexx.MaxLength = 20
        Me.txtKVKzpnamexx.Name = "txtKVKzpnamexx"
        Me.txtKVKzpnamexx.Size = New System.Drawing.Size(250, 20)
        Me.txtKVKzpnamexx.TabIndex = 52
        Me.txtKVKzpnamexx.ValueMember = "Zahlplan"
        '
        'txtSUBE2
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance71
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(343, 341)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE2.TabIndex = 50
        '
        'lblKVKadnr2
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblKVKadnr2.Appearance = Appearance72
        Me.lblKVKadnr2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKadnr2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKadnr2.Location = New System.Drawing.Point(8, 341)
        Me.lblKVKadnr2.Name = "lblKVKadnr2"
        Me.lblKVKadnr2.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKadnr2.TabIndex = 48
        Me.lblKVKadnr2.Text = "Adressnummer 2"
        '
        'txtKVKadnr2
        '
        Me.txtKVKadnr2.AutoSize = False
        Me.txtKVKadnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKadnr2.Location = New System.Drawing.Point(175, 341)
        Me.txtKVKadnr2.MaskInput = "nnnnnn"
        Me.txtKVKadnr2.Name = "txtKVKadnr2"
        Me.txtKVKadnr2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKadnr2.Size = New System.Drawing.Size(52, 20)
        Me.txtKVKadnr2.TabIndex = 49
        Me.txtKVKadnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblKVKsteuertyp
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblKVKsteuertyp.Appearance = Appearance73
        Me.lblKVKsteuertyp.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKsteuertyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKsteuertyp.Location = New System.Drawing.Point(343, 127)
        Me.lblKVKsteuertyp.Name = "lblKVKsteuertyp"
        Me.lblKVKsteuertyp.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKsteuertyp.TabIndex = 46
        Me.lblKVKsteuertyp.Text = "Steuertyp"
        '
        'txtKVKsteuertyp
        '
        Me.txtKVKsteuertyp.AutoSize = False
        Me.txtKVKsteuertyp.DisplayMember = "CodeText"
        Me.txtKVKsteuertyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKsteuertyp.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtKVKsteuertyp.LimitToList = True
        Me.txtKVKsteuertyp.Location = New System.Drawing.Point(510, 127)
        Me.txtKVKsteuertyp.MaxLength = 3
        Me.txtKVKsteuertyp.Name = "txtKVKsteuertyp"
        Me.txtKVKsteuertyp.Size = New System.Drawing.Size(150, 20)
        Me.txtKVKsteuertyp.TabIndex = 47
        Me.txtKVKsteuertyp.ValueMember = "Code"
        '
        'lblKVKbesonderes
        '
        Appearance74.TextVAlignAsString = "Middle"
        Me.lblKVKbesonderes.Appearance = Appearance74
        Me.lblKVKbesonderes.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKbesonderes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKbesonderes.Location = New System.Drawing.Point(17, 258)
        Me.lblKVKbesonderes.Name = "lblKVKbesonderes"
        Me.lblKVKbesonderes.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKbesonderes.TabIndex = 45
        Me.lblKVKbesonderes.Text = "Besondere Vereinbarungen"
        Me.lblKVKbesonderes.Visible = False
        '
        'txtKVKbesonderesxx
        '
        Me.txtKVKbesonderesxx.AcceptsReturn = True
        Me.txtKVKbesonderesxx.AcceptsTab = True
        Me.txtKVKbesonderesxx.AlwaysInEditMode = True
        Me.txtKVKbesonderesxx.AutoSize = False
        Me.txtKVKbesonderesxx.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKbesonderesxx.Location = New System.Drawing.Point(184, 258)
        Me.txtKVKbesonderesxx.Multiline = True
        Me.txtKVKbesonderesxx.Name = "txtKVKbesonderesxx"
        Me.txtKVKbesonderesxx.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKbesonderesxx.ShowOverflowIndicator = True
        Me.txtKVKbesonderesxx.Size = New System.Drawing.Size(500, 60)
        Me.txtKVKbesonderesxx.TabIndex = 44
        Me.txtKVKbesonderesxx.Visible = False
        '
        'lblKVKletztzahltermin
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblKVKletztzahltermin.Appearance = Appearance36
        Me.lblKVKletztzahltermin.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKletztzahltermin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKletztzahltermin.Location = New System.Drawing.Point(18, 212)
        Me.lblKVKletztzahltermin.Name = "lblKVKletztzahltermin"
        Me.lblKVKletztzahltermin.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKletztzahltermin.TabIndex = 43
        Me.lblKVKletztzahltermin.Text = "letzter abgerufener Zahlungstermin"
        Me.lblKVKletztzahltermin.Visible = False
        '
        'lblKVKkvgfnummer
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblKVKkvgfnummer.Appearance = Appearance37
        Me.lblKVKkvgfnummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKkvgfnummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKkvgfnummer.Location = New System.Drawing.Point(388, 51)
        Me.lblKVKkvgfnummer.Name = "lblKVKkvgfnummer"
        Me.lblKVKkvgfnummer.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKkvgfnummer.TabIndex = 42
        Me.lblKVKkvgfnummer.Text = "Geschäftsfall Kaufvertrag"
        Me.lblKVKkvgfnummer.Visible = False
        '
        'txtKVKkvgfnummer
        '
        Me.txtKVKkvgfnummer.AutoSize = False
        Me.txtKVKkvgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKkvgfnummer.Location = New System.Drawing.Point(555, 51)
        Me.txtKVKkvgfnummer.MaskInput = "nnnnnnn"
        Me.txtKVKkvgfnummer.Name = "txtKVKkvgfnummer"
        Me.txtKVKkvgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKkvgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.txtKVKkvgfnummer.TabIndex = 40
        Me.txtKVKkvgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKkvgfnummer.Visible = False
        '
        'lblKVKkvgfnrpos
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblKVKkvgfnrpos.Appearance = Appearance38
        Me.lblKVKkvgfnrpos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKkvgfnrpos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKkvgfnrpos.Location = New System.Drawing.Point(387, 81)
        Me.lblKVKkvgfnrpos.Name = "lblKVKkvgfnrpos"
        Me.lblKVKkvgfnrpos.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKkvgfnrpos.TabIndex = 39
        Me.lblKVKkvgfnrpos.Text = "Geschäftsfall-Position Kaufvertrag"
        Me.lblKVKkvgfnrpos.Visible = False
        '
        'txtKVKkvgfnrpos
        '
        Me.txtKVKkvgfnrpos.AutoSize = False
        Me.txtKVKkvgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKkvgfnrpos.Location = New System.Drawing.Point(563, 81)
        Me.txtKVKkvgfnrpos.MaskInput = "nnn"
        Me.txtKVKkvgfnrpos.Name = "txtKVKkvgfnrpos"
        Me.txtKVKkvgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKkvgfnrpos.Size = New System.Drawing.Size(31, 20)
        Me.txtKVKkvgfnrpos.TabIndex = 41
        Me.txtKVKkvgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKkvgfnrpos.Visible = False
        '
        'txtKVKletztzahltermin
        '
        Me.txtKVKletztzahltermin.AutoSize = False
        Me.txtKVKletztzahltermin.DisplayMember = "CodeText"
        Me.txtKVKletztzahltermin.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKletztzahltermin.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtKVKletztzahltermin.LimitToList = True
        Me.txtKVKletztzahltermin.Location = New System.Drawing.Point(195, 209)
        Me.txtKVKletztzahltermin.MaxLength = 3
        Me.txtKVKletztzahltermin.Name = "txtKVKletztzahltermin"
        Me.txtKVKletztzahltermin.Size = New System.Drawing.Size(150, 20)
        Me.txtKVKletztzahltermin.TabIndex = 38
        Me.txtKVKletztzahltermin.ValueMember = "Code"
        Me.txtKVKletztzahltermin.Visible = False
        '
        'txtKVKstatus
        '
        Me.txtKVKstatus.AutoSize = False
        Me.txtKVKstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKstatus.Location = New System.Drawing.Point(192, 166)
        Me.txtKVKstatus.MaxLength = 1
        Me.txtKVKstatus.Name = "txtKVKstatus"
        Me.txtKVKstatus.Size = New System.Drawing.Size(18, 20)
        Me.txtKVKstatus.TabIndex = 37
        Me.txtKVKstatus.Visible = False
        '
        'txtKVKprojektnr
        '
        Me.txtKVKprojektnr.AutoSize = False
        Me.txtKVKprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKprojektnr.Location = New System.Drawing.Point(193, 138)
        Me.txtKVKprojektnr.MaskInput = "nnnnnn"
        Me.txtKVKprojektnr.Name = "txtKVKprojektnr"
        Me.txtKVKprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKprojektnr.Size = New System.Drawing.Size(52, 20)
        Me.txtKVKprojektnr.TabIndex = 36
        Me.txtKVKprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKprojektnr.Visible = False
        '
        'lblKVKvvgfnummer
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblKVKvvgfnummer.Appearance = Appearance39
        Me.lblKVKvvgfnummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKvvgfnummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKvvgfnummer.Location = New System.Drawing.Point(26, 78)
        Me.lblKVKvvgfnummer.Name = "lblKVKvvgfnummer"
        Me.lblKVKvvgfnummer.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKvvgfnummer.TabIndex = 33
        Me.lblKVKvvgfnummer.Text = "Geschäftsfall Vorvertrag"
        Me.lblKVKvvgfnummer.Visible = False
        '
        'txtKVKvvgfnummer
        '
        Me.txtKVKvvgfnummer.AutoSize = False
        Me.txtKVKvvgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKvvgfnummer.Location = New System.Drawing.Point(193, 78)
        Me.txtKVKvvgfnummer.MaskInput = "nnnnnnn"
        Me.txtKVKvvgfnummer.Name = "txtKVKvvgfnummer"
        Me.txtKVKvvgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKvvgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.txtKVKvvgfnummer.TabIndex = 32
        Me.txtKVKvvgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKvvgfnummer.Visible = False
        '
        'lblKVKvvgfnrpos
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblKVKvvgfnrpos.Appearance = Appearance40
        Me.lblKVKvvgfnrpos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKvvgfnrpos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKvvgfnrpos.Location = New System.Drawing.Point(26, 106)
        Me.lblKVKvvgfnrpos.Name = "lblKVKvvgfnrpos"
        Me.lblKVKvvgfnrpos.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKvvgfnrpos.TabIndex = 34
        Me.lblKVKvvgfnrpos.Text = "Geschäftsfall-Position Vorvertrag"
        Me.lblKVKvvgfnrpos.Visible = False
        '
        'txtKVKvvgfnrpos
        '
        Me.txtKVKvvgfnrpos.AutoSize = False
        Me.txtKVKvvgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKvvgfnrpos.Location = New System.Drawing.Point(193, 106)
        Me.txtKVKvvgfnrpos.MaskInput = "nnn"
        Me.txtKVKvvgfnrpos.Name = "txtKVKvvgfnrpos"
        Me.txtKVKvvgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKvvgfnrpos.Size = New System.Drawing.Size(31, 20)
        Me.txtKVKvvgfnrpos.TabIndex = 35
        Me.txtKVKvvgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKvvgfnrpos.Visible = False
        '
        'lblKVKloek
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblKVKloek.Appearance = Appearance41
        Me.lblKVKloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKloek.Location = New System.Drawing.Point(37, 44)
        Me.lblKVKloek.Name = "lblKVKloek"
        Me.lblKVKloek.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKloek.TabIndex = 31
        Me.lblKVKloek.Text = "Löschkennzeichen"
        Me.lblKVKloek.Visible = False
        '
        'txtKVKloek
        '
        Me.txtKVKloek.AutoSize = False
        Me.txtKVKloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.txtKVKloek.Location = New System.Drawing.Point(213, 44)
        Me.txtKVKloek.MaxLength = 1
        Me.txtKVKloek.Name = "txtKVKloek"
        Me.txtKVKloek.Size = New System.Drawing.Size(18, 20)
        Me.txtKVKloek.TabIndex = 30
        Me.txtKVKloek.Visible = False
        '
        'lblKVKaeda
        '
        Appearance42.ForeColor = System.Drawing.Color.Gray
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblKVKaeda.Appearance = Appearance42
        Me.lblKVKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblKVKaeda.Name = "lblKVKaeda"
        Me.lblKVKaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblKVKaeda.TabIndex = 131
        Me.lblKVKaeda.Text = "am"
        '
        'lblKVKaeuser
        '
        Appearance43.ForeColor = System.Drawing.Color.Gray
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblKVKaeuser.Appearance = Appearance43
        Me.lblKVKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblKVKaeuser.Name = "lblKVKaeuser"
        Me.lblKVKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblKVKaeuser.TabIndex = 130
        Me.lblKVKaeuser.Text = "geändert von"
        '
        'lblKVKerda
        '
        Appearance45.ForeColor = System.Drawing.Color.Gray
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblKVKerda.Appearance = Appearance45
        Me.lblKVKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKerda.Location = New System.Drawing.Point(240, 512)
        Me.lblKVKerda.Name = "lblKVKerda"
        Me.lblKVKerda.Size = New System.Drawing.Size(24, 16)
        Me.lblKVKerda.TabIndex = 128
        Me.lblKVKerda.Text = "am"
        '
        'lblKVKeruser
        '
        Appearance46.ForeColor = System.Drawing.Color.Gray
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblKVKeruser.Appearance = Appearance46
        Me.lblKVKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblKVKeruser.Name = "lblKVKeruser"
        Me.lblKVKeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblKVKeruser.TabIndex = 1000
        Me.lblKVKeruser.Text = "erstellt von"
        '
        'txtKVKaeda
        '
        Appearance47.ForeColor = System.Drawing.Color.Gray
        Appearance47.TextVAlignAsString = "Middle"
        Me.txtKVKaeda.Appearance = Appearance47
        Me.txtKVKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVKaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtKVKaeda.Name = "txtKVKaeda"
        Me.txtKVKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtKVKaeda.TabIndex = 133
        Me.txtKVKaeda.Text = "01.01.0001 00:00:00"
        '
        'txtKVKaeuser
        '
        Appearance48.ForeColor = System.Drawing.Color.Gray
        Appearance48.TextVAlignAsString = "Middle"
        Me.txtKVKaeuser.Appearance = Appearance48
        Me.txtKVKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtKVKaeuser.Name = "txtKVKaeuser"
        Me.txtKVKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtKVKaeuser.TabIndex = 132
        Me.txtKVKaeuser.Text = "Benutzer"
        '
        'txtKVKerda
        '
        Appearance49.ForeColor = System.Drawing.Color.Gray
        Appearance49.TextVAlignAsString = "Middle"
        Me.txtKVKerda.Appearance = Appearance49
        Me.txtKVKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVKerda.Location = New System.Drawing.Point(267, 512)
        Me.txtKVKerda.Name = "txtKVKerda"
        Me.txtKVKerda.Size = New System.Drawing.Size(128, 16)
        Me.txtKVKerda.TabIndex = 129
        Me.txtKVKerda.Text = "01.01.0001 00:00:00"
        '
        'txtKVKeruser
        '
        Appearance50.ForeColor = System.Drawing.Color.Gray
        Appearance50.TextVAlignAsString = "Middle"
        Me.txtKVKeruser.Appearance = Appearance50
        Me.txtKVKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVKeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtKVKeruser.Name = "txtKVKeruser"
        Me.txtKVKeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtKVKeruser.TabIndex = 128
        Me.txtKVKeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance52.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance52.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance52
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftRaised
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 1
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.Color.Transparent
        Me.picHeader.Image = CType(resources.GetObject("picHeader.Image"), System.Drawing.Image)
        Me.picHeader.Location = New System.Drawing.Point(16, 8)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(48, 48)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader.TabIndex = 115
        Me.picHeader.TabStop = False
        '
        'lblHeader
        '
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance60
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance51.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance51.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance51
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftRaised
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        Me.cmdExit.Appearance = Appearance33
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        Me.cmdOK.Appearance = Appearance34
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance3.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance3.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance3
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance1.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance1
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance14.BackColor2 = System.Drawing.SystemColors.Window
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance14.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance14.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance14
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance76.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance76
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "Auftrag"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Auftrag"
        UltraTab2.Key = "Positionen"
        UltraTab2.TabPage = Me.TabPage2
        UltraTab2.Text = "Positionen"
        UltraTab3.Key = "Anlagen"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Anlagen"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Bankdaten"
        UltraTab4.Visible = False
        UltraTab5.TabPage = Me.UltraTabPageControl3
        UltraTab5.Text = "unsichtbar"
        UltraTab5.Visible = False
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'KVERTRAG_DTL_GU
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblKVKaeda)
        Me.Controls.Add(Me.txtKVKaeda)
        Me.Controls.Add(Me.lblKVKaeuser)
        Me.Controls.Add(Me.txtKVKaeuser)
        Me.Controls.Add(Me.lblKVKerda)
        Me.Controls.Add(Me.txtKVKerda)
        Me.Controls.Add(Me.lblKVKeruser)
        Me.Controls.Add(Me.txtKVKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Name = "KVERTRAG_DTL_GU"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtKVKuebergabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKbesonderes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKrabatt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKzahlziel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKskontotage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKskonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKvertragsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKmwstproz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtKVKglrecht, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKglvertrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthbank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthbic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthkonto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.txtKVKkunde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKgrundbuch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKzpnamexx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKsteuertyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKbesonderesxx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKkvgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKkvgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKletztzahltermin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKvvgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKvvgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
