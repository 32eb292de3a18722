<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EINBEHALTE_POS_DTL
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
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EINBEHALTE_POS_DTL))
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblEAPbetrag = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtEAPtageTR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblEAPtage = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEAPtage = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblEAPeavorlagenr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPeavorlagenr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblEAPeanr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPeanr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblEAPbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblEAPabzugsart = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPabzugsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblEAPprozent = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPprozent = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblEAPbezugsgroesse = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPbezugsgroesse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblEAPberbastr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPberbastr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblEAPberbassr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPberbassr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblEAPloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblEAPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblEAPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblEAPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblEAPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtEAPbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEAPtageTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEAPtage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAPeavorlagenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAPeanr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAPbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAPabzugsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAPprozent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAPbezugsgroesse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAPberbastr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAPberbassr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAPloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.LblEAPbetrag)
        Me.TabPage1.Controls.Add(Me.TxtEAPbetrag)
        Me.TabPage1.Controls.Add(Me.txtEAPtageTR)
        Me.TabPage1.Controls.Add(Me.lblEAPtage)
        Me.TabPage1.Controls.Add(Me.txtEAPtage)
        Me.TabPage1.Controls.Add(Me.LblEAPeavorlagenr)
        Me.TabPage1.Controls.Add(Me.TxtEAPeavorlagenr)
        Me.TabPage1.Controls.Add(Me.LblEAPeanr)
        Me.TabPage1.Controls.Add(Me.TxtEAPeanr)
        Me.TabPage1.Controls.Add(Me.LblEAPbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtEAPbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblEAPabzugsart)
        Me.TabPage1.Controls.Add(Me.TxtEAPabzugsart)
        Me.TabPage1.Controls.Add(Me.LblEAPprozent)
        Me.TabPage1.Controls.Add(Me.TxtEAPprozent)
        Me.TabPage1.Controls.Add(Me.LblEAPbezugsgroesse)
        Me.TabPage1.Controls.Add(Me.TxtEAPbezugsgroesse)
        Me.TabPage1.Controls.Add(Me.LblEAPberbastr)
        Me.TabPage1.Controls.Add(Me.TxtEAPberbastr)
        Me.TabPage1.Controls.Add(Me.LblEAPberbassr)
        Me.TabPage1.Controls.Add(Me.TxtEAPberbassr)
        Me.TabPage1.Controls.Add(Me.LblEAPloek)
        Me.TabPage1.Controls.Add(Me.TxtEAPloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'LblEAPbetrag
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblEAPbetrag.Appearance = Appearance1
        Me.LblEAPbetrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPbetrag.Location = New System.Drawing.Point(9, 156)
        Me.LblEAPbetrag.Name = "LblEAPbetrag"
        Me.LblEAPbetrag.Size = New System.Drawing.Size(160, 20)
        Me.LblEAPbetrag.TabIndex = 11
        Me.LblEAPbetrag.Text = "Fixbetrag"
        '
        'TxtEAPbetrag
        '
        Me.TxtEAPbetrag.AutoSize = False
        Me.TxtEAPbetrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAPbetrag.Location = New System.Drawing.Point(176, 156)
        Me.TxtEAPbetrag.MaskInput = "-n,nnn,nnn.nn"
        Me.TxtEAPbetrag.Name = "TxtEAPbetrag"
        Me.TxtEAPbetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtEAPbetrag.PromptChar = " "c
        Me.TxtEAPbetrag.Size = New System.Drawing.Size(95, 20)
        Me.TxtEAPbetrag.TabIndex = 6
        Me.TxtEAPbetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtEAPtageTR
        '
        Me.txtEAPtageTR.AutoSize = False
        Me.txtEAPtageTR.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtEAPtageTR.Location = New System.Drawing.Point(176, 156)
        Me.txtEAPtageTR.MaskInput = "nnn"
        Me.txtEAPtageTR.MaxValue = 999
        Me.txtEAPtageTR.MinValue = 0
        Me.txtEAPtageTR.Name = "txtEAPtageTR"
        Me.txtEAPtageTR.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtEAPtageTR.PromptChar = " "c
        Me.txtEAPtageTR.Size = New System.Drawing.Size(43, 20)
        Me.txtEAPtageTR.TabIndex = 6
        Me.txtEAPtageTR.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtEAPtageTR.Visible = False
        '
        'lblEAPtage
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblEAPtage.Appearance = Appearance2
        Me.lblEAPtage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEAPtage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEAPtage.Location = New System.Drawing.Point(9, 156)
        Me.lblEAPtage.Name = "lblEAPtage"
        Me.lblEAPtage.Size = New System.Drawing.Size(160, 20)
        Me.lblEAPtage.TabIndex = 9
        Me.lblEAPtage.Text = "Skontotage         TR / SR"
        Me.lblEAPtage.Visible = False
        '
        'txtEAPtage
        '
        Me.txtEAPtage.AutoSize = False
        Me.txtEAPtage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtEAPtage.Location = New System.Drawing.Point(243, 156)
        Me.txtEAPtage.MaskInput = "nnn"
        Me.txtEAPtage.MaxValue = 999
        Me.txtEAPtage.MinValue = 0
        Me.txtEAPtage.Name = "txtEAPtage"
        Me.txtEAPtage.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtEAPtage.PromptChar = " "c
        Me.txtEAPtage.Size = New System.Drawing.Size(43, 20)
        Me.txtEAPtage.TabIndex = 7
        Me.txtEAPtage.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtEAPtage.Visible = False
        '
        'LblEAPeavorlagenr
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblEAPeavorlagenr.Appearance = Appearance3
        Me.LblEAPeavorlagenr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPeavorlagenr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPeavorlagenr.Location = New System.Drawing.Point(9, 16)
        Me.LblEAPeavorlagenr.Name = "LblEAPeavorlagenr"
        Me.LblEAPeavorlagenr.Size = New System.Drawing.Size(160, 20)
        Me.LblEAPeavorlagenr.TabIndex = 1
        Me.LblEAPeavorlagenr.Text = "Vorlage Einbehalte/Abzüge"
        '
        'TxtEAPeavorlagenr
        '
        Me.TxtEAPeavorlagenr.AutoSize = False
        Me.TxtEAPeavorlagenr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAPeavorlagenr.Location = New System.Drawing.Point(176, 16)
        Me.TxtEAPeavorlagenr.MaxLength = 20
        Me.TxtEAPeavorlagenr.Name = "TxtEAPeavorlagenr"
        Me.TxtEAPeavorlagenr.Size = New System.Drawing.Size(110, 20)
        Me.TxtEAPeavorlagenr.TabIndex = 1
        '
        'LblEAPeanr
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblEAPeanr.Appearance = Appearance4
        Me.LblEAPeanr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPeanr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPeanr.Location = New System.Drawing.Point(9, 44)
        Me.LblEAPeanr.Name = "LblEAPeanr"
        Me.LblEAPeanr.Size = New System.Drawing.Size(160, 20)
        Me.LblEAPeanr.TabIndex = 1
        Me.LblEAPeanr.Text = "Nummer"
        '
        'TxtEAPeanr
        '
        Me.TxtEAPeanr.AutoSize = False
        Me.TxtEAPeanr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAPeanr.Location = New System.Drawing.Point(176, 44)
        Me.TxtEAPeanr.MaskInput = "nnnnnn"
        Me.TxtEAPeanr.Name = "TxtEAPeanr"
        Me.TxtEAPeanr.PromptChar = " "c
        Me.TxtEAPeanr.Size = New System.Drawing.Size(52, 20)
        Me.TxtEAPeanr.TabIndex = 2
        Me.TxtEAPeanr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblEAPbezeichnung
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblEAPbezeichnung.Appearance = Appearance5
        Me.LblEAPbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPbezeichnung.Location = New System.Drawing.Point(9, 100)
        Me.LblEAPbezeichnung.Name = "LblEAPbezeichnung"
        Me.LblEAPbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblEAPbezeichnung.TabIndex = 1
        Me.LblEAPbezeichnung.Text = "Bezeichnung"
        '
        'TxtEAPbezeichnung
        '
        Me.TxtEAPbezeichnung.AutoSize = False
        Me.TxtEAPbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAPbezeichnung.Location = New System.Drawing.Point(176, 100)
        Me.TxtEAPbezeichnung.MaxLength = 50
        Me.TxtEAPbezeichnung.Name = "TxtEAPbezeichnung"
        Me.TxtEAPbezeichnung.Size = New System.Drawing.Size(370, 20)
        Me.TxtEAPbezeichnung.TabIndex = 4
        '
        'LblEAPabzugsart
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblEAPabzugsart.Appearance = Appearance6
        Me.LblEAPabzugsart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPabzugsart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPabzugsart.Location = New System.Drawing.Point(9, 72)
        Me.LblEAPabzugsart.Name = "LblEAPabzugsart"
        Me.LblEAPabzugsart.Size = New System.Drawing.Size(160, 20)
        Me.LblEAPabzugsart.TabIndex = 1
        Me.LblEAPabzugsart.Text = "Abzugsart"
        '
        'TxtEAPabzugsart
        '
        Me.TxtEAPabzugsart.AutoSize = False
        Me.TxtEAPabzugsart.DisplayMember = "CodeText"
        Me.TxtEAPabzugsart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAPabzugsart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtEAPabzugsart.LimitToList = True
        Me.TxtEAPabzugsart.Location = New System.Drawing.Point(176, 72)
        Me.TxtEAPabzugsart.MaxLength = 3
        Me.TxtEAPabzugsart.Name = "TxtEAPabzugsart"
        Me.TxtEAPabzugsart.Size = New System.Drawing.Size(250, 20)
        Me.TxtEAPabzugsart.TabIndex = 3
        Me.TxtEAPabzugsart.ValueMember = "Code"
        '
        'LblEAPprozent
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblEAPprozent.Appearance = Appearance7
        Me.LblEAPprozent.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPprozent.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPprozent.Location = New System.Drawing.Point(9, 128)
        Me.LblEAPprozent.Name = "LblEAPprozent"
        Me.LblEAPprozent.Size = New System.Drawing.Size(160, 20)
        Me.LblEAPprozent.TabIndex = 1
        Me.LblEAPprozent.Text = "Prozentsatz"
        '
        'TxtEAPprozent
        '
        Me.TxtEAPprozent.AutoSize = False
        Me.TxtEAPprozent.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAPprozent.Location = New System.Drawing.Point(176, 128)
        Me.TxtEAPprozent.MaskInput = "nn.nn"
        Me.TxtEAPprozent.Name = "TxtEAPprozent"
        Me.TxtEAPprozent.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtEAPprozent.PromptChar = " "c
        Me.TxtEAPprozent.Size = New System.Drawing.Size(43, 20)
        Me.TxtEAPprozent.TabIndex = 5
        Me.TxtEAPprozent.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblEAPbezugsgroesse
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblEAPbezugsgroesse.Appearance = Appearance8
        Me.LblEAPbezugsgroesse.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPbezugsgroesse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPbezugsgroesse.Location = New System.Drawing.Point(9, 184)
        Me.LblEAPbezugsgroesse.Name = "LblEAPbezugsgroesse"
        Me.LblEAPbezugsgroesse.Size = New System.Drawing.Size(160, 20)
        Me.LblEAPbezugsgroesse.TabIndex = 1
        Me.LblEAPbezugsgroesse.Text = "Anwendung"
        '
        'TxtEAPbezugsgroesse
        '
        Me.TxtEAPbezugsgroesse.AutoSize = False
        Me.TxtEAPbezugsgroesse.DisplayMember = "CodeText"
        Me.TxtEAPbezugsgroesse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAPbezugsgroesse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtEAPbezugsgroesse.LimitToList = True
        Me.TxtEAPbezugsgroesse.Location = New System.Drawing.Point(176, 184)
        Me.TxtEAPbezugsgroesse.MaxLength = 3
        Me.TxtEAPbezugsgroesse.Name = "TxtEAPbezugsgroesse"
        Me.TxtEAPbezugsgroesse.Size = New System.Drawing.Size(250, 20)
        Me.TxtEAPbezugsgroesse.TabIndex = 8
        Me.TxtEAPbezugsgroesse.ValueMember = "Code"
        '
        'LblEAPberbastr
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblEAPberbastr.Appearance = Appearance9
        Me.LblEAPberbastr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPberbastr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPberbastr.Location = New System.Drawing.Point(9, 212)
        Me.LblEAPberbastr.Name = "LblEAPberbastr"
        Me.LblEAPberbastr.Size = New System.Drawing.Size(160, 20)
        Me.LblEAPberbastr.TabIndex = 1
        Me.LblEAPberbastr.Text = "Berechnungsbasis TR"
        '
        'TxtEAPberbastr
        '
        Me.TxtEAPberbastr.AutoSize = False
        Me.TxtEAPberbastr.DisplayMember = "CodeText"
        Me.TxtEAPberbastr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAPberbastr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtEAPberbastr.LimitToList = True
        Me.TxtEAPberbastr.Location = New System.Drawing.Point(176, 212)
        Me.TxtEAPberbastr.MaxLength = 3
        Me.TxtEAPberbastr.Name = "TxtEAPberbastr"
        Me.TxtEAPberbastr.Size = New System.Drawing.Size(250, 20)
        Me.TxtEAPberbastr.TabIndex = 9
        Me.TxtEAPberbastr.ValueMember = "Code"
        '
        'LblEAPberbassr
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblEAPberbassr.Appearance = Appearance10
        Me.LblEAPberbassr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPberbassr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPberbassr.Location = New System.Drawing.Point(9, 240)
        Me.LblEAPberbassr.Name = "LblEAPberbassr"
        Me.LblEAPberbassr.Size = New System.Drawing.Size(160, 20)
        Me.LblEAPberbassr.TabIndex = 1
        Me.LblEAPberbassr.Text = "Berechnungsbasis SR"
        '
        'TxtEAPberbassr
        '
        Me.TxtEAPberbassr.AutoSize = False
        Me.TxtEAPberbassr.DisplayMember = "CodeText"
        Me.TxtEAPberbassr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAPberbassr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtEAPberbassr.LimitToList = True
        Me.TxtEAPberbassr.Location = New System.Drawing.Point(176, 240)
        Me.TxtEAPberbassr.MaxLength = 3
        Me.TxtEAPberbassr.Name = "TxtEAPberbassr"
        Me.TxtEAPberbassr.Size = New System.Drawing.Size(250, 20)
        Me.TxtEAPberbassr.TabIndex = 10
        Me.TxtEAPberbassr.ValueMember = "Code"
        '
        'LblEAPloek
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblEAPloek.Appearance = Appearance11
        Me.LblEAPloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPloek.Location = New System.Drawing.Point(513, 378)
        Me.LblEAPloek.Name = "LblEAPloek"
        Me.LblEAPloek.Size = New System.Drawing.Size(160, 20)
        Me.LblEAPloek.TabIndex = 1
        Me.LblEAPloek.Text = "Löschkennzeichen"
        Me.LblEAPloek.Visible = False
        '
        'TxtEAPloek
        '
        Me.TxtEAPloek.AutoSize = False
        Me.TxtEAPloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAPloek.Location = New System.Drawing.Point(680, 378)
        Me.TxtEAPloek.MaxLength = 1
        Me.TxtEAPloek.Name = "TxtEAPloek"
        Me.TxtEAPloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtEAPloek.TabIndex = 1
        Me.TxtEAPloek.Visible = False
        '
        'LblEAPaeda
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblEAPaeda.Appearance = Appearance12
        Me.LblEAPaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblEAPaeda.Name = "LblEAPaeda"
        Me.LblEAPaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblEAPaeda.TabIndex = 131
        Me.LblEAPaeda.Text = "am"
        '
        'LblEAPaeuser
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblEAPaeuser.Appearance = Appearance13
        Me.LblEAPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblEAPaeuser.Name = "LblEAPaeuser"
        Me.LblEAPaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblEAPaeuser.TabIndex = 130
        Me.LblEAPaeuser.Text = "geändert von"
        '
        'LblEAPerda
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblEAPerda.Appearance = Appearance14
        Me.LblEAPerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPerda.Location = New System.Drawing.Point(240, 512)
        Me.LblEAPerda.Name = "LblEAPerda"
        Me.LblEAPerda.Size = New System.Drawing.Size(24, 16)
        Me.LblEAPerda.TabIndex = 128
        Me.LblEAPerda.Text = "am"
        '
        'LblEAPeruser
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblEAPeruser.Appearance = Appearance15
        Me.LblEAPeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAPeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblEAPeruser.Name = "LblEAPeruser"
        Me.LblEAPeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblEAPeruser.TabIndex = 1000
        Me.LblEAPeruser.Text = "erstellt von"
        '
        'TxtEAPaeda
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.TxtEAPaeda.Appearance = Appearance16
        Me.TxtEAPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEAPaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtEAPaeda.Name = "TxtEAPaeda"
        Me.TxtEAPaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtEAPaeda.TabIndex = 133
        Me.TxtEAPaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtEAPaeuser
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.TxtEAPaeuser.Appearance = Appearance17
        Me.TxtEAPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEAPaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtEAPaeuser.Name = "TxtEAPaeuser"
        Me.TxtEAPaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtEAPaeuser.TabIndex = 132
        Me.TxtEAPaeuser.Text = "Benutzer"
        '
        'TxtEAPerda
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.TxtEAPerda.Appearance = Appearance18
        Me.TxtEAPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEAPerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtEAPerda.Name = "TxtEAPerda"
        Me.TxtEAPerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtEAPerda.TabIndex = 129
        Me.TxtEAPerda.Text = "01.01.0001 00:00:00"
        '
        'TxtEAPeruser
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.TxtEAPeruser.Appearance = Appearance19
        Me.TxtEAPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEAPeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtEAPeruser.Name = "TxtEAPeruser"
        Me.TxtEAPeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtEAPeruser.TabIndex = 128
        Me.TxtEAPeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance20.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance20.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance20
        Me.grpHeader.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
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
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance21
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
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance22.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance22.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance22
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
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
        Appearance23.Image = resources.GetObject("Appearance23.Image")
        Me.cmdExit.Appearance = Appearance23
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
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
        Appearance24.Image = resources.GetObject("Appearance24.Image")
        Me.cmdOK.Appearance = Appearance24
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance25.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance26.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance26.BorderColor = System.Drawing.Color.Transparent
        Appearance26.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance27.BackColor2 = System.Drawing.SystemColors.Window
        Appearance27.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance27.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance27.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance27
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance28.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance28
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Einbehalt/Abzug"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'EINBEHALTE_POS_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblEAPaeda)
        Me.Controls.Add(Me.TxtEAPaeda)
        Me.Controls.Add(Me.LblEAPaeuser)
        Me.Controls.Add(Me.TxtEAPaeuser)
        Me.Controls.Add(Me.LblEAPerda)
        Me.Controls.Add(Me.TxtEAPerda)
        Me.Controls.Add(Me.LblEAPeruser)
        Me.Controls.Add(Me.TxtEAPeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "EINBEHALTE_POS_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtEAPbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEAPtageTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEAPtage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAPeavorlagenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAPeanr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAPbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAPabzugsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAPprozent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAPbezugsgroesse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAPberbastr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAPberbassr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAPloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblEAPeavorlagenr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPeavorlagenr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblEAPeanr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPeanr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblEAPbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblEAPabzugsart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPabzugsart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblEAPprozent As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPprozent As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblEAPbezugsgroesse As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPbezugsgroesse As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblEAPberbastr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPberbastr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblEAPberbassr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPberbassr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblEAPloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblEAPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblEAPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblEAPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblEAPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblEAPtage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEAPtage As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtEAPtageTR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblEAPbetrag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAPbetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
