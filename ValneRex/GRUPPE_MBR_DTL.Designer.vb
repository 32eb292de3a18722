<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GRUPPE_MBR_DTL
  Inherits System.Windows.Forms.UserControl

  Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents txtGRMhgruppe As Infragistics.Win.UltraWinEditors.UltraComboEditor

  'UserControl overrides dispose to clean up the component list.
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
    Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GRUPPE_MBR_DTL))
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
    Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
    Me.txtGRMhgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
    Me.LbGRMprojektnr = New Infragistics.Win.Misc.UltraLabel()
    Me.TxtGRMprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
    Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
    Me.txtGRUPPE = New Infragistics.Win.Misc.UltraLabel()
    Me.LblGRMgruppe = New Infragistics.Win.Misc.UltraLabel()
    Me.TxtGRMgruppe = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
    Me.LblGRMadnr = New Infragistics.Win.Misc.UltraLabel()
    Me.TxtGRMadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
    Me.LblGRMzusendekez = New Infragistics.Win.Misc.UltraLabel()
    Me.TxtGRMzusendekez = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.LblGRMnomail = New Infragistics.Win.Misc.UltraLabel()
    Me.ChkGRMnomail = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
    Me.LblGRMloek = New Infragistics.Win.Misc.UltraLabel()
    Me.TxtGRMloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
    Me.LblGRMaeda = New Infragistics.Win.Misc.UltraLabel()
    Me.LblGRMaeuser = New Infragistics.Win.Misc.UltraLabel()
    Me.LblGRMerda = New Infragistics.Win.Misc.UltraLabel()
    Me.LblGRMeruser = New Infragistics.Win.Misc.UltraLabel()
    Me.TxtGRMaeda = New Infragistics.Win.Misc.UltraLabel()
    Me.TxtGRMaeuser = New Infragistics.Win.Misc.UltraLabel()
    Me.TxtGRMerda = New Infragistics.Win.Misc.UltraLabel()
    Me.txtGRMeruser = New Infragistics.Win.Misc.UltraLabel()
    Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
    Me.picHeader = New System.Windows.Forms.PictureBox()
    Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
    Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
    Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
    Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
    Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
    Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
    Me.TabPage1.SuspendLayout()
    CType(Me.txtGRMhgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtGRMprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtGRMgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtGRMadnr, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtGRMzusendekez, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChkGRMnomail, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtGRMloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
    Me.TabPage1.Controls.Add(Me.txtGRMhgruppe)
    Me.TabPage1.Controls.Add(Me.txtPJNAME)
    Me.TabPage1.Controls.Add(Me.LbGRMprojektnr)
    Me.TabPage1.Controls.Add(Me.TxtGRMprojektnr)
    Me.TabPage1.Controls.Add(Me.txtSUBE)
    Me.TabPage1.Controls.Add(Me.txtGRUPPE)
    Me.TabPage1.Controls.Add(Me.LblGRMgruppe)
    Me.TabPage1.Controls.Add(Me.TxtGRMgruppe)
    Me.TabPage1.Controls.Add(Me.LblGRMadnr)
    Me.TabPage1.Controls.Add(Me.TxtGRMadnr)
    Me.TabPage1.Controls.Add(Me.LblGRMzusendekez)
    Me.TabPage1.Controls.Add(Me.TxtGRMzusendekez)
    Me.TabPage1.Controls.Add(Me.LblGRMnomail)
    Me.TabPage1.Controls.Add(Me.ChkGRMnomail)
    Me.TabPage1.Controls.Add(Me.LblGRMloek)
    Me.TabPage1.Controls.Add(Me.TxtGRMloek)
    Me.TabPage1.Location = New System.Drawing.Point(1, 20)
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.Size = New System.Drawing.Size(713, 414)
    '
    'UltraLabel1
    '
    Appearance1.TextVAlignAsString = "Middle"
    Me.UltraLabel1.Appearance = Appearance1
    Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
    Me.UltraLabel1.Name = "UltraLabel1"
    Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
    Me.UltraLabel1.TabIndex = 110
    Me.UltraLabel1.Text = "Hauptgruppe"
    '
    'txtGRMhgruppe
    '
    Me.txtGRMhgruppe.AutoSize = False
    Me.txtGRMhgruppe.DisplayMember = "CodeText"
    Me.txtGRMhgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
    Me.txtGRMhgruppe.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
    Me.txtGRMhgruppe.LimitToList = True
    Me.txtGRMhgruppe.Location = New System.Drawing.Point(176, 16)
    Me.txtGRMhgruppe.MaxLength = 3
    Me.txtGRMhgruppe.Name = "txtGRMhgruppe"
    Me.txtGRMhgruppe.Size = New System.Drawing.Size(150, 20)
    Me.txtGRMhgruppe.TabIndex = 109
    Me.txtGRMhgruppe.ValueMember = "Code"
    '
    'txtPJNAME
    '
    Appearance2.TextVAlignAsString = "Middle"
    Me.txtPJNAME.Appearance = Appearance2
    Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
    Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtPJNAME.Location = New System.Drawing.Point(356, 44)
    Me.txtPJNAME.Name = "txtPJNAME"
    Me.txtPJNAME.Size = New System.Drawing.Size(350, 20)
    Me.txtPJNAME.TabIndex = 32
    Me.txtPJNAME.Text = "Projektbezeichnung"
    Me.txtPJNAME.UseMnemonic = False
    '
    'LbGRMprojektnr
    '
    Appearance3.TextVAlignAsString = "Middle"
    Me.LbGRMprojektnr.Appearance = Appearance3
    Me.LbGRMprojektnr.BackColorInternal = System.Drawing.Color.Transparent
    Me.LbGRMprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LbGRMprojektnr.Location = New System.Drawing.Point(9, 44)
    Me.LbGRMprojektnr.Name = "LbGRMprojektnr"
    Me.LbGRMprojektnr.Size = New System.Drawing.Size(160, 20)
    Me.LbGRMprojektnr.TabIndex = 31
    Me.LbGRMprojektnr.Text = "Projekt"
    '
    'TxtGRMprojektnr
    '
    Me.TxtGRMprojektnr.AutoSize = False
    Me.TxtGRMprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
    Me.TxtGRMprojektnr.Location = New System.Drawing.Point(176, 44)
    Me.TxtGRMprojektnr.MaskInput = "nnnnnnnnnn"
    Me.TxtGRMprojektnr.Name = "TxtGRMprojektnr"
    Me.TxtGRMprojektnr.PromptChar = " "c
    Me.TxtGRMprojektnr.Size = New System.Drawing.Size(80, 20)
    Me.TxtGRMprojektnr.TabIndex = 30
    Me.TxtGRMprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
    '
    'txtSUBE
    '
    Appearance4.TextVAlignAsString = "Middle"
    Me.txtSUBE.Appearance = Appearance4
    Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
    Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSUBE.Location = New System.Drawing.Point(356, 100)
    Me.txtSUBE.Name = "txtSUBE"
    Me.txtSUBE.Size = New System.Drawing.Size(350, 20)
    Me.txtSUBE.TabIndex = 3
    Me.txtSUBE.Text = "Suchbegriff"
    Me.txtSUBE.UseMnemonic = False
    '
    'txtGRUPPE
    '
    Appearance5.TextVAlignAsString = "Middle"
    Me.txtGRUPPE.Appearance = Appearance5
    Me.txtGRUPPE.BackColorInternal = System.Drawing.Color.Transparent
    Me.txtGRUPPE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtGRUPPE.Location = New System.Drawing.Point(356, 72)
    Me.txtGRUPPE.Name = "txtGRUPPE"
    Me.txtGRUPPE.Size = New System.Drawing.Size(350, 20)
    Me.txtGRUPPE.TabIndex = 2
    Me.txtGRUPPE.Text = "Gruppenbezeichnung"
    Me.txtGRUPPE.UseMnemonic = False
    '
    'LblGRMgruppe
    '
    Appearance6.TextVAlignAsString = "Middle"
    Me.LblGRMgruppe.Appearance = Appearance6
    Me.LblGRMgruppe.BackColorInternal = System.Drawing.Color.Transparent
    Me.LblGRMgruppe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblGRMgruppe.Location = New System.Drawing.Point(9, 72)
    Me.LblGRMgruppe.Name = "LblGRMgruppe"
    Me.LblGRMgruppe.Size = New System.Drawing.Size(160, 20)
    Me.LblGRMgruppe.TabIndex = 1
    Me.LblGRMgruppe.Text = "Gruppe"
    '
    'TxtGRMgruppe
    '
    Me.TxtGRMgruppe.AutoSize = False
    EditorButton1.Text = ".."
    EditorButton1.Width = 14
    Me.TxtGRMgruppe.ButtonsRight.Add(EditorButton1)
    Me.TxtGRMgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
    Me.TxtGRMgruppe.Location = New System.Drawing.Point(176, 72)
    Me.TxtGRMgruppe.MaxLength = 20
    Me.TxtGRMgruppe.Name = "TxtGRMgruppe"
    Me.TxtGRMgruppe.Size = New System.Drawing.Size(150, 20)
    Me.TxtGRMgruppe.TabIndex = 1
    '
    'LblGRMadnr
    '
    Appearance7.TextVAlignAsString = "Middle"
    Me.LblGRMadnr.Appearance = Appearance7
    Me.LblGRMadnr.BackColorInternal = System.Drawing.Color.Transparent
    Me.LblGRMadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblGRMadnr.Location = New System.Drawing.Point(9, 100)
    Me.LblGRMadnr.Name = "LblGRMadnr"
    Me.LblGRMadnr.Size = New System.Drawing.Size(160, 20)
    Me.LblGRMadnr.TabIndex = 1
    Me.LblGRMadnr.Text = "Adresse"
    '
    'TxtGRMadnr
    '
    Me.TxtGRMadnr.AutoSize = False
    EditorButton2.Text = ".."
    EditorButton2.Width = 14
    Me.TxtGRMadnr.ButtonsRight.Add(EditorButton2)
    Me.TxtGRMadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
    Me.TxtGRMadnr.Location = New System.Drawing.Point(176, 100)
    Me.TxtGRMadnr.MaskInput = "nnnnnn"
    Me.TxtGRMadnr.Name = "TxtGRMadnr"
    Me.TxtGRMadnr.PromptChar = " "c
    Me.TxtGRMadnr.Size = New System.Drawing.Size(66, 20)
    Me.TxtGRMadnr.TabIndex = 1
    Me.TxtGRMadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
    '
    'LblGRMzusendekez
    '
    Appearance8.TextVAlignAsString = "Middle"
    Me.LblGRMzusendekez.Appearance = Appearance8
    Me.LblGRMzusendekez.BackColorInternal = System.Drawing.Color.Transparent
    Me.LblGRMzusendekez.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblGRMzusendekez.Location = New System.Drawing.Point(9, 128)
    Me.LblGRMzusendekez.Name = "LblGRMzusendekez"
    Me.LblGRMzusendekez.Size = New System.Drawing.Size(160, 20)
    Me.LblGRMzusendekez.TabIndex = 1
    Me.LblGRMzusendekez.Text = "Zusendekennzeichen"
    '
    'TxtGRMzusendekez
    '
    Me.TxtGRMzusendekez.AutoSize = False
    Me.TxtGRMzusendekez.DisplayMember = "CodeText"
    Me.TxtGRMzusendekez.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
    Me.TxtGRMzusendekez.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
    Me.TxtGRMzusendekez.LimitToList = True
    Me.TxtGRMzusendekez.Location = New System.Drawing.Point(176, 128)
    Me.TxtGRMzusendekez.MaxLength = 1
    Me.TxtGRMzusendekez.Name = "TxtGRMzusendekez"
    Me.TxtGRMzusendekez.Size = New System.Drawing.Size(150, 20)
    Me.TxtGRMzusendekez.TabIndex = 1
    Me.TxtGRMzusendekez.ValueMember = "Code"
    '
    'LblGRMnomail
    '
    Appearance9.TextVAlignAsString = "Middle"
    Me.LblGRMnomail.Appearance = Appearance9
    Me.LblGRMnomail.BackColorInternal = System.Drawing.Color.Transparent
    Me.LblGRMnomail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblGRMnomail.Location = New System.Drawing.Point(9, 156)
    Me.LblGRMnomail.Name = "LblGRMnomail"
    Me.LblGRMnomail.Size = New System.Drawing.Size(160, 20)
    Me.LblGRMnomail.TabIndex = 1
    Me.LblGRMnomail.Text = "noMail-Kennzeichen"
    Me.LblGRMnomail.Visible = False
    '
    'ChkGRMnomail
    '
    Me.ChkGRMnomail.BackColor = System.Drawing.Color.Transparent
    Me.ChkGRMnomail.BackColorInternal = System.Drawing.Color.Transparent
    Me.ChkGRMnomail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
    Me.ChkGRMnomail.Location = New System.Drawing.Point(176, 156)
    Me.ChkGRMnomail.Name = "ChkGRMnomail"
    Me.ChkGRMnomail.Size = New System.Drawing.Size(29, 20)
    Me.ChkGRMnomail.TabIndex = 1
    Me.ChkGRMnomail.Visible = False
    '
    'LblGRMloek
    '
    Appearance10.TextVAlignAsString = "Middle"
    Me.LblGRMloek.Appearance = Appearance10
    Me.LblGRMloek.BackColorInternal = System.Drawing.Color.Transparent
    Me.LblGRMloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblGRMloek.Location = New System.Drawing.Point(9, 184)
    Me.LblGRMloek.Name = "LblGRMloek"
    Me.LblGRMloek.Size = New System.Drawing.Size(160, 20)
    Me.LblGRMloek.TabIndex = 1
    Me.LblGRMloek.Text = "Löschkennzeichen"
    Me.LblGRMloek.Visible = False
    '
    'TxtGRMloek
    '
    Me.TxtGRMloek.AutoSize = False
    Me.TxtGRMloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
    Me.TxtGRMloek.Location = New System.Drawing.Point(176, 184)
    Me.TxtGRMloek.MaxLength = 1
    Me.TxtGRMloek.Name = "TxtGRMloek"
    Me.TxtGRMloek.Size = New System.Drawing.Size(18, 20)
    Me.TxtGRMloek.TabIndex = 1
    Me.TxtGRMloek.Visible = False
    '
    'LblGRMaeda
    '
    Me.LblGRMaeda.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance11.ForeColor = System.Drawing.Color.Gray
    Appearance11.TextVAlignAsString = "Middle"
    Me.LblGRMaeda.Appearance = Appearance11
    Me.LblGRMaeda.BackColorInternal = System.Drawing.Color.Transparent
    Me.LblGRMaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblGRMaeda.Location = New System.Drawing.Point(240, 526)
    Me.LblGRMaeda.Name = "LblGRMaeda"
    Me.LblGRMaeda.Size = New System.Drawing.Size(24, 16)
    Me.LblGRMaeda.TabIndex = 131
    Me.LblGRMaeda.Text = "am"
    '
    'LblGRMaeuser
    '
    Me.LblGRMaeuser.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance12.ForeColor = System.Drawing.Color.Gray
    Appearance12.TextVAlignAsString = "Middle"
    Me.LblGRMaeuser.Appearance = Appearance12
    Me.LblGRMaeuser.BackColorInternal = System.Drawing.Color.Transparent
    Me.LblGRMaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblGRMaeuser.Location = New System.Drawing.Point(21, 526)
    Me.LblGRMaeuser.Name = "LblGRMaeuser"
    Me.LblGRMaeuser.Size = New System.Drawing.Size(72, 16)
    Me.LblGRMaeuser.TabIndex = 130
    Me.LblGRMaeuser.Text = "geändert von"
    '
    'LblGRMerda
    '
    Me.LblGRMerda.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance13.ForeColor = System.Drawing.Color.Gray
    Appearance13.TextVAlignAsString = "Middle"
    Me.LblGRMerda.Appearance = Appearance13
    Me.LblGRMerda.BackColorInternal = System.Drawing.Color.Transparent
    Me.LblGRMerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblGRMerda.Location = New System.Drawing.Point(240, 512)
    Me.LblGRMerda.Name = "LblGRMerda"
    Me.LblGRMerda.Size = New System.Drawing.Size(24, 16)
    Me.LblGRMerda.TabIndex = 128
    Me.LblGRMerda.Text = "am"
    '
    'LblGRMeruser
    '
    Me.LblGRMeruser.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance14.ForeColor = System.Drawing.Color.Gray
    Appearance14.TextVAlignAsString = "Middle"
    Me.LblGRMeruser.Appearance = Appearance14
    Me.LblGRMeruser.BackColorInternal = System.Drawing.Color.Transparent
    Me.LblGRMeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblGRMeruser.Location = New System.Drawing.Point(21, 512)
    Me.LblGRMeruser.Name = "LblGRMeruser"
    Me.LblGRMeruser.Size = New System.Drawing.Size(72, 16)
    Me.LblGRMeruser.TabIndex = 1000
    Me.LblGRMeruser.Text = "erstellt von"
    '
    'TxtGRMaeda
    '
    Me.TxtGRMaeda.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance15.ForeColor = System.Drawing.Color.Gray
    Appearance15.TextVAlignAsString = "Middle"
    Me.TxtGRMaeda.Appearance = Appearance15
    Me.TxtGRMaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtGRMaeda.Location = New System.Drawing.Point(267, 526)
    Me.TxtGRMaeda.Name = "TxtGRMaeda"
    Me.TxtGRMaeda.Size = New System.Drawing.Size(128, 16)
    Me.TxtGRMaeda.TabIndex = 133
    Me.TxtGRMaeda.Text = "01.01.2006 08:30:54"
    '
    'TxtGRMaeuser
    '
    Me.TxtGRMaeuser.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance16.ForeColor = System.Drawing.Color.Gray
    Appearance16.TextVAlignAsString = "Middle"
    Me.TxtGRMaeuser.Appearance = Appearance16
    Me.TxtGRMaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtGRMaeuser.Location = New System.Drawing.Point(101, 526)
    Me.TxtGRMaeuser.Name = "TxtGRMaeuser"
    Me.TxtGRMaeuser.Size = New System.Drawing.Size(128, 16)
    Me.TxtGRMaeuser.TabIndex = 132
    Me.TxtGRMaeuser.Text = "Benutzer"
    '
    'TxtGRMerda
    '
    Me.TxtGRMerda.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance17.ForeColor = System.Drawing.Color.Gray
    Appearance17.TextVAlignAsString = "Middle"
    Me.TxtGRMerda.Appearance = Appearance17
    Me.TxtGRMerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtGRMerda.Location = New System.Drawing.Point(267, 512)
    Me.TxtGRMerda.Name = "TxtGRMerda"
    Me.TxtGRMerda.Size = New System.Drawing.Size(128, 16)
    Me.TxtGRMerda.TabIndex = 129
    Me.TxtGRMerda.Text = "01.01.2006 08:30:54"
    '
    'txtGRMeruser
    '
    Me.txtGRMeruser.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance18.ForeColor = System.Drawing.Color.Gray
    Appearance18.TextVAlignAsString = "Middle"
    Me.txtGRMeruser.Appearance = Appearance18
    Me.txtGRMeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtGRMeruser.Location = New System.Drawing.Point(101, 512)
    Me.txtGRMeruser.Name = "txtGRMeruser"
    Me.txtGRMeruser.Size = New System.Drawing.Size(128, 16)
    Me.txtGRMeruser.TabIndex = 128
    Me.txtGRMeruser.Text = "Benutzer"
    '
    'grpHeader
    '
    Me.grpHeader.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance19.BackColor = System.Drawing.SystemColors.InactiveCaption
    Appearance19.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
    Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
    Me.grpHeader.Appearance = Appearance19
    Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
    Me.grpHeader.Controls.Add(Me.picHeader)
    Me.grpHeader.Controls.Add(Me.lblHeader)
    Me.grpHeader.Location = New System.Drawing.Point(0, 0)
    Me.grpHeader.Name = "grpHeader"
    Me.grpHeader.Size = New System.Drawing.Size(735, 64)
    Me.grpHeader.TabIndex = 113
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
    Me.lblHeader.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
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
    Me.grpBottom.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance21.BackColor = System.Drawing.SystemColors.InactiveCaption
    Appearance21.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
    Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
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
    Me.cmdExit.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
    Appearance22.Image = resources.GetObject("Appearance22.Image")
    Me.cmdExit.Appearance = Appearance22
    Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
    Me.cmdExit.Location = New System.Drawing.Point(608, 8)
    Me.cmdExit.Name = "cmdExit"
    Me.cmdExit.Size = New System.Drawing.Size(96, 24)
    Me.cmdExit.TabIndex = 101
    Me.cmdExit.Text = "Abbrechen"
    Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    '
    'cmdOK
    '
    Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
    Appearance23.Image = resources.GetObject("Appearance23.Image")
    Me.cmdOK.Appearance = Appearance23
    Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
    Me.cmdOK.Location = New System.Drawing.Point(496, 8)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(96, 24)
    Me.cmdOK.TabIndex = 100
    Me.cmdOK.Text = "OK"
    Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
    '
    'TabControl
    '
    Appearance24.BackColor = System.Drawing.SystemColors.Window
    Appearance24.BackColor2 = System.Drawing.SystemColors.ActiveCaption
    Appearance24.BorderAlpha = Infragistics.Win.Alpha.Transparent
    Appearance24.BorderColor = System.Drawing.Color.Transparent
    Me.TabControl.ActiveTabAppearance = Appearance24
    Me.TabControl.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
    Appearance25.BackColor = System.Drawing.SystemColors.Window
    Appearance25.BackColor2 = System.Drawing.SystemColors.InactiveCaption
    Appearance25.BorderAlpha = Infragistics.Win.Alpha.Transparent
    Appearance25.BorderColor = System.Drawing.Color.Transparent
    Appearance25.FontData.BoldAsString = "True"
    Appearance25.FontData.Name = "Verdana"
    Me.TabControl.Appearance = Appearance25
    Appearance26.BackColor = System.Drawing.SystemColors.ActiveCaption
    Appearance26.BackColor2 = System.Drawing.SystemColors.Window
    Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
    Appearance26.BorderAlpha = Infragistics.Win.Alpha.Transparent
    Appearance26.BorderColor = System.Drawing.Color.Transparent
    Me.TabControl.ClientAreaAppearance = Appearance26
    Me.TabControl.Controls.Add(Me.TabPage1)
    Me.TabControl.Controls.Add(Me.TabPageSharedControls)
    Me.TabControl.Location = New System.Drawing.Point(7, 72)
    Me.TabControl.Name = "TabControl"
    Appearance27.FontData.BoldAsString = "True"
    Me.TabControl.SelectedTabAppearance = Appearance27
    Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
    Me.TabControl.Size = New System.Drawing.Size(715, 435)
    Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
    Me.TabControl.TabIndex = 1
    UltraTab1.TabPage = Me.TabPage1
    UltraTab1.Text = "Adresszuordnung"
    Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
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
    'GRUPPE_MBR_DTL
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.BackColor = System.Drawing.Color.White
    Me.Controls.Add(Me.grpHeader)
    Me.Controls.Add(Me.grpBottom)
    Me.Controls.Add(Me.TabControl)
    Me.Controls.Add(Me.LblGRMaeda)
    Me.Controls.Add(Me.TxtGRMaeda)
    Me.Controls.Add(Me.LblGRMaeuser)
    Me.Controls.Add(Me.TxtGRMaeuser)
    Me.Controls.Add(Me.LblGRMerda)
    Me.Controls.Add(Me.TxtGRMerda)
    Me.Controls.Add(Me.LblGRMeruser)
    Me.Controls.Add(Me.txtGRMeruser)
    Me.Margin = New System.Windows.Forms.Padding(0)
    Me.Name = "GRUPPE_MBR_DTL"
    Me.Size = New System.Drawing.Size(735, 584)
    Me.TabPage1.ResumeLayout(False)
    CType(Me.txtGRMhgruppe, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtGRMprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtGRMgruppe, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtGRMadnr, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtGRMzusendekez, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChkGRMnomail, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtGRMloek, System.ComponentModel.ISupportInitialize).EndInit()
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
  Friend WithEvents LblGRMgruppe As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents TxtGRMgruppe As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents LblGRMadnr As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents TxtGRMadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents LblGRMzusendekez As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents TxtGRMzusendekez As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents LblGRMnomail As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents ChkGRMnomail As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Friend WithEvents LblGRMloek As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents TxtGRMloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents LblGRMaeda As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents TxtGRMaeda As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents LblGRMaeuser As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents TxtGRMaeuser As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents LblGRMerda As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents TxtGRMerda As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents LblGRMeruser As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents txtGRMeruser As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents txtGRUPPE As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents txtSUBE As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents LbGRMprojektnr As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents TxtGRMprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
