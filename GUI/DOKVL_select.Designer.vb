<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DOKVL_select
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Auswahl")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datei")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pfad")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PfadDatei")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DOKVL_select))
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ec_check = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ec_file = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtTOPzimmer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblChkPortal = New Infragistics.Win.Misc.UltraLabel()
        Me.chkPortal = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCopies = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblCopies = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdPrintProperties = New Infragistics.Win.Misc.UltraButton()
        Me.txtDrucker = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRdrucker = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPrint = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTOPbaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitenart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPelvetor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelTops = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblListe = New Infragistics.Win.Misc.UltraLabel()
        Me.txtListe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtDeckblatt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEXPname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.EXP = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblEXPdir = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEXPdir = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.ec_check, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_file, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtTOPzimmer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPortal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.txtTOPbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDrucker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitenart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPelvetor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelTops, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtDeckblatt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEXPname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EXP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEXPdir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'ec_check
        '
        Me.ec_check.BackColor = System.Drawing.SystemColors.Window
        Me.ec_check.BackColorInternal = System.Drawing.SystemColors.Window
        Me.ec_check.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ec_check.Location = New System.Drawing.Point(378, 140)
        Me.ec_check.Name = "ec_check"
        Me.ec_check.Size = New System.Drawing.Size(29, 20)
        Me.ec_check.TabIndex = 154
        Me.ec_check.TabStop = False
        '
        'ec_file
        '
        Me.ec_file.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ec_file.AutoSize = False
        EditorButton1.Key = "Auswahl"
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.ec_file.ButtonsRight.Add(EditorButton1)
        Me.ec_file.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_file.Location = New System.Drawing.Point(162, 132)
        Me.ec_file.MaxLength = 50
        Me.ec_file.Name = "ec_file"
        Me.ec_file.Size = New System.Drawing.Size(281, 16)
        Me.ec_file.TabIndex = 153
        Me.ec_file.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtTOPzimmer)
        Me.TabPage1.Controls.Add(Me.UltraLabel7)
        Me.TabPage1.Controls.Add(Me.lblChkPortal)
        Me.TabPage1.Controls.Add(Me.chkPortal)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitennr)
        Me.TabPage1.Controls.Add(Me.UltraPanel1)
        Me.TabPage1.Controls.Add(Me.UltraLabel10)
        Me.TabPage1.Controls.Add(Me.txtTOPbaulos)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.TxtCopies)
        Me.TabPage1.Controls.Add(Me.LblCopies)
        Me.TabPage1.Controls.Add(Me.cmdPrintProperties)
        Me.TabPage1.Controls.Add(Me.txtDrucker)
        Me.TabPage1.Controls.Add(Me.LblUSRdrucker)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.txtPrint)
        Me.TabPage1.Controls.Add(Me.lblTOPbaulos)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitenart)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtPelvetor)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtSelTops)
        Me.TabPage1.Controls.Add(Me.LblListe)
        Me.TabPage1.Controls.Add(Me.txtListe)
        Me.TabPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(528, 246)
        '
        'txtTOPzimmer
        '
        Me.txtTOPzimmer.AutoSize = False
        Me.txtTOPzimmer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPzimmer.Location = New System.Drawing.Point(453, 94)
        Me.txtTOPzimmer.MaskInput = "nn.n"
        Me.txtTOPzimmer.Name = "txtTOPzimmer"
        Me.txtTOPzimmer.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPzimmer.PromptChar = " "c
        Me.txtTOPzimmer.Size = New System.Drawing.Size(52, 20)
        Me.txtTOPzimmer.TabIndex = 5
        Me.txtTOPzimmer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel7
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(341, 94)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(92, 20)
        Me.UltraLabel7.TabIndex = 1025
        Me.UltraLabel7.Text = "Anzahl Zimmer"
        '
        'lblChkPortal
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblChkPortal.Appearance = Appearance2
        Me.lblChkPortal.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblChkPortal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChkPortal.Location = New System.Drawing.Point(391, 139)
        Me.lblChkPortal.Name = "lblChkPortal"
        Me.lblChkPortal.Size = New System.Drawing.Size(94, 20)
        Me.lblChkPortal.TabIndex = 1024
        Me.lblChkPortal.Text = "Ausgabe Portal"
        '
        'chkPortal
        '
        Me.chkPortal.BackColor = System.Drawing.Color.Transparent
        Me.chkPortal.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPortal.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.chkPortal.Location = New System.Drawing.Point(491, 139)
        Me.chkPortal.Name = "chkPortal"
        Me.chkPortal.Size = New System.Drawing.Size(29, 20)
        Me.chkPortal.TabIndex = 1023
        Me.chkPortal.TabStop = False
        '
        'UltraLabel4
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(341, 68)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(65, 20)
        Me.UltraLabel4.TabIndex = 1021
        Me.UltraLabel4.Text = "od. Einheit"
        '
        'txtTOPeinheitennr
        '
        Me.txtTOPeinheitennr.AutoSize = False
        EditorButton2.Text = "..."
        EditorButton2.Width = 14
        Me.txtTOPeinheitennr.ButtonsRight.Add(EditorButton2)
        Me.txtTOPeinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPeinheitennr.Location = New System.Drawing.Point(411, 68)
        Me.txtTOPeinheitennr.MaxLength = 10
        Me.txtTOPeinheitennr.Name = "txtTOPeinheitennr"
        Me.txtTOPeinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.txtTOPeinheitennr.TabIndex = 3
        '
        'UltraPanel1
        '
        Appearance4.BorderColor = System.Drawing.Color.Black
        Me.UltraPanel1.Appearance = Appearance4
        Me.UltraPanel1.Location = New System.Drawing.Point(9, 126)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(495, 1)
        Me.UltraPanel1.TabIndex = 1018
        '
        'UltraLabel10
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance5
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(9, 94)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel10.TabIndex = 1006
        Me.UltraLabel10.Text = "Status "
        '
        'txtTOPbaulos
        '
        Me.txtTOPbaulos.AutoSize = False
        Me.txtTOPbaulos.CheckedListSettings.CheckBoxAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.txtTOPbaulos.CheckedListSettings.CheckBoxStyle = Infragistics.Win.CheckStyle.CheckBox
        Me.txtTOPbaulos.CheckedListSettings.EditorValueSource = Infragistics.Win.EditorWithComboValueSource.CheckedItems
        Me.txtTOPbaulos.CheckedListSettings.ItemCheckArea = Infragistics.Win.ItemCheckArea.Item
        Me.txtTOPbaulos.CheckedListSettings.ListSeparator = "|"
        Me.txtTOPbaulos.DisplayMember = "Bezeichnung"
        Me.txtTOPbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPbaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtTOPbaulos.Location = New System.Drawing.Point(176, 42)
        Me.txtTOPbaulos.MaxDropDownItems = 20
        Me.txtTOPbaulos.MaxLength = 100
        Me.txtTOPbaulos.Name = "txtTOPbaulos"
        Me.txtTOPbaulos.Size = New System.Drawing.Size(329, 20)
        Me.txtTOPbaulos.TabIndex = 1
        Me.txtTOPbaulos.ValueMember = "Baulos"
        '
        'UltraLabel5
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance6
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(231, 218)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(101, 20)
        Me.UltraLabel5.TabIndex = 1004
        Me.UltraLabel5.Text = "0 = nur Original"
        '
        'TxtCopies
        '
        Me.TxtCopies.AutoSize = False
        Me.TxtCopies.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtCopies.Location = New System.Drawing.Point(176, 218)
        Me.TxtCopies.MaskInput = "nn"
        Me.TxtCopies.Name = "TxtCopies"
        Me.TxtCopies.PromptChar = " "c
        Me.TxtCopies.Size = New System.Drawing.Size(25, 20)
        Me.TxtCopies.TabIndex = 9
        Me.TxtCopies.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblCopies
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblCopies.Appearance = Appearance7
        Me.LblCopies.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCopies.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopies.Location = New System.Drawing.Point(9, 218)
        Me.LblCopies.Name = "LblCopies"
        Me.LblCopies.Size = New System.Drawing.Size(160, 20)
        Me.LblCopies.TabIndex = 1003
        Me.LblCopies.Text = "Anzahl Duplikate"
        '
        'cmdPrintProperties
        '
        Me.cmdPrintProperties.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrintProperties.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdPrintProperties.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintProperties.Location = New System.Drawing.Point(81, 218)
        Me.cmdPrintProperties.Name = "cmdPrintProperties"
        Me.cmdPrintProperties.Size = New System.Drawing.Size(88, 20)
        Me.cmdPrintProperties.TabIndex = 1001
        Me.cmdPrintProperties.TabStop = False
        Me.cmdPrintProperties.Text = "Einstellungen"
        Me.cmdPrintProperties.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtDrucker
        '
        Me.txtDrucker.AutoSize = False
        Me.txtDrucker.DisplayMember = "Printername"
        Me.txtDrucker.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtDrucker.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtDrucker.LimitToList = True
        Me.txtDrucker.Location = New System.Drawing.Point(176, 192)
        Me.txtDrucker.MaxLength = 3
        Me.txtDrucker.Name = "txtDrucker"
        Me.txtDrucker.Size = New System.Drawing.Size(329, 20)
        Me.txtDrucker.TabIndex = 8
        Me.txtDrucker.ValueMember = "Printername"
        '
        'LblUSRdrucker
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblUSRdrucker.Appearance = Appearance8
        Me.LblUSRdrucker.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRdrucker.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRdrucker.Location = New System.Drawing.Point(8, 192)
        Me.LblUSRdrucker.Name = "LblUSRdrucker"
        Me.LblUSRdrucker.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRdrucker.TabIndex = 81
        Me.LblUSRdrucker.Text = "Drucker"
        '
        'UltraLabel3
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance9
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 165)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 80
        Me.UltraLabel3.Text = "Dokumente drucken?"
        '
        'txtPrint
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Me.txtPrint.Appearance = Appearance10
        Me.txtPrint.AutoSize = False
        Me.txtPrint.BackColor = System.Drawing.Color.White
        Me.txtPrint.DisplayMember = ""
        Me.txtPrint.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPrint.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "J"
        ValueListItem1.DisplayText = "Ja - ganzes Dokument"
        ValueListItem2.DataValue = "1"
        ValueListItem2.DisplayText = "Ja - nur 1 Blatt (Excel)"
        ValueListItem3.DataValue = "N"
        ValueListItem3.DisplayText = "Nein"
        Me.txtPrint.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.txtPrint.LimitToList = True
        Me.txtPrint.Location = New System.Drawing.Point(176, 165)
        Me.txtPrint.MaxDropDownItems = 20
        Me.txtPrint.MaxLength = 3
        Me.txtPrint.Name = "txtPrint"
        Me.txtPrint.Size = New System.Drawing.Size(200, 20)
        Me.txtPrint.TabIndex = 7
        Me.txtPrint.ValueMember = ""
        '
        'lblTOPbaulos
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblTOPbaulos.Appearance = Appearance11
        Me.lblTOPbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPbaulos.Location = New System.Drawing.Point(9, 42)
        Me.lblTOPbaulos.Name = "lblTOPbaulos"
        Me.lblTOPbaulos.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPbaulos.TabIndex = 77
        Me.lblTOPbaulos.Text = "Baulos"
        '
        'txtTOPeinheitenart
        '
        Me.txtTOPeinheitenart.AutoSize = False
        Me.txtTOPeinheitenart.DisplayMember = "CodeText"
        Me.txtTOPeinheitenart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPeinheitenart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtTOPeinheitenart.LimitToList = True
        Me.txtTOPeinheitenart.Location = New System.Drawing.Point(176, 68)
        Me.txtTOPeinheitenart.MaxLength = 3
        Me.txtTOPeinheitenart.Name = "txtTOPeinheitenart"
        Me.txtTOPeinheitenart.Size = New System.Drawing.Size(156, 20)
        Me.txtTOPeinheitenart.TabIndex = 2
        Me.txtTOPeinheitenart.ValueMember = "Code"
        '
        'UltraLabel2
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance12
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 139)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 76
        Me.UltraLabel2.Text = "Ausgabe"
        '
        'txtPelvetor
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Me.txtPelvetor.Appearance = Appearance13
        Me.txtPelvetor.AutoSize = False
        Me.txtPelvetor.BackColor = System.Drawing.Color.White
        Me.txtPelvetor.DisplayMember = ""
        Me.txtPelvetor.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPelvetor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem4.DataValue = "Ersetzen"
        ValueListItem4.DisplayText = "Pelvetor: vorhandene ersetzen"
        ValueListItem5.DataValue = "Belassen"
        ValueListItem5.DisplayText = "Pelvetor: vorhandene belassen"
        ValueListItem6.DataValue = "Verzeichnis"
        ValueListItem6.DisplayText = "in Verzeichnis (PDF)"
        Me.txtPelvetor.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6})
        Me.txtPelvetor.LimitToList = True
        Me.txtPelvetor.Location = New System.Drawing.Point(176, 139)
        Me.txtPelvetor.MaxDropDownItems = 20
        Me.txtPelvetor.MaxLength = 3
        Me.txtPelvetor.Name = "txtPelvetor"
        Me.txtPelvetor.Size = New System.Drawing.Size(200, 20)
        Me.txtPelvetor.TabIndex = 6
        Me.txtPelvetor.ValueMember = ""
        '
        'UltraLabel1
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance14
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 68)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 74
        Me.UltraLabel1.Text = "Einheitenart "
        '
        'txtSelTops
        '
        Appearance15.BackColor = System.Drawing.Color.White
        Me.txtSelTops.Appearance = Appearance15
        Me.txtSelTops.AutoSize = False
        Me.txtSelTops.BackColor = System.Drawing.Color.White
        Me.txtSelTops.DisplayMember = ""
        Me.txtSelTops.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtSelTops.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem7.DataValue = "alle"
        ValueListItem7.DisplayText = "alle"
        ValueListItem8.DataValue = "verfügbar"
        ValueListItem8.DisplayText = "verfügbar"
        Me.txtSelTops.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8})
        Me.txtSelTops.LimitToList = True
        Me.txtSelTops.Location = New System.Drawing.Point(176, 94)
        Me.txtSelTops.MaxDropDownItems = 20
        Me.txtSelTops.MaxLength = 3
        Me.txtSelTops.Name = "txtSelTops"
        Me.txtSelTops.Size = New System.Drawing.Size(156, 20)
        Me.txtSelTops.TabIndex = 4
        Me.txtSelTops.ValueMember = ""
        '
        'LblListe
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.LblListe.Appearance = Appearance16
        Me.LblListe.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblListe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListe.Location = New System.Drawing.Point(9, 16)
        Me.LblListe.Name = "LblListe"
        Me.LblListe.Size = New System.Drawing.Size(160, 20)
        Me.LblListe.TabIndex = 26
        Me.LblListe.Text = "Dokument"
        '
        'txtListe
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Me.txtListe.Appearance = Appearance17
        Me.txtListe.AutoSize = False
        Me.txtListe.BackColor = System.Drawing.Color.White
        Me.txtListe.DisplayMember = "CodeText"
        Me.txtListe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtListe.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtListe.LimitToList = True
        Me.txtListe.Location = New System.Drawing.Point(176, 16)
        Me.txtListe.MaxDropDownItems = 40
        Me.txtListe.MaxLength = 3
        Me.txtListe.Name = "txtListe"
        Me.txtListe.Size = New System.Drawing.Size(329, 20)
        Me.txtListe.TabIndex = 0
        Me.txtListe.ValueMember = "Codetext2"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl1.Controls.Add(Me.txtDeckblatt)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEXPname)
        Me.UltraTabPageControl1.Controls.Add(Me.EXP)
        Me.UltraTabPageControl1.Controls.Add(Me.ec_check)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl1.Controls.Add(Me.ec_file)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEXPdir)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEXPdir)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(528, 246)
        '
        'UltraLabel8
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance18
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(291, 20)
        Me.UltraLabel8.TabIndex = 171
        Me.UltraLabel8.Text = "Dokument speichern / Exposé generieren"
        '
        'UltraLabel13
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance19
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(9, 68)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(115, 20)
        Me.UltraLabel13.TabIndex = 170
        Me.UltraLabel13.Text = "... Text Deckblatt"
        '
        'txtDeckblatt
        '
        Me.txtDeckblatt.AutoSize = False
        Me.txtDeckblatt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtDeckblatt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeckblatt.Location = New System.Drawing.Point(130, 68)
        Me.txtDeckblatt.MaxLength = 50
        Me.txtDeckblatt.Name = "txtDeckblatt"
        Me.txtDeckblatt.Size = New System.Drawing.Size(170, 20)
        Me.txtDeckblatt.TabIndex = 1
        '
        'UltraLabel11
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance20
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(321, 42)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(193, 46)
        Me.UltraLabel11.TabIndex = 162
        Me.UltraLabel11.Text = "Platzhalter mit &&:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  P=Projekt, B=Baulos, T=Top" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  G=Geschoss, Z=Zimmer"
        '
        'UltraLabel9
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance21
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(9, 42)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(115, 20)
        Me.UltraLabel9.TabIndex = 159
        Me.UltraLabel9.Text = "... Bezeichnung"
        '
        'txtEXPname
        '
        Me.txtEXPname.AutoSize = False
        Me.txtEXPname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtEXPname.Location = New System.Drawing.Point(130, 42)
        Me.txtEXPname.MaxLength = 50
        Me.txtEXPname.Name = "txtEXPname"
        Me.txtEXPname.Size = New System.Drawing.Size(170, 20)
        Me.txtEXPname.TabIndex = 0
        '
        'EXP
        '
        Me.EXP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EXP.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.SystemColors.ControlText
        Me.EXP.DisplayLayout.Appearance = Appearance22
        UltraGridColumn1.EditorComponent = Me.ec_check
        UltraGridColumn1.Header.Caption = "variabel"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 58
        UltraGridColumn2.EditorComponent = Me.ec_file
        Appearance23.TextHAlignAsString = "Left"
        UltraGridColumn2.Header.Appearance = Appearance23
        UltraGridColumn2.Header.Caption = "Datei "
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 308
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.TipStyleCell = Infragistics.Win.UltraWinGrid.TipStyle.Show
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        Me.EXP.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.EXP.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.EXP.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.EXP.DisplayLayout.GroupByBox.Appearance = Appearance24
        Appearance25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.EXP.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance25
        Me.EXP.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.EXP.DisplayLayout.GroupByBox.Hidden = True
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance26.BackColor2 = System.Drawing.SystemColors.Control
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.EXP.DisplayLayout.GroupByBox.PromptAppearance = Appearance26
        Me.EXP.DisplayLayout.MaxColScrollRegions = 1
        Me.EXP.DisplayLayout.MaxRowScrollRegions = 1
        Me.EXP.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.EXP.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.EXP.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.EXP.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.EXP.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.EXP.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.EXP.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.EXP.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.Word
        Me.EXP.DisplayLayout.Override.CellAppearance = Appearance28
        Me.EXP.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.EXP.DisplayLayout.Override.CellPadding = 0
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.EXP.DisplayLayout.Override.GroupByRowAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.BackColor2 = System.Drawing.SystemColors.Window
        Appearance30.FontData.Name = "Verdana"
        Appearance30.TextHAlignAsString = "Left"
        Me.EXP.DisplayLayout.Override.HeaderAppearance = Appearance30
        Me.EXP.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.EXP.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.EXP.DisplayLayout.Override.HotTrackRowAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.FontData.Name = "Verdana"
        Me.EXP.DisplayLayout.Override.RowAppearance = Appearance32
        Me.EXP.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.EXP.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Me.EXP.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.EXP.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.FontData.Name = "Verdana"
        Me.EXP.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        Me.EXP.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.EXP.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.EXP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EXP.Location = New System.Drawing.Point(130, 94)
        Me.EXP.Name = "EXP"
        Me.EXP.Size = New System.Drawing.Size(384, 115)
        Me.EXP.TabIndex = 2
        '
        'UltraLabel6
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance34
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(10, 94)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(115, 20)
        Me.UltraLabel6.TabIndex = 82
        Me.UltraLabel6.Text = "... Komponenten"
        '
        'lblEXPdir
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblEXPdir.Appearance = Appearance35
        Me.lblEXPdir.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEXPdir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEXPdir.Location = New System.Drawing.Point(9, 217)
        Me.lblEXPdir.Name = "lblEXPdir"
        Me.lblEXPdir.Size = New System.Drawing.Size(115, 20)
        Me.lblEXPdir.TabIndex = 156
        Me.lblEXPdir.Text = "... PDF speichern in"
        '
        'txtEXPdir
        '
        Me.txtEXPdir.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtEXPdir.ButtonsRight.Add(EditorButton3)
        Me.txtEXPdir.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtEXPdir.Location = New System.Drawing.Point(130, 217)
        Me.txtEXPdir.MaxLength = 50
        Me.txtEXPdir.Name = "txtEXPdir"
        Me.txtEXPdir.Size = New System.Drawing.Size(384, 20)
        Me.txtEXPdir.TabIndex = 3
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance36.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance36
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(547, 64)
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
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance37
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(347, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Dokumente generieren"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance38.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance38.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance38
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 345)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(547, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdExit.Location = New System.Drawing.Point(420, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdOK.Location = New System.Drawing.Point(308, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance39.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance39.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance40.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance40.BorderColor = System.Drawing.Color.Transparent
        Appearance40.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance40
        Appearance41.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance41.BackColor2 = System.Drawing.SystemColors.Window
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance41.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance41.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance41
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance42.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance42
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(530, 267)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.StateButtons
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "Generieren"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Generieren"
        UltraTab2.Key = "Speichern"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Speichern"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(528, 246)
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.RestoreDirectory = True
        Me.OpenFileDialog.Title = "Dokument auswählen"
        '
        'DOKVL_select
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "DOKVL_select"
        Me.Size = New System.Drawing.Size(547, 385)
        CType(Me.ec_check, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_file, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtTOPzimmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPortal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.txtTOPbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCopies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDrucker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPeinheitenart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPelvetor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelTops, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtDeckblatt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEXPname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EXP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEXPdir, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPzimmer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblChkPortal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkPortal As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEXPname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents txtTOPeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDeckblatt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EXP As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ec_file As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ec_check As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtEXPdir As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblEXPdir As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TxtCopies As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblCopies As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblListe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtListe As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtSelTops As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPelvetor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblTOPbaulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPeinheitenart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPrint As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtDrucker As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblUSRdrucker As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdPrintProperties As Infragistics.Win.Misc.UltraButton
End Class
