<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GRUPPE_DTL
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
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGRPhgruppe As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGRPauto As Infragistics.Win.UltraWinEditors.UltraTextEditor

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GRUPPE_DTL))
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtGRPauto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGRPhgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LbGRPprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGRPProjektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGRPgruppe = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGRPgruppe = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGRPart = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGRPart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGRPbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGRPbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGRPloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGRPloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGRPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGRPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGRPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGRPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGRPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGRPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGRPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGRPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtGRPauto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGRPhgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGRPProjektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGRPgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGRPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGRPbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGRPloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.TxtGRPauto)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtGRPhgruppe)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.LbGRPprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtGRPProjektnr)
        Me.TabPage1.Controls.Add(Me.LblGRPgruppe)
        Me.TabPage1.Controls.Add(Me.TxtGRPgruppe)
        Me.TabPage1.Controls.Add(Me.LblGRPart)
        Me.TabPage1.Controls.Add(Me.TxtGRPart)
        Me.TabPage1.Controls.Add(Me.LblGRPbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtGRPbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblGRPloek)
        Me.TabPage1.Controls.Add(Me.TxtGRPloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'TxtGRPauto
        '
        Me.TxtGRPauto.AutoSize = False
        Me.TxtGRPauto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGRPauto.Location = New System.Drawing.Point(176, 128)
        Me.TxtGRPauto.MaxLength = 20
        Me.TxtGRPauto.Name = "TxtGRPauto"
        Me.TxtGRPauto.Size = New System.Drawing.Size(150, 20)
        Me.TxtGRPauto.TabIndex = 5
        '
        'UltraLabel2
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 128)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 31
        Me.UltraLabel2.Text = "ID für Newsletter-Tool"
        '
        'UltraLabel1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 30
        Me.UltraLabel1.Text = "Hauptgruppe"
        '
        'txtGRPhgruppe
        '
        Me.txtGRPhgruppe.AutoSize = False
        Me.txtGRPhgruppe.DisplayMember = "CodeText"
        Me.txtGRPhgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtGRPhgruppe.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGRPhgruppe.LimitToList = True
        Me.txtGRPhgruppe.Location = New System.Drawing.Point(176, 16)
        Me.txtGRPhgruppe.MaxDropDownItems = 20
        Me.txtGRPhgruppe.MaxLength = 3
        Me.txtGRPhgruppe.Name = "txtGRPhgruppe"
        Me.txtGRPhgruppe.Size = New System.Drawing.Size(150, 20)
        Me.txtGRPhgruppe.TabIndex = 1
        Me.txtGRPhgruppe.ValueMember = "Code"
        '
        'txtPJNAME
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance3
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(345, 44)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 29
        Me.txtPJNAME.UseMnemonic = False
        '
        'LbGRPprojektnr
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LbGRPprojektnr.Appearance = Appearance4
        Me.LbGRPprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LbGRPprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbGRPprojektnr.Location = New System.Drawing.Point(9, 44)
        Me.LbGRPprojektnr.Name = "LbGRPprojektnr"
        Me.LbGRPprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LbGRPprojektnr.TabIndex = 28
        Me.LbGRPprojektnr.Text = "Projekt"
        '
        'TxtGRPProjektnr
        '
        Me.TxtGRPProjektnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtGRPProjektnr.ButtonsRight.Add(EditorButton1)
        Me.TxtGRPProjektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGRPProjektnr.Location = New System.Drawing.Point(176, 44)
        Me.TxtGRPProjektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtGRPProjektnr.Name = "TxtGRPProjektnr"
        Me.TxtGRPProjektnr.PromptChar = " "c
        Me.TxtGRPProjektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtGRPProjektnr.TabIndex = 2
        Me.TxtGRPProjektnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblGRPgruppe
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblGRPgruppe.Appearance = Appearance5
        Me.LblGRPgruppe.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGRPgruppe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRPgruppe.Location = New System.Drawing.Point(9, 72)
        Me.LblGRPgruppe.Name = "LblGRPgruppe"
        Me.LblGRPgruppe.Size = New System.Drawing.Size(160, 20)
        Me.LblGRPgruppe.TabIndex = 1
        Me.LblGRPgruppe.Text = "Gruppe"
        '
        'TxtGRPgruppe
        '
        Me.TxtGRPgruppe.AutoSize = False
        Me.TxtGRPgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGRPgruppe.Location = New System.Drawing.Point(176, 72)
        Me.TxtGRPgruppe.MaxLength = 20
        Me.TxtGRPgruppe.Name = "TxtGRPgruppe"
        Me.TxtGRPgruppe.Size = New System.Drawing.Size(150, 20)
        Me.TxtGRPgruppe.TabIndex = 3
        '
        'LblGRPart
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblGRPart.Appearance = Appearance6
        Me.LblGRPart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGRPart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRPart.Location = New System.Drawing.Point(10, 249)
        Me.LblGRPart.Name = "LblGRPart"
        Me.LblGRPart.Size = New System.Drawing.Size(160, 20)
        Me.LblGRPart.TabIndex = 1
        Me.LblGRPart.Text = "Art"
        Me.LblGRPart.Visible = False
        '
        'TxtGRPart
        '
        Me.TxtGRPart.AutoSize = False
        Me.TxtGRPart.DisplayMember = "CodeText"
        Me.TxtGRPart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGRPart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtGRPart.LimitToList = True
        Me.TxtGRPart.Location = New System.Drawing.Point(177, 249)
        Me.TxtGRPart.MaxLength = 3
        Me.TxtGRPart.Name = "TxtGRPart"
        Me.TxtGRPart.Size = New System.Drawing.Size(150, 20)
        Me.TxtGRPart.TabIndex = 5
        Me.TxtGRPart.ValueMember = "Code"
        Me.TxtGRPart.Visible = False
        '
        'LblGRPbezeichnung
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblGRPbezeichnung.Appearance = Appearance7
        Me.LblGRPbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGRPbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRPbezeichnung.Location = New System.Drawing.Point(9, 100)
        Me.LblGRPbezeichnung.Name = "LblGRPbezeichnung"
        Me.LblGRPbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblGRPbezeichnung.TabIndex = 1
        Me.LblGRPbezeichnung.Text = "Bezeichnung"
        '
        'TxtGRPbezeichnung
        '
        Me.TxtGRPbezeichnung.AutoSize = False
        Me.TxtGRPbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGRPbezeichnung.Location = New System.Drawing.Point(176, 100)
        Me.TxtGRPbezeichnung.MaxLength = 50
        Me.TxtGRPbezeichnung.Name = "TxtGRPbezeichnung"
        Me.TxtGRPbezeichnung.Size = New System.Drawing.Size(260, 20)
        Me.TxtGRPbezeichnung.TabIndex = 4
        '
        'LblGRPloek
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblGRPloek.Appearance = Appearance8
        Me.LblGRPloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGRPloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRPloek.Location = New System.Drawing.Point(9, 180)
        Me.LblGRPloek.Name = "LblGRPloek"
        Me.LblGRPloek.Size = New System.Drawing.Size(160, 20)
        Me.LblGRPloek.TabIndex = 1
        Me.LblGRPloek.Text = "Löschkennzeichen"
        Me.LblGRPloek.Visible = False
        '
        'TxtGRPloek
        '
        Me.TxtGRPloek.AutoSize = False
        Me.TxtGRPloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGRPloek.Location = New System.Drawing.Point(176, 180)
        Me.TxtGRPloek.MaxLength = 1
        Me.TxtGRPloek.Name = "TxtGRPloek"
        Me.TxtGRPloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtGRPloek.TabIndex = 4
        Me.TxtGRPloek.Visible = False
        '
        'LblGRPaeda
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblGRPaeda.Appearance = Appearance9
        Me.LblGRPaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGRPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRPaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblGRPaeda.Name = "LblGRPaeda"
        Me.LblGRPaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblGRPaeda.TabIndex = 131
        Me.LblGRPaeda.Text = "am"
        '
        'lblGRPaeuser
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblGRPaeuser.Appearance = Appearance10
        Me.lblGRPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGRPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGRPaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblGRPaeuser.Name = "lblGRPaeuser"
        Me.lblGRPaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblGRPaeuser.TabIndex = 130
        Me.lblGRPaeuser.Text = "geändert von"
        '
        'LblGRPerda
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblGRPerda.Appearance = Appearance11
        Me.LblGRPerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGRPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRPerda.Location = New System.Drawing.Point(240, 512)
        Me.LblGRPerda.Name = "LblGRPerda"
        Me.LblGRPerda.Size = New System.Drawing.Size(24, 16)
        Me.LblGRPerda.TabIndex = 128
        Me.LblGRPerda.Text = "am"
        '
        'LblGRPeruser
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblGRPeruser.Appearance = Appearance12
        Me.LblGRPeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGRPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRPeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblGRPeruser.Name = "LblGRPeruser"
        Me.LblGRPeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblGRPeruser.TabIndex = 1000
        Me.LblGRPeruser.Text = "erstellt von"
        '
        'TxtGRPaeda
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.TxtGRPaeda.Appearance = Appearance13
        Me.TxtGRPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGRPaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtGRPaeda.Name = "TxtGRPaeda"
        Me.TxtGRPaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGRPaeda.TabIndex = 133
        Me.TxtGRPaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtGRPaeuser
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.TxtGRPaeuser.Appearance = Appearance14
        Me.TxtGRPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGRPaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtGRPaeuser.Name = "TxtGRPaeuser"
        Me.TxtGRPaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGRPaeuser.TabIndex = 132
        Me.TxtGRPaeuser.Text = "Benutzer"
        '
        'txtGRPerda
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.txtGRPerda.Appearance = Appearance15
        Me.txtGRPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRPerda.Location = New System.Drawing.Point(267, 512)
        Me.txtGRPerda.Name = "txtGRPerda"
        Me.txtGRPerda.Size = New System.Drawing.Size(128, 16)
        Me.txtGRPerda.TabIndex = 129
        Me.txtGRPerda.Text = "01.01.0001 00:00:00"
        '
        'TxtGRPeruser
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.TxtGRPeruser.Appearance = Appearance16
        Me.TxtGRPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGRPeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtGRPeruser.Name = "TxtGRPeruser"
        Me.TxtGRPeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGRPeruser.TabIndex = 128
        Me.TxtGRPeruser.Text = "Benutzer"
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
        Appearance20.Image = resources.GetObject("Appearance20.Image")
        Me.cmdExit.Appearance = Appearance20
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
        Appearance21.Image = resources.GetObject("Appearance21.Image")
        Me.cmdOK.Appearance = Appearance21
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
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance22.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance23.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance23.BorderColor = System.Drawing.Color.Transparent
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance23
        Appearance24.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance24.BackColor2 = System.Drawing.SystemColors.Window
        Appearance24.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance24.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance24
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance25.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance25
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 99
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Gruppe"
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
        'GRUPPE_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblGRPaeda)
        Me.Controls.Add(Me.TxtGRPaeda)
        Me.Controls.Add(Me.lblGRPaeuser)
        Me.Controls.Add(Me.TxtGRPaeuser)
        Me.Controls.Add(Me.LblGRPerda)
        Me.Controls.Add(Me.txtGRPerda)
        Me.Controls.Add(Me.LblGRPeruser)
        Me.Controls.Add(Me.TxtGRPeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "GRUPPE_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtGRPauto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGRPhgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGRPProjektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGRPgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGRPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGRPbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGRPloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblGRPgruppe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGRPgruppe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGRPart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGRPart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGRPbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGRPbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGRPloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGRPloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGRPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGRPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGRPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGRPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGRPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGRPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGRPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGRPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LbGRPprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGRPProjektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor

End Class
