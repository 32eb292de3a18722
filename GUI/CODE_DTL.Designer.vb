<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CODE_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCTKtxt6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCTKtxt5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CODE_DTL))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCTKtxt6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCTKtxt5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKcodename = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKcodename = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKsort = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKsort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKcodeart = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKcodeart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblCTKtxt1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKtxt1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKtxt2 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKtxt2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKtxt3 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKtxt3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKtxt4 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKtxt4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKmemo1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKmemo1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKnum1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKnum1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKnum2 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKnum2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKdat1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKdat1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtCTKdat2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblCTKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblCTKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblCTKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblCTKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCTKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCTKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCTKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtCTKtxt6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCTKtxt5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKcodename, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKcodeart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKtxt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKtxt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKtxt3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKtxt4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKmemo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKnum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKnum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKdat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKdat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTKloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtCTKtxt6)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtCTKtxt5)
        Me.TabPage1.Controls.Add(Me.LblCTKbemerkung)
        Me.TabPage1.Controls.Add(Me.TxtCTKbemerkung)
        Me.TabPage1.Controls.Add(Me.LblCTKcodename)
        Me.TabPage1.Controls.Add(Me.TxtCTKcodename)
        Me.TabPage1.Controls.Add(Me.LblCTKsort)
        Me.TabPage1.Controls.Add(Me.TxtCTKsort)
        Me.TabPage1.Controls.Add(Me.LblCTKcodeart)
        Me.TabPage1.Controls.Add(Me.TxtCTKcodeart)
        Me.TabPage1.Controls.Add(Me.LblCTKtxt1)
        Me.TabPage1.Controls.Add(Me.TxtCTKtxt1)
        Me.TabPage1.Controls.Add(Me.LblCTKtxt2)
        Me.TabPage1.Controls.Add(Me.TxtCTKtxt2)
        Me.TabPage1.Controls.Add(Me.LblCTKtxt3)
        Me.TabPage1.Controls.Add(Me.TxtCTKtxt3)
        Me.TabPage1.Controls.Add(Me.LblCTKtxt4)
        Me.TabPage1.Controls.Add(Me.TxtCTKtxt4)
        Me.TabPage1.Controls.Add(Me.LblCTKmemo1)
        Me.TabPage1.Controls.Add(Me.TxtCTKmemo1)
        Me.TabPage1.Controls.Add(Me.LblCTKnum1)
        Me.TabPage1.Controls.Add(Me.TxtCTKnum1)
        Me.TabPage1.Controls.Add(Me.LblCTKnum2)
        Me.TabPage1.Controls.Add(Me.TxtCTKnum2)
        Me.TabPage1.Controls.Add(Me.LblCTKdat1)
        Me.TabPage1.Controls.Add(Me.TxtCTKdat1)
        Me.TabPage1.Controls.Add(Me.TxtCTKdat2)
        Me.TabPage1.Controls.Add(Me.LblCTKloek)
        Me.TabPage1.Controls.Add(Me.TxtCTKloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel2
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(10, 212)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.Text = "Text 6"
        '
        'txtCTKtxt6
        '
        Me.txtCTKtxt6.AutoSize = False
        Me.txtCTKtxt6.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtCTKtxt6.Location = New System.Drawing.Point(176, 212)
        Me.txtCTKtxt6.MaxLength = 50
        Me.txtCTKtxt6.Name = "txtCTKtxt6"
        Me.txtCTKtxt6.Size = New System.Drawing.Size(260, 20)
        Me.txtCTKtxt6.TabIndex = 9
        '
        'UltraLabel1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 184)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 6
        Me.UltraLabel1.Text = "Text 5"
        '
        'txtCTKtxt5
        '
        Me.txtCTKtxt5.AutoSize = False
        Me.txtCTKtxt5.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtCTKtxt5.Location = New System.Drawing.Point(175, 184)
        Me.txtCTKtxt5.MaxLength = 50
        Me.txtCTKtxt5.Name = "txtCTKtxt5"
        Me.txtCTKtxt5.Size = New System.Drawing.Size(260, 20)
        Me.txtCTKtxt5.TabIndex = 7
        '
        'LblCTKbemerkung
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblCTKbemerkung.Appearance = Appearance3
        Me.LblCTKbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKbemerkung.Location = New System.Drawing.Point(9, 352)
        Me.LblCTKbemerkung.Name = "LblCTKbemerkung"
        Me.LblCTKbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKbemerkung.TabIndex = 5
        Me.LblCTKbemerkung.Text = "Bemerkungen"
        '
        'TxtCTKbemerkung
        '
        Me.TxtCTKbemerkung.AcceptsReturn = True
        Me.TxtCTKbemerkung.AcceptsTab = True
        Me.TxtCTKbemerkung.AlwaysInEditMode = True
        Me.TxtCTKbemerkung.AutoSize = False
        Me.TxtCTKbemerkung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKbemerkung.Location = New System.Drawing.Point(176, 352)
        Me.TxtCTKbemerkung.Multiline = True
        Me.TxtCTKbemerkung.Name = "TxtCTKbemerkung"
        Me.TxtCTKbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtCTKbemerkung.ShowOverflowIndicator = True
        Me.TxtCTKbemerkung.Size = New System.Drawing.Size(526, 20)
        Me.TxtCTKbemerkung.TabIndex = 4
        '
        'LblCTKcodename
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblCTKcodename.Appearance = Appearance4
        Me.LblCTKcodename.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKcodename.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKcodename.Location = New System.Drawing.Point(9, 16)
        Me.LblCTKcodename.Name = "LblCTKcodename"
        Me.LblCTKcodename.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKcodename.TabIndex = 1
        Me.LblCTKcodename.Text = "Codename"
        '
        'TxtCTKcodename
        '
        Me.TxtCTKcodename.AutoSize = False
        Me.TxtCTKcodename.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKcodename.Location = New System.Drawing.Point(176, 16)
        Me.TxtCTKcodename.MaxLength = 20
        Me.TxtCTKcodename.Name = "TxtCTKcodename"
        Me.TxtCTKcodename.Size = New System.Drawing.Size(150, 20)
        Me.TxtCTKcodename.TabIndex = 1
        '
        'LblCTKsort
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblCTKsort.Appearance = Appearance5
        Me.LblCTKsort.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKsort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKsort.Location = New System.Drawing.Point(496, 34)
        Me.LblCTKsort.Name = "LblCTKsort"
        Me.LblCTKsort.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKsort.TabIndex = 1
        Me.LblCTKsort.Text = "Sortierfeld"
        Me.LblCTKsort.Visible = False
        '
        'TxtCTKsort
        '
        Me.TxtCTKsort.AutoSize = False
        Me.TxtCTKsort.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKsort.Location = New System.Drawing.Point(663, 34)
        Me.TxtCTKsort.MaxLength = 3
        Me.TxtCTKsort.Name = "TxtCTKsort"
        Me.TxtCTKsort.Size = New System.Drawing.Size(34, 20)
        Me.TxtCTKsort.TabIndex = 1
        Me.TxtCTKsort.Visible = False
        '
        'LblCTKcodeart
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblCTKcodeart.Appearance = Appearance6
        Me.LblCTKcodeart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKcodeart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKcodeart.Location = New System.Drawing.Point(9, 44)
        Me.LblCTKcodeart.Name = "LblCTKcodeart"
        Me.LblCTKcodeart.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKcodeart.TabIndex = 1
        Me.LblCTKcodeart.Text = "Codeart"
        '
        'TxtCTKcodeart
        '
        Me.TxtCTKcodeart.AutoSize = False
        Me.TxtCTKcodeart.DisplayMember = "CodeText"
        Me.TxtCTKcodeart.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKcodeart.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.TxtCTKcodeart.LimitToList = True
        Me.TxtCTKcodeart.Location = New System.Drawing.Point(176, 44)
        Me.TxtCTKcodeart.MaxLength = 3
        Me.TxtCTKcodeart.Name = "TxtCTKcodeart"
        Me.TxtCTKcodeart.Size = New System.Drawing.Size(150, 20)
        Me.TxtCTKcodeart.TabIndex = 1
        Me.TxtCTKcodeart.ValueMember = "Code"
        '
        'LblCTKtxt1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblCTKtxt1.Appearance = Appearance7
        Me.LblCTKtxt1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKtxt1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKtxt1.Location = New System.Drawing.Point(9, 72)
        Me.LblCTKtxt1.Name = "LblCTKtxt1"
        Me.LblCTKtxt1.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKtxt1.TabIndex = 1
        Me.LblCTKtxt1.Text = "Text 1"
        '
        'TxtCTKtxt1
        '
        Me.TxtCTKtxt1.AutoSize = False
        Me.TxtCTKtxt1.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKtxt1.Location = New System.Drawing.Point(176, 72)
        Me.TxtCTKtxt1.MaxLength = 50
        Me.TxtCTKtxt1.Name = "TxtCTKtxt1"
        Me.TxtCTKtxt1.Size = New System.Drawing.Size(260, 20)
        Me.TxtCTKtxt1.TabIndex = 1
        '
        'LblCTKtxt2
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblCTKtxt2.Appearance = Appearance8
        Me.LblCTKtxt2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKtxt2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKtxt2.Location = New System.Drawing.Point(9, 100)
        Me.LblCTKtxt2.Name = "LblCTKtxt2"
        Me.LblCTKtxt2.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKtxt2.TabIndex = 1
        Me.LblCTKtxt2.Text = "Text 2"
        '
        'TxtCTKtxt2
        '
        Me.TxtCTKtxt2.AutoSize = False
        Me.TxtCTKtxt2.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKtxt2.Location = New System.Drawing.Point(176, 100)
        Me.TxtCTKtxt2.MaxLength = 50
        Me.TxtCTKtxt2.Name = "TxtCTKtxt2"
        Me.TxtCTKtxt2.Size = New System.Drawing.Size(260, 20)
        Me.TxtCTKtxt2.TabIndex = 1
        '
        'LblCTKtxt3
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblCTKtxt3.Appearance = Appearance9
        Me.LblCTKtxt3.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKtxt3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKtxt3.Location = New System.Drawing.Point(9, 128)
        Me.LblCTKtxt3.Name = "LblCTKtxt3"
        Me.LblCTKtxt3.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKtxt3.TabIndex = 1
        Me.LblCTKtxt3.Text = "Text 3"
        '
        'TxtCTKtxt3
        '
        Me.TxtCTKtxt3.AutoSize = False
        Me.TxtCTKtxt3.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKtxt3.Location = New System.Drawing.Point(176, 128)
        Me.TxtCTKtxt3.MaxLength = 50
        Me.TxtCTKtxt3.Name = "TxtCTKtxt3"
        Me.TxtCTKtxt3.Size = New System.Drawing.Size(260, 20)
        Me.TxtCTKtxt3.TabIndex = 1
        '
        'LblCTKtxt4
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblCTKtxt4.Appearance = Appearance10
        Me.LblCTKtxt4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKtxt4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKtxt4.Location = New System.Drawing.Point(9, 156)
        Me.LblCTKtxt4.Name = "LblCTKtxt4"
        Me.LblCTKtxt4.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKtxt4.TabIndex = 1
        Me.LblCTKtxt4.Text = "Text 4"
        '
        'TxtCTKtxt4
        '
        Me.TxtCTKtxt4.AutoSize = False
        Me.TxtCTKtxt4.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKtxt4.Location = New System.Drawing.Point(176, 156)
        Me.TxtCTKtxt4.MaxLength = 50
        Me.TxtCTKtxt4.Name = "TxtCTKtxt4"
        Me.TxtCTKtxt4.Size = New System.Drawing.Size(260, 20)
        Me.TxtCTKtxt4.TabIndex = 1
        '
        'LblCTKmemo1
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblCTKmemo1.Appearance = Appearance11
        Me.LblCTKmemo1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKmemo1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKmemo1.Location = New System.Drawing.Point(9, 240)
        Me.LblCTKmemo1.Name = "LblCTKmemo1"
        Me.LblCTKmemo1.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKmemo1.TabIndex = 1
        Me.LblCTKmemo1.Text = "Memo"
        '
        'TxtCTKmemo1
        '
        Me.TxtCTKmemo1.AutoSize = False
        Me.TxtCTKmemo1.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKmemo1.Location = New System.Drawing.Point(176, 240)
        Me.TxtCTKmemo1.MaxLength = 50
        Me.TxtCTKmemo1.Name = "TxtCTKmemo1"
        Me.TxtCTKmemo1.Size = New System.Drawing.Size(260, 20)
        Me.TxtCTKmemo1.TabIndex = 1
        '
        'LblCTKnum1
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblCTKnum1.Appearance = Appearance12
        Me.LblCTKnum1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKnum1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKnum1.Location = New System.Drawing.Point(9, 268)
        Me.LblCTKnum1.Name = "LblCTKnum1"
        Me.LblCTKnum1.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKnum1.TabIndex = 1
        Me.LblCTKnum1.Text = "Numerisch 1"
        '
        'TxtCTKnum1
        '
        Me.TxtCTKnum1.AutoSize = False
        Me.TxtCTKnum1.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKnum1.Location = New System.Drawing.Point(176, 268)
        Me.TxtCTKnum1.MaxLength = 50
        Me.TxtCTKnum1.Name = "TxtCTKnum1"
        Me.TxtCTKnum1.Size = New System.Drawing.Size(260, 20)
        Me.TxtCTKnum1.TabIndex = 1
        '
        'LblCTKnum2
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblCTKnum2.Appearance = Appearance13
        Me.LblCTKnum2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKnum2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKnum2.Location = New System.Drawing.Point(9, 296)
        Me.LblCTKnum2.Name = "LblCTKnum2"
        Me.LblCTKnum2.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKnum2.TabIndex = 1
        Me.LblCTKnum2.Text = "Numerisch 2"
        '
        'TxtCTKnum2
        '
        Me.TxtCTKnum2.AutoSize = False
        Me.TxtCTKnum2.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKnum2.Location = New System.Drawing.Point(176, 296)
        Me.TxtCTKnum2.MaxLength = 50
        Me.TxtCTKnum2.Name = "TxtCTKnum2"
        Me.TxtCTKnum2.Size = New System.Drawing.Size(260, 20)
        Me.TxtCTKnum2.TabIndex = 1
        '
        'LblCTKdat1
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblCTKdat1.Appearance = Appearance14
        Me.LblCTKdat1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKdat1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKdat1.Location = New System.Drawing.Point(9, 324)
        Me.LblCTKdat1.Name = "LblCTKdat1"
        Me.LblCTKdat1.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKdat1.TabIndex = 1
        Me.LblCTKdat1.Text = "Datum 1 / 2"
        Me.LblCTKdat1.Visible = False
        '
        'TxtCTKdat1
        '
        Me.TxtCTKdat1.AutoSize = False
        Me.TxtCTKdat1.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKdat1.Location = New System.Drawing.Point(176, 324)
        Me.TxtCTKdat1.MaxLength = 50
        Me.TxtCTKdat1.Name = "TxtCTKdat1"
        Me.TxtCTKdat1.Size = New System.Drawing.Size(260, 20)
        Me.TxtCTKdat1.TabIndex = 1
        Me.TxtCTKdat1.Visible = False
        '
        'TxtCTKdat2
        '
        Me.TxtCTKdat2.AutoSize = False
        Me.TxtCTKdat2.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKdat2.Location = New System.Drawing.Point(442, 324)
        Me.TxtCTKdat2.MaxLength = 50
        Me.TxtCTKdat2.Name = "TxtCTKdat2"
        Me.TxtCTKdat2.Size = New System.Drawing.Size(260, 20)
        Me.TxtCTKdat2.TabIndex = 1
        Me.TxtCTKdat2.Visible = False
        '
        'LblCTKloek
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblCTKloek.Appearance = Appearance15
        Me.LblCTKloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKloek.Location = New System.Drawing.Point(9, 380)
        Me.LblCTKloek.Name = "LblCTKloek"
        Me.LblCTKloek.Size = New System.Drawing.Size(160, 20)
        Me.LblCTKloek.TabIndex = 1
        Me.LblCTKloek.Text = "Löschkennzeichen (*)"
        '
        'TxtCTKloek
        '
        Me.TxtCTKloek.AutoSize = False
        Me.TxtCTKloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtCTKloek.Location = New System.Drawing.Point(176, 380)
        Me.TxtCTKloek.MaxLength = 1
        Me.TxtCTKloek.Name = "TxtCTKloek"
        Me.TxtCTKloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtCTKloek.TabIndex = 1
        '
        'LblCTKaeda
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.LblCTKaeda.Appearance = Appearance16
        Me.LblCTKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblCTKaeda.Name = "LblCTKaeda"
        Me.LblCTKaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblCTKaeda.TabIndex = 131
        Me.LblCTKaeda.Text = "am"
        '
        'LblCTKaeuser
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblCTKaeuser.Appearance = Appearance17
        Me.LblCTKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblCTKaeuser.Name = "LblCTKaeuser"
        Me.LblCTKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblCTKaeuser.TabIndex = 130
        Me.LblCTKaeuser.Text = "geändert von"
        '
        'LblCTKerda
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblCTKerda.Appearance = Appearance18
        Me.LblCTKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKerda.Location = New System.Drawing.Point(240, 512)
        Me.LblCTKerda.Name = "LblCTKerda"
        Me.LblCTKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblCTKerda.TabIndex = 128
        Me.LblCTKerda.Text = "am"
        '
        'LblCTKeruser
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.LblCTKeruser.Appearance = Appearance19
        Me.LblCTKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTKeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblCTKeruser.Name = "LblCTKeruser"
        Me.LblCTKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblCTKeruser.TabIndex = 1000
        Me.LblCTKeruser.Text = "erstellt von"
        '
        'TxtCTKaeda
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.TxtCTKaeda.Appearance = Appearance20
        Me.TxtCTKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCTKaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtCTKaeda.Name = "TxtCTKaeda"
        Me.TxtCTKaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtCTKaeda.TabIndex = 133
        Me.TxtCTKaeda.Text = "01.01.0001 00:00:00"
        '
        'txtCTKaeuser
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.txtCTKaeuser.Appearance = Appearance21
        Me.txtCTKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCTKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtCTKaeuser.Name = "txtCTKaeuser"
        Me.txtCTKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtCTKaeuser.TabIndex = 132
        Me.txtCTKaeuser.Text = "Benutzer"
        '
        'TxtCTKerda
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.TxtCTKerda.Appearance = Appearance22
        Me.TxtCTKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCTKerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtCTKerda.Name = "TxtCTKerda"
        Me.TxtCTKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtCTKerda.TabIndex = 129
        Me.TxtCTKerda.Text = "01.01.0001 00:00:00"
        '
        'txtCTKeruser
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.txtCTKeruser.Appearance = Appearance23
        Me.txtCTKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCTKeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtCTKeruser.Name = "txtCTKeruser"
        Me.txtCTKeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtCTKeruser.TabIndex = 128
        Me.txtCTKeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance24.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance24.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance24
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
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance25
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
        Appearance26.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance26.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance26.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance26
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
        Appearance27.Image = resources.GetObject("Appearance27.Image")
        Me.cmdExit.Appearance = Appearance27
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
        Appearance28.Image = resources.GetObject("Appearance28.Image")
        Me.cmdOK.Appearance = Appearance28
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
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance29.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance29.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance30.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance30.BorderColor = System.Drawing.Color.Transparent
        Appearance30.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance31.BackColor2 = System.Drawing.SystemColors.Window
        Appearance31.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance31.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance31.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance31
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance32.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance32
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Codegruppe"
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
        'CODE_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblCTKaeda)
        Me.Controls.Add(Me.TxtCTKaeda)
        Me.Controls.Add(Me.LblCTKaeuser)
        Me.Controls.Add(Me.txtCTKaeuser)
        Me.Controls.Add(Me.LblCTKerda)
        Me.Controls.Add(Me.TxtCTKerda)
        Me.Controls.Add(Me.LblCTKeruser)
        Me.Controls.Add(Me.txtCTKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "CODE_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtCTKtxt6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCTKtxt5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKcodename, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKcodeart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKtxt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKtxt2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKtxt3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKtxt4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKmemo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKnum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKnum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKdat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKdat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTKloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblCTKcodename As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKcodename As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKsort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKsort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKcodeart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKcodeart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblCTKtxt1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKtxt1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKtxt2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKtxt2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKtxt3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKtxt3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKtxt4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKtxt4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKmemo1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKmemo1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKnum1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKnum1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKnum2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKnum2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKdat1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKdat1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtCTKdat2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblCTKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblCTKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblCTKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCTKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCTKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblCTKbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTKbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
