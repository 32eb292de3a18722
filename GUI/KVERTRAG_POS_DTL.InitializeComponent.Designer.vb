Partial Public Class KVERTRAG_POS_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KVERTRAG_POS_DTL))
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkKVPthz = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblKVPthz = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVPmwstproz = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPmwstproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKVPmmxls = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cmdMMXLS = New Infragistics.Win.Misc.UltraButton()
        Me.context_cmdMMXLS = New System.Windows.Forms.ContextMenu()
        Me.cmdMMXLS_ersetzen = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.cmdMMXLS_delete = New System.Windows.Forms.MenuItem()
        Me.chkKVPaufZA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblKVPaufZA = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkKVPmwstkz = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblKVPmwstkz = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVPvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtKVPposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVPpositionsart = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPpositionsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblKVPtext = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPtext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblKVPzahlung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPzahlung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblKVPanteilproz = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPanteilproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVPnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVPmwst = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPmwst = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVPbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVPangefordert = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPangefordert = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblKVParechnungsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVParechnungsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtKVParechnungspos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVPfaellig = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPfaellig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblKVPzahlungerwartet = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPzahlungerwartet = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblKVPdatbezahlt = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPdatbezahlt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblKVPloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblKVPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.chkKVPthz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPmmxls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKVPaufZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkKVPmwstkz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPposnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPpositionsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPtext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPzahlung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPanteilproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPmwst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPangefordert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVParechnungsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVParechnungspos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPfaellig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPzahlungerwartet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPdatbezahlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVPloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.chkKVPthz)
        Me.TabPage1.Controls.Add(Me.lblKVPthz)
        Me.TabPage1.Controls.Add(Me.lblKVPmwstproz)
        Me.TabPage1.Controls.Add(Me.TxtKVPmwstproz)
        Me.TabPage1.Controls.Add(Me.txtKVPmmxls)
        Me.TabPage1.Controls.Add(Me.cmdMMXLS)
        Me.TabPage1.Controls.Add(Me.chkKVPaufZA)
        Me.TabPage1.Controls.Add(Me.lblKVPaufZA)
        Me.TabPage1.Controls.Add(Me.ChkKVPmwstkz)
        Me.TabPage1.Controls.Add(Me.lblKVPmwstkz)
        Me.TabPage1.Controls.Add(Me.LblKVPvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtKVPvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtKVPposnr)
        Me.TabPage1.Controls.Add(Me.LblKVPpositionsart)
        Me.TabPage1.Controls.Add(Me.TxtKVPpositionsart)
        Me.TabPage1.Controls.Add(Me.LblKVPtext)
        Me.TabPage1.Controls.Add(Me.TxtKVPtext)
        Me.TabPage1.Controls.Add(Me.LblKVPzahlung)
        Me.TabPage1.Controls.Add(Me.TxtKVPzahlung)
        Me.TabPage1.Controls.Add(Me.LblKVPanteilproz)
        Me.TabPage1.Controls.Add(Me.TxtKVPanteilproz)
        Me.TabPage1.Controls.Add(Me.LblKVPnetto)
        Me.TabPage1.Controls.Add(Me.TxtKVPnetto)
        Me.TabPage1.Controls.Add(Me.LblKVPmwst)
        Me.TabPage1.Controls.Add(Me.TxtKVPmwst)
        Me.TabPage1.Controls.Add(Me.LblKVPbrutto)
        Me.TabPage1.Controls.Add(Me.TxtKVPbrutto)
        Me.TabPage1.Controls.Add(Me.LblKVPangefordert)
        Me.TabPage1.Controls.Add(Me.TxtKVPangefordert)
        Me.TabPage1.Controls.Add(Me.LblKVParechnungsnr)
        Me.TabPage1.Controls.Add(Me.TxtKVParechnungsnr)
        Me.TabPage1.Controls.Add(Me.TxtKVParechnungspos)
        Me.TabPage1.Controls.Add(Me.LblKVPfaellig)
        Me.TabPage1.Controls.Add(Me.TxtKVPfaellig)
        Me.TabPage1.Controls.Add(Me.LblKVPzahlungerwartet)
        Me.TabPage1.Controls.Add(Me.TxtKVPzahlungerwartet)
        Me.TabPage1.Controls.Add(Me.LblKVPdatbezahlt)
        Me.TabPage1.Controls.Add(Me.TxtKVPdatbezahlt)
        Me.TabPage1.Controls.Add(Me.LblKVPloek)
        Me.TabPage1.Controls.Add(Me.TxtKVPloek)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'chkKVPthz
        '
        Me.chkKVPthz.BackColor = System.Drawing.Color.Transparent
        Me.chkKVPthz.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkKVPthz.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.chkKVPthz.Location = New System.Drawing.Point(176, 260)
        Me.chkKVPthz.Name = "chkKVPthz"
        Me.chkKVPthz.Size = New System.Drawing.Size(29, 20)
        Me.chkKVPthz.TabIndex = 9
        Me.chkKVPthz.TabStop = False
        '
        'lblKVPthz
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKVPthz.Appearance = Appearance4
        Me.lblKVPthz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPthz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPthz.Location = New System.Drawing.Point(9, 260)
        Me.lblKVPthz.Name = "lblKVPthz"
        Me.lblKVPthz.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPthz.TabIndex = 108
        Me.lblKVPthz.Text = "Treuhandzahlung"
        '
        'lblKVPmwstproz
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblKVPmwstproz.Appearance = Appearance45
        Me.lblKVPmwstproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPmwstproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPmwstproz.Location = New System.Drawing.Point(150, 196)
        Me.lblKVPmwstproz.Name = "lblKVPmwstproz"
        Me.lblKVPmwstproz.Size = New System.Drawing.Size(24, 20)
        Me.lblKVPmwstproz.TabIndex = 106
        Me.lblKVPmwstproz.Text = "%"
        '
        'TxtKVPmwstproz
        '
        Me.TxtKVPmwstproz.AutoSize = False
        Me.TxtKVPmwstproz.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPmwstproz.Location = New System.Drawing.Point(103, 196)
        Me.TxtKVPmwstproz.MaskInput = "nn.nn"
        Me.TxtKVPmwstproz.Name = "TxtKVPmwstproz"
        Me.TxtKVPmwstproz.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.TxtKVPmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVPmwstproz.Size = New System.Drawing.Size(43, 20)
        Me.TxtKVPmwstproz.TabIndex = 6
        Me.TxtKVPmwstproz.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'txtKVPmmxls
        '
        Me.txtKVPmmxls.AutoSize = False
        Me.txtKVPmmxls.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPmmxls.Enabled = False
        Me.txtKVPmmxls.Location = New System.Drawing.Point(617, 251)
        Me.txtKVPmmxls.MaskInput = "nnnnnn"
        Me.txtKVPmmxls.Name = "txtKVPmmxls"
        Me.txtKVPmmxls.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVPmmxls.Size = New System.Drawing.Size(79, 20)
        Me.txtKVPmmxls.TabIndex = 105
        Me.txtKVPmmxls.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPmmxls.TabStop = False
        Me.txtKVPmmxls.Visible = False
        '
        'cmdMMXLS
        '
        Me.cmdMMXLS.AllowDrop = True
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageVAlign = CType(2, Infragistics.Win.VAlign)
        Me.cmdMMXLS.Appearance = Appearance3
        Me.cmdMMXLS.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdMMXLS.ContextMenu = Me.context_cmdMMXLS
        Me.cmdMMXLS.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cmdMMXLS.ImageSize = New System.Drawing.Size(0, 0)
        Me.cmdMMXLS.Location = New System.Drawing.Point(435, 42)
        Me.cmdMMXLS.Name = "cmdMMXLS"
        Me.cmdMMXLS.Size = New System.Drawing.Size(241, 24)
        Me.cmdMMXLS.TabIndex = 104
        Me.cmdMMXLS.TabStop = False
        Me.cmdMMXLS.Text = "Mehr-/Minderleistungen verwalten"
        Me.cmdMMXLS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdMMXLS
        '
        Me.context_cmdMMXLS.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdMMXLS_ersetzen, Me.MenuItem1, Me.cmdMMXLS_delete})
        '
        'cmdMMXLS_ersetzen
        '
        Me.cmdMMXLS_ersetzen.Index = 0
        Me.cmdMMXLS_ersetzen.Text = "Dokument neu zuordnen"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'cmdMMXLS_delete
        '
        Me.cmdMMXLS_delete.Index = 2
        Me.cmdMMXLS_delete.Text = "Dokument löschen"
        '
        'chkKVPaufZA
        '
        Me.chkKVPaufZA.BackColor = System.Drawing.Color.Transparent
        Me.chkKVPaufZA.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkKVPaufZA.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.chkKVPaufZA.Location = New System.Drawing.Point(176, 294)
        Me.chkKVPaufZA.Name = "chkKVPaufZA"
        Me.chkKVPaufZA.Size = New System.Drawing.Size(29, 20)
        Me.chkKVPaufZA.TabIndex = 10
        Me.chkKVPaufZA.TabStop = False
        '
        'lblKVPaufZA
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblKVPaufZA.Appearance = Appearance13
        Me.lblKVPaufZA.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPaufZA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPaufZA.Location = New System.Drawing.Point(9, 288)
        Me.lblKVPaufZA.Name = "lblKVPaufZA"
        Me.lblKVPaufZA.Size = New System.Drawing.Size(160, 32)
        Me.lblKVPaufZA.TabIndex = 12
        Me.lblKVPaufZA.Text = "In Zahlungsanforderung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "berücksichtigen ?"
        '
        'ChkKVPmwstkz
        '
        Me.ChkKVPmwstkz.BackColor = System.Drawing.Color.Transparent
        Me.ChkKVPmwstkz.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkKVPmwstkz.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.ChkKVPmwstkz.Location = New System.Drawing.Point(615, 201)
        Me.ChkKVPmwstkz.Name = "ChkKVPmwstkz"
        Me.ChkKVPmwstkz.Size = New System.Drawing.Size(29, 20)
        Me.ChkKVPmwstkz.TabIndex = 5
        Me.ChkKVPmwstkz.TabStop = False
        Me.ChkKVPmwstkz.Visible = False
        '
        'lblKVPmwstkz
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblKVPmwstkz.Appearance = Appearance14
        Me.lblKVPmwstkz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPmwstkz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPmwstkz.Location = New System.Drawing.Point(448, 201)
        Me.lblKVPmwstkz.Name = "lblKVPmwstkz"
        Me.lblKVPmwstkz.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPmwstkz.TabIndex = 2
        Me.lblKVPmwstkz.Text = "Mwst-pflichtig"
        Me.lblKVPmwstkz.Visible = False
        '
        'LblKVPvertragsnr
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblKVPvertragsnr.Appearance = Appearance15
        Me.LblKVPvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPvertragsnr.Location = New System.Drawing.Point(9, 16)
        Me.LblKVPvertragsnr.Name = "LblKVPvertragsnr"
        Me.LblKVPvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPvertragsnr.TabIndex = 1
        Me.LblKVPvertragsnr.Text = "Vertragsnummer / Pos."
        '
        'TxtKVPvertragsnr
        '
        Me.TxtKVPvertragsnr.AutoSize = False
        Me.TxtKVPvertragsnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtKVPvertragsnr.MaskInput = "nnnnnn"
        Me.TxtKVPvertragsnr.Name = "TxtKVPvertragsnr"
        Me.TxtKVPvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVPvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtKVPvertragsnr.TabIndex = 0
        Me.TxtKVPvertragsnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'TxtKVPposnr
        '
        Me.TxtKVPposnr.AutoSize = False
        Me.TxtKVPposnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPposnr.Location = New System.Drawing.Point(248, 16)
        Me.TxtKVPposnr.MaskInput = "-nnnn"
        Me.TxtKVPposnr.Name = "TxtKVPposnr"
        Me.TxtKVPposnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVPposnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtKVPposnr.TabIndex = 1
        Me.TxtKVPposnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblKVPpositionsart
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.LblKVPpositionsart.Appearance = Appearance16
        Me.LblKVPpositionsart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPpositionsart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPpositionsart.Location = New System.Drawing.Point(9, 44)
        Me.LblKVPpositionsart.Name = "LblKVPpositionsart"
        Me.LblKVPpositionsart.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPpositionsart.TabIndex = 1
        Me.LblKVPpositionsart.Text = "Positionsart"
        '
        'TxtKVPpositionsart
        '
        Me.TxtKVPpositionsart.AutoSize = False
        Me.TxtKVPpositionsart.DisplayMember = "CodeText"
        Me.TxtKVPpositionsart.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPpositionsart.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.TxtKVPpositionsart.LimitToList = True
        Me.TxtKVPpositionsart.Location = New System.Drawing.Point(176, 44)
        Me.TxtKVPpositionsart.MaxLength = 3
        Me.TxtKVPpositionsart.Name = "TxtKVPpositionsart"
        Me.TxtKVPpositionsart.Size = New System.Drawing.Size(175, 20)
        Me.TxtKVPpositionsart.TabIndex = 1
        Me.TxtKVPpositionsart.ValueMember = "Code"
        '
        'LblKVPtext
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblKVPtext.Appearance = Appearance17
        Me.LblKVPtext.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPtext.Location = New System.Drawing.Point(9, 72)
        Me.LblKVPtext.Name = "LblKVPtext"
        Me.LblKVPtext.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPtext.TabIndex = 1
        Me.LblKVPtext.Text = "Bezeichnung"
        '
        'TxtKVPtext
        '
        Me.TxtKVPtext.AcceptsReturn = True
        Me.TxtKVPtext.AcceptsTab = True
        Me.TxtKVPtext.AlwaysInEditMode = True
        Me.TxtKVPtext.AutoSize = False
        Me.TxtKVPtext.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPtext.Location = New System.Drawing.Point(176, 72)
        Me.TxtKVPtext.Multiline = True
        Me.TxtKVPtext.Name = "TxtKVPtext"
        Me.TxtKVPtext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtKVPtext.ShowOverflowIndicator = True
        Me.TxtKVPtext.Size = New System.Drawing.Size(500, 60)
        Me.TxtKVPtext.TabIndex = 2
        '
        'LblKVPzahlung
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblKVPzahlung.Appearance = Appearance18
        Me.LblKVPzahlung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPzahlung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPzahlung.Location = New System.Drawing.Point(9, 140)
        Me.LblKVPzahlung.Name = "LblKVPzahlung"
        Me.LblKVPzahlung.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPzahlung.TabIndex = 1
        Me.LblKVPzahlung.Text = "Zahlungstermin"
        '
        'TxtKVPzahlung
        '
        Me.TxtKVPzahlung.AutoSize = False
        Me.TxtKVPzahlung.DisplayMember = "CodeText"
        Me.TxtKVPzahlung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPzahlung.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.TxtKVPzahlung.LimitToList = True
        Me.TxtKVPzahlung.Location = New System.Drawing.Point(176, 140)
        Me.TxtKVPzahlung.MaxLength = 3
        Me.TxtKVPzahlung.Name = "TxtKVPzahlung"
        Me.TxtKVPzahlung.Size = New System.Drawing.Size(350, 20)
        Me.TxtKVPzahlung.TabIndex = 3
        Me.TxtKVPzahlung.ValueMember = "Code"
        '
        'LblKVPanteilproz
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.LblKVPanteilproz.Appearance = Appearance19
        Me.LblKVPanteilproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPanteilproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPanteilproz.Location = New System.Drawing.Point(556, 141)
        Me.LblKVPanteilproz.Name = "LblKVPanteilproz"
        Me.LblKVPanteilproz.Size = New System.Drawing.Size(61, 20)
        Me.LblKVPanteilproz.TabIndex = 1
        Me.LblKVPanteilproz.Text = "%-Anteil"
        '
        'TxtKVPanteilproz
        '
        Me.TxtKVPanteilproz.AutoSize = False
        Me.TxtKVPanteilproz.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPanteilproz.Location = New System.Drawing.Point(626, 140)
        Me.TxtKVPanteilproz.MaskInput = "nnn.nn"
        Me.TxtKVPanteilproz.Name = "TxtKVPanteilproz"
        Me.TxtKVPanteilproz.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.TxtKVPanteilproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVPanteilproz.Size = New System.Drawing.Size(50, 20)
        Me.TxtKVPanteilproz.TabIndex = 4
        Me.TxtKVPanteilproz.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblKVPnetto
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblKVPnetto.Appearance = Appearance20
        Me.LblKVPnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPnetto.Location = New System.Drawing.Point(9, 168)
        Me.LblKVPnetto.Name = "LblKVPnetto"
        Me.LblKVPnetto.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPnetto.TabIndex = 1
        Me.LblKVPnetto.Text = "Nettobetrag"
        '
        'TxtKVPnetto
        '
        Me.TxtKVPnetto.AutoSize = False
        Me.TxtKVPnetto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPnetto.Location = New System.Drawing.Point(176, 168)
        Me.TxtKVPnetto.MaskInput = "-nn,nnn,nnn.nn"
        Me.TxtKVPnetto.Name = "TxtKVPnetto"
        Me.TxtKVPnetto.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.TxtKVPnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVPnetto.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVPnetto.TabIndex = 5
        Me.TxtKVPnetto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblKVPmwst
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblKVPmwst.Appearance = Appearance21
        Me.LblKVPmwst.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPmwst.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPmwst.Location = New System.Drawing.Point(9, 196)
        Me.LblKVPmwst.Name = "LblKVPmwst"
        Me.LblKVPmwst.Size = New System.Drawing.Size(47, 20)
        Me.LblKVPmwst.TabIndex = 1
        Me.LblKVPmwst.Text = "MwSt"
        '
        'TxtKVPmwst
        '
        Me.TxtKVPmwst.AutoSize = False
        Me.TxtKVPmwst.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPmwst.Location = New System.Drawing.Point(176, 196)
        Me.TxtKVPmwst.MaskInput = "-nn,nnn,nnn.nn"
        Me.TxtKVPmwst.Name = "TxtKVPmwst"
        Me.TxtKVPmwst.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.TxtKVPmwst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVPmwst.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVPmwst.TabIndex = 7
        Me.TxtKVPmwst.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblKVPbrutto
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.LblKVPbrutto.Appearance = Appearance46
        Me.LblKVPbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPbrutto.Location = New System.Drawing.Point(9, 224)
        Me.LblKVPbrutto.Name = "LblKVPbrutto"
        Me.LblKVPbrutto.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPbrutto.TabIndex = 1
        Me.LblKVPbrutto.Text = "Bruttobetrag"
        '
        'TxtKVPbrutto
        '
        Me.TxtKVPbrutto.AutoSize = False
        Me.TxtKVPbrutto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPbrutto.Location = New System.Drawing.Point(176, 224)
        Me.TxtKVPbrutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.TxtKVPbrutto.Name = "TxtKVPbrutto"
        Me.TxtKVPbrutto.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.TxtKVPbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVPbrutto.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVPbrutto.TabIndex = 8
        Me.TxtKVPbrutto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblKVPangefordert
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.LblKVPangefordert.Appearance = Appearance47
        Me.LblKVPangefordert.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPangefordert.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPangefordert.Location = New System.Drawing.Point(9, 343)
        Me.LblKVPangefordert.Name = "LblKVPangefordert"
        Me.LblKVPangefordert.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPangefordert.TabIndex = 1
        Me.LblKVPangefordert.Text = "Datum angefordert"
        '
        'TxtKVPangefordert
        '
        Me.TxtKVPangefordert.AutoSize = False
        Me.TxtKVPangefordert.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtKVPangefordert.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPangefordert.DropDownButtonDisplayStyle = CType(0, Infragistics.Win.ButtonDisplayStyle)
        Me.TxtKVPangefordert.Enabled = False
        Me.TxtKVPangefordert.Location = New System.Drawing.Point(176, 343)
        Me.TxtKVPangefordert.MaskInput = "{date}"
        Me.TxtKVPangefordert.Name = "TxtKVPangefordert"
        Me.TxtKVPangefordert.Size = New System.Drawing.Size(85, 20)
        Me.TxtKVPangefordert.TabIndex = 11
        Me.TxtKVPangefordert.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtKVPangefordert.TabStop = False
        Me.TxtKVPangefordert.Value = Nothing
        '
        'LblKVParechnungsnr
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.LblKVParechnungsnr.Appearance = Appearance48
        Me.LblKVParechnungsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVParechnungsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVParechnungsnr.Location = New System.Drawing.Point(9, 371)
        Me.LblKVParechnungsnr.Name = "LblKVParechnungsnr"
        Me.LblKVParechnungsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVParechnungsnr.TabIndex = 1
        Me.LblKVParechnungsnr.Text = "Rechnung / Pos."
        '
        'TxtKVParechnungsnr
        '
        Me.TxtKVParechnungsnr.AutoSize = False
        Me.TxtKVParechnungsnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVParechnungsnr.Enabled = False
        Me.TxtKVParechnungsnr.Location = New System.Drawing.Point(176, 371)
        Me.TxtKVParechnungsnr.MaskInput = "nnnnnn"
        Me.TxtKVParechnungsnr.Name = "TxtKVParechnungsnr"
        Me.TxtKVParechnungsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVParechnungsnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtKVParechnungsnr.TabIndex = 12
        Me.TxtKVParechnungsnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtKVParechnungsnr.TabStop = False
        '
        'TxtKVParechnungspos
        '
        Me.TxtKVParechnungspos.AutoSize = False
        Me.TxtKVParechnungspos.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVParechnungspos.Enabled = False
        Me.TxtKVParechnungspos.Location = New System.Drawing.Point(248, 371)
        Me.TxtKVParechnungspos.MaskInput = "nnnnnn"
        Me.TxtKVParechnungspos.Name = "TxtKVParechnungspos"
        Me.TxtKVParechnungspos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVParechnungspos.Size = New System.Drawing.Size(52, 20)
        Me.TxtKVParechnungspos.TabIndex = 13
        Me.TxtKVParechnungspos.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtKVParechnungspos.TabStop = False
        '
        'LblKVPfaellig
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.LblKVPfaellig.Appearance = Appearance49
        Me.LblKVPfaellig.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPfaellig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPfaellig.Location = New System.Drawing.Point(513, 280)
        Me.LblKVPfaellig.Name = "LblKVPfaellig"
        Me.LblKVPfaellig.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPfaellig.TabIndex = 1
        Me.LblKVPfaellig.Text = "Fälligkeitsdatum"
        Me.LblKVPfaellig.Visible = False
        '
        'TxtKVPfaellig
        '
        Me.TxtKVPfaellig.AutoSize = False
        Me.TxtKVPfaellig.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtKVPfaellig.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPfaellig.DropDownButtonDisplayStyle = CType(0, Infragistics.Win.ButtonDisplayStyle)
        Me.TxtKVPfaellig.Enabled = False
        Me.TxtKVPfaellig.Location = New System.Drawing.Point(680, 280)
        Me.TxtKVPfaellig.MaskInput = "{date}"
        Me.TxtKVPfaellig.Name = "TxtKVPfaellig"
        Me.TxtKVPfaellig.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVPfaellig.TabIndex = 1
        Me.TxtKVPfaellig.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtKVPfaellig.Value = Nothing
        Me.TxtKVPfaellig.Visible = False
        '
        'LblKVPzahlungerwartet
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.LblKVPzahlungerwartet.Appearance = Appearance50
        Me.LblKVPzahlungerwartet.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPzahlungerwartet.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPzahlungerwartet.Location = New System.Drawing.Point(513, 308)
        Me.LblKVPzahlungerwartet.Name = "LblKVPzahlungerwartet"
        Me.LblKVPzahlungerwartet.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPzahlungerwartet.TabIndex = 1
        Me.LblKVPzahlungerwartet.Text = "Eingang erwartet "
        Me.LblKVPzahlungerwartet.Visible = False
        '
        'TxtKVPzahlungerwartet
        '
        Me.TxtKVPzahlungerwartet.AutoSize = False
        Me.TxtKVPzahlungerwartet.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtKVPzahlungerwartet.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPzahlungerwartet.DropDownButtonDisplayStyle = CType(0, Infragistics.Win.ButtonDisplayStyle)
        Me.TxtKVPzahlungerwartet.Enabled = False
        Me.TxtKVPzahlungerwartet.Location = New System.Drawing.Point(680, 308)
        Me.TxtKVPzahlungerwartet.MaskInput = "{date}"
        Me.TxtKVPzahlungerwartet.Name = "TxtKVPzahlungerwartet"
        Me.TxtKVPzahlungerwartet.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVPzahlungerwartet.TabIndex = 1
        Me.TxtKVPzahlungerwartet.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtKVPzahlungerwartet.Value = Nothing
        Me.TxtKVPzahlungerwartet.Visible = False
        '
        'LblKVPdatbezahlt
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.LblKVPdatbezahlt.Appearance = Appearance51
        Me.LblKVPdatbezahlt.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPdatbezahlt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPdatbezahlt.Location = New System.Drawing.Point(513, 336)
        Me.LblKVPdatbezahlt.Name = "LblKVPdatbezahlt"
        Me.LblKVPdatbezahlt.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPdatbezahlt.TabIndex = 1
        Me.LblKVPdatbezahlt.Text = "Datum bezahlt"
        Me.LblKVPdatbezahlt.Visible = False
        '
        'TxtKVPdatbezahlt
        '
        Me.TxtKVPdatbezahlt.AutoSize = False
        Me.TxtKVPdatbezahlt.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtKVPdatbezahlt.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPdatbezahlt.DropDownButtonDisplayStyle = CType(0, Infragistics.Win.ButtonDisplayStyle)
        Me.TxtKVPdatbezahlt.Enabled = False
        Me.TxtKVPdatbezahlt.Location = New System.Drawing.Point(680, 336)
        Me.TxtKVPdatbezahlt.MaskInput = "{date}"
        Me.TxtKVPdatbezahlt.Name = "TxtKVPdatbezahlt"
        Me.TxtKVPdatbezahlt.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVPdatbezahlt.TabIndex = 1
        Me.TxtKVPdatbezahlt.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtKVPdatbezahlt.Value = Nothing
        Me.TxtKVPdatbezahlt.Visible = False
        '
        'LblKVPloek
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.LblKVPloek.Appearance = Appearance52
        Me.LblKVPloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPloek.Location = New System.Drawing.Point(510, 365)
        Me.LblKVPloek.Name = "LblKVPloek"
        Me.LblKVPloek.Size = New System.Drawing.Size(160, 20)
        Me.LblKVPloek.TabIndex = 1
        Me.LblKVPloek.Text = "Löschkennzeichen"
        Me.LblKVPloek.Visible = False
        '
        'TxtKVPloek
        '
        Me.TxtKVPloek.AutoSize = False
        Me.TxtKVPloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVPloek.Location = New System.Drawing.Point(686, 365)
        Me.TxtKVPloek.MaxLength = 1
        Me.TxtKVPloek.Name = "TxtKVPloek"
        Me.TxtKVPloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtKVPloek.TabIndex = 1
        Me.TxtKVPloek.Visible = False
        '
        'LblKVPaeda
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblKVPaeda.Appearance = Appearance22
        Me.LblKVPaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblKVPaeda.Name = "LblKVPaeda"
        Me.LblKVPaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblKVPaeda.TabIndex = 131
        Me.LblKVPaeda.Text = "am"
        '
        'LblKVPaeuser
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblKVPaeuser.Appearance = Appearance23
        Me.LblKVPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblKVPaeuser.Name = "LblKVPaeuser"
        Me.LblKVPaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblKVPaeuser.TabIndex = 130
        Me.LblKVPaeuser.Text = "geändert von"
        '
        'LblKVPerda
        '
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblKVPerda.Appearance = Appearance24
        Me.LblKVPerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPerda.Location = New System.Drawing.Point(240, 512)
        Me.LblKVPerda.Name = "LblKVPerda"
        Me.LblKVPerda.Size = New System.Drawing.Size(24, 16)
        Me.LblKVPerda.TabIndex = 128
        Me.LblKVPerda.Text = "am"
        '
        'LblKVPeruser
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.LblKVPeruser.Appearance = Appearance25
        Me.LblKVPeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVPeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblKVPeruser.Name = "LblKVPeruser"
        Me.LblKVPeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblKVPeruser.TabIndex = 1000
        Me.LblKVPeruser.Text = "erstellt von"
        '
        'TxtKVPaeda
        '
        Appearance36.ForeColor = System.Drawing.Color.Gray
        Appearance36.TextVAlignAsString = "Middle"
        Me.TxtKVPaeda.Appearance = Appearance36
        Me.TxtKVPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKVPaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtKVPaeda.Name = "TxtKVPaeda"
        Me.TxtKVPaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtKVPaeda.TabIndex = 133
        Me.TxtKVPaeda.Text = "01.01.0001 00:00:00"
        '
        'txtKVPaeuser
        '
        Appearance37.ForeColor = System.Drawing.Color.Gray
        Appearance37.TextVAlignAsString = "Middle"
        Me.txtKVPaeuser.Appearance = Appearance37
        Me.txtKVPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVPaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtKVPaeuser.Name = "txtKVPaeuser"
        Me.txtKVPaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtKVPaeuser.TabIndex = 132
        Me.txtKVPaeuser.Text = "Benutzer"
        '
        'TxtKVPerda
        '
        Appearance38.ForeColor = System.Drawing.Color.Gray
        Appearance38.TextVAlignAsString = "Middle"
        Me.TxtKVPerda.Appearance = Appearance38
        Me.TxtKVPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKVPerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtKVPerda.Name = "TxtKVPerda"
        Me.TxtKVPerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtKVPerda.TabIndex = 129
        Me.TxtKVPerda.Text = "01.01.0001 00:00:00"
        '
        'TxtKVPeruser
        '
        Appearance39.ForeColor = System.Drawing.Color.Gray
        Appearance39.TextVAlignAsString = "Middle"
        Me.TxtKVPeruser.Appearance = Appearance39
        Me.TxtKVPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKVPeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtKVPeruser.Name = "TxtKVPeruser"
        Me.TxtKVPeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtKVPeruser.TabIndex = 128
        Me.TxtKVPeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance29.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance29.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance29
        Me.grpHeader.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 66)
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
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance30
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
        Appearance33.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance33.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance33.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance33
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
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.cmdExit.Appearance = Appearance31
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
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Me.cmdOK.Appearance = Appearance32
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
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance40.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance40.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance41.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance41.BorderColor = System.Drawing.Color.Transparent
        Appearance41.FontData.BoldAsString = "False"
        Appearance41.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance42.BackColor2 = System.Drawing.SystemColors.Window
        Appearance42.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance42.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance42.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance42
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance43.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance43
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 0
        UltraTab2.TabPage = Me.TabPage1
        UltraTab2.Text = "Kaufvertrag-Position"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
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
        'KVERTRAG_POS_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblKVPaeda)
        Me.Controls.Add(Me.TxtKVPaeda)
        Me.Controls.Add(Me.LblKVPaeuser)
        Me.Controls.Add(Me.txtKVPaeuser)
        Me.Controls.Add(Me.LblKVPerda)
        Me.Controls.Add(Me.TxtKVPerda)
        Me.Controls.Add(Me.LblKVPeruser)
        Me.Controls.Add(Me.TxtKVPeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "KVERTRAG_POS_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.chkKVPthz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPmwstproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPmmxls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKVPaufZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkKVPmwstkz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPposnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPpositionsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPtext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPzahlung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPanteilproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPmwst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPangefordert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVParechnungsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVParechnungspos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPfaellig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPzahlungerwartet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPdatbezahlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVPloek, System.ComponentModel.ISupportInitialize).EndInit()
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
