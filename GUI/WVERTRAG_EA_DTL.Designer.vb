<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WVERTRAG_EA_DTL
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WVERTRAG_EA_DTL))
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtWVEtageTR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVEtage = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVEtage = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblWVEeanr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEeanr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblWVEbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblWVEabzugsart = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEabzugsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblWVEprozent = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEprozent = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblWVEbezugsgroesse = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEbezugsgroesse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblWVEberbastr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEberbastr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblWVEberbassr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEberbassr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblWVEwvnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblWVEbetrag = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblWVEaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblWVEaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblWVEerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblWVEeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVEaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtWVEerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVEeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtWVEtageTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVEtage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVEeanr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVEbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVEabzugsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVEprozent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVEbezugsgroesse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVEberbastr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVEberbassr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVEwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVEbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtWVEtageTR)
        Me.TabPage1.Controls.Add(Me.lblWVEtage)
        Me.TabPage1.Controls.Add(Me.txtWVEtage)
        Me.TabPage1.Controls.Add(Me.LblWVEeanr)
        Me.TabPage1.Controls.Add(Me.TxtWVEeanr)
        Me.TabPage1.Controls.Add(Me.LblWVEbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtWVEbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblWVEabzugsart)
        Me.TabPage1.Controls.Add(Me.TxtWVEabzugsart)
        Me.TabPage1.Controls.Add(Me.LblWVEprozent)
        Me.TabPage1.Controls.Add(Me.TxtWVEprozent)
        Me.TabPage1.Controls.Add(Me.LblWVEbezugsgroesse)
        Me.TabPage1.Controls.Add(Me.TxtWVEbezugsgroesse)
        Me.TabPage1.Controls.Add(Me.LblWVEberbastr)
        Me.TabPage1.Controls.Add(Me.TxtWVEberbastr)
        Me.TabPage1.Controls.Add(Me.LblWVEberbassr)
        Me.TabPage1.Controls.Add(Me.TxtWVEberbassr)
        Me.TabPage1.Controls.Add(Me.LblWVEwvnr)
        Me.TabPage1.Controls.Add(Me.TxtWVEwvnr)
        Me.TabPage1.Controls.Add(Me.LblWVEbetrag)
        Me.TabPage1.Controls.Add(Me.TxtWVEbetrag)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtWVEtageTR
        '
        Me.txtWVEtageTR.AutoSize = False
        Me.txtWVEtageTR.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWVEtageTR.Location = New System.Drawing.Point(176, 156)
        Me.txtWVEtageTR.MaskInput = "nnn"
        Me.txtWVEtageTR.MaxValue = 999
        Me.txtWVEtageTR.MinValue = 0
        Me.txtWVEtageTR.Name = "txtWVEtageTR"
        Me.txtWVEtageTR.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWVEtageTR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVEtageTR.Size = New System.Drawing.Size(43, 20)
        Me.txtWVEtageTR.TabIndex = 5
        Me.txtWVEtageTR.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtWVEtageTR.Visible = False
        '
        'lblWVEtage
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblWVEtage.Appearance = Appearance1
        Me.lblWVEtage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVEtage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVEtage.Location = New System.Drawing.Point(9, 156)
        Me.lblWVEtage.Name = "lblWVEtage"
        Me.lblWVEtage.Size = New System.Drawing.Size(160, 20)
        Me.lblWVEtage.TabIndex = 17
        Me.lblWVEtage.Text = "Skontotage           TR/SR"
        Me.lblWVEtage.Visible = False
        '
        'txtWVEtage
        '
        Me.txtWVEtage.AutoSize = False
        Me.txtWVEtage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWVEtage.Location = New System.Drawing.Point(245, 156)
        Me.txtWVEtage.MaskInput = "nnn"
        Me.txtWVEtage.MaxValue = 999
        Me.txtWVEtage.MinValue = 0
        Me.txtWVEtage.Name = "txtWVEtage"
        Me.txtWVEtage.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWVEtage.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVEtage.Size = New System.Drawing.Size(43, 20)
        Me.txtWVEtage.TabIndex = 6
        Me.txtWVEtage.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtWVEtage.Visible = False
        '
        'LblWVEeanr
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblWVEeanr.Appearance = Appearance2
        Me.LblWVEeanr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEeanr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEeanr.Location = New System.Drawing.Point(9, 44)
        Me.LblWVEeanr.Name = "LblWVEeanr"
        Me.LblWVEeanr.Size = New System.Drawing.Size(160, 20)
        Me.LblWVEeanr.TabIndex = 15
        Me.LblWVEeanr.Text = "Nummer"
        '
        'TxtWVEeanr
        '
        Me.TxtWVEeanr.AutoSize = False
        Me.TxtWVEeanr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtWVEeanr.Location = New System.Drawing.Point(176, 44)
        Me.TxtWVEeanr.MaskInput = "nnnnnn"
        Me.TxtWVEeanr.Name = "TxtWVEeanr"
        Me.TxtWVEeanr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVEeanr.Size = New System.Drawing.Size(52, 20)
        Me.TxtWVEeanr.TabIndex = 2
        Me.TxtWVEeanr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtWVEeanr.TabStop = False
        '
        'LblWVEbezeichnung
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblWVEbezeichnung.Appearance = Appearance3
        Me.LblWVEbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEbezeichnung.Location = New System.Drawing.Point(9, 100)
        Me.LblWVEbezeichnung.Name = "LblWVEbezeichnung"
        Me.LblWVEbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblWVEbezeichnung.TabIndex = 14
        Me.LblWVEbezeichnung.Text = "Bezeichnung"
        '
        'TxtWVEbezeichnung
        '
        Me.TxtWVEbezeichnung.AutoSize = False
        Me.TxtWVEbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtWVEbezeichnung.Location = New System.Drawing.Point(176, 100)
        Me.TxtWVEbezeichnung.MaxLength = 50
        Me.TxtWVEbezeichnung.Name = "TxtWVEbezeichnung"
        Me.TxtWVEbezeichnung.Size = New System.Drawing.Size(370, 20)
        Me.TxtWVEbezeichnung.TabIndex = 2
        '
        'LblWVEabzugsart
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblWVEabzugsart.Appearance = Appearance4
        Me.LblWVEabzugsart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEabzugsart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEabzugsart.Location = New System.Drawing.Point(9, 72)
        Me.LblWVEabzugsart.Name = "LblWVEabzugsart"
        Me.LblWVEabzugsart.Size = New System.Drawing.Size(160, 20)
        Me.LblWVEabzugsart.TabIndex = 13
        Me.LblWVEabzugsart.Text = "Abzugsart"
        '
        'TxtWVEabzugsart
        '
        Me.TxtWVEabzugsart.AutoSize = False
        Me.TxtWVEabzugsart.DisplayMember = "CodeText"
        Me.TxtWVEabzugsart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtWVEabzugsart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtWVEabzugsart.LimitToList = True
        Me.TxtWVEabzugsart.Location = New System.Drawing.Point(176, 72)
        Me.TxtWVEabzugsart.MaxDropDownItems = 20
        Me.TxtWVEabzugsart.MaxLength = 3
        Me.TxtWVEabzugsart.Name = "TxtWVEabzugsart"
        Me.TxtWVEabzugsart.Size = New System.Drawing.Size(250, 20)
        Me.TxtWVEabzugsart.TabIndex = 1
        Me.TxtWVEabzugsart.ValueMember = "Code"
        '
        'LblWVEprozent
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblWVEprozent.Appearance = Appearance5
        Me.LblWVEprozent.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEprozent.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEprozent.Location = New System.Drawing.Point(9, 128)
        Me.LblWVEprozent.Name = "LblWVEprozent"
        Me.LblWVEprozent.Size = New System.Drawing.Size(160, 20)
        Me.LblWVEprozent.TabIndex = 10
        Me.LblWVEprozent.Text = "Prozentsatz"
        '
        'TxtWVEprozent
        '
        Me.TxtWVEprozent.AutoSize = False
        Me.TxtWVEprozent.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtWVEprozent.Location = New System.Drawing.Point(176, 128)
        Me.TxtWVEprozent.MaskInput = "-nn.nn"
        Me.TxtWVEprozent.Name = "TxtWVEprozent"
        Me.TxtWVEprozent.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtWVEprozent.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVEprozent.Size = New System.Drawing.Size(43, 20)
        Me.TxtWVEprozent.TabIndex = 3
        Me.TxtWVEprozent.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblWVEbezugsgroesse
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblWVEbezugsgroesse.Appearance = Appearance6
        Me.LblWVEbezugsgroesse.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEbezugsgroesse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEbezugsgroesse.Location = New System.Drawing.Point(9, 184)
        Me.LblWVEbezugsgroesse.Name = "LblWVEbezugsgroesse"
        Me.LblWVEbezugsgroesse.Size = New System.Drawing.Size(160, 20)
        Me.LblWVEbezugsgroesse.TabIndex = 9
        Me.LblWVEbezugsgroesse.Text = "Anwendung"
        '
        'TxtWVEbezugsgroesse
        '
        Me.TxtWVEbezugsgroesse.AutoSize = False
        Me.TxtWVEbezugsgroesse.DisplayMember = "CodeText"
        Me.TxtWVEbezugsgroesse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtWVEbezugsgroesse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtWVEbezugsgroesse.LimitToList = True
        Me.TxtWVEbezugsgroesse.Location = New System.Drawing.Point(176, 184)
        Me.TxtWVEbezugsgroesse.MaxLength = 3
        Me.TxtWVEbezugsgroesse.Name = "TxtWVEbezugsgroesse"
        Me.TxtWVEbezugsgroesse.Size = New System.Drawing.Size(250, 20)
        Me.TxtWVEbezugsgroesse.TabIndex = 7
        Me.TxtWVEbezugsgroesse.ValueMember = "Code"
        '
        'LblWVEberbastr
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblWVEberbastr.Appearance = Appearance7
        Me.LblWVEberbastr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEberbastr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEberbastr.Location = New System.Drawing.Point(9, 212)
        Me.LblWVEberbastr.Name = "LblWVEberbastr"
        Me.LblWVEberbastr.Size = New System.Drawing.Size(160, 20)
        Me.LblWVEberbastr.TabIndex = 12
        Me.LblWVEberbastr.Text = "Berechnungsbasis TR"
        '
        'TxtWVEberbastr
        '
        Me.TxtWVEberbastr.AutoSize = False
        Me.TxtWVEberbastr.DisplayMember = "CodeText"
        Me.TxtWVEberbastr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtWVEberbastr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtWVEberbastr.LimitToList = True
        Me.TxtWVEberbastr.Location = New System.Drawing.Point(176, 212)
        Me.TxtWVEberbastr.MaxLength = 3
        Me.TxtWVEberbastr.Name = "TxtWVEberbastr"
        Me.TxtWVEberbastr.Size = New System.Drawing.Size(250, 20)
        Me.TxtWVEberbastr.TabIndex = 8
        Me.TxtWVEberbastr.ValueMember = "Code"
        '
        'LblWVEberbassr
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblWVEberbassr.Appearance = Appearance8
        Me.LblWVEberbassr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEberbassr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEberbassr.Location = New System.Drawing.Point(9, 240)
        Me.LblWVEberbassr.Name = "LblWVEberbassr"
        Me.LblWVEberbassr.Size = New System.Drawing.Size(160, 20)
        Me.LblWVEberbassr.TabIndex = 11
        Me.LblWVEberbassr.Text = "Berechnungsbasis SR"
        '
        'TxtWVEberbassr
        '
        Me.TxtWVEberbassr.AutoSize = False
        Me.TxtWVEberbassr.DisplayMember = "CodeText"
        Me.TxtWVEberbassr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtWVEberbassr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtWVEberbassr.LimitToList = True
        Me.TxtWVEberbassr.Location = New System.Drawing.Point(176, 240)
        Me.TxtWVEberbassr.MaxLength = 3
        Me.TxtWVEberbassr.Name = "TxtWVEberbassr"
        Me.TxtWVEberbassr.Size = New System.Drawing.Size(250, 20)
        Me.TxtWVEberbassr.TabIndex = 9
        Me.TxtWVEberbassr.ValueMember = "Code"
        '
        'LblWVEwvnr
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblWVEwvnr.Appearance = Appearance9
        Me.LblWVEwvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEwvnr.Location = New System.Drawing.Point(9, 16)
        Me.LblWVEwvnr.Name = "LblWVEwvnr"
        Me.LblWVEwvnr.Size = New System.Drawing.Size(160, 20)
        Me.LblWVEwvnr.TabIndex = 1
        Me.LblWVEwvnr.Text = "Werkvertragsnummer"
        '
        'TxtWVEwvnr
        '
        Me.TxtWVEwvnr.AutoSize = False
        Me.TxtWVEwvnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtWVEwvnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtWVEwvnr.MaskInput = "nnnnnn"
        Me.TxtWVEwvnr.Name = "TxtWVEwvnr"
        Me.TxtWVEwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVEwvnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtWVEwvnr.TabIndex = 1
        Me.TxtWVEwvnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtWVEwvnr.TabStop = False
        '
        'LblWVEbetrag
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblWVEbetrag.Appearance = Appearance10
        Me.LblWVEbetrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEbetrag.Location = New System.Drawing.Point(9, 156)
        Me.LblWVEbetrag.Name = "LblWVEbetrag"
        Me.LblWVEbetrag.Size = New System.Drawing.Size(160, 20)
        Me.LblWVEbetrag.TabIndex = 1
        Me.LblWVEbetrag.Text = "Betrag"
        '
        'TxtWVEbetrag
        '
        Me.TxtWVEbetrag.AutoSize = False
        Me.TxtWVEbetrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtWVEbetrag.Location = New System.Drawing.Point(176, 156)
        Me.TxtWVEbetrag.MaskInput = "-n,nnn,nnn.nn"
        Me.TxtWVEbetrag.Name = "TxtWVEbetrag"
        Me.TxtWVEbetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtWVEbetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVEbetrag.Size = New System.Drawing.Size(95, 20)
        Me.TxtWVEbetrag.TabIndex = 4
        Me.TxtWVEbetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblWVEaeda
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblWVEaeda.Appearance = Appearance11
        Me.LblWVEaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblWVEaeda.Name = "LblWVEaeda"
        Me.LblWVEaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblWVEaeda.TabIndex = 131
        Me.LblWVEaeda.Text = "am"
        '
        'LblWVEaeuser
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblWVEaeuser.Appearance = Appearance12
        Me.LblWVEaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblWVEaeuser.Name = "LblWVEaeuser"
        Me.LblWVEaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblWVEaeuser.TabIndex = 130
        Me.LblWVEaeuser.Text = "geändert von"
        '
        'LblWVEerda
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblWVEerda.Appearance = Appearance13
        Me.LblWVEerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEerda.Location = New System.Drawing.Point(240, 512)
        Me.LblWVEerda.Name = "LblWVEerda"
        Me.LblWVEerda.Size = New System.Drawing.Size(24, 16)
        Me.LblWVEerda.TabIndex = 128
        Me.LblWVEerda.Text = "am"
        '
        'LblWVEeruser
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblWVEeruser.Appearance = Appearance14
        Me.LblWVEeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVEeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVEeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblWVEeruser.Name = "LblWVEeruser"
        Me.LblWVEeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblWVEeruser.TabIndex = 1000
        Me.LblWVEeruser.Text = "erstellt von"
        '
        'TxtWVEaeda
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.TxtWVEaeda.Appearance = Appearance15
        Me.TxtWVEaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWVEaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtWVEaeda.Name = "TxtWVEaeda"
        Me.TxtWVEaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtWVEaeda.TabIndex = 133
        Me.TxtWVEaeda.Text = "01.01.0001 00:00:00"
        '
        'txtWVEaeuser
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.txtWVEaeuser.Appearance = Appearance16
        Me.txtWVEaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWVEaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtWVEaeuser.Name = "txtWVEaeuser"
        Me.txtWVEaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtWVEaeuser.TabIndex = 132
        Me.txtWVEaeuser.Text = "Benutzer"
        '
        'TxtWVEerda
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.TxtWVEerda.Appearance = Appearance17
        Me.TxtWVEerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWVEerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtWVEerda.Name = "TxtWVEerda"
        Me.TxtWVEerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtWVEerda.TabIndex = 129
        Me.TxtWVEerda.Text = "01.01.0001 00:00:00"
        '
        'txtWVEeruser
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.txtWVEeruser.Appearance = Appearance18
        Me.txtWVEeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWVEeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtWVEeruser.Name = "txtWVEeruser"
        Me.txtWVEeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtWVEeruser.TabIndex = 128
        Me.txtWVEeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance19.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance19
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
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
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance20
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
        Appearance21.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance21.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance21
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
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
        Appearance22.Image = resources.GetObject("Appearance22.Image")
        Me.cmdExit.Appearance = Appearance22
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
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
        Appearance23.Image = resources.GetObject("Appearance23.Image")
        Me.cmdOK.Appearance = Appearance23
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance24.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance25.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Appearance25.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance26.BackColor2 = System.Drawing.SystemColors.Window
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance26.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance26.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance26
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance27.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance27
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Einbehalt/Abzug"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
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
        'WVERTRAG_EA_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblWVEaeda)
        Me.Controls.Add(Me.TxtWVEaeda)
        Me.Controls.Add(Me.LblWVEaeuser)
        Me.Controls.Add(Me.txtWVEaeuser)
        Me.Controls.Add(Me.LblWVEerda)
        Me.Controls.Add(Me.TxtWVEerda)
        Me.Controls.Add(Me.LblWVEeruser)
        Me.Controls.Add(Me.txtWVEeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "WVERTRAG_EA_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtWVEtageTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVEtage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVEeanr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVEbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVEabzugsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVEprozent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVEbezugsgroesse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVEberbastr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVEberbassr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVEwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVEbetrag, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblWVEwvnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEwvnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVEbetrag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEbetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVEaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWVEaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWVEerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWVEeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVEaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVEeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWVEeanr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEeanr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVEbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblWVEabzugsart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEabzugsart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblWVEprozent As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEprozent As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVEbezugsgroesse As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEbezugsgroesse As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblWVEberbastr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEberbastr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblWVEberbassr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVEberbassr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblWVEtage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVEtage As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWVEtageTR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
