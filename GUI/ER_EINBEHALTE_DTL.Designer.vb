<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ER_EINBEHALTE_DTL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ER_EINBEHALTE_DTL))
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
        Me.lblEREtage = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEREtage = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblEREberbas = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREberbas = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblEREwvnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtEREposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblEREeavorlagenr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREeavorlagenr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblEREeanr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREeanr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblEREbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblEREabzugsart = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREabzugsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblEREproz = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblEREbetrag = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblEREloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblEREaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblEREaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblEREerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblEREeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEREaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEREerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEREeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtEREtage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEREberbas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEREwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEREposnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEREeavorlagenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEREeanr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEREbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEREabzugsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEREproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEREbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEREloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.lblEREtage)
        Me.TabPage1.Controls.Add(Me.txtEREtage)
        Me.TabPage1.Controls.Add(Me.LblEREberbas)
        Me.TabPage1.Controls.Add(Me.TxtEREberbas)
        Me.TabPage1.Controls.Add(Me.LblEREwvnr)
        Me.TabPage1.Controls.Add(Me.TxtEREwvnr)
        Me.TabPage1.Controls.Add(Me.TxtEREposnr)
        Me.TabPage1.Controls.Add(Me.LblEREeavorlagenr)
        Me.TabPage1.Controls.Add(Me.TxtEREeavorlagenr)
        Me.TabPage1.Controls.Add(Me.LblEREeanr)
        Me.TabPage1.Controls.Add(Me.TxtEREeanr)
        Me.TabPage1.Controls.Add(Me.LblEREbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtEREbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblEREabzugsart)
        Me.TabPage1.Controls.Add(Me.TxtEREabzugsart)
        Me.TabPage1.Controls.Add(Me.LblEREproz)
        Me.TabPage1.Controls.Add(Me.TxtEREproz)
        Me.TabPage1.Controls.Add(Me.LblEREbetrag)
        Me.TabPage1.Controls.Add(Me.TxtEREbetrag)
        Me.TabPage1.Controls.Add(Me.LblEREloek)
        Me.TabPage1.Controls.Add(Me.TxtEREloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'lblEREtage
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblEREtage.Appearance = Appearance1
        Me.lblEREtage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEREtage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEREtage.Location = New System.Drawing.Point(9, 240)
        Me.lblEREtage.Name = "lblEREtage"
        Me.lblEREtage.Size = New System.Drawing.Size(160, 20)
        Me.lblEREtage.TabIndex = 11
        Me.lblEREtage.Text = "Skontotage"
        Me.lblEREtage.Visible = False
        '
        'txtEREtage
        '
        Me.txtEREtage.AutoSize = False
        Me.txtEREtage.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtEREtage.Location = New System.Drawing.Point(176, 240)
        Me.txtEREtage.MaskInput = "nnn"
        Me.txtEREtage.MaxValue = 999
        Me.txtEREtage.MinValue = 0
        Me.txtEREtage.Name = "txtEREtage"
        Me.txtEREtage.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.txtEREtage.PromptChar = " "c
        Me.txtEREtage.Size = New System.Drawing.Size(43, 20)
        Me.txtEREtage.TabIndex = 6
        Me.txtEREtage.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtEREtage.Visible = False
        '
        'LblEREberbas
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblEREberbas.Appearance = Appearance2
        Me.LblEREberbas.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREberbas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREberbas.Location = New System.Drawing.Point(9, 156)
        Me.LblEREberbas.Name = "LblEREberbas"
        Me.LblEREberbas.Size = New System.Drawing.Size(160, 20)
        Me.LblEREberbas.TabIndex = 8
        Me.LblEREberbas.Text = "Berechnungsbasis"
        '
        'TxtEREberbas
        '
        Me.TxtEREberbas.AutoSize = False
        Me.TxtEREberbas.DisplayMember = "CodeText"
        Me.TxtEREberbas.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtEREberbas.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtEREberbas.LimitToList = True
        Me.TxtEREberbas.Location = New System.Drawing.Point(176, 156)
        Me.TxtEREberbas.MaxLength = 3
        Me.TxtEREberbas.Name = "TxtEREberbas"
        Me.TxtEREberbas.Size = New System.Drawing.Size(250, 20)
        Me.TxtEREberbas.TabIndex = 3
        Me.TxtEREberbas.ValueMember = "Code"
        '
        'LblEREwvnr
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblEREwvnr.Appearance = Appearance3
        Me.LblEREwvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREwvnr.Location = New System.Drawing.Point(9, 16)
        Me.LblEREwvnr.Name = "LblEREwvnr"
        Me.LblEREwvnr.Size = New System.Drawing.Size(160, 20)
        Me.LblEREwvnr.TabIndex = 1
        Me.LblEREwvnr.Text = "Werkvertrag / Rechnung"
        '
        'TxtEREwvnr
        '
        Me.TxtEREwvnr.AutoSize = False
        Me.TxtEREwvnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtEREwvnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtEREwvnr.MaskInput = "nnnnnn"
        Me.TxtEREwvnr.Name = "TxtEREwvnr"
        Me.TxtEREwvnr.PromptChar = " "c
        Me.TxtEREwvnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtEREwvnr.TabIndex = 1
        Me.TxtEREwvnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'TxtEREposnr
        '
        Me.TxtEREposnr.AutoSize = False
        Me.TxtEREposnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtEREposnr.Location = New System.Drawing.Point(257, 16)
        Me.TxtEREposnr.MaskInput = "nnnnnn"
        Me.TxtEREposnr.Name = "TxtEREposnr"
        Me.TxtEREposnr.PromptChar = " "c
        Me.TxtEREposnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtEREposnr.TabIndex = 2
        Me.TxtEREposnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblEREeavorlagenr
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblEREeavorlagenr.Appearance = Appearance4
        Me.LblEREeavorlagenr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREeavorlagenr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREeavorlagenr.Location = New System.Drawing.Point(9, 44)
        Me.LblEREeavorlagenr.Name = "LblEREeavorlagenr"
        Me.LblEREeavorlagenr.Size = New System.Drawing.Size(160, 20)
        Me.LblEREeavorlagenr.TabIndex = 1
        Me.LblEREeavorlagenr.Text = "Vorlage Einbehalte/Abzüge"
        '
        'TxtEREeavorlagenr
        '
        Me.TxtEREeavorlagenr.AutoSize = False
        Me.TxtEREeavorlagenr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtEREeavorlagenr.Location = New System.Drawing.Point(176, 44)
        Me.TxtEREeavorlagenr.MaxLength = 20
        Me.TxtEREeavorlagenr.Name = "TxtEREeavorlagenr"
        Me.TxtEREeavorlagenr.Size = New System.Drawing.Size(110, 20)
        Me.TxtEREeavorlagenr.TabIndex = 3
        '
        'LblEREeanr
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblEREeanr.Appearance = Appearance5
        Me.LblEREeanr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREeanr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREeanr.Location = New System.Drawing.Point(9, 72)
        Me.LblEREeanr.Name = "LblEREeanr"
        Me.LblEREeanr.Size = New System.Drawing.Size(160, 20)
        Me.LblEREeanr.TabIndex = 1
        Me.LblEREeanr.Text = "Nummer"
        '
        'TxtEREeanr
        '
        Me.TxtEREeanr.AutoSize = False
        Me.TxtEREeanr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtEREeanr.Location = New System.Drawing.Point(176, 72)
        Me.TxtEREeanr.MaskInput = "nnnnnn"
        Me.TxtEREeanr.Name = "TxtEREeanr"
        Me.TxtEREeanr.PromptChar = " "c
        Me.TxtEREeanr.Size = New System.Drawing.Size(52, 20)
        Me.TxtEREeanr.TabIndex = 7
        Me.TxtEREeanr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtEREeanr.TabStop = False
        '
        'LblEREbezeichnung
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblEREbezeichnung.Appearance = Appearance6
        Me.LblEREbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREbezeichnung.Location = New System.Drawing.Point(9, 128)
        Me.LblEREbezeichnung.Name = "LblEREbezeichnung"
        Me.LblEREbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblEREbezeichnung.TabIndex = 1
        Me.LblEREbezeichnung.Text = "Bezeichnung"
        '
        'TxtEREbezeichnung
        '
        Me.TxtEREbezeichnung.AutoSize = False
        Me.TxtEREbezeichnung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtEREbezeichnung.Location = New System.Drawing.Point(176, 128)
        Me.TxtEREbezeichnung.MaxLength = 100
        Me.TxtEREbezeichnung.Name = "TxtEREbezeichnung"
        Me.TxtEREbezeichnung.Size = New System.Drawing.Size(400, 20)
        Me.TxtEREbezeichnung.TabIndex = 2
        '
        'LblEREabzugsart
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblEREabzugsart.Appearance = Appearance7
        Me.LblEREabzugsart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREabzugsart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREabzugsart.Location = New System.Drawing.Point(9, 100)
        Me.LblEREabzugsart.Name = "LblEREabzugsart"
        Me.LblEREabzugsart.Size = New System.Drawing.Size(160, 20)
        Me.LblEREabzugsart.TabIndex = 1
        Me.LblEREabzugsart.Text = "Abzugsart"
        '
        'TxtEREabzugsart
        '
        Me.TxtEREabzugsart.AutoSize = False
        Me.TxtEREabzugsart.DisplayMember = "CodeText"
        Me.TxtEREabzugsart.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtEREabzugsart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtEREabzugsart.LimitToList = True
        Me.TxtEREabzugsart.Location = New System.Drawing.Point(176, 100)
        Me.TxtEREabzugsart.MaxDropDownItems = 20
        Me.TxtEREabzugsart.MaxLength = 3
        Me.TxtEREabzugsart.Name = "TxtEREabzugsart"
        Me.TxtEREabzugsart.Size = New System.Drawing.Size(250, 20)
        Me.TxtEREabzugsart.TabIndex = 1
        Me.TxtEREabzugsart.ValueMember = "Code"
        '
        'LblEREproz
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblEREproz.Appearance = Appearance8
        Me.LblEREproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREproz.Location = New System.Drawing.Point(9, 184)
        Me.LblEREproz.Name = "LblEREproz"
        Me.LblEREproz.Size = New System.Drawing.Size(160, 20)
        Me.LblEREproz.TabIndex = 1
        Me.LblEREproz.Text = "Prozentsatz"
        '
        'TxtEREproz
        '
        Me.TxtEREproz.AutoSize = False
        Me.TxtEREproz.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtEREproz.Location = New System.Drawing.Point(176, 184)
        Me.TxtEREproz.MaskInput = "-nn.nnnn"
        Me.TxtEREproz.Name = "TxtEREproz"
        Me.TxtEREproz.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.TxtEREproz.PromptChar = " "c
        Me.TxtEREproz.Size = New System.Drawing.Size(43, 20)
        Me.TxtEREproz.TabIndex = 4
        Me.TxtEREproz.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblEREbetrag
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblEREbetrag.Appearance = Appearance9
        Me.LblEREbetrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREbetrag.Location = New System.Drawing.Point(9, 212)
        Me.LblEREbetrag.Name = "LblEREbetrag"
        Me.LblEREbetrag.Size = New System.Drawing.Size(160, 20)
        Me.LblEREbetrag.TabIndex = 1
        Me.LblEREbetrag.Text = "Betrag"
        '
        'TxtEREbetrag
        '
        Me.TxtEREbetrag.AutoSize = False
        Me.TxtEREbetrag.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtEREbetrag.Location = New System.Drawing.Point(176, 212)
        Me.TxtEREbetrag.MaskInput = "-n,nnn,nnn.nn"
        Me.TxtEREbetrag.Name = "TxtEREbetrag"
        Me.TxtEREbetrag.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.TxtEREbetrag.PromptChar = " "c
        Me.TxtEREbetrag.Size = New System.Drawing.Size(95, 20)
        Me.TxtEREbetrag.TabIndex = 5
        Me.TxtEREbetrag.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblEREloek
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblEREloek.Appearance = Appearance10
        Me.LblEREloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREloek.Location = New System.Drawing.Point(438, 367)
        Me.LblEREloek.Name = "LblEREloek"
        Me.LblEREloek.Size = New System.Drawing.Size(160, 20)
        Me.LblEREloek.TabIndex = 1
        Me.LblEREloek.Text = "Löschkennzeichen"
        Me.LblEREloek.Visible = False
        '
        'TxtEREloek
        '
        Me.TxtEREloek.AutoSize = False
        Me.TxtEREloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtEREloek.Location = New System.Drawing.Point(605, 367)
        Me.TxtEREloek.MaxLength = 1
        Me.TxtEREloek.Name = "TxtEREloek"
        Me.TxtEREloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtEREloek.TabIndex = 1
        Me.TxtEREloek.Visible = False
        '
        'LblEREaeda
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblEREaeda.Appearance = Appearance11
        Me.LblEREaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblEREaeda.Name = "LblEREaeda"
        Me.LblEREaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblEREaeda.TabIndex = 131
        Me.LblEREaeda.Text = "am"
        '
        'LblEREaeuser
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblEREaeuser.Appearance = Appearance12
        Me.LblEREaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblEREaeuser.Name = "LblEREaeuser"
        Me.LblEREaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblEREaeuser.TabIndex = 130
        Me.LblEREaeuser.Text = "geändert von"
        '
        'LblEREerda
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblEREerda.Appearance = Appearance13
        Me.LblEREerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREerda.Location = New System.Drawing.Point(240, 512)
        Me.LblEREerda.Name = "LblEREerda"
        Me.LblEREerda.Size = New System.Drawing.Size(24, 16)
        Me.LblEREerda.TabIndex = 128
        Me.LblEREerda.Text = "am"
        '
        'LblEREeruser
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblEREeruser.Appearance = Appearance14
        Me.LblEREeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEREeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEREeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblEREeruser.Name = "LblEREeruser"
        Me.LblEREeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblEREeruser.TabIndex = 1000
        Me.LblEREeruser.Text = "erstellt von"
        '
        'TxtEREaeda
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.TxtEREaeda.Appearance = Appearance15
        Me.TxtEREaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEREaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtEREaeda.Name = "TxtEREaeda"
        Me.TxtEREaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtEREaeda.TabIndex = 133
        Me.TxtEREaeda.Text = "01.01.0001 00:00:00"
        '
        'txtEREaeuser
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.txtEREaeuser.Appearance = Appearance16
        Me.txtEREaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEREaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtEREaeuser.Name = "txtEREaeuser"
        Me.txtEREaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtEREaeuser.TabIndex = 132
        Me.txtEREaeuser.Text = "Benutzer"
        '
        'txtEREerda
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.txtEREerda.Appearance = Appearance17
        Me.txtEREerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEREerda.Location = New System.Drawing.Point(267, 512)
        Me.txtEREerda.Name = "txtEREerda"
        Me.txtEREerda.Size = New System.Drawing.Size(128, 16)
        Me.txtEREerda.TabIndex = 129
        Me.txtEREerda.Text = "01.01.0001 00:00:00"
        '
        'TxtEREeruser
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.TxtEREeruser.Appearance = Appearance18
        Me.TxtEREeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEREeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtEREeruser.Name = "TxtEREeruser"
        Me.TxtEREeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtEREeruser.TabIndex = 128
        Me.TxtEREeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance19.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance19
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
        Appearance22.Image = resources.GetObject("Appearance22.Image")
        Me.cmdExit.Appearance = Appearance22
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
        Appearance23.Image = resources.GetObject("Appearance23.Image")
        Me.cmdOK.Appearance = Appearance23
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
        'ER_EINBEHALTE_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblEREaeda)
        Me.Controls.Add(Me.TxtEREaeda)
        Me.Controls.Add(Me.LblEREaeuser)
        Me.Controls.Add(Me.txtEREaeuser)
        Me.Controls.Add(Me.LblEREerda)
        Me.Controls.Add(Me.txtEREerda)
        Me.Controls.Add(Me.LblEREeruser)
        Me.Controls.Add(Me.TxtEREeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ER_EINBEHALTE_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtEREtage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEREberbas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEREwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEREposnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEREeavorlagenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEREeanr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEREbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEREabzugsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEREproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEREbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEREloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblEREwvnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREwvnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtEREposnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblEREeavorlagenr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREeavorlagenr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblEREeanr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREeanr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblEREbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblEREabzugsart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREabzugsart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblEREproz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblEREbetrag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREbetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblEREloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblEREaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblEREaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblEREerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblEREeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEREaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEREerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEREberbas As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblEREtage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEREtage As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblEREberbas As Infragistics.Win.Misc.UltraLabel
End Class
