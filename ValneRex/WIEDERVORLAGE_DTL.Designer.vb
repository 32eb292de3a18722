<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WIEDERVORLAGE_DTL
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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WIEDERVORLAGE_DTL))
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtTMNart = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.LblTSTadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTMNadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTMNmngid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblPJAkzdruck = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkTMNerledigt = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTMNprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTMNsynch = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTMNsubject = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTMNsubject = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTMNbenutzer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblTMNid = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTMNgfnummer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTMNkvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNkvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTMNwvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNwvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTMNdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblTMNtext = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNtext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblTMNloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblTMNaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTMNaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTMNerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTMNeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTMNeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtTMNart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTMNeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTMNadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTMNmngid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTMNerledigt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTMNprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTMNsynch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTMNsubject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTMNbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTMNid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTMNgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTMNkvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTMNwvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTMNdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTMNtext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTMNloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtTMNart)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.LblTSTadnr)
        Me.TabPage1.Controls.Add(Me.TxtTMNeinheitennr)
        Me.TabPage1.Controls.Add(Me.txtTMNadnr)
        Me.TabPage1.Controls.Add(Me.txtTMNmngid)
        Me.TabPage1.Controls.Add(Me.LblPJAkzdruck)
        Me.TabPage1.Controls.Add(Me.ChkTMNerledigt)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.LblTMNprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtTMNprojektnr)
        Me.TabPage1.Controls.Add(Me.txtTMNsynch)
        Me.TabPage1.Controls.Add(Me.txtTMNsubject)
        Me.TabPage1.Controls.Add(Me.lblTMNsubject)
        Me.TabPage1.Controls.Add(Me.LblTMNbenutzer)
        Me.TabPage1.Controls.Add(Me.TxtTMNbenutzer)
        Me.TabPage1.Controls.Add(Me.LblTMNid)
        Me.TabPage1.Controls.Add(Me.TxtTMNid)
        Me.TabPage1.Controls.Add(Me.LblTMNgfnummer)
        Me.TabPage1.Controls.Add(Me.TxtTMNgfnummer)
        Me.TabPage1.Controls.Add(Me.LblTMNkvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtTMNkvertragsnr)
        Me.TabPage1.Controls.Add(Me.LblTMNwvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtTMNwvertragsnr)
        Me.TabPage1.Controls.Add(Me.LblTMNdatum)
        Me.TabPage1.Controls.Add(Me.TxtTMNdatum)
        Me.TabPage1.Controls.Add(Me.LblTMNtext)
        Me.TabPage1.Controls.Add(Me.TxtTMNtext)
        Me.TabPage1.Controls.Add(Me.LblTMNloek)
        Me.TabPage1.Controls.Add(Me.TxtTMNloek)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtTMNart
        '
        Me.txtTMNart.AutoSize = False
        Me.txtTMNart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTMNart.Location = New System.Drawing.Point(488, 315)
        Me.txtTMNart.MaxLength = 1
        Me.txtTMNart.Name = "txtTMNart"
        Me.txtTMNart.Size = New System.Drawing.Size(18, 20)
        Me.txtTMNart.TabIndex = 109
        Me.txtTMNart.Visible = False
        '
        'txtSUBE
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = Appearance1
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(340, 100)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(365, 20)
        Me.txtSUBE.TabIndex = 108
        Me.txtSUBE.UseMnemonic = False
        '
        'cmdADshow
        '
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 100)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 107
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblTSTadnr
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblTSTadnr.Appearance = Appearance2
        Me.LblTSTadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTadnr.Location = New System.Drawing.Point(9, 100)
        Me.LblTSTadnr.Name = "LblTSTadnr"
        Me.LblTSTadnr.Size = New System.Drawing.Size(160, 20)
        Me.LblTSTadnr.TabIndex = 42
        Me.LblTSTadnr.Text = "Adresse"
        '
        'TxtTMNeinheitennr
        '
        Me.TxtTMNeinheitennr.AutoSize = False
        Me.TxtTMNeinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTMNeinheitennr.Location = New System.Drawing.Point(210, 383)
        Me.TxtTMNeinheitennr.MaxLength = 10
        Me.TxtTMNeinheitennr.Name = "TxtTMNeinheitennr"
        Me.TxtTMNeinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.TxtTMNeinheitennr.TabIndex = 40
        Me.TxtTMNeinheitennr.Visible = False
        '
        'txtTMNadnr
        '
        Me.txtTMNadnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtTMNadnr.ButtonsRight.Add(EditorButton1)
        Me.txtTMNadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTMNadnr.Location = New System.Drawing.Point(176, 100)
        Me.txtTMNadnr.MaskInput = "nnnnnn"
        Me.txtTMNadnr.Name = "txtTMNadnr"
        Me.txtTMNadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTMNadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtTMNadnr.TabIndex = 3
        Me.txtTMNadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtTMNmngid
        '
        Me.txtTMNmngid.AutoSize = False
        Me.txtTMNmngid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTMNmngid.Location = New System.Drawing.Point(483, 366)
        Me.txtTMNmngid.MaskInput = "nnnnnn"
        Me.txtTMNmngid.Name = "txtTMNmngid"
        Me.txtTMNmngid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTMNmngid.Size = New System.Drawing.Size(52, 20)
        Me.txtTMNmngid.TabIndex = 38
        Me.txtTMNmngid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtTMNmngid.Visible = False
        '
        'LblPJAkzdruck
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblPJAkzdruck.Appearance = Appearance3
        Me.LblPJAkzdruck.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJAkzdruck.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJAkzdruck.Location = New System.Drawing.Point(9, 273)
        Me.LblPJAkzdruck.Name = "LblPJAkzdruck"
        Me.LblPJAkzdruck.Size = New System.Drawing.Size(160, 20)
        Me.LblPJAkzdruck.TabIndex = 36
        Me.LblPJAkzdruck.Text = "erledigt"
        '
        'ChkTMNerledigt
        '
        Me.ChkTMNerledigt.BackColor = System.Drawing.Color.Transparent
        Me.ChkTMNerledigt.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkTMNerledigt.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ChkTMNerledigt.Location = New System.Drawing.Point(176, 273)
        Me.ChkTMNerledigt.Name = "ChkTMNerledigt"
        Me.ChkTMNerledigt.Size = New System.Drawing.Size(29, 20)
        Me.ChkTMNerledigt.TabIndex = 7
        '
        'txtPJNAME
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance4
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(340, 72)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(365, 20)
        Me.txtPJNAME.TabIndex = 35
        Me.txtPJNAME.UseMnemonic = False
        '
        'LblTMNprojektnr
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblTMNprojektnr.Appearance = Appearance5
        Me.LblTMNprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNprojektnr.Location = New System.Drawing.Point(9, 72)
        Me.LblTMNprojektnr.Name = "LblTMNprojektnr"
        Me.LblTMNprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblTMNprojektnr.TabIndex = 34
        Me.LblTMNprojektnr.Text = "Projekt"
        '
        'TxtTMNprojektnr
        '
        Me.TxtTMNprojektnr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.TxtTMNprojektnr.ButtonsRight.Add(EditorButton2)
        Me.TxtTMNprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTMNprojektnr.Location = New System.Drawing.Point(176, 72)
        Me.TxtTMNprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtTMNprojektnr.Name = "TxtTMNprojektnr"
        Me.TxtTMNprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTMNprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtTMNprojektnr.TabIndex = 2
        Me.TxtTMNprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtTMNsynch
        '
        Me.txtTMNsynch.AutoSize = False
        Me.txtTMNsynch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTMNsynch.Location = New System.Drawing.Point(386, 368)
        Me.txtTMNsynch.MaxLength = 1
        Me.txtTMNsynch.Name = "txtTMNsynch"
        Me.txtTMNsynch.Size = New System.Drawing.Size(18, 20)
        Me.txtTMNsynch.TabIndex = 32
        Me.txtTMNsynch.Visible = False
        '
        'txtTMNsubject
        '
        Me.txtTMNsubject.AutoSize = False
        Me.txtTMNsubject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTMNsubject.Location = New System.Drawing.Point(176, 156)
        Me.txtTMNsubject.Name = "txtTMNsubject"
        Me.txtTMNsubject.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTMNsubject.ShowOverflowIndicator = True
        Me.txtTMNsubject.Size = New System.Drawing.Size(500, 20)
        Me.txtTMNsubject.TabIndex = 5
        '
        'lblTMNsubject
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblTMNsubject.Appearance = Appearance6
        Me.lblTMNsubject.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTMNsubject.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTMNsubject.Location = New System.Drawing.Point(9, 156)
        Me.lblTMNsubject.Name = "lblTMNsubject"
        Me.lblTMNsubject.Size = New System.Drawing.Size(160, 20)
        Me.lblTMNsubject.TabIndex = 30
        Me.lblTMNsubject.Text = "Betreff"
        '
        'LblTMNbenutzer
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblTMNbenutzer.Appearance = Appearance7
        Me.LblTMNbenutzer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNbenutzer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNbenutzer.Location = New System.Drawing.Point(9, 44)
        Me.LblTMNbenutzer.Name = "LblTMNbenutzer"
        Me.LblTMNbenutzer.Size = New System.Drawing.Size(160, 20)
        Me.LblTMNbenutzer.TabIndex = 1
        Me.LblTMNbenutzer.Text = "Benutzer-Id"
        '
        'TxtTMNbenutzer
        '
        Me.TxtTMNbenutzer.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.TxtTMNbenutzer.ButtonsRight.Add(EditorButton3)
        Me.TxtTMNbenutzer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTMNbenutzer.Location = New System.Drawing.Point(176, 44)
        Me.TxtTMNbenutzer.MaxLength = 25
        Me.TxtTMNbenutzer.Name = "TxtTMNbenutzer"
        Me.TxtTMNbenutzer.Size = New System.Drawing.Size(150, 20)
        Me.TxtTMNbenutzer.TabIndex = 1
        '
        'LblTMNid
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblTMNid.Appearance = Appearance8
        Me.LblTMNid.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNid.Location = New System.Drawing.Point(9, 16)
        Me.LblTMNid.Name = "LblTMNid"
        Me.LblTMNid.Size = New System.Drawing.Size(160, 20)
        Me.LblTMNid.TabIndex = 1
        Me.LblTMNid.Text = "lfd. Nummer"
        '
        'TxtTMNid
        '
        Me.TxtTMNid.AutoSize = False
        Me.TxtTMNid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTMNid.Location = New System.Drawing.Point(176, 16)
        Me.TxtTMNid.MaskInput = "nnnnnn"
        Me.TxtTMNid.Name = "TxtTMNid"
        Me.TxtTMNid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTMNid.Size = New System.Drawing.Size(52, 20)
        Me.TxtTMNid.TabIndex = 1
        Me.TxtTMNid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblTMNgfnummer
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblTMNgfnummer.Appearance = Appearance9
        Me.LblTMNgfnummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNgfnummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNgfnummer.Location = New System.Drawing.Point(255, 364)
        Me.LblTMNgfnummer.Name = "LblTMNgfnummer"
        Me.LblTMNgfnummer.Size = New System.Drawing.Size(160, 20)
        Me.LblTMNgfnummer.TabIndex = 1
        Me.LblTMNgfnummer.Text = "Geschäftsfall"
        Me.LblTMNgfnummer.Visible = False
        '
        'TxtTMNgfnummer
        '
        Me.TxtTMNgfnummer.AutoSize = False
        Me.TxtTMNgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTMNgfnummer.Location = New System.Drawing.Point(422, 364)
        Me.TxtTMNgfnummer.MaskInput = "nnnnnn"
        Me.TxtTMNgfnummer.Name = "TxtTMNgfnummer"
        Me.TxtTMNgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTMNgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.TxtTMNgfnummer.TabIndex = 6
        Me.TxtTMNgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtTMNgfnummer.Visible = False
        '
        'LblTMNkvertragsnr
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblTMNkvertragsnr.Appearance = Appearance10
        Me.LblTMNkvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNkvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNkvertragsnr.Location = New System.Drawing.Point(17, 351)
        Me.LblTMNkvertragsnr.Name = "LblTMNkvertragsnr"
        Me.LblTMNkvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblTMNkvertragsnr.TabIndex = 1
        Me.LblTMNkvertragsnr.Text = "Kaufvertrag"
        Me.LblTMNkvertragsnr.Visible = False
        '
        'TxtTMNkvertragsnr
        '
        Me.TxtTMNkvertragsnr.AutoSize = False
        Me.TxtTMNkvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTMNkvertragsnr.Location = New System.Drawing.Point(184, 351)
        Me.TxtTMNkvertragsnr.MaskInput = "nnnnnn"
        Me.TxtTMNkvertragsnr.Name = "TxtTMNkvertragsnr"
        Me.TxtTMNkvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTMNkvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtTMNkvertragsnr.TabIndex = 1
        Me.TxtTMNkvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtTMNkvertragsnr.Visible = False
        '
        'LblTMNwvertragsnr
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblTMNwvertragsnr.Appearance = Appearance11
        Me.LblTMNwvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNwvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNwvertragsnr.Location = New System.Drawing.Point(17, 379)
        Me.LblTMNwvertragsnr.Name = "LblTMNwvertragsnr"
        Me.LblTMNwvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblTMNwvertragsnr.TabIndex = 1
        Me.LblTMNwvertragsnr.Text = "Werkvertrag"
        Me.LblTMNwvertragsnr.Visible = False
        '
        'TxtTMNwvertragsnr
        '
        Me.TxtTMNwvertragsnr.AutoSize = False
        Me.TxtTMNwvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTMNwvertragsnr.Location = New System.Drawing.Point(184, 379)
        Me.TxtTMNwvertragsnr.MaskInput = "nnnnnn"
        Me.TxtTMNwvertragsnr.Name = "TxtTMNwvertragsnr"
        Me.TxtTMNwvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTMNwvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtTMNwvertragsnr.TabIndex = 1
        Me.TxtTMNwvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtTMNwvertragsnr.Visible = False
        '
        'LblTMNdatum
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblTMNdatum.Appearance = Appearance12
        Me.LblTMNdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNdatum.Location = New System.Drawing.Point(9, 128)
        Me.LblTMNdatum.Name = "LblTMNdatum"
        Me.LblTMNdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblTMNdatum.TabIndex = 1
        Me.LblTMNdatum.Text = "Wiedervorlagedatum"
        '
        'TxtTMNdatum
        '
        Me.TxtTMNdatum.AutoSize = False
        Me.TxtTMNdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtTMNdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTMNdatum.Location = New System.Drawing.Point(176, 128)
        Me.TxtTMNdatum.MaskInput = "{date}"
        Me.TxtTMNdatum.Name = "TxtTMNdatum"
        Me.TxtTMNdatum.Size = New System.Drawing.Size(94, 20)
        Me.TxtTMNdatum.TabIndex = 4
        Me.TxtTMNdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtTMNdatum.Value = Nothing
        '
        'LblTMNtext
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblTMNtext.Appearance = Appearance13
        Me.LblTMNtext.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNtext.Location = New System.Drawing.Point(9, 184)
        Me.LblTMNtext.Name = "LblTMNtext"
        Me.LblTMNtext.Size = New System.Drawing.Size(160, 20)
        Me.LblTMNtext.TabIndex = 1
        Me.LblTMNtext.Text = "Notiztext"
        '
        'TxtTMNtext
        '
        Me.TxtTMNtext.AcceptsReturn = True
        Me.TxtTMNtext.AcceptsTab = True
        Me.TxtTMNtext.AlwaysInEditMode = True
        Me.TxtTMNtext.AutoSize = False
        Me.TxtTMNtext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTMNtext.Location = New System.Drawing.Point(176, 184)
        Me.TxtTMNtext.Multiline = True
        Me.TxtTMNtext.Name = "TxtTMNtext"
        Me.TxtTMNtext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTMNtext.ShowOverflowIndicator = True
        Me.TxtTMNtext.Size = New System.Drawing.Size(500, 80)
        Me.TxtTMNtext.TabIndex = 6
        '
        'LblTMNloek
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblTMNloek.Appearance = Appearance14
        Me.LblTMNloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNloek.Location = New System.Drawing.Point(219, 343)
        Me.LblTMNloek.Name = "LblTMNloek"
        Me.LblTMNloek.Size = New System.Drawing.Size(160, 20)
        Me.LblTMNloek.TabIndex = 1
        Me.LblTMNloek.Text = "Löschkennzeichen"
        Me.LblTMNloek.Visible = False
        '
        'TxtTMNloek
        '
        Me.TxtTMNloek.AutoSize = False
        Me.TxtTMNloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTMNloek.Location = New System.Drawing.Point(386, 343)
        Me.TxtTMNloek.MaxLength = 1
        Me.TxtTMNloek.Name = "TxtTMNloek"
        Me.TxtTMNloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtTMNloek.TabIndex = 1
        Me.TxtTMNloek.Visible = False
        '
        'LblTMNaeda
        '
        Me.LblTMNaeda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblTMNaeda.Appearance = Appearance15
        Me.LblTMNaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblTMNaeda.Name = "LblTMNaeda"
        Me.LblTMNaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblTMNaeda.TabIndex = 131
        Me.LblTMNaeda.Text = "am"
        '
        'LblTMNaeuser
        '
        Me.LblTMNaeuser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.LblTMNaeuser.Appearance = Appearance16
        Me.LblTMNaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblTMNaeuser.Name = "LblTMNaeuser"
        Me.LblTMNaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblTMNaeuser.TabIndex = 130
        Me.LblTMNaeuser.Text = "geändert von"
        '
        'LblTMNerda
        '
        Me.LblTMNerda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblTMNerda.Appearance = Appearance17
        Me.LblTMNerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNerda.Location = New System.Drawing.Point(240, 512)
        Me.LblTMNerda.Name = "LblTMNerda"
        Me.LblTMNerda.Size = New System.Drawing.Size(24, 16)
        Me.LblTMNerda.TabIndex = 128
        Me.LblTMNerda.Text = "am"
        '
        'LblTMNeruser
        '
        Me.LblTMNeruser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblTMNeruser.Appearance = Appearance18
        Me.LblTMNeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTMNeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTMNeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblTMNeruser.Name = "LblTMNeruser"
        Me.LblTMNeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblTMNeruser.TabIndex = 1000
        Me.LblTMNeruser.Text = "erstellt von"
        '
        'TxtTMNaeda
        '
        Me.TxtTMNaeda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.TxtTMNaeda.Appearance = Appearance19
        Me.TxtTMNaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTMNaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtTMNaeda.Name = "TxtTMNaeda"
        Me.TxtTMNaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtTMNaeda.TabIndex = 133
        Me.TxtTMNaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtTMNaeuser
        '
        Me.TxtTMNaeuser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.TxtTMNaeuser.Appearance = Appearance20
        Me.TxtTMNaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTMNaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtTMNaeuser.Name = "TxtTMNaeuser"
        Me.TxtTMNaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtTMNaeuser.TabIndex = 132
        Me.TxtTMNaeuser.Text = "Benutzer"
        '
        'TxtTMNerda
        '
        Me.TxtTMNerda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.TxtTMNerda.Appearance = Appearance21
        Me.TxtTMNerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTMNerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtTMNerda.Name = "TxtTMNerda"
        Me.TxtTMNerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtTMNerda.TabIndex = 129
        Me.TxtTMNerda.Text = "01.01.0001 00:00:00"
        '
        'TxtTMNeruser
        '
        Me.TxtTMNeruser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.TxtTMNeruser.Appearance = Appearance22
        Me.TxtTMNeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTMNeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtTMNeruser.Name = "TxtTMNeruser"
        Me.TxtTMNeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtTMNeruser.TabIndex = 128
        Me.TxtTMNeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance23.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance23
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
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
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance25.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance25
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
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
        Appearance26.Image = resources.GetObject("Appearance26.Image")
        Me.cmdExit.Appearance = Appearance26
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
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance27.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance27.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance27
        Me.TabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance28.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance28.BorderColor = System.Drawing.Color.Transparent
        Appearance28.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance29.BackColor2 = System.Drawing.SystemColors.Window
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance29.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance29.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance29
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance30.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance30
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "Wiedervorlage"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Wiedervorlage"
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
        'WIEDERVORLAGE_DTL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblTMNaeda)
        Me.Controls.Add(Me.TxtTMNaeda)
        Me.Controls.Add(Me.LblTMNaeuser)
        Me.Controls.Add(Me.TxtTMNaeuser)
        Me.Controls.Add(Me.LblTMNerda)
        Me.Controls.Add(Me.TxtTMNerda)
        Me.Controls.Add(Me.LblTMNeruser)
        Me.Controls.Add(Me.TxtTMNeruser)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Name = "WIEDERVORLAGE_DTL"
        Me.Size = New System.Drawing.Size(735, 584)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtTMNart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTMNeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTMNadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTMNmngid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkTMNerledigt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTMNprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTMNsynch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTMNsubject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTMNbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTMNid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTMNgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTMNkvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTMNwvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTMNdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTMNtext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTMNloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblTMNbenutzer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNbenutzer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblTMNid As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTMNgfnummer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTMNkvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNkvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTMNwvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNwvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTMNdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblTMNtext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNtext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblTMNloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblTMNaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTMNaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTMNerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTMNeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTMNsubject As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTMNsubject As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtTMNsynch As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTMNprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTMNprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblPJAkzdruck As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkTMNerledigt As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtTMNmngid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTMNadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTMNeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblTSTadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTMNart As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
