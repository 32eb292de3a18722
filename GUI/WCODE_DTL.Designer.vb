<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WCODE_DTL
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

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblWCDwcode As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWCDdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWCDaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWCDaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWCDaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWCDerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWCDerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWCDeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWCDeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWCDaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWCDwkurs As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWCDdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtWCDwcode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtWCDwkurs As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents xxxWcode As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WCODE_DTL))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxWcode = New Infragistics.Win.Misc.UltraLabel
        Me.txtWCDwkurs = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtWCDdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtWCDwcode = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblWCDwkurs = New Infragistics.Win.Misc.UltraLabel
        Me.LblWCDwcode = New Infragistics.Win.Misc.UltraLabel
        Me.LblWCDdatum = New Infragistics.Win.Misc.UltraLabel
        Me.LblWCDaeda = New Infragistics.Win.Misc.UltraLabel
        Me.LblWCDaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.LblWCDerda = New Infragistics.Win.Misc.UltraLabel
        Me.LblWCDeruser = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWCDaeda = New Infragistics.Win.Misc.UltraLabel
        Me.txtWCDaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWCDerda = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWCDeruser = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.TabPage1.SuspendLayout()
        CType(Me.txtWCDwkurs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWCDdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWCDwcode, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.xxxWcode)
        Me.TabPage1.Controls.Add(Me.txtWCDwkurs)
        Me.TabPage1.Controls.Add(Me.txtWCDdatum)
        Me.TabPage1.Controls.Add(Me.txtWCDwcode)
        Me.TabPage1.Controls.Add(Me.LblWCDwkurs)
        Me.TabPage1.Controls.Add(Me.LblWCDwcode)
        Me.TabPage1.Controls.Add(Me.LblWCDdatum)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(68, 72)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(101, 20)
        Me.UltraLabel1.TabIndex = 81
        Me.UltraLabel1.Text = "1 EUR = "
        '
        'xxxWcode
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.xxxWcode.Appearance = Appearance2
        Me.xxxWcode.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxWcode.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxWcode.Location = New System.Drawing.Point(282, 72)
        Me.xxxWcode.Name = "xxxWcode"
        Me.xxxWcode.Size = New System.Drawing.Size(31, 20)
        Me.xxxWcode.TabIndex = 80
        '
        'txtWCDwkurs
        '
        Me.txtWCDwkurs.AutoSize = False
        Me.txtWCDwkurs.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWCDwkurs.Location = New System.Drawing.Point(176, 72)
        Me.txtWCDwkurs.MaskInput = "nnnn.nnnnnn"
        Me.txtWCDwkurs.Name = "txtWCDwkurs"
        Me.txtWCDwkurs.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWCDwkurs.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWCDwkurs.Size = New System.Drawing.Size(95, 20)
        Me.txtWCDwkurs.TabIndex = 79
        Me.txtWCDwkurs.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtWCDdatum
        '
        Me.txtWCDdatum.AutoSize = False
        Me.txtWCDdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtWCDdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWCDdatum.Location = New System.Drawing.Point(176, 44)
        Me.txtWCDdatum.MaskInput = "{date}"
        Me.txtWCDdatum.Name = "txtWCDdatum"
        Me.txtWCDdatum.Size = New System.Drawing.Size(95, 20)
        Me.txtWCDdatum.TabIndex = 78
        Me.txtWCDdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtWCDdatum.Value = Nothing
        '
        'txtWCDwcode
        '
        Me.txtWCDwcode.AutoSize = False
        Me.txtWCDwcode.DisplayMember = "CodeText"
        Me.txtWCDwcode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWCDwcode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtWCDwcode.LimitToList = True
        Me.txtWCDwcode.Location = New System.Drawing.Point(176, 16)
        Me.txtWCDwcode.MaxLength = 3
        Me.txtWCDwcode.Name = "txtWCDwcode"
        Me.txtWCDwcode.Size = New System.Drawing.Size(60, 20)
        Me.txtWCDwcode.TabIndex = 77
        Me.txtWCDwcode.ValueMember = "Code"
        '
        'LblWCDwkurs
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblWCDwkurs.Appearance = Appearance3
        Me.LblWCDwkurs.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWCDwkurs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWCDwkurs.Location = New System.Drawing.Point(9, 72)
        Me.LblWCDwkurs.Name = "LblWCDwkurs"
        Me.LblWCDwkurs.Size = New System.Drawing.Size(44, 20)
        Me.LblWCDwkurs.TabIndex = 6
        Me.LblWCDwkurs.Text = "Kurs"
        '
        'LblWCDwcode
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblWCDwcode.Appearance = Appearance4
        Me.LblWCDwcode.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWCDwcode.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWCDwcode.Location = New System.Drawing.Point(9, 16)
        Me.LblWCDwcode.Name = "LblWCDwcode"
        Me.LblWCDwcode.Size = New System.Drawing.Size(160, 20)
        Me.LblWCDwcode.TabIndex = 1
        Me.LblWCDwcode.Text = "Währung"
        '
        'LblWCDdatum
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblWCDdatum.Appearance = Appearance5
        Me.LblWCDdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWCDdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWCDdatum.Location = New System.Drawing.Point(9, 44)
        Me.LblWCDdatum.Name = "LblWCDdatum"
        Me.LblWCDdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblWCDdatum.TabIndex = 1
        Me.LblWCDdatum.Text = "Datum gültig ab"
        '
        'LblWCDaeda
        '
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblWCDaeda.Appearance = Appearance6
        Me.LblWCDaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWCDaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWCDaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblWCDaeda.Name = "LblWCDaeda"
        Me.LblWCDaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblWCDaeda.TabIndex = 131
        Me.LblWCDaeda.Text = "am"
        '
        'LblWCDaeuser
        '
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblWCDaeuser.Appearance = Appearance7
        Me.LblWCDaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWCDaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWCDaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblWCDaeuser.Name = "LblWCDaeuser"
        Me.LblWCDaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblWCDaeuser.TabIndex = 130
        Me.LblWCDaeuser.Text = "geändert von"
        '
        'LblWCDerda
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblWCDerda.Appearance = Appearance21
        Me.LblWCDerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWCDerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWCDerda.Location = New System.Drawing.Point(240, 512)
        Me.LblWCDerda.Name = "LblWCDerda"
        Me.LblWCDerda.Size = New System.Drawing.Size(24, 16)
        Me.LblWCDerda.TabIndex = 128
        Me.LblWCDerda.Text = "am"
        '
        'LblWCDeruser
        '
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblWCDeruser.Appearance = Appearance8
        Me.LblWCDeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWCDeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWCDeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblWCDeruser.Name = "LblWCDeruser"
        Me.LblWCDeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblWCDeruser.TabIndex = 1000
        Me.LblWCDeruser.Text = "erstellt von"
        '
        'TxtWCDaeda
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.TxtWCDaeda.Appearance = Appearance9
        Me.TxtWCDaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWCDaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtWCDaeda.Name = "TxtWCDaeda"
        Me.TxtWCDaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtWCDaeda.TabIndex = 133
        Me.TxtWCDaeda.Text = "01.01.0001 00:00:00"
        '
        'txtWCDaeuser
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.txtWCDaeuser.Appearance = Appearance10
        Me.txtWCDaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWCDaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtWCDaeuser.Name = "txtWCDaeuser"
        Me.txtWCDaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtWCDaeuser.TabIndex = 132
        Me.txtWCDaeuser.Text = "Benutzer"
        '
        'TxtWCDerda
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.TxtWCDerda.Appearance = Appearance11
        Me.TxtWCDerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWCDerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtWCDerda.Name = "TxtWCDerda"
        Me.TxtWCDerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtWCDerda.TabIndex = 129
        Me.TxtWCDerda.Text = "01.01.0001 00:00:00"
        '
        'TxtWCDeruser
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.TxtWCDeruser.Appearance = Appearance12
        Me.TxtWCDeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWCDeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtWCDeruser.Name = "TxtWCDeruser"
        Me.TxtWCDeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtWCDeruser.TabIndex = 128
        Me.TxtWCDeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance13.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance13
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedPictureBox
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
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance14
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
        Appearance15.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance15.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance15
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedPictureBox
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
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        Me.cmdExit.Appearance = Appearance17
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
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
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        Me.cmdOK.Appearance = Appearance18
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance19.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Appearance20.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance20
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance27.BackColor2 = System.Drawing.SystemColors.Window
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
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
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Währung"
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
        'WCODE_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblWCDaeda)
        Me.Controls.Add(Me.TxtWCDaeda)
        Me.Controls.Add(Me.LblWCDaeuser)
        Me.Controls.Add(Me.txtWCDaeuser)
        Me.Controls.Add(Me.LblWCDerda)
        Me.Controls.Add(Me.TxtWCDerda)
        Me.Controls.Add(Me.LblWCDeruser)
        Me.Controls.Add(Me.TxtWCDeruser)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Name = "WCODE_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtWCDwkurs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWCDdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWCDwcode, System.ComponentModel.ISupportInitialize).EndInit()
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
