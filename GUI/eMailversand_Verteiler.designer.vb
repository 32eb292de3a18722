<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eMailversand_Verteiler
    Inherits System.Windows.Forms.UserControl

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eMailversand_Verteiler))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkKOPIEONLY = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblKOPIEONLY = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblXXXvip = New Infragistics.Win.Misc.UltraLabel()
        Me.txtXXXvip = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtXXXgebBIS = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtXXXgebVON = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXXXsteuertyp = New Infragistics.Win.Misc.UltraLabel()
        Me.txtXXXsteuertyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtXXXvkstatusEH = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtXXXzustaendig = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADzustaendig = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtXXXbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtXXXbereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtXXXerdaBIS = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtXXXPJAselect = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblXXXerdaBIS = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXEinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdSelect = New Infragistics.Win.Misc.UltraButton()
        Me.TxtXXXvkstatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblXXXvkstatus = New Infragistics.Win.Misc.UltraLabel()
        Me.LblProjektadressen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LblXXXprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXProjektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtXXXerdaVON = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtXXXnichtDAT = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblXXXnichtDAT = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Adresse_SEL_ADsubeE = New GUI.Adresse_SEL_ADsube()
        Me.Gruppe_SEL_GRPbezeichnungE = New GUI.Gruppe_SEL_GRPbezeichnung()
        Me.TabPage1.SuspendLayout()
        CType(Me.chkKOPIEONLY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtXXXvip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXgebBIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXgebVON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXsteuertyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXvkstatusEH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXzustaendig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXbereich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXerdaBIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXPJAselect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXEinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXvkstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXProjektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXerdaVON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXnichtDAT, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.chkKOPIEONLY)
        Me.TabPage1.Controls.Add(Me.lblKOPIEONLY)
        Me.TabPage1.Controls.Add(Me.Adresse_SEL_ADsubeE)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(613, 347)
        '
        'chkKOPIEONLY
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.chkKOPIEONLY.Appearance = Appearance1
        Me.chkKOPIEONLY.BackColor = System.Drawing.Color.Transparent
        Me.chkKOPIEONLY.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkKOPIEONLY.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkKOPIEONLY.Location = New System.Drawing.Point(260, 318)
        Me.chkKOPIEONLY.Margin = New System.Windows.Forms.Padding(0)
        Me.chkKOPIEONLY.Name = "chkKOPIEONLY"
        Me.chkKOPIEONLY.Size = New System.Drawing.Size(14, 20)
        Me.chkKOPIEONLY.TabIndex = 39
        Me.chkKOPIEONLY.TabStop = False
        '
        'lblKOPIEONLY
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblKOPIEONLY.Appearance = Appearance11
        Me.lblKOPIEONLY.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKOPIEONLY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKOPIEONLY.Location = New System.Drawing.Point(11, 318)
        Me.lblKOPIEONLY.Margin = New System.Windows.Forms.Padding(0)
        Me.lblKOPIEONLY.Name = "lblKOPIEONLY"
        Me.lblKOPIEONLY.Size = New System.Drawing.Size(239, 20)
        Me.lblKOPIEONLY.TabIndex = 38
        Me.lblKOPIEONLY.Text = "ausgewählte Kontakte nur verknüpfen ?"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gruppe_SEL_GRPbezeichnungE)
        Me.UltraTabPageControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(613, 347)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.lblXXXvip)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXvip)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXgebBIS)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXgebVON)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl2.Controls.Add(Me.lblXXXsteuertyp)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXsteuertyp)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXvkstatusEH)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXzustaendig)
        Me.UltraTabPageControl2.Controls.Add(Me.lblADzustaendig)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXbaulos)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXbereich)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXerdaBIS)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXPJAselect)
        Me.UltraTabPageControl2.Controls.Add(Me.lblXXXerdaBIS)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtXXXEinheitennr)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdSelect)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtXXXvkstatus)
        Me.UltraTabPageControl2.Controls.Add(Me.LblXXXvkstatus)
        Me.UltraTabPageControl2.Controls.Add(Me.LblProjektadressen)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJNAME)
        Me.UltraTabPageControl2.Controls.Add(Me.LblXXXprojektnr)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtXXXProjektnr)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXerdaVON)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXnichtDAT)
        Me.UltraTabPageControl2.Controls.Add(Me.lblXXXnichtDAT)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(613, 347)
        '
        'lblXXXvip
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblXXXvip.Appearance = Appearance14
        Me.lblXXXvip.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblXXXvip.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXXXvip.Location = New System.Drawing.Point(421, 42)
        Me.lblXXXvip.Name = "lblXXXvip"
        Me.lblXXXvip.Size = New System.Drawing.Size(30, 20)
        Me.lblXXXvip.TabIndex = 72
        Me.lblXXXvip.Text = "VIP"
        Me.lblXXXvip.Visible = False
        '
        'txtXXXvip
        '
        Me.txtXXXvip.AutoSize = False
        Me.txtXXXvip.DisplayMember = ""
        Me.txtXXXvip.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXvip.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtXXXvip.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem6.DataValue = "0"
        ValueListItem6.DisplayText = " "
        ValueListItem7.DataValue = "J"
        ValueListItem7.DisplayText = "Ja"
        ValueListItem8.DataValue = "N"
        ValueListItem8.DisplayText = "Nein"
        Me.txtXXXvip.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem6, ValueListItem7, ValueListItem8})
        Me.txtXXXvip.LimitToList = True
        Me.txtXXXvip.Location = New System.Drawing.Point(456, 42)
        Me.txtXXXvip.MaxLength = 3
        Me.txtXXXvip.Name = "txtXXXvip"
        Me.txtXXXvip.Size = New System.Drawing.Size(66, 20)
        Me.txtXXXvip.TabIndex = 71
        Me.txtXXXvip.ValueMember = "Ausgabe"
        Me.txtXXXvip.Visible = False
        '
        'txtXXXgebBIS
        '
        Me.txtXXXgebBIS.AutoSize = False
        Me.txtXXXgebBIS.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtXXXgebBIS.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXgebBIS.Location = New System.Drawing.Point(304, 224)
        Me.txtXXXgebBIS.MaskInput = "dd.mm"
        Me.txtXXXgebBIS.Name = "txtXXXgebBIS"
        Me.txtXXXgebBIS.Size = New System.Drawing.Size(59, 20)
        Me.txtXXXgebBIS.TabIndex = 12
        Me.txtXXXgebBIS.Value = Nothing
        '
        'UltraLabel7
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance2
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(277, 224)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(24, 20)
        Me.UltraLabel7.TabIndex = 70
        Me.UltraLabel7.Text = "bis"
        '
        'txtXXXgebVON
        '
        Me.txtXXXgebVON.AutoSize = False
        Me.txtXXXgebVON.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtXXXgebVON.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXgebVON.Location = New System.Drawing.Point(176, 224)
        Me.txtXXXgebVON.MaskInput = "dd.mm"
        Me.txtXXXgebVON.Name = "txtXXXgebVON"
        Me.txtXXXgebVON.Size = New System.Drawing.Size(59, 20)
        Me.txtXXXgebVON.TabIndex = 11
        Me.txtXXXgebVON.Value = Nothing
        '
        'UltraLabel3
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance5
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 224)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel3.TabIndex = 69
        Me.UltraLabel3.Text = "Geburtsdatum"
        '
        'lblXXXsteuertyp
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblXXXsteuertyp.Appearance = Appearance6
        Me.lblXXXsteuertyp.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblXXXsteuertyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXXXsteuertyp.Location = New System.Drawing.Point(421, 42)
        Me.lblXXXsteuertyp.Name = "lblXXXsteuertyp"
        Me.lblXXXsteuertyp.Size = New System.Drawing.Size(21, 20)
        Me.lblXXXsteuertyp.TabIndex = 66
        Me.lblXXXsteuertyp.Text = "Art"
        '
        'txtXXXsteuertyp
        '
        Me.txtXXXsteuertyp.AutoSize = False
        Me.txtXXXsteuertyp.DisplayMember = "CodeText"
        Me.txtXXXsteuertyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXsteuertyp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem3.DataValue = "0"
        ValueListItem3.DisplayText = "alle"
        ValueListItem4.DataValue = "1"
        ValueListItem4.DisplayText = "Konsument"
        ValueListItem5.DataValue = "2"
        ValueListItem5.DisplayText = "Anleger netto"
        ValueListItem10.DataValue = "3"
        ValueListItem10.DisplayText = "Anleger brutto"
        Me.txtXXXsteuertyp.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem10})
        Me.txtXXXsteuertyp.Location = New System.Drawing.Point(456, 42)
        Me.txtXXXsteuertyp.MaxDropDownItems = 20
        Me.txtXXXsteuertyp.MaxLength = 3
        Me.txtXXXsteuertyp.Name = "txtXXXsteuertyp"
        Me.txtXXXsteuertyp.Size = New System.Drawing.Size(140, 20)
        Me.txtXXXsteuertyp.TabIndex = 1
        Me.txtXXXsteuertyp.ValueMember = "Code"
        '
        'UltraLabel6
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance7
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(10, 274)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(378, 20)
        Me.UltraLabel6.TabIndex = 64
        Me.UltraLabel6.Text = "... aus Projektadressen auswählen"
        '
        'txtXXXvkstatusEH
        '
        Me.txtXXXvkstatusEH.AutoSize = False
        Me.txtXXXvkstatusEH.DisplayMember = "CodeText"
        Me.txtXXXvkstatusEH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXvkstatusEH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtXXXvkstatusEH.LimitToList = True
        Me.txtXXXvkstatusEH.Location = New System.Drawing.Point(284, 146)
        Me.txtXXXvkstatusEH.MaxDropDownItems = 20
        Me.txtXXXvkstatusEH.MaxLength = 3
        Me.txtXXXvkstatusEH.Name = "txtXXXvkstatusEH"
        Me.txtXXXvkstatusEH.Size = New System.Drawing.Size(225, 20)
        Me.txtXXXvkstatusEH.TabIndex = 6
        Me.txtXXXvkstatusEH.ValueMember = "Code"
        '
        'txtXXXzustaendig
        '
        Me.txtXXXzustaendig.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtXXXzustaendig.ButtonsRight.Add(EditorButton1)
        Me.txtXXXzustaendig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXzustaendig.Location = New System.Drawing.Point(176, 172)
        Me.txtXXXzustaendig.MaxLength = 25
        Me.txtXXXzustaendig.Name = "txtXXXzustaendig"
        Me.txtXXXzustaendig.Size = New System.Drawing.Size(223, 20)
        Me.txtXXXzustaendig.TabIndex = 7
        '
        'lblADzustaendig
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblADzustaendig.Appearance = Appearance3
        Me.lblADzustaendig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADzustaendig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADzustaendig.Location = New System.Drawing.Point(9, 172)
        Me.lblADzustaendig.Name = "lblADzustaendig"
        Me.lblADzustaendig.Size = New System.Drawing.Size(131, 20)
        Me.lblADzustaendig.TabIndex = 63
        Me.lblADzustaendig.Text = "Zuständig"
        '
        'UltraLabel5
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance4
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 120)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(131, 20)
        Me.UltraLabel5.TabIndex = 60
        Me.UltraLabel5.Text = "Baulos"
        '
        'txtXXXbaulos
        '
        Me.txtXXXbaulos.AutoSize = False
        Me.txtXXXbaulos.DisplayMember = "Bezeichnung"
        Me.txtXXXbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXbaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtXXXbaulos.Location = New System.Drawing.Point(176, 120)
        Me.txtXXXbaulos.MaxDropDownItems = 10
        Me.txtXXXbaulos.MaxLength = 3
        Me.txtXXXbaulos.Name = "txtXXXbaulos"
        Me.txtXXXbaulos.Size = New System.Drawing.Size(223, 20)
        Me.txtXXXbaulos.TabIndex = 4
        Me.txtXXXbaulos.ValueMember = "Baulos"
        '
        'txtXXXbereich
        '
        Me.txtXXXbereich.AutoSize = False
        Me.txtXXXbereich.DisplayMember = "CodeText"
        Me.txtXXXbereich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXbereich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtXXXbereich.LimitToList = True
        Me.txtXXXbereich.Location = New System.Drawing.Point(176, 68)
        Me.txtXXXbereich.MaxDropDownItems = 20
        Me.txtXXXbereich.MaxLength = 3
        Me.txtXXXbereich.Name = "txtXXXbereich"
        Me.txtXXXbereich.Size = New System.Drawing.Size(223, 20)
        Me.txtXXXbereich.TabIndex = 2
        Me.txtXXXbereich.ValueMember = "Code"
        '
        'UltraLabel4
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance10
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 68)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(131, 20)
        Me.UltraLabel4.TabIndex = 41
        Me.UltraLabel4.Text = "Bereich"
        '
        'txtXXXerdaBIS
        '
        Me.txtXXXerdaBIS.AutoSize = False
        Me.txtXXXerdaBIS.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtXXXerdaBIS.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXerdaBIS.Location = New System.Drawing.Point(304, 198)
        Me.txtXXXerdaBIS.MaskInput = "{date}"
        Me.txtXXXerdaBIS.Name = "txtXXXerdaBIS"
        Me.txtXXXerdaBIS.Size = New System.Drawing.Size(95, 20)
        Me.txtXXXerdaBIS.TabIndex = 10
        Me.txtXXXerdaBIS.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtXXXerdaBIS.Value = Nothing
        '
        'txtXXXPJAselect
        '
        Me.txtXXXPJAselect.AutoSize = False
        Me.txtXXXPJAselect.DisplayMember = "CodeText"
        Me.txtXXXPJAselect.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        ValueListItem1.DataValue = "Alle"
        ValueListItem1.DisplayText = "Alle"
        ValueListItem2.DataValue = "Mailverteiler"
        ValueListItem2.DisplayText = "Mailverteiler"
        Me.txtXXXPJAselect.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.txtXXXPJAselect.Location = New System.Drawing.Point(176, 300)
        Me.txtXXXPJAselect.MaxDropDownItems = 10
        Me.txtXXXPJAselect.MaxLength = 3
        Me.txtXXXPJAselect.Name = "txtXXXPJAselect"
        Me.txtXXXPJAselect.Size = New System.Drawing.Size(223, 20)
        Me.txtXXXPJAselect.TabIndex = 13
        Me.txtXXXPJAselect.ValueMember = "Code"
        '
        'lblXXXerdaBIS
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblXXXerdaBIS.Appearance = Appearance8
        Me.lblXXXerdaBIS.AutoSize = True
        Me.lblXXXerdaBIS.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblXXXerdaBIS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXXXerdaBIS.Location = New System.Drawing.Point(277, 198)
        Me.lblXXXerdaBIS.Name = "lblXXXerdaBIS"
        Me.lblXXXerdaBIS.Size = New System.Drawing.Size(20, 15)
        Me.lblXXXerdaBIS.TabIndex = 40
        Me.lblXXXerdaBIS.Text = "bis"
        '
        'TxtXXXEinheitennr
        '
        Me.TxtXXXEinheitennr.AutoSize = False
        EditorButton2.Text = "..."
        EditorButton2.Width = 14
        Me.TxtXXXEinheitennr.ButtonsRight.Add(EditorButton2)
        Me.TxtXXXEinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtXXXEinheitennr.Location = New System.Drawing.Point(176, 146)
        Me.TxtXXXEinheitennr.MaxLength = 10
        Me.TxtXXXEinheitennr.Name = "TxtXXXEinheitennr"
        Me.TxtXXXEinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.TxtXXXEinheitennr.TabIndex = 5
        '
        'UltraLabel1
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance9
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 146)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(131, 20)
        Me.UltraLabel1.TabIndex = 39
        Me.UltraLabel1.Text = "Einheit / -wunsch"
        '
        'cmdSelect
        '
        Me.cmdSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.cmdSelect.Appearance = Appearance13
        Me.cmdSelect.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cmdSelect.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cmdSelect.Location = New System.Drawing.Point(500, 299)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(96, 24)
        Me.cmdSelect.TabIndex = 14
        Me.cmdSelect.Text = "Auswählen"
        Me.cmdSelect.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtXXXvkstatus
        '
        Me.TxtXXXvkstatus.AutoSize = False
        Me.TxtXXXvkstatus.DisplayMember = "CodeText"
        Me.TxtXXXvkstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtXXXvkstatus.Location = New System.Drawing.Point(176, 42)
        Me.TxtXXXvkstatus.MaxDropDownItems = 20
        Me.TxtXXXvkstatus.MaxLength = 3
        Me.TxtXXXvkstatus.Name = "TxtXXXvkstatus"
        Me.TxtXXXvkstatus.Size = New System.Drawing.Size(223, 20)
        Me.TxtXXXvkstatus.TabIndex = 0
        Me.TxtXXXvkstatus.ValueMember = "Code"
        '
        'LblXXXvkstatus
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.LblXXXvkstatus.Appearance = Appearance19
        Me.LblXXXvkstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXvkstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXvkstatus.Location = New System.Drawing.Point(9, 42)
        Me.LblXXXvkstatus.Name = "LblXXXvkstatus"
        Me.LblXXXvkstatus.Size = New System.Drawing.Size(131, 20)
        Me.LblXXXvkstatus.TabIndex = 37
        Me.LblXXXvkstatus.Text = "Verkaufsstatus"
        '
        'LblProjektadressen
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblProjektadressen.Appearance = Appearance20
        Me.LblProjektadressen.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblProjektadressen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProjektadressen.Location = New System.Drawing.Point(10, 300)
        Me.LblProjektadressen.Name = "LblProjektadressen"
        Me.LblProjektadressen.Size = New System.Drawing.Size(131, 20)
        Me.LblProjektadressen.TabIndex = 36
        Me.LblProjektadressen.Text = "Projektadressen"
        '
        'txtPJNAME
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance21
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(284, 94)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(295, 20)
        Me.txtPJNAME.TabIndex = 35
        Me.txtPJNAME.UseMnemonic = False
        '
        'LblXXXprojektnr
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblXXXprojektnr.Appearance = Appearance22
        Me.LblXXXprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXprojektnr.Location = New System.Drawing.Point(9, 94)
        Me.LblXXXprojektnr.Name = "LblXXXprojektnr"
        Me.LblXXXprojektnr.Size = New System.Drawing.Size(131, 20)
        Me.LblXXXprojektnr.TabIndex = 34
        Me.LblXXXprojektnr.Text = "Projekt"
        '
        'TxtXXXProjektnr
        '
        Me.TxtXXXProjektnr.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.TxtXXXProjektnr.ButtonsRight.Add(EditorButton3)
        Me.TxtXXXProjektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtXXXProjektnr.Location = New System.Drawing.Point(176, 94)
        Me.TxtXXXProjektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtXXXProjektnr.Name = "TxtXXXProjektnr"
        Me.TxtXXXProjektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtXXXProjektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtXXXProjektnr.TabIndex = 3
        Me.TxtXXXProjektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel2
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance15
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(378, 20)
        Me.UltraLabel2.TabIndex = 33
        Me.UltraLabel2.Text = "... aus Verkaufsstatus auswählen"
        '
        'txtXXXerdaVON
        '
        Me.txtXXXerdaVON.AutoSize = False
        Me.txtXXXerdaVON.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtXXXerdaVON.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXerdaVON.Location = New System.Drawing.Point(176, 198)
        Me.txtXXXerdaVON.MaskInput = "{date}"
        Me.txtXXXerdaVON.Name = "txtXXXerdaVON"
        Me.txtXXXerdaVON.Size = New System.Drawing.Size(95, 20)
        Me.txtXXXerdaVON.TabIndex = 9
        Me.txtXXXerdaVON.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtXXXerdaVON.Value = Nothing
        '
        'txtXXXnichtDAT
        '
        Me.txtXXXnichtDAT.AutoSize = False
        Me.txtXXXnichtDAT.DisplayMember = "CodeText"
        Me.txtXXXnichtDAT.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        ValueListItem9.DataValue = "E"
        ValueListItem9.DisplayText = "neu erstellt"
        ValueListItem11.DataValue = "J"
        ValueListItem11.DisplayText = "aktualisiert"
        ValueListItem12.DataValue = "N"
        ValueListItem12.DisplayText = "nicht aktualisiert"
        Me.txtXXXnichtDAT.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem11, ValueListItem12})
        Me.txtXXXnichtDAT.Location = New System.Drawing.Point(9, 198)
        Me.txtXXXnichtDAT.MaxLength = 3
        Me.txtXXXnichtDAT.Name = "txtXXXnichtDAT"
        Me.txtXXXnichtDAT.Size = New System.Drawing.Size(131, 20)
        Me.txtXXXnichtDAT.TabIndex = 8
        Me.txtXXXnichtDAT.ValueMember = "Code"
        '
        'lblXXXnichtDAT
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblXXXnichtDAT.Appearance = Appearance16
        Me.lblXXXnichtDAT.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblXXXnichtDAT.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXXXnichtDAT.Location = New System.Drawing.Point(9, 198)
        Me.lblXXXnichtDAT.Name = "lblXXXnichtDAT"
        Me.lblXXXnichtDAT.Size = New System.Drawing.Size(131, 20)
        Me.lblXXXnichtDAT.TabIndex = 65
        Me.lblXXXnichtDAT.Text = "unterzeichnet"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(613, 347)
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance17.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance17
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftAndFill
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Margin = New System.Windows.Forms.Padding(0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(635, 64)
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
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance18
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(436, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance23.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance23
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftAndFill
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 444)
        Me.grpBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(635, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Me.cmdExit.Appearance = Appearance24
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cmdExit.Location = New System.Drawing.Point(508, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.Text = "Beenden"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance25.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance26.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance26.BorderColor = System.Drawing.Color.Transparent
        Appearance26.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance27.BackColor2 = System.Drawing.SystemColors.Window
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance27.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance27.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance27
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl.Name = "TabControl"
        Appearance12.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance12
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(615, 368)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TabControl.TabIndex = 0
        UltraTab1.Key = "Adressen"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Adressen"
        UltraTab2.Key = "Gruppen"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Gruppen"
        UltraTab3.Key = "Projektadressen"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Projektadressen"
        UltraTab4.Key = "Suchen"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Suchen"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(613, 347)
        '
        'Adresse_SEL_ADsubeE
        '
        Me.Adresse_SEL_ADsubeE.BackColor = System.Drawing.Color.White
        Me.Adresse_SEL_ADsubeE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adresse_SEL_ADsubeE.Location = New System.Drawing.Point(8, 9)
        Me.Adresse_SEL_ADsubeE.Margin = New System.Windows.Forms.Padding(0)
        Me.Adresse_SEL_ADsubeE.Name = "Adresse_SEL_ADsubeE"
        Me.Adresse_SEL_ADsubeE.Size = New System.Drawing.Size(600, 331)
        Me.Adresse_SEL_ADsubeE.TabIndex = 1
        '
        'Gruppe_SEL_GRPbezeichnungE
        '
        Me.Gruppe_SEL_GRPbezeichnungE.BackColor = System.Drawing.Color.White
        Me.Gruppe_SEL_GRPbezeichnungE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gruppe_SEL_GRPbezeichnungE.Location = New System.Drawing.Point(8, 9)
        Me.Gruppe_SEL_GRPbezeichnungE.Margin = New System.Windows.Forms.Padding(0)
        Me.Gruppe_SEL_GRPbezeichnungE.Name = "Gruppe_SEL_GRPbezeichnungE"
        Me.Gruppe_SEL_GRPbezeichnungE.Size = New System.Drawing.Size(600, 331)
        Me.Gruppe_SEL_GRPbezeichnungE.TabIndex = 1
        '
        'eMailversand_Verteiler
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "eMailversand_Verteiler"
        Me.Size = New System.Drawing.Size(635, 484)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.chkKOPIEONLY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtXXXvip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXgebBIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXgebVON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXsteuertyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXvkstatusEH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXzustaendig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXbereich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXerdaBIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXPJAselect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXEinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXvkstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXProjektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXerdaVON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXnichtDAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXsteuertyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblXXXsteuertyp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXgebBIS As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXgebVON As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblXXXvip As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXvip As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtXXXerdaBIS As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXbereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtXXXzustaendig As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADzustaendig As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXvkstatusEH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXnichtDAT As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblXXXnichtDAT As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtXXXvkstatus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblXXXvkstatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblProjektadressen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblXXXprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXProjektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Adresse_SEL_ADsubeE As GUI.Adresse_SEL_ADsube
    Friend WithEvents Gruppe_SEL_GRPbezeichnungE As GUI.Gruppe_SEL_GRPbezeichnung
    Friend WithEvents cmdSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkKOPIEONLY As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblKOPIEONLY As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXEinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblXXXerdaBIS As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXerdaVON As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtXXXPJAselect As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
