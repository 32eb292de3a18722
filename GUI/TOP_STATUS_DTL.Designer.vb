<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TOP_STATUS_DTL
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOP_STATUS_DTL))
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblTSTbonitaet = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTbonitaet = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTSTresdat = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTresdat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtTSTvkstatusEH = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.txtTSTerstdat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.TxtTSTeinheitennr3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtTSTeinheitennr2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTSTprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTSTprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtTSTeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblTSTadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTSTadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTSTvkstatus = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTSTvkstatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblTSTbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTSTbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblTSTloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTSTloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblTSTeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTSTbindung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTbindung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Gfall_vtl_LST_GFVadnr3 = New Gfall_vtl_LST_GFVadnr()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Adresse_INT11 = New Adresse_INT1()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Adresse_Zusatzfelder1 = New Adresse_Zusatzfelder()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTSTaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTSTaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTSTerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTSTeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTSTaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTSTerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTSTeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdINFINA = New Infragistics.Win.Misc.UltraButton()
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtTSTbonitaet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTSTresdat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTSTvkstatusEH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTSTerstdat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTSTeinheitennr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTSTeinheitennr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTSTprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTSTeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTSTadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTSTvkstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTSTbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTSTloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTSTbindung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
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
        Me.TabPage1.Controls.Add(Me.lblTSTbonitaet)
        Me.TabPage1.Controls.Add(Me.txtTSTbonitaet)
        Me.TabPage1.Controls.Add(Me.lblTSTresdat)
        Me.TabPage1.Controls.Add(Me.txtTSTresdat)
        Me.TabPage1.Controls.Add(Me.txtTSTvkstatusEH)
        Me.TabPage1.Controls.Add(Me.txtTSTerstdat)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.TxtTSTeinheitennr3)
        Me.TabPage1.Controls.Add(Me.TxtTSTeinheitennr2)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.LblTSTprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtTSTprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtTSTeinheitennr)
        Me.TabPage1.Controls.Add(Me.LblTSTadnr)
        Me.TabPage1.Controls.Add(Me.TxtTSTadnr)
        Me.TabPage1.Controls.Add(Me.LblTSTvkstatus)
        Me.TabPage1.Controls.Add(Me.TxtTSTvkstatus)
        Me.TabPage1.Controls.Add(Me.LblTSTbemerkung)
        Me.TabPage1.Controls.Add(Me.TxtTSTbemerkung)
        Me.TabPage1.Controls.Add(Me.LblTSTloek)
        Me.TabPage1.Controls.Add(Me.TxtTSTloek)
        Me.TabPage1.Controls.Add(Me.LblTSTeinheitennr)
        Me.TabPage1.Controls.Add(Me.lblTSTbindung)
        Me.TabPage1.Controls.Add(Me.txtTSTbindung)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 464)
        '
        'lblTSTbonitaet
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTSTbonitaet.Appearance = Appearance1
        Me.lblTSTbonitaet.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTSTbonitaet.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSTbonitaet.Location = New System.Drawing.Point(9, 128)
        Me.lblTSTbonitaet.Name = "lblTSTbonitaet"
        Me.lblTSTbonitaet.Size = New System.Drawing.Size(160, 20)
        Me.lblTSTbonitaet.TabIndex = 218
        Me.lblTSTbonitaet.Text = "Zusatzinformation"
        '
        'txtTSTbonitaet
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Me.txtTSTbonitaet.Appearance = Appearance2
        Me.txtTSTbonitaet.AutoSize = False
        Me.txtTSTbonitaet.BackColor = System.Drawing.Color.White
        Me.txtTSTbonitaet.DisplayMember = "CodeText"
        Me.txtTSTbonitaet.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTSTbonitaet.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtTSTbonitaet.LimitToList = True
        Me.txtTSTbonitaet.Location = New System.Drawing.Point(176, 128)
        Me.txtTSTbonitaet.MaxDropDownItems = 20
        Me.txtTSTbonitaet.MaxLength = 20
        Me.txtTSTbonitaet.Name = "txtTSTbonitaet"
        Me.txtTSTbonitaet.Size = New System.Drawing.Size(198, 20)
        Me.txtTSTbonitaet.TabIndex = 9
        Me.txtTSTbonitaet.ValueMember = "Code"
        '
        'lblTSTresdat
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblTSTresdat.Appearance = Appearance3
        Me.lblTSTresdat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTSTresdat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSTresdat.Location = New System.Drawing.Point(506, 100)
        Me.lblTSTresdat.Name = "lblTSTresdat"
        Me.lblTSTresdat.Size = New System.Drawing.Size(98, 20)
        Me.lblTSTresdat.TabIndex = 108
        Me.lblTSTresdat.Text = "reserviert bis"
        Me.lblTSTresdat.Visible = False
        '
        'txtTSTresdat
        '
        Me.txtTSTresdat.AutoSize = False
        Me.txtTSTresdat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtTSTresdat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTSTresdat.Location = New System.Drawing.Point(609, 100)
        Me.txtTSTresdat.MaskInput = "{date}"
        Me.txtTSTresdat.Name = "txtTSTresdat"
        Me.txtTSTresdat.Size = New System.Drawing.Size(95, 20)
        Me.txtTSTresdat.TabIndex = 8
        Me.txtTSTresdat.Value = Nothing
        Me.txtTSTresdat.Visible = False
        '
        'txtTSTvkstatusEH
        '
        Me.txtTSTvkstatusEH.AutoSize = False
        Me.txtTSTvkstatusEH.ContextMenu = Me.context_Code
        Me.txtTSTvkstatusEH.DisplayMember = "CodeText"
        Me.txtTSTvkstatusEH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTSTvkstatusEH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtTSTvkstatusEH.LimitToList = True
        Me.txtTSTvkstatusEH.Location = New System.Drawing.Point(506, 44)
        Me.txtTSTvkstatusEH.MaxDropDownItems = 15
        Me.txtTSTvkstatusEH.MaxLength = 3
        Me.txtTSTvkstatusEH.Name = "txtTSTvkstatusEH"
        Me.txtTSTvkstatusEH.Size = New System.Drawing.Size(198, 20)
        Me.txtTSTvkstatusEH.TabIndex = 4
        Me.txtTSTvkstatusEH.ValueMember = "Code"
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
        'txtTSTerstdat
        '
        Me.txtTSTerstdat.AutoSize = False
        Me.txtTSTerstdat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtTSTerstdat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTSTerstdat.Location = New System.Drawing.Point(384, 100)
        Me.txtTSTerstdat.MaskInput = "{date}"
        Me.txtTSTerstdat.Name = "txtTSTerstdat"
        Me.txtTSTerstdat.Size = New System.Drawing.Size(95, 20)
        Me.txtTSTerstdat.TabIndex = 7
        Me.txtTSTerstdat.Value = Nothing
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 72)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 106
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtTSTeinheitennr3
        '
        Me.TxtTSTeinheitennr3.AutoSize = False
        EditorButton1.Text = "..."
        EditorButton1.Width = 14
        Me.TxtTSTeinheitennr3.ButtonsRight.Add(EditorButton1)
        Me.TxtTSTeinheitennr3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtTSTeinheitennr3.Location = New System.Drawing.Point(384, 44)
        Me.TxtTSTeinheitennr3.MaxLength = 10
        Me.TxtTSTeinheitennr3.Name = "TxtTSTeinheitennr3"
        Me.TxtTSTeinheitennr3.Size = New System.Drawing.Size(94, 20)
        Me.TxtTSTeinheitennr3.TabIndex = 3
        Me.TxtTSTeinheitennr3.Visible = False
        '
        'TxtTSTeinheitennr2
        '
        Me.TxtTSTeinheitennr2.AutoSize = False
        EditorButton2.Text = "..."
        EditorButton2.Width = 14
        Me.TxtTSTeinheitennr2.ButtonsRight.Add(EditorButton2)
        Me.TxtTSTeinheitennr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtTSTeinheitennr2.Location = New System.Drawing.Point(280, 44)
        Me.TxtTSTeinheitennr2.MaxLength = 10
        Me.TxtTSTeinheitennr2.Name = "TxtTSTeinheitennr2"
        Me.TxtTSTeinheitennr2.Size = New System.Drawing.Size(94, 20)
        Me.TxtTSTeinheitennr2.TabIndex = 2
        Me.TxtTSTeinheitennr2.Visible = False
        '
        'txtSUBE
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = Appearance4
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(287, 72)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(382, 20)
        Me.txtSUBE.TabIndex = 20
        Me.txtSUBE.UseMnemonic = False
        '
        'txtPJNAME
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance5
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(287, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(382, 20)
        Me.txtPJNAME.TabIndex = 18
        Me.txtPJNAME.UseMnemonic = False
        '
        'LblTSTprojektnr
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblTSTprojektnr.Appearance = Appearance6
        Me.LblTSTprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.LblTSTprojektnr.Name = "LblTSTprojektnr"
        Me.LblTSTprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblTSTprojektnr.TabIndex = 1
        Me.LblTSTprojektnr.Text = "Projekt"
        '
        'TxtTSTprojektnr
        '
        Me.TxtTSTprojektnr.AutoSize = False
        EditorButton3.Text = "..."
        EditorButton3.Width = 14
        Me.TxtTSTprojektnr.ButtonsRight.Add(EditorButton3)
        Me.TxtTSTprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtTSTprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtTSTprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtTSTprojektnr.Name = "TxtTSTprojektnr"
        Me.TxtTSTprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTSTprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtTSTprojektnr.TabIndex = 0
        Me.TxtTSTprojektnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'TxtTSTeinheitennr
        '
        Me.TxtTSTeinheitennr.AutoSize = False
        EditorButton4.Text = "..."
        EditorButton4.Width = 14
        Me.TxtTSTeinheitennr.ButtonsRight.Add(EditorButton4)
        Me.TxtTSTeinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtTSTeinheitennr.Location = New System.Drawing.Point(176, 44)
        Me.TxtTSTeinheitennr.MaxLength = 10
        Me.TxtTSTeinheitennr.Name = "TxtTSTeinheitennr"
        Me.TxtTSTeinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.TxtTSTeinheitennr.TabIndex = 1
        '
        'LblTSTadnr
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblTSTadnr.Appearance = Appearance7
        Me.LblTSTadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTadnr.Location = New System.Drawing.Point(9, 72)
        Me.LblTSTadnr.Name = "LblTSTadnr"
        Me.LblTSTadnr.Size = New System.Drawing.Size(160, 20)
        Me.LblTSTadnr.TabIndex = 1
        Me.LblTSTadnr.Text = "Adresse"
        '
        'TxtTSTadnr
        '
        Me.TxtTSTadnr.AutoSize = False
        EditorButton5.Text = "..."
        EditorButton5.Width = 14
        Me.TxtTSTadnr.ButtonsRight.Add(EditorButton5)
        Me.TxtTSTadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtTSTadnr.Location = New System.Drawing.Point(176, 72)
        Me.TxtTSTadnr.MaskInput = "nnnnnn"
        Me.TxtTSTadnr.Name = "TxtTSTadnr"
        Me.TxtTSTadnr.Nullable = True
        Me.TxtTSTadnr.NullText = "0"
        Me.TxtTSTadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTSTadnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtTSTadnr.TabIndex = 5
        Me.TxtTSTadnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblTSTvkstatus
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblTSTvkstatus.Appearance = Appearance8
        Me.LblTSTvkstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTvkstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTvkstatus.Location = New System.Drawing.Point(9, 100)
        Me.LblTSTvkstatus.Name = "LblTSTvkstatus"
        Me.LblTSTvkstatus.Size = New System.Drawing.Size(160, 20)
        Me.LblTSTvkstatus.TabIndex = 1
        Me.LblTSTvkstatus.Text = "Status / Erstkontakt"
        '
        'TxtTSTvkstatus
        '
        Me.TxtTSTvkstatus.AutoSize = False
        Me.TxtTSTvkstatus.DisplayMember = "CodeText"
        Me.TxtTSTvkstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtTSTvkstatus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtTSTvkstatus.LimitToList = True
        Me.TxtTSTvkstatus.Location = New System.Drawing.Point(176, 100)
        Me.TxtTSTvkstatus.MaxDropDownItems = 15
        Me.TxtTSTvkstatus.MaxLength = 3
        Me.TxtTSTvkstatus.Name = "TxtTSTvkstatus"
        Me.TxtTSTvkstatus.Size = New System.Drawing.Size(198, 20)
        Me.TxtTSTvkstatus.TabIndex = 6
        Me.TxtTSTvkstatus.ValueMember = "Code"
        '
        'LblTSTbemerkung
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblTSTbemerkung.Appearance = Appearance9
        Me.LblTSTbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTbemerkung.Location = New System.Drawing.Point(9, 156)
        Me.LblTSTbemerkung.Name = "LblTSTbemerkung"
        Me.LblTSTbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.LblTSTbemerkung.TabIndex = 1
        Me.LblTSTbemerkung.Text = "Bemerkung"
        '
        'TxtTSTbemerkung
        '
        Me.TxtTSTbemerkung.AcceptsReturn = True
        Me.TxtTSTbemerkung.AcceptsTab = True
        Me.TxtTSTbemerkung.AlwaysInEditMode = True
        Me.TxtTSTbemerkung.AutoSize = False
        Me.TxtTSTbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtTSTbemerkung.Location = New System.Drawing.Point(176, 156)
        Me.TxtTSTbemerkung.Multiline = True
        Me.TxtTSTbemerkung.Name = "TxtTSTbemerkung"
        Me.TxtTSTbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTSTbemerkung.ShowOverflowIndicator = True
        Me.TxtTSTbemerkung.Size = New System.Drawing.Size(528, 294)
        Me.TxtTSTbemerkung.TabIndex = 10
        '
        'LblTSTloek
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblTSTloek.Appearance = Appearance10
        Me.LblTSTloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTloek.Location = New System.Drawing.Point(511, 363)
        Me.LblTSTloek.Name = "LblTSTloek"
        Me.LblTSTloek.Size = New System.Drawing.Size(160, 20)
        Me.LblTSTloek.TabIndex = 1
        Me.LblTSTloek.Text = "Löschkennzeichen"
        Me.LblTSTloek.Visible = False
        '
        'TxtTSTloek
        '
        Me.TxtTSTloek.AutoSize = False
        Me.TxtTSTloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtTSTloek.Location = New System.Drawing.Point(678, 363)
        Me.TxtTSTloek.MaxLength = 1
        Me.TxtTSTloek.Name = "TxtTSTloek"
        Me.TxtTSTloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtTSTloek.TabIndex = 1
        Me.TxtTSTloek.Visible = False
        '
        'LblTSTeinheitennr
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblTSTeinheitennr.Appearance = Appearance11
        Me.LblTSTeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTeinheitennr.Location = New System.Drawing.Point(9, 44)
        Me.LblTSTeinheitennr.Name = "LblTSTeinheitennr"
        Me.LblTSTeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.LblTSTeinheitennr.TabIndex = 1
        Me.LblTSTeinheitennr.Text = "Einheiten / -Wunsch"
        '
        'lblTSTbindung
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblTSTbindung.Appearance = Appearance12
        Me.lblTSTbindung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTSTbindung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSTbindung.Location = New System.Drawing.Point(9, 128)
        Me.lblTSTbindung.Name = "lblTSTbindung"
        Me.lblTSTbindung.Size = New System.Drawing.Size(160, 20)
        Me.lblTSTbindung.TabIndex = 216
        Me.lblTSTbindung.Text = "Bindung"
        Me.lblTSTbindung.Visible = False
        '
        'txtTSTbindung
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Me.txtTSTbindung.Appearance = Appearance13
        Me.txtTSTbindung.AutoSize = False
        Me.txtTSTbindung.BackColor = System.Drawing.Color.White
        Me.txtTSTbindung.DisplayMember = "CodeText"
        Me.txtTSTbindung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTSTbindung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtTSTbindung.LimitToList = True
        Me.txtTSTbindung.Location = New System.Drawing.Point(176, 128)
        Me.txtTSTbindung.MaxDropDownItems = 20
        Me.txtTSTbindung.MaxLength = 20
        Me.txtTSTbindung.Name = "txtTSTbindung"
        Me.txtTSTbindung.Size = New System.Drawing.Size(198, 20)
        Me.txtTSTbindung.TabIndex = 215
        Me.txtTSTbindung.ValueMember = "Code"
        Me.txtTSTbindung.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gfall_vtl_LST_GFVadnr3)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 464)
        '
        'Gfall_vtl_LST_GFVadnr3
        '
        Me.Gfall_vtl_LST_GFVadnr3.AllowDrop = True
        Me.Gfall_vtl_LST_GFVadnr3.AutoScroll = True
        Me.Gfall_vtl_LST_GFVadnr3.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVadnr3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVadnr3.Location = New System.Drawing.Point(12, 12)
        Me.Gfall_vtl_LST_GFVadnr3.Name = "Gfall_vtl_LST_GFVadnr3"
        Me.Gfall_vtl_LST_GFVadnr3.Size = New System.Drawing.Size(688, 439)
        Me.Gfall_vtl_LST_GFVadnr3.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Adresse_INT11)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 464)
        '
        'Adresse_INT11
        '
        Me.Adresse_INT11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adresse_INT11.Location = New System.Drawing.Point(12, 12)
        Me.Adresse_INT11.Name = "Adresse_INT11"
        Me.Adresse_INT11.Size = New System.Drawing.Size(689, 440)
        Me.Adresse_INT11.TabIndex = 2
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Adresse_Zusatzfelder1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 464)
        '
        'Adresse_Zusatzfelder1
        '
        Me.Adresse_Zusatzfelder1.AutoScroll = True
        Me.Adresse_Zusatzfelder1.BackColor = System.Drawing.Color.White
        Me.Adresse_Zusatzfelder1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Adresse_Zusatzfelder1.Location = New System.Drawing.Point(9, 16)
        Me.Adresse_Zusatzfelder1.Name = "Adresse_Zusatzfelder1"
        Me.Adresse_Zusatzfelder1.Size = New System.Drawing.Size(695, 441)
        Me.Adresse_Zusatzfelder1.TabIndex = 48
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance14
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(40, 63)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(632, 48)
        Me.UltraLabel4.TabIndex = 47
        Me.UltraLabel4.Text = "Die Programmfunktion ""Eigene Datenfelder"" ist nicht lizenziert."
        '
        'LblTSTaeda
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblTSTaeda.Appearance = Appearance15
        Me.LblTSTaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTaeda.Location = New System.Drawing.Point(240, 576)
        Me.LblTSTaeda.Name = "LblTSTaeda"
        Me.LblTSTaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblTSTaeda.TabIndex = 131
        Me.LblTSTaeda.Text = "am"
        '
        'LblTSTaeuser
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.LblTSTaeuser.Appearance = Appearance16
        Me.LblTSTaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTaeuser.Location = New System.Drawing.Point(21, 576)
        Me.LblTSTaeuser.Name = "LblTSTaeuser"
        Me.LblTSTaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblTSTaeuser.TabIndex = 130
        Me.LblTSTaeuser.Text = "geändert von"
        '
        'LblTSTerda
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblTSTerda.Appearance = Appearance17
        Me.LblTSTerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTerda.Location = New System.Drawing.Point(240, 562)
        Me.LblTSTerda.Name = "LblTSTerda"
        Me.LblTSTerda.Size = New System.Drawing.Size(24, 16)
        Me.LblTSTerda.TabIndex = 128
        Me.LblTSTerda.Text = "am"
        '
        'lblTSTeruser
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblTSTeruser.Appearance = Appearance18
        Me.lblTSTeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTSTeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSTeruser.Location = New System.Drawing.Point(21, 562)
        Me.lblTSTeruser.Name = "lblTSTeruser"
        Me.lblTSTeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblTSTeruser.TabIndex = 1000
        Me.lblTSTeruser.Text = "erstellt von"
        '
        'TxtTSTaeda
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.TxtTSTaeda.Appearance = Appearance19
        Me.TxtTSTaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTSTaeda.Location = New System.Drawing.Point(267, 576)
        Me.TxtTSTaeda.Name = "TxtTSTaeda"
        Me.TxtTSTaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtTSTaeda.TabIndex = 133
        Me.TxtTSTaeda.Text = "01.01.0001 00:00:00"
        '
        'txtTSTaeuser
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.txtTSTaeuser.Appearance = Appearance20
        Me.txtTSTaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTSTaeuser.Location = New System.Drawing.Point(101, 576)
        Me.txtTSTaeuser.Name = "txtTSTaeuser"
        Me.txtTSTaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtTSTaeuser.TabIndex = 132
        Me.txtTSTaeuser.Text = "Benutzer"
        '
        'TxtTSTerda
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.TxtTSTerda.Appearance = Appearance21
        Me.TxtTSTerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTSTerda.Location = New System.Drawing.Point(267, 562)
        Me.TxtTSTerda.Name = "TxtTSTerda"
        Me.TxtTSTerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtTSTerda.TabIndex = 129
        Me.TxtTSTerda.Text = "01.01.0001 00:00:00"
        '
        'TxtTSTeruser
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.TxtTSTeruser.Appearance = Appearance22
        Me.TxtTSTeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTSTeruser.Location = New System.Drawing.Point(101, 562)
        Me.TxtTSTeruser.Name = "TxtTSTeruser"
        Me.TxtTSTeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtTSTeruser.TabIndex = 128
        Me.TxtTSTeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance23.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance23.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance23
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
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance24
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
        Appearance25.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance25.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance25.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance25
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.cmdINFINA)
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 594)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdINFINA
        '
        Me.cmdINFINA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.Image = resources.GetObject("Appearance26.Image")
        Me.cmdINFINA.Appearance = Appearance26
        Me.cmdINFINA.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdINFINA.Location = New System.Drawing.Point(158, 8)
        Me.cmdINFINA.Name = "cmdINFINA"
        Me.cmdINFINA.Size = New System.Drawing.Size(167, 24)
        Me.cmdINFINA.TabIndex = 105
        Me.cmdINFINA.Text = "Lead-Meldung INFINA"
        Me.cmdINFINA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdINFINA.Visible = False
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.Image = resources.GetObject("Appearance27.Image")
        Me.cmdWVcreate.Appearance = Appearance27
        Me.cmdWVcreate.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdWVcreate.Location = New System.Drawing.Point(23, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 104
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.Image = resources.GetObject("Appearance28.Image")
        Me.cmdExit.Appearance = Appearance28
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
        Appearance29.Image = resources.GetObject("Appearance29.Image")
        Me.cmdOK.Appearance = Appearance29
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
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance30.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance30.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance31.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance31.BorderColor = System.Drawing.Color.Transparent
        Appearance31.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance31
        Appearance32.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance32.BackColor2 = System.Drawing.SystemColors.Window
        Appearance32.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance32.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance32.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance32
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance33.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance33
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 485)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "Verkaufsstatus"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Verkaufsstatus"
        UltraTab2.Key = "Geschäftsfälle"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Geschäftsfälle"
        UltraTab3.Key = "Interessent"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Interessent"
        UltraTab4.Key = "Eigene Daten"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Eigene Daten"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 464)
        '
        'TOP_STATUS_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblTSTaeda)
        Me.Controls.Add(Me.TxtTSTaeda)
        Me.Controls.Add(Me.LblTSTaeuser)
        Me.Controls.Add(Me.txtTSTaeuser)
        Me.Controls.Add(Me.LblTSTerda)
        Me.Controls.Add(Me.TxtTSTerda)
        Me.Controls.Add(Me.lblTSTeruser)
        Me.Controls.Add(Me.TxtTSTeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "TOP_STATUS_DTL"
        Me.Size = New System.Drawing.Size(735, 633)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtTSTbonitaet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTSTresdat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTSTvkstatusEH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTSTerstdat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTSTeinheitennr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTSTeinheitennr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTSTprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTSTeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTSTadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTSTvkstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTSTbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTSTloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTSTbindung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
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
    Friend WithEvents cmdINFINA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Gfall_vtl_LST_GFVadnr3 As Gfall_vtl_LST_GFVadnr
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Adresse_INT11 As Adresse_INT1
    Friend WithEvents txtTSTvkstatusEH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents lblTSTresdat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTSTresdat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtTSTbindung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblTSTbindung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTSTbonitaet As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTSTbonitaet As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblTSTprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTSTprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTSTeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTSTeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblTSTadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTSTadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTSTvkstatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTSTvkstatus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblTSTbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTSTbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblTSTloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTSTloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblTSTaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTSTaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTSTaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTSTerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTSTerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTSTeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTSTaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTSTeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTSTeinheitennr2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTSTeinheitennr3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdWVcreate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Adresse_Zusatzfelder1 As Adresse_Zusatzfelder
    Friend WithEvents txtTSTerstdat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
End Class
