Partial Class PROJEKT_AD_DTL
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PROJEKT_AD_DTL))
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblCTPsort = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAsort = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkPJAkzqrc = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.LblMNGwvnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAzusatz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblVtl3 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkPJAkzvtl3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblVtl2 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkPJAkzvtl2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblVtl1 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkPJAkzmail = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdADshow2 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPJAprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblPJAadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblPJAarbeiten = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPJAkzdruck = New Infragistics.Win.Misc.UltraLabel()
        Me.chkPJAkzdruck = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblPJAbemerkungen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAbemerkungen = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblPJAloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPJAarbeiten = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtWVarbeiten = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPJAarbeitenText = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblPJAaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPJAaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPJAerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPJAeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJAeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtPJAsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPJAkzqrc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJAgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJAwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJAzusatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPJAkzvtl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPJAkzvtl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPJAkzmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJAadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJAprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJAadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPJAkzdruck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJAbemerkungen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJAloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJAarbeiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVarbeiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJAarbeitenText, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.LblCTPsort)
        Me.TabPage1.Controls.Add(Me.txtPJAsort)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.chkPJAkzqrc)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.txtPJAgruppe)
        Me.TabPage1.Controls.Add(Me.LblMNGwvnr)
        Me.TabPage1.Controls.Add(Me.txtPJAwvnr)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtPJAzusatz)
        Me.TabPage1.Controls.Add(Me.lblVtl3)
        Me.TabPage1.Controls.Add(Me.chkPJAkzvtl3)
        Me.TabPage1.Controls.Add(Me.lblVtl2)
        Me.TabPage1.Controls.Add(Me.chkPJAkzvtl2)
        Me.TabPage1.Controls.Add(Me.lblVtl1)
        Me.TabPage1.Controls.Add(Me.chkPJAkzmail)
        Me.TabPage1.Controls.Add(Me.cmdADshow2)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtSUBE2)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtPJAadnr2)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.lblPJAprojektnr)
        Me.TabPage1.Controls.Add(Me.txtPJAprojektnr)
        Me.TabPage1.Controls.Add(Me.lblPJAadnr)
        Me.TabPage1.Controls.Add(Me.txtPJAadnr)
        Me.TabPage1.Controls.Add(Me.lblPJAarbeiten)
        Me.TabPage1.Controls.Add(Me.lblPJAkzdruck)
        Me.TabPage1.Controls.Add(Me.chkPJAkzdruck)
        Me.TabPage1.Controls.Add(Me.lblPJAbemerkungen)
        Me.TabPage1.Controls.Add(Me.txtPJAbemerkungen)
        Me.TabPage1.Controls.Add(Me.lblPJAloek)
        Me.TabPage1.Controls.Add(Me.txtPJAloek)
        Me.TabPage1.Controls.Add(Me.txtPJAarbeiten)
        Me.TabPage1.Controls.Add(Me.txtWVarbeiten)
        Me.TabPage1.Controls.Add(Me.txtPJAarbeitenText)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'LblCTPsort
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblCTPsort.Appearance = Appearance1
        Me.LblCTPsort.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCTPsort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCTPsort.Location = New System.Drawing.Point(459, 146)
        Me.LblCTPsort.Name = "LblCTPsort"
        Me.LblCTPsort.Size = New System.Drawing.Size(68, 20)
        Me.LblCTPsort.TabIndex = 144
        Me.LblCTPsort.Text = "Sortierfeld"
        '
        'txtPJAsort
        '
        Me.txtPJAsort.AutoSize = False
        Me.txtPJAsort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAsort.Location = New System.Drawing.Point(539, 146)
        Me.txtPJAsort.MaskInput = "nnn"
        Me.txtPJAsort.Name = "txtPJAsort"
        Me.txtPJAsort.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJAsort.Size = New System.Drawing.Size(37, 20)
        Me.txtPJAsort.TabIndex = 6
        Me.txtPJAsort.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel4
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 286)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 33)
        Me.UltraLabel4.TabIndex = 143
        Me.UltraLabel4.Text = "Benachrichtigung bei" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Planänderungen"
        '
        'chkPJAkzqrc
        '
        Me.chkPJAkzqrc.BackColor = System.Drawing.Color.Transparent
        Me.chkPJAkzqrc.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPJAkzqrc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chkPJAkzqrc.Location = New System.Drawing.Point(176, 286)
        Me.chkPJAkzqrc.Name = "chkPJAkzqrc"
        Me.chkPJAkzqrc.Size = New System.Drawing.Size(29, 20)
        Me.chkPJAkzqrc.TabIndex = 11
        '
        'UltraLabel3
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 146)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 140
        Me.UltraLabel3.Text = "Gruppe"
        '
        'txtPJAgruppe
        '
        Me.txtPJAgruppe.AutoSize = False
        Me.txtPJAgruppe.ContextMenu = Me.context_Code
        Me.txtPJAgruppe.DisplayMember = "CodeText"
        Me.txtPJAgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAgruppe.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJAgruppe.LimitToList = True
        Me.txtPJAgruppe.Location = New System.Drawing.Point(176, 146)
        Me.txtPJAgruppe.MaxDropDownItems = 20
        Me.txtPJAgruppe.MaxLength = 3
        Me.txtPJAgruppe.Name = "txtPJAgruppe"
        Me.txtPJAgruppe.Size = New System.Drawing.Size(136, 20)
        Me.txtPJAgruppe.TabIndex = 5
        Me.txtPJAgruppe.ValueMember = "Code"
        '
        'context_Code
        '
        Me.context_Code.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmd_CODE})
        '
        'cmd_CODE
        '
        Me.cmd_CODE.Index = 0
        Me.cmd_CODE.Text = "Auswahlliste verwalten"
        Me.cmd_CODE.Visible = False
        '
        'LblMNGwvnr
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblMNGwvnr.Appearance = Appearance4
        Me.LblMNGwvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGwvnr.Location = New System.Drawing.Point(9, 16)
        Me.LblMNGwvnr.Name = "LblMNGwvnr"
        Me.LblMNGwvnr.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGwvnr.TabIndex = 138
        Me.LblMNGwvnr.Text = "Werkvertrag "
        '
        'txtPJAwvnr
        '
        Me.txtPJAwvnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtPJAwvnr.ButtonsRight.Add(EditorButton1)
        Me.txtPJAwvnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAwvnr.Location = New System.Drawing.Point(176, 16)
        Me.txtPJAwvnr.MaskInput = "nnnnnn"
        Me.txtPJAwvnr.Name = "txtPJAwvnr"
        Me.txtPJAwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJAwvnr.Size = New System.Drawing.Size(66, 20)
        Me.txtPJAwvnr.TabIndex = 0
        Me.txtPJAwvnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel1
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 94)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 137
        Me.UltraLabel1.Text = "Kontaktperson - Zusatz"
        '
        'txtPJAzusatz
        '
        Me.txtPJAzusatz.AcceptsReturn = True
        Me.txtPJAzusatz.AcceptsTab = True
        Me.txtPJAzusatz.AlwaysInEditMode = True
        Me.txtPJAzusatz.AutoSize = False
        Me.txtPJAzusatz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAzusatz.Location = New System.Drawing.Point(176, 94)
        Me.txtPJAzusatz.MaxLength = 50
        Me.txtPJAzusatz.Name = "txtPJAzusatz"
        Me.txtPJAzusatz.ShowOverflowIndicator = True
        Me.txtPJAzusatz.Size = New System.Drawing.Size(400, 20)
        Me.txtPJAzusatz.TabIndex = 3
        '
        'lblVtl3
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblVtl3.Appearance = Appearance6
        Me.lblVtl3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVtl3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVtl3.Location = New System.Drawing.Point(9, 260)
        Me.lblVtl3.Name = "lblVtl3"
        Me.lblVtl3.Size = New System.Drawing.Size(160, 20)
        Me.lblVtl3.TabIndex = 136
        Me.lblVtl3.Text = "Verteiler-3"
        '
        'chkPJAkzvtl3
        '
        Me.chkPJAkzvtl3.BackColor = System.Drawing.Color.Transparent
        Me.chkPJAkzvtl3.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPJAkzvtl3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chkPJAkzvtl3.Location = New System.Drawing.Point(176, 260)
        Me.chkPJAkzvtl3.Name = "chkPJAkzvtl3"
        Me.chkPJAkzvtl3.Size = New System.Drawing.Size(29, 20)
        Me.chkPJAkzvtl3.TabIndex = 10
        '
        'lblVtl2
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblVtl2.Appearance = Appearance7
        Me.lblVtl2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVtl2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVtl2.Location = New System.Drawing.Point(9, 234)
        Me.lblVtl2.Name = "lblVtl2"
        Me.lblVtl2.Size = New System.Drawing.Size(160, 20)
        Me.lblVtl2.TabIndex = 134
        Me.lblVtl2.Text = "Verteiler-2"
        '
        'chkPJAkzvtl2
        '
        Me.chkPJAkzvtl2.BackColor = System.Drawing.Color.Transparent
        Me.chkPJAkzvtl2.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPJAkzvtl2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chkPJAkzvtl2.Location = New System.Drawing.Point(176, 234)
        Me.chkPJAkzvtl2.Name = "chkPJAkzvtl2"
        Me.chkPJAkzvtl2.Size = New System.Drawing.Size(29, 20)
        Me.chkPJAkzvtl2.TabIndex = 9
        '
        'lblVtl1
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblVtl1.Appearance = Appearance8
        Me.lblVtl1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVtl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVtl1.Location = New System.Drawing.Point(9, 208)
        Me.lblVtl1.Name = "lblVtl1"
        Me.lblVtl1.Size = New System.Drawing.Size(160, 20)
        Me.lblVtl1.TabIndex = 132
        Me.lblVtl1.Text = "Verteiler-1"
        '
        'chkPJAkzmail
        '
        Me.chkPJAkzmail.BackColor = System.Drawing.Color.Transparent
        Me.chkPJAkzmail.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPJAkzmail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chkPJAkzmail.Location = New System.Drawing.Point(176, 208)
        Me.chkPJAkzmail.Name = "chkPJAkzmail"
        Me.chkPJAkzmail.Size = New System.Drawing.Size(29, 20)
        Me.chkPJAkzmail.TabIndex = 8
        '
        'cmdADshow2
        '
        Me.cmdADshow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdADshow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow2.Location = New System.Drawing.Point(131, 68)
        Me.cmdADshow2.Name = "cmdADshow2"
        Me.cmdADshow2.Size = New System.Drawing.Size(38, 20)
        Me.cmdADshow2.TabIndex = 131
        Me.cmdADshow2.TabStop = False
        Me.cmdADshow2.Text = "anz."
        Me.cmdADshow2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(131, 42)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(38, 20)
        Me.cmdADshow.TabIndex = 130
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anz."
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE2
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance9
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(313, 68)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE2.TabIndex = 29
        Me.txtSUBE2.UseMnemonic = False
        '
        'UltraLabel2
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 68)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 28
        Me.UltraLabel2.Text = "Kontaktperson"
        '
        'txtPJAadnr2
        '
        Me.txtPJAadnr2.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtPJAadnr2.ButtonsRight.Add(EditorButton2)
        Me.txtPJAadnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAadnr2.Location = New System.Drawing.Point(176, 68)
        Me.txtPJAadnr2.MaskInput = "nnnnnn"
        Me.txtPJAadnr2.Name = "txtPJAadnr2"
        Me.txtPJAadnr2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJAadnr2.Size = New System.Drawing.Size(66, 20)
        Me.txtPJAadnr2.TabIndex = 2
        Me.txtPJAadnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtPJNAME
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance11
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(317, 391)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 26
        Me.txtPJNAME.UseMnemonic = False
        Me.txtPJNAME.Visible = False
        '
        'txtSUBE
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = Appearance12
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(313, 42)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE.TabIndex = 25
        Me.txtSUBE.UseMnemonic = False
        '
        'lblPJAprojektnr
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblPJAprojektnr.Appearance = Appearance13
        Me.lblPJAprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJAprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJAprojektnr.Location = New System.Drawing.Point(440, 392)
        Me.lblPJAprojektnr.Name = "lblPJAprojektnr"
        Me.lblPJAprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblPJAprojektnr.TabIndex = 1
        Me.lblPJAprojektnr.Text = "Projektnummer"
        Me.lblPJAprojektnr.Visible = False
        '
        'txtPJAprojektnr
        '
        Me.txtPJAprojektnr.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtPJAprojektnr.ButtonsRight.Add(EditorButton3)
        Me.txtPJAprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAprojektnr.Location = New System.Drawing.Point(607, 392)
        Me.txtPJAprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtPJAprojektnr.Name = "txtPJAprojektnr"
        Me.txtPJAprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJAprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtPJAprojektnr.TabIndex = 0
        Me.txtPJAprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtPJAprojektnr.Visible = False
        '
        'lblPJAadnr
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblPJAadnr.Appearance = Appearance14
        Me.lblPJAadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJAadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJAadnr.Location = New System.Drawing.Point(9, 42)
        Me.lblPJAadnr.Name = "lblPJAadnr"
        Me.lblPJAadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblPJAadnr.TabIndex = 1
        Me.lblPJAadnr.Text = "Firma"
        '
        'txtPJAadnr
        '
        Me.txtPJAadnr.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.txtPJAadnr.ButtonsRight.Add(EditorButton4)
        Me.txtPJAadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAadnr.Location = New System.Drawing.Point(176, 42)
        Me.txtPJAadnr.MaskInput = "nnnnnn"
        Me.txtPJAadnr.Name = "txtPJAadnr"
        Me.txtPJAadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJAadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtPJAadnr.TabIndex = 1
        Me.txtPJAadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblPJAarbeiten
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblPJAarbeiten.Appearance = Appearance15
        Me.lblPJAarbeiten.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJAarbeiten.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJAarbeiten.Location = New System.Drawing.Point(9, 120)
        Me.lblPJAarbeiten.Name = "lblPJAarbeiten"
        Me.lblPJAarbeiten.Size = New System.Drawing.Size(160, 20)
        Me.lblPJAarbeiten.TabIndex = 1
        Me.lblPJAarbeiten.Text = "Arbeiten"
        '
        'lblPJAkzdruck
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblPJAkzdruck.Appearance = Appearance16
        Me.lblPJAkzdruck.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJAkzdruck.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJAkzdruck.Location = New System.Drawing.Point(9, 182)
        Me.lblPJAkzdruck.Name = "lblPJAkzdruck"
        Me.lblPJAkzdruck.Size = New System.Drawing.Size(160, 20)
        Me.lblPJAkzdruck.TabIndex = 1
        Me.lblPJAkzdruck.Text = "Adresse in Liste drucken"
        '
        'chkPJAkzdruck
        '
        Me.chkPJAkzdruck.BackColor = System.Drawing.Color.Transparent
        Me.chkPJAkzdruck.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPJAkzdruck.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chkPJAkzdruck.Location = New System.Drawing.Point(176, 182)
        Me.chkPJAkzdruck.Name = "chkPJAkzdruck"
        Me.chkPJAkzdruck.Size = New System.Drawing.Size(29, 20)
        Me.chkPJAkzdruck.TabIndex = 7
        '
        'lblPJAbemerkungen
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblPJAbemerkungen.Appearance = Appearance17
        Me.lblPJAbemerkungen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJAbemerkungen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJAbemerkungen.Location = New System.Drawing.Point(9, 329)
        Me.lblPJAbemerkungen.Name = "lblPJAbemerkungen"
        Me.lblPJAbemerkungen.Size = New System.Drawing.Size(160, 20)
        Me.lblPJAbemerkungen.TabIndex = 1
        Me.lblPJAbemerkungen.Text = "Bemerkungen"
        '
        'txtPJAbemerkungen
        '
        Me.txtPJAbemerkungen.AcceptsReturn = True
        Me.txtPJAbemerkungen.AlwaysInEditMode = True
        Me.txtPJAbemerkungen.AutoSize = False
        Me.txtPJAbemerkungen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAbemerkungen.Location = New System.Drawing.Point(176, 329)
        Me.txtPJAbemerkungen.Multiline = True
        Me.txtPJAbemerkungen.Name = "txtPJAbemerkungen"
        Me.txtPJAbemerkungen.ShowOverflowIndicator = True
        Me.txtPJAbemerkungen.Size = New System.Drawing.Size(400, 44)
        Me.txtPJAbemerkungen.TabIndex = 12
        '
        'lblPJAloek
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblPJAloek.Appearance = Appearance18
        Me.lblPJAloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJAloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJAloek.Location = New System.Drawing.Point(514, 369)
        Me.lblPJAloek.Name = "lblPJAloek"
        Me.lblPJAloek.Size = New System.Drawing.Size(160, 20)
        Me.lblPJAloek.TabIndex = 1
        Me.lblPJAloek.Text = "Löschkennzeichen"
        Me.lblPJAloek.Visible = False
        '
        'txtPJAloek
        '
        Me.txtPJAloek.AutoSize = False
        Me.txtPJAloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAloek.Location = New System.Drawing.Point(683, 370)
        Me.txtPJAloek.MaxLength = 1
        Me.txtPJAloek.Name = "txtPJAloek"
        Me.txtPJAloek.Size = New System.Drawing.Size(18, 20)
        Me.txtPJAloek.TabIndex = 1
        Me.txtPJAloek.Visible = False
        '
        'txtPJAarbeiten
        '
        Me.txtPJAarbeiten.AutoSize = False
        Me.txtPJAarbeiten.ContextMenu = Me.context_Code
        Me.txtPJAarbeiten.DisplayMember = "CodeText"
        Me.txtPJAarbeiten.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAarbeiten.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJAarbeiten.LimitToList = True
        Me.txtPJAarbeiten.Location = New System.Drawing.Point(176, 120)
        Me.txtPJAarbeiten.MaxDropDownItems = 20
        Me.txtPJAarbeiten.MaxLength = 3
        Me.txtPJAarbeiten.Name = "txtPJAarbeiten"
        Me.txtPJAarbeiten.Size = New System.Drawing.Size(400, 20)
        Me.txtPJAarbeiten.TabIndex = 4
        Me.txtPJAarbeiten.ValueMember = "Code"
        '
        'txtWVarbeiten
        '
        Me.txtWVarbeiten.AutoSize = False
        Me.txtWVarbeiten.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVarbeiten.Location = New System.Drawing.Point(176, 120)
        Me.txtWVarbeiten.MaxLength = 50
        Me.txtWVarbeiten.Name = "txtWVarbeiten"
        Me.txtWVarbeiten.Size = New System.Drawing.Size(400, 20)
        Me.txtWVarbeiten.TabIndex = 5
        '
        'txtPJAarbeitenText
        '
        Me.txtPJAarbeitenText.AutoSize = False
        Me.txtPJAarbeitenText.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtPJAarbeitenText.Location = New System.Drawing.Point(176, 120)
        Me.txtPJAarbeitenText.MaxLength = 50
        Me.txtPJAarbeitenText.Name = "txtPJAarbeitenText"
        Me.txtPJAarbeitenText.Size = New System.Drawing.Size(400, 20)
        Me.txtPJAarbeitenText.TabIndex = 5
        '
        'lblPJAaeda
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblPJAaeda.Appearance = Appearance19
        Me.lblPJAaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJAaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJAaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblPJAaeda.Name = "lblPJAaeda"
        Me.lblPJAaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblPJAaeda.TabIndex = 131
        Me.lblPJAaeda.Text = "am"
        '
        'lblPJAaeuser
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblPJAaeuser.Appearance = Appearance20
        Me.lblPJAaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJAaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJAaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblPJAaeuser.Name = "lblPJAaeuser"
        Me.lblPJAaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblPJAaeuser.TabIndex = 130
        Me.lblPJAaeuser.Text = "geändert von"
        '
        'lblPJAerda
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblPJAerda.Appearance = Appearance21
        Me.lblPJAerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJAerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJAerda.Location = New System.Drawing.Point(240, 512)
        Me.lblPJAerda.Name = "lblPJAerda"
        Me.lblPJAerda.Size = New System.Drawing.Size(24, 16)
        Me.lblPJAerda.TabIndex = 128
        Me.lblPJAerda.Text = "am"
        '
        'lblPJAeruser
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblPJAeruser.Appearance = Appearance22
        Me.lblPJAeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJAeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJAeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblPJAeruser.Name = "lblPJAeruser"
        Me.lblPJAeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblPJAeruser.TabIndex = 1000
        Me.lblPJAeruser.Text = "erstellt von"
        '
        'txtPJAaeda
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.txtPJAaeda.Appearance = Appearance23
        Me.txtPJAaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJAaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtPJAaeda.Name = "txtPJAaeda"
        Me.txtPJAaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtPJAaeda.TabIndex = 133
        Me.txtPJAaeda.Text = "01.01.0001 00:00:00"
        '
        'txtPJAaeuser
        '
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.txtPJAaeuser.Appearance = Appearance24
        Me.txtPJAaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJAaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtPJAaeuser.Name = "txtPJAaeuser"
        Me.txtPJAaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtPJAaeuser.TabIndex = 132
        Me.txtPJAaeuser.Text = "Benutzer"
        '
        'txtPJAerda
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.txtPJAerda.Appearance = Appearance25
        Me.txtPJAerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJAerda.Location = New System.Drawing.Point(267, 512)
        Me.txtPJAerda.Name = "txtPJAerda"
        Me.txtPJAerda.Size = New System.Drawing.Size(128, 16)
        Me.txtPJAerda.TabIndex = 129
        Me.txtPJAerda.Text = "01.01.0001 00:00:00"
        '
        'txtPJAeruser
        '
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.TextVAlignAsString = "Middle"
        Me.txtPJAeruser.Appearance = Appearance26
        Me.txtPJAeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJAeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtPJAeruser.Name = "txtPJAeruser"
        Me.txtPJAeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtPJAeruser.TabIndex = 128
        Me.txtPJAeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance27.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpHeader.Appearance = Appearance27
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedInner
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
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance28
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
        Appearance29.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance29.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpBottom.Appearance = Appearance29
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedInner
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
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Me.cmdExit.Appearance = Appearance30
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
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
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.cmdOK.Appearance = Appearance31
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance32.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance32.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance33.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Appearance33.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance34.BackColor2 = System.Drawing.SystemColors.Window
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance34.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance34
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance35.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance35
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Adresse"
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
        'PROJEKT_AD_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblPJAaeda)
        Me.Controls.Add(Me.txtPJAaeda)
        Me.Controls.Add(Me.lblPJAaeuser)
        Me.Controls.Add(Me.txtPJAaeuser)
        Me.Controls.Add(Me.lblPJAerda)
        Me.Controls.Add(Me.txtPJAerda)
        Me.Controls.Add(Me.lblPJAeruser)
        Me.Controls.Add(Me.txtPJAeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PROJEKT_AD_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtPJAsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPJAkzqrc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJAgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJAwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJAzusatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPJAkzvtl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPJAkzvtl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPJAkzmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJAadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJAprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJAadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPJAkzdruck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJAbemerkungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJAloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJAarbeiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVarbeiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJAarbeitenText, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblCTPsort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAsort As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVarbeiten As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkPJAkzqrc As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtPJAarbeitenText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblPJAprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblPJAadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblPJAarbeiten As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAarbeiten As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblPJAkzdruck As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkPJAkzdruck As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblPJAbemerkungen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAbemerkungen As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblPJAloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPJAaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPJAeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPJAaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPJAaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPJAerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAadnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdADshow2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents chkPJAkzmail As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblVtl1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblVtl2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkPJAkzvtl2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblVtl3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkPJAkzvtl3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAzusatz As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblMNGwvnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAwvnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJAgruppe As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
