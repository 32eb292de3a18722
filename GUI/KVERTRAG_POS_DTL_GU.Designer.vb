<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KVERTRAG_POS_DTL_GU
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KVERTRAG_POS_DTL_GU))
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
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPjahr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKVPmmxls = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cmdMMXLS = New Infragistics.Win.Misc.UltraButton()
        Me.context_cmdMMXLS = New System.Windows.Forms.ContextMenu()
        Me.cmdMMXLS_ersetzen = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.cmdMMXLS_delete = New System.Windows.Forms.MenuItem()
        Me.txtKVPmeh = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPpreis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPmenge = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ChkKVPmwstkz = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblKVPmwstkz = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVPvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKVPposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVPpositionsart = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPpositionsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVPtext = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPtext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKVPzahlung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPzahlung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVPanteilproz = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPanteilproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVPnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVPmwst = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPmwst = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVPbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVPangefordert = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPangefordert = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVParechnungsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVParechnungsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKVParechnungspos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVPfaellig = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPfaellig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVPzahlungerwartet = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPzahlungerwartet = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVPdatbezahlt = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPdatbezahlt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVPloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKVPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtKVPjahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPmmxls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPmeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPpreis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPmenge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkKVPmwstkz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPposnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPpositionsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPtext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPzahlung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPanteilproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPmwst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPangefordert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVParechnungsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVParechnungspos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPfaellig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPzahlungerwartet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPdatbezahlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVPloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.txtKVPjahr)
        Me.TabPage1.Controls.Add(Me.txtKVPmmxls)
        Me.TabPage1.Controls.Add(Me.cmdMMXLS)
        Me.TabPage1.Controls.Add(Me.txtKVPmeh)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtKVPpreis)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtKVPmenge)
        Me.TabPage1.Controls.Add(Me.ChkKVPmwstkz)
        Me.TabPage1.Controls.Add(Me.lblKVPmwstkz)
        Me.TabPage1.Controls.Add(Me.lblKVPvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtKVPvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtKVPposnr)
        Me.TabPage1.Controls.Add(Me.lblKVPpositionsart)
        Me.TabPage1.Controls.Add(Me.txtKVPpositionsart)
        Me.TabPage1.Controls.Add(Me.lblKVPtext)
        Me.TabPage1.Controls.Add(Me.txtKVPtext)
        Me.TabPage1.Controls.Add(Me.lblKVPzahlung)
        Me.TabPage1.Controls.Add(Me.txtKVPzahlung)
        Me.TabPage1.Controls.Add(Me.lblKVPanteilproz)
        Me.TabPage1.Controls.Add(Me.txtKVPanteilproz)
        Me.TabPage1.Controls.Add(Me.lblKVPnetto)
        Me.TabPage1.Controls.Add(Me.txtKVPnetto)
        Me.TabPage1.Controls.Add(Me.lblKVPmwst)
        Me.TabPage1.Controls.Add(Me.txtKVPmwst)
        Me.TabPage1.Controls.Add(Me.lblKVPbrutto)
        Me.TabPage1.Controls.Add(Me.txtKVPbrutto)
        Me.TabPage1.Controls.Add(Me.lblKVPangefordert)
        Me.TabPage1.Controls.Add(Me.txtKVPangefordert)
        Me.TabPage1.Controls.Add(Me.lblKVParechnungsnr)
        Me.TabPage1.Controls.Add(Me.txtKVParechnungsnr)
        Me.TabPage1.Controls.Add(Me.txtKVParechnungspos)
        Me.TabPage1.Controls.Add(Me.lblKVPfaellig)
        Me.TabPage1.Controls.Add(Me.txtKVPfaellig)
        Me.TabPage1.Controls.Add(Me.lblKVPzahlungerwartet)
        Me.TabPage1.Controls.Add(Me.txtKVPzahlungerwartet)
        Me.TabPage1.Controls.Add(Me.lblKVPdatbezahlt)
        Me.TabPage1.Controls.Add(Me.txtKVPdatbezahlt)
        Me.TabPage1.Controls.Add(Me.lblKVPloek)
        Me.TabPage1.Controls.Add(Me.txtKVPloek)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel3
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 239)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 108
        Me.UltraLabel3.Text = "Eingang erwartet "
        Me.UltraLabel3.Visible = False
        '
        'txtKVPjahr
        '
        Me.txtKVPjahr.AutoSize = False
        Me.txtKVPjahr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPjahr.Location = New System.Drawing.Point(176, 239)
        Me.txtKVPjahr.MaskInput = "nnnnnn"
        Me.txtKVPjahr.Name = "txtKVPjahr"
        Me.txtKVPjahr.PromptChar = " "c
        Me.txtKVPjahr.Size = New System.Drawing.Size(52, 20)
        Me.txtKVPjahr.TabIndex = 10
        Me.txtKVPjahr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPjahr.Visible = False
        '
        'txtKVPmmxls
        '
        Me.txtKVPmmxls.AutoSize = False
        Me.txtKVPmmxls.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPmmxls.Enabled = False
        Me.txtKVPmmxls.Location = New System.Drawing.Point(78, 364)
        Me.txtKVPmmxls.MaskInput = "nnnnnn"
        Me.txtKVPmmxls.Name = "txtKVPmmxls"
        Me.txtKVPmmxls.PromptChar = " "c
        Me.txtKVPmmxls.Size = New System.Drawing.Size(79, 20)
        Me.txtKVPmmxls.TabIndex = 106
        Me.txtKVPmmxls.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPmmxls.TabStop = False
        Me.txtKVPmmxls.Visible = False
        '
        'cmdMMXLS
        '
        Me.cmdMMXLS.AllowDrop = True
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdMMXLS.Appearance = Appearance2
        Me.cmdMMXLS.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdMMXLS.ContextMenu = Me.context_cmdMMXLS
        Me.cmdMMXLS.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cmdMMXLS.ImageSize = New System.Drawing.Size(0, 0)
        Me.cmdMMXLS.Location = New System.Drawing.Point(435, 42)
        Me.cmdMMXLS.Name = "cmdMMXLS"
        Me.cmdMMXLS.Size = New System.Drawing.Size(241, 24)
        Me.cmdMMXLS.TabIndex = 105
        Me.cmdMMXLS.TabStop = False
        Me.cmdMMXLS.Text = "Mehr-/Minderleistungen verwalten"
        Me.cmdMMXLS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdMMXLS.Visible = False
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
        'txtKVPmeh
        '
        Me.txtKVPmeh.AutoSize = False
        Me.txtKVPmeh.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKVPmeh.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPmeh.Location = New System.Drawing.Point(615, 167)
        Me.txtKVPmeh.MaxLength = 3
        Me.txtKVPmeh.Name = "txtKVPmeh"
        Me.txtKVPmeh.Size = New System.Drawing.Size(40, 20)
        Me.txtKVPmeh.TabIndex = 6
        Me.txtKVPmeh.Visible = False
        '
        'UltraLabel2
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(343, 195)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 14
        Me.UltraLabel2.Text = "Preis"
        Me.UltraLabel2.Visible = False
        '
        'txtKVPpreis
        '
        Me.txtKVPpreis.AutoSize = False
        Me.txtKVPpreis.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPpreis.Location = New System.Drawing.Point(510, 195)
        Me.txtKVPpreis.MaskInput = "-n,nnn,nnn.nn"
        Me.txtKVPpreis.Name = "txtKVPpreis"
        Me.txtKVPpreis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVPpreis.PromptChar = " "c
        Me.txtKVPpreis.Size = New System.Drawing.Size(95, 20)
        Me.txtKVPpreis.TabIndex = 7
        Me.txtKVPpreis.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPpreis.Visible = False
        '
        'UltraLabel1
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(343, 167)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 12
        Me.UltraLabel1.Text = "Menge / Einheit"
        Me.UltraLabel1.Visible = False
        '
        'txtKVPmenge
        '
        Me.txtKVPmenge.AutoSize = False
        Me.txtKVPmenge.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPmenge.Location = New System.Drawing.Point(510, 167)
        Me.txtKVPmenge.MaskInput = "-n,nnn,nnn.nn"
        Me.txtKVPmenge.Name = "txtKVPmenge"
        Me.txtKVPmenge.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVPmenge.PromptChar = " "c
        Me.txtKVPmenge.Size = New System.Drawing.Size(95, 20)
        Me.txtKVPmenge.TabIndex = 5
        Me.txtKVPmenge.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPmenge.Visible = False
        '
        'ChkKVPmwstkz
        '
        Me.ChkKVPmwstkz.BackColor = System.Drawing.Color.Transparent
        Me.ChkKVPmwstkz.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkKVPmwstkz.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.ChkKVPmwstkz.Location = New System.Drawing.Point(682, 250)
        Me.ChkKVPmwstkz.Name = "ChkKVPmwstkz"
        Me.ChkKVPmwstkz.Size = New System.Drawing.Size(29, 20)
        Me.ChkKVPmwstkz.TabIndex = 5
        Me.ChkKVPmwstkz.TabStop = False
        Me.ChkKVPmwstkz.Visible = False
        '
        'lblKVPmwstkz
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblKVPmwstkz.Appearance = Appearance5
        Me.lblKVPmwstkz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPmwstkz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPmwstkz.Location = New System.Drawing.Point(515, 250)
        Me.lblKVPmwstkz.Name = "lblKVPmwstkz"
        Me.lblKVPmwstkz.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPmwstkz.TabIndex = 2
        Me.lblKVPmwstkz.Text = "Mwst-pflichtig"
        Me.lblKVPmwstkz.Visible = False
        '
        'lblKVPvertragsnr
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblKVPvertragsnr.Appearance = Appearance6
        Me.lblKVPvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPvertragsnr.Location = New System.Drawing.Point(9, 16)
        Me.lblKVPvertragsnr.Name = "lblKVPvertragsnr"
        Me.lblKVPvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPvertragsnr.TabIndex = 1
        Me.lblKVPvertragsnr.Text = "Auftragsnummer / Pos."
        '
        'txtKVPvertragsnr
        '
        Me.txtKVPvertragsnr.AutoSize = False
        Me.txtKVPvertragsnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.txtKVPvertragsnr.MaskInput = "nnnnnn"
        Me.txtKVPvertragsnr.Name = "txtKVPvertragsnr"
        Me.txtKVPvertragsnr.PromptChar = " "c
        Me.txtKVPvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtKVPvertragsnr.TabIndex = 1
        Me.txtKVPvertragsnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'txtKVPposnr
        '
        Me.txtKVPposnr.AutoSize = False
        Me.txtKVPposnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPposnr.Location = New System.Drawing.Point(248, 16)
        Me.txtKVPposnr.MaskInput = "nnnnnn"
        Me.txtKVPposnr.Name = "txtKVPposnr"
        Me.txtKVPposnr.PromptChar = " "c
        Me.txtKVPposnr.Size = New System.Drawing.Size(52, 20)
        Me.txtKVPposnr.TabIndex = 2
        Me.txtKVPposnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPposnr.TabStop = False
        '
        'lblKVPpositionsart
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKVPpositionsart.Appearance = Appearance7
        Me.lblKVPpositionsart.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPpositionsart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPpositionsart.Location = New System.Drawing.Point(8, 44)
        Me.lblKVPpositionsart.Name = "lblKVPpositionsart"
        Me.lblKVPpositionsart.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPpositionsart.TabIndex = 1
        Me.lblKVPpositionsart.Text = "Positionsart"
        '
        'txtKVPpositionsart
        '
        Me.txtKVPpositionsart.AutoSize = False
        Me.txtKVPpositionsart.DisplayMember = "CodeText"
        Me.txtKVPpositionsart.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPpositionsart.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtKVPpositionsart.LimitToList = True
        Me.txtKVPpositionsart.Location = New System.Drawing.Point(176, 44)
        Me.txtKVPpositionsart.MaxLength = 3
        Me.txtKVPpositionsart.Name = "txtKVPpositionsart"
        Me.txtKVPpositionsart.Size = New System.Drawing.Size(175, 20)
        Me.txtKVPpositionsart.TabIndex = 3
        Me.txtKVPpositionsart.ValueMember = "Code"
        '
        'lblKVPtext
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblKVPtext.Appearance = Appearance8
        Me.lblKVPtext.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPtext.Location = New System.Drawing.Point(9, 72)
        Me.lblKVPtext.Name = "lblKVPtext"
        Me.lblKVPtext.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPtext.TabIndex = 1
        Me.lblKVPtext.Text = "Bezeichnung"
        '
        'txtKVPtext
        '
        Me.txtKVPtext.AcceptsReturn = True
        Me.txtKVPtext.AcceptsTab = True
        Me.txtKVPtext.AlwaysInEditMode = True
        Me.txtKVPtext.AutoSize = False
        Me.txtKVPtext.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPtext.Location = New System.Drawing.Point(176, 72)
        Me.txtKVPtext.Multiline = True
        Me.txtKVPtext.Name = "txtKVPtext"
        Me.txtKVPtext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVPtext.ShowOverflowIndicator = True
        Me.txtKVPtext.Size = New System.Drawing.Size(500, 60)
        Me.txtKVPtext.TabIndex = 4
        '
        'lblKVPzahlung
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblKVPzahlung.Appearance = Appearance9
        Me.lblKVPzahlung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPzahlung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPzahlung.Location = New System.Drawing.Point(511, 178)
        Me.lblKVPzahlung.Name = "lblKVPzahlung"
        Me.lblKVPzahlung.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPzahlung.TabIndex = 1
        Me.lblKVPzahlung.Text = "Zahlungstermin"
        Me.lblKVPzahlung.Visible = False
        '
        'txtKVPzahlung
        '
        Me.txtKVPzahlung.AutoSize = False
        Me.txtKVPzahlung.DisplayMember = "CodeText"
        Me.txtKVPzahlung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPzahlung.LimitToList = True
        Me.txtKVPzahlung.Location = New System.Drawing.Point(678, 178)
        Me.txtKVPzahlung.MaxLength = 3
        Me.txtKVPzahlung.Name = "txtKVPzahlung"
        Me.txtKVPzahlung.Size = New System.Drawing.Size(350, 20)
        Me.txtKVPzahlung.TabIndex = 3
        Me.txtKVPzahlung.ValueMember = "Code"
        Me.txtKVPzahlung.Visible = False
        '
        'lblKVPanteilproz
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblKVPanteilproz.Appearance = Appearance10
        Me.lblKVPanteilproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPanteilproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPanteilproz.Location = New System.Drawing.Point(515, 230)
        Me.lblKVPanteilproz.Name = "lblKVPanteilproz"
        Me.lblKVPanteilproz.Size = New System.Drawing.Size(61, 20)
        Me.lblKVPanteilproz.TabIndex = 1
        Me.lblKVPanteilproz.Text = "%-Anteil"
        Me.lblKVPanteilproz.Visible = False
        '
        'txtKVPanteilproz
        '
        Me.txtKVPanteilproz.AutoSize = False
        Me.txtKVPanteilproz.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPanteilproz.Enabled = False
        Me.txtKVPanteilproz.Location = New System.Drawing.Point(585, 229)
        Me.txtKVPanteilproz.MaskInput = "nnn.nn"
        Me.txtKVPanteilproz.Name = "txtKVPanteilproz"
        Me.txtKVPanteilproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVPanteilproz.PromptChar = " "c
        Me.txtKVPanteilproz.Size = New System.Drawing.Size(50, 20)
        Me.txtKVPanteilproz.TabIndex = 4
        Me.txtKVPanteilproz.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPanteilproz.Visible = False
        '
        'lblKVPnetto
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblKVPnetto.Appearance = Appearance11
        Me.lblKVPnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPnetto.Location = New System.Drawing.Point(9, 140)
        Me.lblKVPnetto.Name = "lblKVPnetto"
        Me.lblKVPnetto.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPnetto.TabIndex = 1
        Me.lblKVPnetto.Text = "Nettobetrag"
        '
        'txtKVPnetto
        '
        Me.txtKVPnetto.AutoSize = False
        Me.txtKVPnetto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPnetto.Location = New System.Drawing.Point(176, 140)
        Me.txtKVPnetto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtKVPnetto.Name = "txtKVPnetto"
        Me.txtKVPnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVPnetto.PromptChar = " "c
        Me.txtKVPnetto.Size = New System.Drawing.Size(100, 20)
        Me.txtKVPnetto.TabIndex = 6
        Me.txtKVPnetto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblKVPmwst
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblKVPmwst.Appearance = Appearance12
        Me.lblKVPmwst.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPmwst.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPmwst.Location = New System.Drawing.Point(9, 168)
        Me.lblKVPmwst.Name = "lblKVPmwst"
        Me.lblKVPmwst.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPmwst.TabIndex = 1
        Me.lblKVPmwst.Text = "MwSt"
        '
        'txtKVPmwst
        '
        Me.txtKVPmwst.AutoSize = False
        Me.txtKVPmwst.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPmwst.Location = New System.Drawing.Point(176, 168)
        Me.txtKVPmwst.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtKVPmwst.Name = "txtKVPmwst"
        Me.txtKVPmwst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVPmwst.PromptChar = " "c
        Me.txtKVPmwst.Size = New System.Drawing.Size(100, 20)
        Me.txtKVPmwst.TabIndex = 7
        Me.txtKVPmwst.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblKVPbrutto
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblKVPbrutto.Appearance = Appearance13
        Me.lblKVPbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPbrutto.Location = New System.Drawing.Point(9, 196)
        Me.lblKVPbrutto.Name = "lblKVPbrutto"
        Me.lblKVPbrutto.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPbrutto.TabIndex = 1
        Me.lblKVPbrutto.Text = "Bruttobetrag"
        '
        'txtKVPbrutto
        '
        Me.txtKVPbrutto.AutoSize = False
        Me.txtKVPbrutto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPbrutto.Location = New System.Drawing.Point(176, 196)
        Me.txtKVPbrutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtKVPbrutto.Name = "txtKVPbrutto"
        Me.txtKVPbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVPbrutto.PromptChar = " "c
        Me.txtKVPbrutto.Size = New System.Drawing.Size(100, 20)
        Me.txtKVPbrutto.TabIndex = 8
        Me.txtKVPbrutto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblKVPangefordert
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblKVPangefordert.Appearance = Appearance14
        Me.lblKVPangefordert.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPangefordert.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPangefordert.Location = New System.Drawing.Point(9, 282)
        Me.lblKVPangefordert.Name = "lblKVPangefordert"
        Me.lblKVPangefordert.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPangefordert.TabIndex = 1
        Me.lblKVPangefordert.Text = "Datum angefordert"
        '
        'txtKVPangefordert
        '
        Me.txtKVPangefordert.AutoSize = False
        Me.txtKVPangefordert.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVPangefordert.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPangefordert.DropDownButtonDisplayStyle = CType(0, Infragistics.Win.ButtonDisplayStyle)
        Me.txtKVPangefordert.Enabled = False
        Me.txtKVPangefordert.Location = New System.Drawing.Point(176, 282)
        Me.txtKVPangefordert.MaskInput = "{date}"
        Me.txtKVPangefordert.Name = "txtKVPangefordert"
        Me.txtKVPangefordert.Size = New System.Drawing.Size(85, 20)
        Me.txtKVPangefordert.TabIndex = 20
        Me.txtKVPangefordert.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPangefordert.TabStop = False
        Me.txtKVPangefordert.Value = Nothing
        '
        'lblKVParechnungsnr
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblKVParechnungsnr.Appearance = Appearance15
        Me.lblKVParechnungsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVParechnungsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVParechnungsnr.Location = New System.Drawing.Point(9, 310)
        Me.lblKVParechnungsnr.Name = "lblKVParechnungsnr"
        Me.lblKVParechnungsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblKVParechnungsnr.TabIndex = 1
        Me.lblKVParechnungsnr.Text = "Rechnung / Pos."
        '
        'txtKVParechnungsnr
        '
        Me.txtKVParechnungsnr.AutoSize = False
        Me.txtKVParechnungsnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVParechnungsnr.Enabled = False
        Me.txtKVParechnungsnr.Location = New System.Drawing.Point(176, 310)
        Me.txtKVParechnungsnr.MaskInput = "nnnnnn"
        Me.txtKVParechnungsnr.Name = "txtKVParechnungsnr"
        Me.txtKVParechnungsnr.PromptChar = " "c
        Me.txtKVParechnungsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtKVParechnungsnr.TabIndex = 21
        Me.txtKVParechnungsnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVParechnungsnr.TabStop = False
        '
        'txtKVParechnungspos
        '
        Me.txtKVParechnungspos.AutoSize = False
        Me.txtKVParechnungspos.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVParechnungspos.Enabled = False
        Me.txtKVParechnungspos.Location = New System.Drawing.Point(248, 310)
        Me.txtKVParechnungspos.MaskInput = "nnnnnn"
        Me.txtKVParechnungspos.Name = "txtKVParechnungspos"
        Me.txtKVParechnungspos.PromptChar = " "c
        Me.txtKVParechnungspos.Size = New System.Drawing.Size(52, 20)
        Me.txtKVParechnungspos.TabIndex = 21
        Me.txtKVParechnungspos.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVParechnungspos.TabStop = False
        '
        'lblKVPfaellig
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblKVPfaellig.Appearance = Appearance16
        Me.lblKVPfaellig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPfaellig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPfaellig.Location = New System.Drawing.Point(513, 280)
        Me.lblKVPfaellig.Name = "lblKVPfaellig"
        Me.lblKVPfaellig.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPfaellig.TabIndex = 1
        Me.lblKVPfaellig.Text = "Fälligkeitsdatum"
        Me.lblKVPfaellig.Visible = False
        '
        'txtKVPfaellig
        '
        Me.txtKVPfaellig.AutoSize = False
        Me.txtKVPfaellig.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVPfaellig.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPfaellig.DropDownButtonDisplayStyle = CType(0, Infragistics.Win.ButtonDisplayStyle)
        Me.txtKVPfaellig.Enabled = False
        Me.txtKVPfaellig.Location = New System.Drawing.Point(680, 280)
        Me.txtKVPfaellig.MaskInput = "{date}"
        Me.txtKVPfaellig.Name = "txtKVPfaellig"
        Me.txtKVPfaellig.Size = New System.Drawing.Size(95, 20)
        Me.txtKVPfaellig.TabIndex = 1
        Me.txtKVPfaellig.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPfaellig.Value = Nothing
        Me.txtKVPfaellig.Visible = False
        '
        'lblKVPzahlungerwartet
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblKVPzahlungerwartet.Appearance = Appearance17
        Me.lblKVPzahlungerwartet.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPzahlungerwartet.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPzahlungerwartet.Location = New System.Drawing.Point(513, 308)
        Me.lblKVPzahlungerwartet.Name = "lblKVPzahlungerwartet"
        Me.lblKVPzahlungerwartet.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPzahlungerwartet.TabIndex = 1
        Me.lblKVPzahlungerwartet.Text = "Eingang erwartet "
        Me.lblKVPzahlungerwartet.Visible = False
        '
        'txtKVPzahlungerwartet
        '
        Me.txtKVPzahlungerwartet.AutoSize = False
        Me.txtKVPzahlungerwartet.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVPzahlungerwartet.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPzahlungerwartet.DropDownButtonDisplayStyle = CType(0, Infragistics.Win.ButtonDisplayStyle)
        Me.txtKVPzahlungerwartet.Enabled = False
        Me.txtKVPzahlungerwartet.Location = New System.Drawing.Point(680, 308)
        Me.txtKVPzahlungerwartet.MaskInput = "{date}"
        Me.txtKVPzahlungerwartet.Name = "txtKVPzahlungerwartet"
        Me.txtKVPzahlungerwartet.Size = New System.Drawing.Size(95, 20)
        Me.txtKVPzahlungerwartet.TabIndex = 1
        Me.txtKVPzahlungerwartet.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPzahlungerwartet.Value = Nothing
        Me.txtKVPzahlungerwartet.Visible = False
        '
        'lblKVPdatbezahlt
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblKVPdatbezahlt.Appearance = Appearance18
        Me.lblKVPdatbezahlt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPdatbezahlt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPdatbezahlt.Location = New System.Drawing.Point(513, 336)
        Me.lblKVPdatbezahlt.Name = "lblKVPdatbezahlt"
        Me.lblKVPdatbezahlt.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPdatbezahlt.TabIndex = 1
        Me.lblKVPdatbezahlt.Text = "Datum bezahlt"
        Me.lblKVPdatbezahlt.Visible = False
        '
        'txtKVPdatbezahlt
        '
        Me.txtKVPdatbezahlt.AutoSize = False
        Me.txtKVPdatbezahlt.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVPdatbezahlt.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPdatbezahlt.DropDownButtonDisplayStyle = CType(0, Infragistics.Win.ButtonDisplayStyle)
        Me.txtKVPdatbezahlt.Enabled = False
        Me.txtKVPdatbezahlt.Location = New System.Drawing.Point(680, 336)
        Me.txtKVPdatbezahlt.MaskInput = "{date}"
        Me.txtKVPdatbezahlt.Name = "txtKVPdatbezahlt"
        Me.txtKVPdatbezahlt.Size = New System.Drawing.Size(95, 20)
        Me.txtKVPdatbezahlt.TabIndex = 1
        Me.txtKVPdatbezahlt.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVPdatbezahlt.Value = Nothing
        Me.txtKVPdatbezahlt.Visible = False
        '
        'lblKVPloek
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblKVPloek.Appearance = Appearance19
        Me.lblKVPloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPloek.Location = New System.Drawing.Point(510, 365)
        Me.lblKVPloek.Name = "lblKVPloek"
        Me.lblKVPloek.Size = New System.Drawing.Size(160, 20)
        Me.lblKVPloek.TabIndex = 1
        Me.lblKVPloek.Text = "Löschkennzeichen"
        Me.lblKVPloek.Visible = False
        '
        'txtKVPloek
        '
        Me.txtKVPloek.AutoSize = False
        Me.txtKVPloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVPloek.Location = New System.Drawing.Point(686, 365)
        Me.txtKVPloek.MaxLength = 1
        Me.txtKVPloek.Name = "txtKVPloek"
        Me.txtKVPloek.Size = New System.Drawing.Size(18, 20)
        Me.txtKVPloek.TabIndex = 1
        Me.txtKVPloek.Visible = False
        '
        'lblKVPaeda
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblKVPaeda.Appearance = Appearance20
        Me.lblKVPaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblKVPaeda.Name = "lblKVPaeda"
        Me.lblKVPaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblKVPaeda.TabIndex = 131
        Me.lblKVPaeda.Text = "am"
        '
        'lblKVPaeuser
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblKVPaeuser.Appearance = Appearance21
        Me.lblKVPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblKVPaeuser.Name = "lblKVPaeuser"
        Me.lblKVPaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblKVPaeuser.TabIndex = 130
        Me.lblKVPaeuser.Text = "geändert von"
        '
        'lblKVPerda
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblKVPerda.Appearance = Appearance22
        Me.lblKVPerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPerda.Location = New System.Drawing.Point(240, 512)
        Me.lblKVPerda.Name = "lblKVPerda"
        Me.lblKVPerda.Size = New System.Drawing.Size(24, 16)
        Me.lblKVPerda.TabIndex = 128
        Me.lblKVPerda.Text = "am"
        '
        'lblKVPeruser
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblKVPeruser.Appearance = Appearance23
        Me.lblKVPeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVPeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblKVPeruser.Name = "lblKVPeruser"
        Me.lblKVPeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblKVPeruser.TabIndex = 1000
        Me.lblKVPeruser.Text = "erstellt von"
        '
        'txtKVPaeda
        '
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.txtKVPaeda.Appearance = Appearance24
        Me.txtKVPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVPaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtKVPaeda.Name = "txtKVPaeda"
        Me.txtKVPaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtKVPaeda.TabIndex = 133
        Me.txtKVPaeda.Text = "01.01.0001 00:00:00"
        '
        'txtKVPaeuser
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.txtKVPaeuser.Appearance = Appearance25
        Me.txtKVPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVPaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtKVPaeuser.Name = "txtKVPaeuser"
        Me.txtKVPaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtKVPaeuser.TabIndex = 132
        Me.txtKVPaeuser.Text = "Benutzer"
        '
        'txtKVPerda
        '
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.TextVAlignAsString = "Middle"
        Me.txtKVPerda.Appearance = Appearance26
        Me.txtKVPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVPerda.Location = New System.Drawing.Point(267, 512)
        Me.txtKVPerda.Name = "txtKVPerda"
        Me.txtKVPerda.Size = New System.Drawing.Size(128, 16)
        Me.txtKVPerda.TabIndex = 129
        Me.txtKVPerda.Text = "01.01.0001 00:00:00"
        '
        'txtKVPeruser
        '
        Appearance27.ForeColor = System.Drawing.Color.Gray
        Appearance27.TextVAlignAsString = "Middle"
        Me.txtKVPeruser.Appearance = Appearance27
        Me.txtKVPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVPeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtKVPeruser.Name = "txtKVPeruser"
        Me.txtKVPeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtKVPeruser.TabIndex = 128
        Me.txtKVPeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance28.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance28.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance28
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
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance29
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 1000
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance30.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance30.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance30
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
        Appearance31.Image = resources.GetObject("Appearance31.Image")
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
        Appearance32.Image = resources.GetObject("Appearance32.Image")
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
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance33.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance34.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance34.BorderColor = System.Drawing.Color.Transparent
        Appearance34.FontData.BoldAsString = "False"
        Appearance34.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance35.BackColor2 = System.Drawing.SystemColors.Window
        Appearance35.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance35.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance35.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance35
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance36.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance36
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Auftragsposition"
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
        'KVERTRAG_POS_DTL_GU
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblKVPaeda)
        Me.Controls.Add(Me.txtKVPaeda)
        Me.Controls.Add(Me.lblKVPaeuser)
        Me.Controls.Add(Me.txtKVPaeuser)
        Me.Controls.Add(Me.lblKVPerda)
        Me.Controls.Add(Me.txtKVPerda)
        Me.Controls.Add(Me.lblKVPeruser)
        Me.Controls.Add(Me.txtKVPeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "KVERTRAG_POS_DTL_GU"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtKVPjahr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPmmxls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPmeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPpreis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPmenge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkKVPmwstkz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPposnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPpositionsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPtext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPzahlung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPanteilproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPmwst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPangefordert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVParechnungsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVParechnungspos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPfaellig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPzahlungerwartet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPdatbezahlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVPloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents context_cmdMMXLS As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdMMXLS_ersetzen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdMMXLS_delete As System.Windows.Forms.MenuItem
    Friend WithEvents cmdMMXLS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPjahr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKVPmmxls As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVPvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKVPposnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVPpositionsart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPpositionsart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVPtext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPtext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblKVPzahlung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPzahlung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVPanteilproz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPanteilproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVPnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVPmwst As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPmwst As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVPbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVPangefordert As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPangefordert As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKVParechnungsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVParechnungsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKVParechnungspos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVPfaellig As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPfaellig As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKVPzahlungerwartet As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPzahlungerwartet As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKVPdatbezahlt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPdatbezahlt As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKVPloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblKVPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVPmwstkz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkKVPmwstkz As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPmenge As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVPpreis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKVPmeh As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
