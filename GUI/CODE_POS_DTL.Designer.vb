<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CODE_POS_DTL
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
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
    Friend WithEvents LblCTPcodename As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPcodename As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTPindex As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPindex As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTPcodeart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPcodeart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblCTPsort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPsort As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblCTPtxt1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPtxt1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTPtxt2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPtxt2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTPtxt3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPtxt3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTPtxt4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPtxt4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTPmemo1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPmemo1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTPnum1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPnum1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblCTPnum2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPnum2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblCTPdat1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPdat1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblCTPdat2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPdat2 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblCTPloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblCTPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblCTPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCTPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCTPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblCTPbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTPtxt6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPtxt6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblCTPtxt5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCTPtxt5 As Infragistics.Win.UltraWinEditors.UltraTextEditor

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CODE_POS_DTL))
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblCTPtxt6 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPtxt6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblCTPtxt5 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPtxt5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblCTPcodename = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPcodename = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblCTPindex = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPindex = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblCTPcodeart = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPcodeart = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblCTPsort = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPsort = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblCTPtxt1 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPtxt1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblCTPtxt2 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPtxt2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblCTPtxt3 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPtxt3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblCTPtxt4 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPtxt4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblCTPmemo1 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPmemo1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblCTPnum1 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPnum1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblCTPnum2 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPnum2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblCTPdat1 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPdat1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.LblCTPdat2 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPdat2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.LblCTPloek = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblCTPbemerkung = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblCTPaeda = New Infragistics.Win.Misc.UltraLabel
        Me.lblCTPaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.LblCTPerda = New Infragistics.Win.Misc.UltraLabel
        Me.LblCTPeruser = New Infragistics.Win.Misc.UltraLabel
        Me.txtCTPaeda = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPerda = New Infragistics.Win.Misc.UltraLabel
        Me.TxtCTPeruser = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtCTPtxt6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPtxt5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPcodename, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPindex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPcodeart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPtxt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPtxt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPtxt3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPtxt4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPmemo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPnum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPnum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPdat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPdat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCTPloek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtCTPbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.LblCTPtxt6)
        Me.TabPage1.Controls.Add(Me.TxtCTPtxt6)
        Me.TabPage1.Controls.Add(Me.LblCTPtxt5)
        Me.TabPage1.Controls.Add(Me.TxtCTPtxt5)
        Me.TabPage1.Controls.Add(Me.LblCTPcodename)
        Me.TabPage1.Controls.Add(Me.TxtCTPcodename)
        Me.TabPage1.Controls.Add(Me.LblCTPindex)
        Me.TabPage1.Controls.Add(Me.TxtCTPindex)
        Me.TabPage1.Controls.Add(Me.LblCTPcodeart)
        Me.TabPage1.Controls.Add(Me.TxtCTPcodeart)
        Me.TabPage1.Controls.Add(Me.LblCTPsort)
        Me.TabPage1.Controls.Add(Me.TxtCTPsort)
        Me.TabPage1.Controls.Add(Me.LblCTPtxt1)
        Me.TabPage1.Controls.Add(Me.TxtCTPtxt1)
        Me.TabPage1.Controls.Add(Me.LblCTPtxt2)
        Me.TabPage1.Controls.Add(Me.TxtCTPtxt2)
        Me.TabPage1.Controls.Add(Me.LblCTPtxt3)
        Me.TabPage1.Controls.Add(Me.TxtCTPtxt3)
        Me.TabPage1.Controls.Add(Me.LblCTPtxt4)
        Me.TabPage1.Controls.Add(Me.TxtCTPtxt4)
        Me.TabPage1.Controls.Add(Me.LblCTPmemo1)
        Me.TabPage1.Controls.Add(Me.TxtCTPmemo1)
        Me.TabPage1.Controls.Add(Me.LblCTPnum1)
        Me.TabPage1.Controls.Add(Me.TxtCTPnum1)
        Me.TabPage1.Controls.Add(Me.LblCTPnum2)
        Me.TabPage1.Controls.Add(Me.TxtCTPnum2)
        Me.TabPage1.Controls.Add(Me.LblCTPdat1)
        Me.TabPage1.Controls.Add(Me.TxtCTPdat1)
        Me.TabPage1.Controls.Add(Me.LblCTPdat2)
        Me.TabPage1.Controls.Add(Me.TxtCTPdat2)
        Me.TabPage1.Controls.Add(Me.LblCTPloek)
        Me.TabPage1.Controls.Add(Me.TxtCTPloek)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'LblCTPtxt6
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblCTPtxt6.Appearance = Appearance1
        Me.LblCTPtxt6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPtxt6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPtxt6.Location = New System.Drawing.Point(9, 248)
        Me.LblCTPtxt6.Name = "LblCTPtxt6"
        Me.LblCTPtxt6.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPtxt6.TabIndex = 4
        Me.LblCTPtxt6.Text = "Value Text 6"
        '
        'TxtCTPtxt6
        '
        Me.TxtCTPtxt6.AutoSize = False
        Me.TxtCTPtxt6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPtxt6.Location = New System.Drawing.Point(226, 248)
        Me.TxtCTPtxt6.MaxLength = 100
        Me.TxtCTPtxt6.Name = "TxtCTPtxt6"
        Me.TxtCTPtxt6.Size = New System.Drawing.Size(450, 20)
        Me.TxtCTPtxt6.TabIndex = 5
        '
        'LblCTPtxt5
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblCTPtxt5.Appearance = Appearance2
        Me.LblCTPtxt5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPtxt5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPtxt5.Location = New System.Drawing.Point(9, 224)
        Me.LblCTPtxt5.Name = "LblCTPtxt5"
        Me.LblCTPtxt5.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPtxt5.TabIndex = 2
        Me.LblCTPtxt5.Text = "Value Text 5"
        '
        'TxtCTPtxt5
        '
        Me.TxtCTPtxt5.AutoSize = False
        Me.TxtCTPtxt5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPtxt5.Location = New System.Drawing.Point(226, 224)
        Me.TxtCTPtxt5.MaxLength = 100
        Me.TxtCTPtxt5.Name = "TxtCTPtxt5"
        Me.TxtCTPtxt5.Size = New System.Drawing.Size(450, 20)
        Me.TxtCTPtxt5.TabIndex = 3
        '
        'LblCTPcodename
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblCTPcodename.Appearance = Appearance3
        Me.LblCTPcodename.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPcodename.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPcodename.Location = New System.Drawing.Point(9, 16)
        Me.LblCTPcodename.Name = "LblCTPcodename"
        Me.LblCTPcodename.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPcodename.TabIndex = 1
        Me.LblCTPcodename.Text = "Codename"
        '
        'TxtCTPcodename
        '
        Me.TxtCTPcodename.AutoSize = False
        Me.TxtCTPcodename.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPcodename.Location = New System.Drawing.Point(226, 16)
        Me.TxtCTPcodename.MaxLength = 20
        Me.TxtCTPcodename.Name = "TxtCTPcodename"
        Me.TxtCTPcodename.Size = New System.Drawing.Size(150, 20)
        Me.TxtCTPcodename.TabIndex = 1
        '
        'LblCTPindex
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblCTPindex.Appearance = Appearance4
        Me.LblCTPindex.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPindex.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPindex.Location = New System.Drawing.Point(9, 44)
        Me.LblCTPindex.Name = "LblCTPindex"
        Me.LblCTPindex.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPindex.TabIndex = 1
        Me.LblCTPindex.Text = "Code"
        '
        'TxtCTPindex
        '
        Me.TxtCTPindex.AutoSize = False
        Me.TxtCTPindex.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPindex.Location = New System.Drawing.Point(226, 44)
        Me.TxtCTPindex.MaxLength = 3
        Me.TxtCTPindex.Name = "TxtCTPindex"
        Me.TxtCTPindex.Size = New System.Drawing.Size(34, 20)
        Me.TxtCTPindex.TabIndex = 1
        '
        'LblCTPcodeart
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblCTPcodeart.Appearance = Appearance5
        Me.LblCTPcodeart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPcodeart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPcodeart.Location = New System.Drawing.Point(9, 72)
        Me.LblCTPcodeart.Name = "LblCTPcodeart"
        Me.LblCTPcodeart.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPcodeart.TabIndex = 1
        Me.LblCTPcodeart.Text = "Codeart"
        '
        'TxtCTPcodeart
        '
        Me.TxtCTPcodeart.AutoSize = False
        Me.TxtCTPcodeart.DisplayMember = "CodeText"
        Me.TxtCTPcodeart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPcodeart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtCTPcodeart.LimitToList = True
        Me.TxtCTPcodeart.Location = New System.Drawing.Point(226, 72)
        Me.TxtCTPcodeart.MaxLength = 3
        Me.TxtCTPcodeart.Name = "TxtCTPcodeart"
        Me.TxtCTPcodeart.Size = New System.Drawing.Size(150, 20)
        Me.TxtCTPcodeart.TabIndex = 1
        Me.TxtCTPcodeart.ValueMember = "Code"
        '
        'LblCTPsort
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblCTPsort.Appearance = Appearance6
        Me.LblCTPsort.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPsort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPsort.Location = New System.Drawing.Point(9, 100)
        Me.LblCTPsort.Name = "LblCTPsort"
        Me.LblCTPsort.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPsort.TabIndex = 1
        Me.LblCTPsort.Text = "Sortierfeld"
        '
        'TxtCTPsort
        '
        Me.TxtCTPsort.AutoSize = False
        Me.TxtCTPsort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPsort.Location = New System.Drawing.Point(226, 100)
        Me.TxtCTPsort.MaskInput = "nnn"
        Me.TxtCTPsort.Name = "TxtCTPsort"
        Me.TxtCTPsort.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCTPsort.Size = New System.Drawing.Size(31, 20)
        Me.TxtCTPsort.TabIndex = 1
        Me.TxtCTPsort.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblCTPtxt1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblCTPtxt1.Appearance = Appearance7
        Me.LblCTPtxt1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPtxt1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPtxt1.Location = New System.Drawing.Point(9, 128)
        Me.LblCTPtxt1.Name = "LblCTPtxt1"
        Me.LblCTPtxt1.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPtxt1.TabIndex = 1
        Me.LblCTPtxt1.Text = "Value Text 1"
        '
        'TxtCTPtxt1
        '
        Me.TxtCTPtxt1.AutoSize = False
        Me.TxtCTPtxt1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPtxt1.Location = New System.Drawing.Point(226, 128)
        Me.TxtCTPtxt1.MaxLength = 256
        Me.TxtCTPtxt1.Name = "TxtCTPtxt1"
        Me.TxtCTPtxt1.Size = New System.Drawing.Size(450, 20)
        Me.TxtCTPtxt1.TabIndex = 1
        '
        'LblCTPtxt2
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblCTPtxt2.Appearance = Appearance8
        Me.LblCTPtxt2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPtxt2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPtxt2.Location = New System.Drawing.Point(9, 152)
        Me.LblCTPtxt2.Name = "LblCTPtxt2"
        Me.LblCTPtxt2.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPtxt2.TabIndex = 1
        Me.LblCTPtxt2.Text = "Value Text 2"
        '
        'TxtCTPtxt2
        '
        Me.TxtCTPtxt2.AutoSize = False
        Me.TxtCTPtxt2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPtxt2.Location = New System.Drawing.Point(226, 152)
        Me.TxtCTPtxt2.MaxLength = 256
        Me.TxtCTPtxt2.Name = "TxtCTPtxt2"
        Me.TxtCTPtxt2.Size = New System.Drawing.Size(450, 20)
        Me.TxtCTPtxt2.TabIndex = 1
        '
        'LblCTPtxt3
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblCTPtxt3.Appearance = Appearance9
        Me.LblCTPtxt3.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPtxt3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPtxt3.Location = New System.Drawing.Point(9, 176)
        Me.LblCTPtxt3.Name = "LblCTPtxt3"
        Me.LblCTPtxt3.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPtxt3.TabIndex = 1
        Me.LblCTPtxt3.Text = "Value Text 3"
        '
        'TxtCTPtxt3
        '
        Me.TxtCTPtxt3.AutoSize = False
        Me.TxtCTPtxt3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPtxt3.Location = New System.Drawing.Point(226, 176)
        Me.TxtCTPtxt3.MaxLength = 256
        Me.TxtCTPtxt3.Name = "TxtCTPtxt3"
        Me.TxtCTPtxt3.Size = New System.Drawing.Size(450, 20)
        Me.TxtCTPtxt3.TabIndex = 1
        '
        'LblCTPtxt4
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblCTPtxt4.Appearance = Appearance10
        Me.LblCTPtxt4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPtxt4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPtxt4.Location = New System.Drawing.Point(9, 200)
        Me.LblCTPtxt4.Name = "LblCTPtxt4"
        Me.LblCTPtxt4.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPtxt4.TabIndex = 1
        Me.LblCTPtxt4.Text = "Value Text 4"
        '
        'TxtCTPtxt4
        '
        Me.TxtCTPtxt4.AutoSize = False
        Me.TxtCTPtxt4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPtxt4.Location = New System.Drawing.Point(226, 200)
        Me.TxtCTPtxt4.MaxLength = 256
        Me.TxtCTPtxt4.Name = "TxtCTPtxt4"
        Me.TxtCTPtxt4.Size = New System.Drawing.Size(450, 20)
        Me.TxtCTPtxt4.TabIndex = 1
        '
        'LblCTPmemo1
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblCTPmemo1.Appearance = Appearance11
        Me.LblCTPmemo1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPmemo1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPmemo1.Location = New System.Drawing.Point(9, 273)
        Me.LblCTPmemo1.Name = "LblCTPmemo1"
        Me.LblCTPmemo1.Size = New System.Drawing.Size(211, 30)
        Me.LblCTPmemo1.TabIndex = 1
        Me.LblCTPmemo1.Text = "Memo Text 1"
        '
        'TxtCTPmemo1
        '
        Me.TxtCTPmemo1.AcceptsReturn = True
        Me.TxtCTPmemo1.AcceptsTab = True
        Me.TxtCTPmemo1.AlwaysInEditMode = True
        Me.TxtCTPmemo1.AutoSize = False
        Me.TxtCTPmemo1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPmemo1.Location = New System.Drawing.Point(226, 273)
        Me.TxtCTPmemo1.Multiline = True
        Me.TxtCTPmemo1.Name = "TxtCTPmemo1"
        Me.TxtCTPmemo1.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtCTPmemo1.ShowOverflowIndicator = True
        Me.TxtCTPmemo1.Size = New System.Drawing.Size(450, 51)
        Me.TxtCTPmemo1.TabIndex = 1
        '
        'LblCTPnum1
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblCTPnum1.Appearance = Appearance12
        Me.LblCTPnum1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPnum1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPnum1.Location = New System.Drawing.Point(8, 330)
        Me.LblCTPnum1.Name = "LblCTPnum1"
        Me.LblCTPnum1.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPnum1.TabIndex = 1
        Me.LblCTPnum1.Text = "Value numerisch 1"
        '
        'TxtCTPnum1
        '
        Me.TxtCTPnum1.AutoSize = False
        Me.TxtCTPnum1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPnum1.Location = New System.Drawing.Point(226, 330)
        Me.TxtCTPnum1.MaskInput = "nnnnnnnnnn.nn"
        Me.TxtCTPnum1.Name = "TxtCTPnum1"
        Me.TxtCTPnum1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtCTPnum1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCTPnum1.Size = New System.Drawing.Size(85, 20)
        Me.TxtCTPnum1.TabIndex = 1
        Me.TxtCTPnum1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblCTPnum2
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblCTPnum2.Appearance = Appearance13
        Me.LblCTPnum2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPnum2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPnum2.Location = New System.Drawing.Point(8, 355)
        Me.LblCTPnum2.Name = "LblCTPnum2"
        Me.LblCTPnum2.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPnum2.TabIndex = 1
        Me.LblCTPnum2.Text = "Value numerisch 2"
        '
        'TxtCTPnum2
        '
        Me.TxtCTPnum2.AutoSize = False
        Me.TxtCTPnum2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPnum2.Location = New System.Drawing.Point(226, 355)
        Me.TxtCTPnum2.MaskInput = "nnnnnnnnnn.nn"
        Me.TxtCTPnum2.Name = "TxtCTPnum2"
        Me.TxtCTPnum2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtCTPnum2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCTPnum2.Size = New System.Drawing.Size(85, 20)
        Me.TxtCTPnum2.TabIndex = 1
        Me.TxtCTPnum2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblCTPdat1
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblCTPdat1.Appearance = Appearance14
        Me.LblCTPdat1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPdat1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPdat1.Location = New System.Drawing.Point(364, 355)
        Me.LblCTPdat1.Name = "LblCTPdat1"
        Me.LblCTPdat1.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPdat1.TabIndex = 1
        Me.LblCTPdat1.Text = "Value Datum 1"
        Me.LblCTPdat1.Visible = False
        '
        'TxtCTPdat1
        '
        Me.TxtCTPdat1.AutoSize = False
        Me.TxtCTPdat1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPdat1.Location = New System.Drawing.Point(582, 355)
        Me.TxtCTPdat1.MaskInput = "{date}"
        Me.TxtCTPdat1.Name = "TxtCTPdat1"
        Me.TxtCTPdat1.Size = New System.Drawing.Size(95, 20)
        Me.TxtCTPdat1.TabIndex = 1
        Me.TxtCTPdat1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtCTPdat1.Value = Nothing
        Me.TxtCTPdat1.Visible = False
        '
        'LblCTPdat2
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblCTPdat2.Appearance = Appearance15
        Me.LblCTPdat2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPdat2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPdat2.Location = New System.Drawing.Point(364, 330)
        Me.LblCTPdat2.Name = "LblCTPdat2"
        Me.LblCTPdat2.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPdat2.TabIndex = 1
        Me.LblCTPdat2.Text = "Value Datum 2"
        Me.LblCTPdat2.Visible = False
        '
        'TxtCTPdat2
        '
        Me.TxtCTPdat2.AutoSize = False
        Me.TxtCTPdat2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPdat2.Location = New System.Drawing.Point(581, 330)
        Me.TxtCTPdat2.MaskInput = "{date}"
        Me.TxtCTPdat2.Name = "TxtCTPdat2"
        Me.TxtCTPdat2.Size = New System.Drawing.Size(95, 20)
        Me.TxtCTPdat2.TabIndex = 1
        Me.TxtCTPdat2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtCTPdat2.Value = Nothing
        Me.TxtCTPdat2.Visible = False
        '
        'LblCTPloek
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.LblCTPloek.Appearance = Appearance16
        Me.LblCTPloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPloek.Location = New System.Drawing.Point(9, 380)
        Me.LblCTPloek.Name = "LblCTPloek"
        Me.LblCTPloek.Size = New System.Drawing.Size(211, 20)
        Me.LblCTPloek.TabIndex = 1
        Me.LblCTPloek.Text = "Löschkennzeichen (*)"
        '
        'TxtCTPloek
        '
        Me.TxtCTPloek.AutoSize = False
        Me.TxtCTPloek.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCTPloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPloek.Location = New System.Drawing.Point(226, 381)
        Me.TxtCTPloek.MaxLength = 1
        Me.TxtCTPloek.Name = "TxtCTPloek"
        Me.TxtCTPloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtCTPloek.TabIndex = 1
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.LblCTPbemerkung)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtCTPbemerkung)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'LblCTPbemerkung
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblCTPbemerkung.Appearance = Appearance17
        Me.LblCTPbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPbemerkung.Location = New System.Drawing.Point(9, 16)
        Me.LblCTPbemerkung.Name = "LblCTPbemerkung"
        Me.LblCTPbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.LblCTPbemerkung.TabIndex = 3
        Me.LblCTPbemerkung.Text = "Bemerkungen"
        '
        'TxtCTPbemerkung
        '
        Me.TxtCTPbemerkung.AcceptsReturn = True
        Me.TxtCTPbemerkung.AcceptsTab = True
        Me.TxtCTPbemerkung.AlwaysInEditMode = True
        Me.TxtCTPbemerkung.AutoSize = False
        Me.TxtCTPbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtCTPbemerkung.Location = New System.Drawing.Point(226, 16)
        Me.TxtCTPbemerkung.Multiline = True
        Me.TxtCTPbemerkung.Name = "TxtCTPbemerkung"
        Me.TxtCTPbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtCTPbemerkung.ShowOverflowIndicator = True
        Me.TxtCTPbemerkung.Size = New System.Drawing.Size(447, 150)
        Me.TxtCTPbemerkung.TabIndex = 2
        '
        'LblCTPaeda
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblCTPaeda.Appearance = Appearance18
        Me.LblCTPaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblCTPaeda.Name = "LblCTPaeda"
        Me.LblCTPaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblCTPaeda.TabIndex = 131
        Me.LblCTPaeda.Text = "am"
        '
        'lblCTPaeuser
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblCTPaeuser.Appearance = Appearance19
        Me.lblCTPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCTPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCTPaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblCTPaeuser.Name = "lblCTPaeuser"
        Me.lblCTPaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblCTPaeuser.TabIndex = 130
        Me.lblCTPaeuser.Text = "geändert von"
        '
        'LblCTPerda
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblCTPerda.Appearance = Appearance20
        Me.LblCTPerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPerda.Location = New System.Drawing.Point(240, 512)
        Me.LblCTPerda.Name = "LblCTPerda"
        Me.LblCTPerda.Size = New System.Drawing.Size(24, 16)
        Me.LblCTPerda.TabIndex = 128
        Me.LblCTPerda.Text = "am"
        '
        'LblCTPeruser
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblCTPeruser.Appearance = Appearance21
        Me.LblCTPeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblCTPeruser.Name = "LblCTPeruser"
        Me.LblCTPeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblCTPeruser.TabIndex = 1000
        Me.LblCTPeruser.Text = "erstellt von"
        '
        'txtCTPaeda
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.txtCTPaeda.Appearance = Appearance22
        Me.txtCTPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCTPaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtCTPaeda.Name = "txtCTPaeda"
        Me.txtCTPaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtCTPaeda.TabIndex = 133
        Me.txtCTPaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtCTPaeuser
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.TxtCTPaeuser.Appearance = Appearance23
        Me.TxtCTPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCTPaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtCTPaeuser.Name = "TxtCTPaeuser"
        Me.TxtCTPaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtCTPaeuser.TabIndex = 132
        Me.TxtCTPaeuser.Text = "Benutzer"
        '
        'TxtCTPerda
        '
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.TxtCTPerda.Appearance = Appearance24
        Me.TxtCTPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCTPerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtCTPerda.Name = "TxtCTPerda"
        Me.TxtCTPerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtCTPerda.TabIndex = 129
        Me.TxtCTPerda.Text = "01.01.0001 00:00:00"
        '
        'TxtCTPeruser
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.TxtCTPeruser.Appearance = Appearance25
        Me.TxtCTPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCTPeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtCTPeruser.Name = "TxtCTPeruser"
        Me.TxtCTPeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtCTPeruser.TabIndex = 128
        Me.TxtCTPeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance26.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.grpHeader.Appearance = Appearance26
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid2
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
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance27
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
        Appearance28.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance28.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.grpBottom.Appearance = Appearance28
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid2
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
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Me.cmdExit.Appearance = Appearance29
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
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
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Me.cmdOK.Appearance = Appearance30
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance31.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance31.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance32.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance32.BorderColor = System.Drawing.Color.Transparent
        Appearance32.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance33.BackColor2 = System.Drawing.SystemColors.Window
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBumpInverted
        Appearance33.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance33
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance34.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance34
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPTabControl
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Code"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Anmerkungen"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'CODE_POS_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblCTPaeda)
        Me.Controls.Add(Me.txtCTPaeda)
        Me.Controls.Add(Me.lblCTPaeuser)
        Me.Controls.Add(Me.TxtCTPaeuser)
        Me.Controls.Add(Me.LblCTPerda)
        Me.Controls.Add(Me.TxtCTPerda)
        Me.Controls.Add(Me.LblCTPeruser)
        Me.Controls.Add(Me.TxtCTPeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "CODE_POS_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtCTPtxt6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPtxt5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPcodename, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPindex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPcodeart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPtxt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPtxt2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPtxt3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPtxt4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPmemo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPnum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPnum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPdat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPdat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCTPloek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.TxtCTPbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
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
