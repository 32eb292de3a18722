<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZAHLPLAN_DTL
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZAHLPLAN_DTL))
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtZPKgrundlage = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblFIRland = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZPKland = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblZPKsort = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPKsort = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblZPKzpname = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPKzpname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblZPKbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPKbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblZPKgrundlage = New Infragistics.Win.Misc.UltraLabel()
        Me.LblZPKvorlagedokument = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPKvorlagedokument = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblZPKbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPKbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblZPKloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPKloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblZPKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblZPKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblZPKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblZPKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtZPKgrundlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZPKland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPKsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPKzpname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPKbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPKvorlagedokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPKbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPKloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtZPKgrundlage)
        Me.TabPage1.Controls.Add(Me.LblFIRland)
        Me.TabPage1.Controls.Add(Me.txtZPKland)
        Me.TabPage1.Controls.Add(Me.LblZPKsort)
        Me.TabPage1.Controls.Add(Me.TxtZPKsort)
        Me.TabPage1.Controls.Add(Me.LblZPKzpname)
        Me.TabPage1.Controls.Add(Me.TxtZPKzpname)
        Me.TabPage1.Controls.Add(Me.LblZPKbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtZPKbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblZPKgrundlage)
        Me.TabPage1.Controls.Add(Me.LblZPKvorlagedokument)
        Me.TabPage1.Controls.Add(Me.TxtZPKvorlagedokument)
        Me.TabPage1.Controls.Add(Me.LblZPKbemerkung)
        Me.TabPage1.Controls.Add(Me.TxtZPKbemerkung)
        Me.TabPage1.Controls.Add(Me.LblZPKloek)
        Me.TabPage1.Controls.Add(Me.TxtZPKloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtZPKgrundlage
        '
        Me.txtZPKgrundlage.AutoSize = False
        Me.txtZPKgrundlage.DisplayMember = "CodeText"
        Me.txtZPKgrundlage.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtZPKgrundlage.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "KV"
        ValueListItem1.DisplayText = "Kaufverträge"
        ValueListItem2.DataValue = "GU"
        ValueListItem2.DisplayText = "GU-Aufträge"
        Me.txtZPKgrundlage.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.txtZPKgrundlage.LimitToList = True
        Me.txtZPKgrundlage.Location = New System.Drawing.Point(175, 128)
        Me.txtZPKgrundlage.MaxLength = 3
        Me.txtZPKgrundlage.Name = "txtZPKgrundlage"
        Me.txtZPKgrundlage.Size = New System.Drawing.Size(110, 20)
        Me.txtZPKgrundlage.TabIndex = 4
        Me.txtZPKgrundlage.ValueMember = "Code"
        '
        'LblFIRland
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblFIRland.Appearance = Appearance1
        Me.LblFIRland.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblFIRland.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFIRland.Location = New System.Drawing.Point(9, 44)
        Me.LblFIRland.Name = "LblFIRland"
        Me.LblFIRland.Size = New System.Drawing.Size(160, 20)
        Me.LblFIRland.TabIndex = 151
        Me.LblFIRland.Text = "Land"
        '
        'txtZPKland
        '
        Me.txtZPKland.AutoSize = False
        Me.txtZPKland.DisplayMember = "CodeText"
        Me.txtZPKland.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtZPKland.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtZPKland.LimitToList = True
        Me.txtZPKland.Location = New System.Drawing.Point(176, 44)
        Me.txtZPKland.MaxLength = 3
        Me.txtZPKland.Name = "txtZPKland"
        Me.txtZPKland.Size = New System.Drawing.Size(60, 20)
        Me.txtZPKland.TabIndex = 1
        Me.txtZPKland.ValueMember = "Code"
        '
        'LblZPKsort
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblZPKsort.Appearance = Appearance2
        Me.LblZPKsort.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPKsort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPKsort.Location = New System.Drawing.Point(9, 72)
        Me.LblZPKsort.Name = "LblZPKsort"
        Me.LblZPKsort.Size = New System.Drawing.Size(160, 20)
        Me.LblZPKsort.TabIndex = 8
        Me.LblZPKsort.Text = "Sortierfeld"
        '
        'TxtZPKsort
        '
        Me.TxtZPKsort.AutoSize = False
        Me.TxtZPKsort.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtZPKsort.Location = New System.Drawing.Point(176, 72)
        Me.TxtZPKsort.MaskInput = "nnn"
        Me.TxtZPKsort.Name = "TxtZPKsort"
        Me.TxtZPKsort.PromptChar = " "c
        Me.TxtZPKsort.Size = New System.Drawing.Size(31, 20)
        Me.TxtZPKsort.TabIndex = 2
        Me.TxtZPKsort.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblZPKzpname
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblZPKzpname.Appearance = Appearance3
        Me.LblZPKzpname.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPKzpname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPKzpname.Location = New System.Drawing.Point(9, 16)
        Me.LblZPKzpname.Name = "LblZPKzpname"
        Me.LblZPKzpname.Size = New System.Drawing.Size(160, 20)
        Me.LblZPKzpname.TabIndex = 1
        Me.LblZPKzpname.Text = "Vorlage Zahlplan"
        '
        'TxtZPKzpname
        '
        Me.TxtZPKzpname.AutoSize = False
        Me.TxtZPKzpname.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtZPKzpname.Location = New System.Drawing.Point(176, 16)
        Me.TxtZPKzpname.MaxLength = 20
        Me.TxtZPKzpname.Name = "TxtZPKzpname"
        Me.TxtZPKzpname.Size = New System.Drawing.Size(110, 20)
        Me.TxtZPKzpname.TabIndex = 0
        '
        'LblZPKbezeichnung
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblZPKbezeichnung.Appearance = Appearance4
        Me.LblZPKbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPKbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPKbezeichnung.Location = New System.Drawing.Point(9, 100)
        Me.LblZPKbezeichnung.Name = "LblZPKbezeichnung"
        Me.LblZPKbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblZPKbezeichnung.TabIndex = 1
        Me.LblZPKbezeichnung.Text = "Bezeichnung"
        '
        'TxtZPKbezeichnung
        '
        Me.TxtZPKbezeichnung.AutoSize = False
        Me.TxtZPKbezeichnung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtZPKbezeichnung.Location = New System.Drawing.Point(176, 100)
        Me.TxtZPKbezeichnung.MaxLength = 50
        Me.TxtZPKbezeichnung.Name = "TxtZPKbezeichnung"
        Me.TxtZPKbezeichnung.Size = New System.Drawing.Size(370, 20)
        Me.TxtZPKbezeichnung.TabIndex = 3
        '
        'LblZPKgrundlage
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblZPKgrundlage.Appearance = Appearance5
        Me.LblZPKgrundlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPKgrundlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPKgrundlage.Location = New System.Drawing.Point(9, 128)
        Me.LblZPKgrundlage.Name = "LblZPKgrundlage"
        Me.LblZPKgrundlage.Size = New System.Drawing.Size(160, 20)
        Me.LblZPKgrundlage.TabIndex = 1
        Me.LblZPKgrundlage.Text = "Verwendung"
        '
        'LblZPKvorlagedokument
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblZPKvorlagedokument.Appearance = Appearance6
        Me.LblZPKvorlagedokument.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPKvorlagedokument.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPKvorlagedokument.Location = New System.Drawing.Point(8, 328)
        Me.LblZPKvorlagedokument.Name = "LblZPKvorlagedokument"
        Me.LblZPKvorlagedokument.Size = New System.Drawing.Size(160, 20)
        Me.LblZPKvorlagedokument.TabIndex = 1
        Me.LblZPKvorlagedokument.Text = "Vorlagedokument"
        Me.LblZPKvorlagedokument.Visible = False
        '
        'TxtZPKvorlagedokument
        '
        Me.TxtZPKvorlagedokument.AcceptsReturn = True
        Me.TxtZPKvorlagedokument.AcceptsTab = True
        Me.TxtZPKvorlagedokument.AutoSize = False
        Me.TxtZPKvorlagedokument.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtZPKvorlagedokument.Location = New System.Drawing.Point(175, 328)
        Me.TxtZPKvorlagedokument.MaxLength = 128
        Me.TxtZPKvorlagedokument.Name = "TxtZPKvorlagedokument"
        Me.TxtZPKvorlagedokument.Size = New System.Drawing.Size(500, 20)
        Me.TxtZPKvorlagedokument.TabIndex = 6
        Me.TxtZPKvorlagedokument.TabStop = False
        Me.TxtZPKvorlagedokument.Visible = False
        '
        'LblZPKbemerkung
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblZPKbemerkung.Appearance = Appearance7
        Me.LblZPKbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPKbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPKbemerkung.Location = New System.Drawing.Point(9, 156)
        Me.LblZPKbemerkung.Name = "LblZPKbemerkung"
        Me.LblZPKbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.LblZPKbemerkung.TabIndex = 1
        Me.LblZPKbemerkung.Text = "Bemerkungen"
        '
        'TxtZPKbemerkung
        '
        Me.TxtZPKbemerkung.AcceptsReturn = True
        Me.TxtZPKbemerkung.AcceptsTab = True
        Me.TxtZPKbemerkung.AlwaysInEditMode = True
        Me.TxtZPKbemerkung.AutoSize = False
        Me.TxtZPKbemerkung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtZPKbemerkung.Location = New System.Drawing.Point(176, 156)
        Me.TxtZPKbemerkung.Multiline = True
        Me.TxtZPKbemerkung.Name = "TxtZPKbemerkung"
        Me.TxtZPKbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtZPKbemerkung.ShowOverflowIndicator = True
        Me.TxtZPKbemerkung.Size = New System.Drawing.Size(370, 80)
        Me.TxtZPKbemerkung.TabIndex = 5
        '
        'LblZPKloek
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblZPKloek.Appearance = Appearance8
        Me.LblZPKloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPKloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPKloek.Location = New System.Drawing.Point(9, 376)
        Me.LblZPKloek.Name = "LblZPKloek"
        Me.LblZPKloek.Size = New System.Drawing.Size(160, 20)
        Me.LblZPKloek.TabIndex = 1
        Me.LblZPKloek.Text = "Löschkennzeichen (*)"
        '
        'TxtZPKloek
        '
        Me.TxtZPKloek.AutoSize = False
        Me.TxtZPKloek.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtZPKloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtZPKloek.Location = New System.Drawing.Point(176, 376)
        Me.TxtZPKloek.MaxLength = 1
        Me.TxtZPKloek.Name = "TxtZPKloek"
        Me.TxtZPKloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtZPKloek.TabIndex = 10
        '
        'lblZPKaeda
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblZPKaeda.Appearance = Appearance9
        Me.lblZPKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZPKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZPKaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblZPKaeda.Name = "lblZPKaeda"
        Me.lblZPKaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblZPKaeda.TabIndex = 131
        Me.lblZPKaeda.Text = "am"
        '
        'LblZPKaeuser
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblZPKaeuser.Appearance = Appearance10
        Me.LblZPKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblZPKaeuser.Name = "LblZPKaeuser"
        Me.LblZPKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblZPKaeuser.TabIndex = 130
        Me.LblZPKaeuser.Text = "geändert von"
        '
        'LblZPKerda
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblZPKerda.Appearance = Appearance11
        Me.LblZPKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPKerda.Location = New System.Drawing.Point(240, 512)
        Me.LblZPKerda.Name = "LblZPKerda"
        Me.LblZPKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblZPKerda.TabIndex = 128
        Me.LblZPKerda.Text = "am"
        '
        'LblZPKeruser
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblZPKeruser.Appearance = Appearance12
        Me.LblZPKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPKeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblZPKeruser.Name = "LblZPKeruser"
        Me.LblZPKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblZPKeruser.TabIndex = 1000
        Me.LblZPKeruser.Text = "erstellt von"
        '
        'TxtZPKaeda
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.TxtZPKaeda.Appearance = Appearance13
        Me.TxtZPKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZPKaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtZPKaeda.Name = "TxtZPKaeda"
        Me.TxtZPKaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtZPKaeda.TabIndex = 133
        Me.TxtZPKaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtZPKaeuser
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.TxtZPKaeuser.Appearance = Appearance14
        Me.TxtZPKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZPKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtZPKaeuser.Name = "TxtZPKaeuser"
        Me.TxtZPKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtZPKaeuser.TabIndex = 132
        Me.TxtZPKaeuser.Text = "Benutzer"
        '
        'TxtZPKerda
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.TxtZPKerda.Appearance = Appearance15
        Me.TxtZPKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZPKerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtZPKerda.Name = "TxtZPKerda"
        Me.TxtZPKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtZPKerda.TabIndex = 129
        Me.TxtZPKerda.Text = "01.01.0001 00:00:00"
        '
        'TxtZPKeruser
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.TxtZPKeruser.Appearance = Appearance16
        Me.TxtZPKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZPKeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtZPKeruser.Name = "TxtZPKeruser"
        Me.TxtZPKeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtZPKeruser.TabIndex = 128
        Me.TxtZPKeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance17.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance17.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance17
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
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance18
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
        Appearance19.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance19.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance19.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance19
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
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance21.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance21.BorderColor = System.Drawing.Color.Transparent
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance22.BackColor2 = System.Drawing.SystemColors.Window
        Appearance22.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance22.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance22
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance23.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance23
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Zahlplan"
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
        'ZAHLPLAN_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblZPKaeda)
        Me.Controls.Add(Me.TxtZPKaeda)
        Me.Controls.Add(Me.LblZPKaeuser)
        Me.Controls.Add(Me.TxtZPKaeuser)
        Me.Controls.Add(Me.LblZPKerda)
        Me.Controls.Add(Me.TxtZPKerda)
        Me.Controls.Add(Me.LblZPKeruser)
        Me.Controls.Add(Me.TxtZPKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ZAHLPLAN_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtZPKgrundlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZPKland, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPKsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPKzpname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPKbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPKvorlagedokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPKbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPKloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblZPKzpname As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPKzpname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblZPKbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPKbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblZPKgrundlage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblZPKvorlagedokument As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPKvorlagedokument As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblZPKbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPKbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblZPKloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPKloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtZPKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblZPKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblZPKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblZPKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblZPKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblZPKsort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPKsort As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblFIRland As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZPKland As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtZPKgrundlage As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
