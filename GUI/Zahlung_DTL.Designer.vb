<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zahlung_DTL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zahlung_DTL))
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblZLGbetragSkonto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGbetragSkonto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cmdADshow2 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtARKbelegnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblARKdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblARKoffen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKoffen = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblZLGzahlungsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGzahlungsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblZLGarechnungsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGarechnungsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblZLGvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblZLGprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblZLGadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblZLGadnr2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblZLGdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblZLGtext = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGtext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblZLGbetrag = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblZLGloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblZLGaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblZLGaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblZLGerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblZLGeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZLGeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtZLGbetragSkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKoffen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZLGzahlungsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZLGarechnungsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZLGvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZLGprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZLGadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZLGadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZLGdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZLGtext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZLGbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZLGloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.lblZLGbetragSkonto)
        Me.TabPage1.Controls.Add(Me.txtZLGbetragSkonto)
        Me.TabPage1.Controls.Add(Me.cmdADshow2)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtARKbelegnummer)
        Me.TabPage1.Controls.Add(Me.txtSUBE2)
        Me.TabPage1.Controls.Add(Me.lblARKdatum)
        Me.TabPage1.Controls.Add(Me.txtARKdatum)
        Me.TabPage1.Controls.Add(Me.lblARKoffen)
        Me.TabPage1.Controls.Add(Me.txtARKoffen)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.lblZLGzahlungsnr)
        Me.TabPage1.Controls.Add(Me.txtZLGzahlungsnr)
        Me.TabPage1.Controls.Add(Me.lblZLGarechnungsnr)
        Me.TabPage1.Controls.Add(Me.txtZLGarechnungsnr)
        Me.TabPage1.Controls.Add(Me.lblZLGvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtZLGvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblZLGprojektnr)
        Me.TabPage1.Controls.Add(Me.txtZLGprojektnr)
        Me.TabPage1.Controls.Add(Me.lblZLGadnr)
        Me.TabPage1.Controls.Add(Me.txtZLGadnr)
        Me.TabPage1.Controls.Add(Me.lblZLGadnr2)
        Me.TabPage1.Controls.Add(Me.txtZLGadnr2)
        Me.TabPage1.Controls.Add(Me.lblZLGdatum)
        Me.TabPage1.Controls.Add(Me.txtZLGdatum)
        Me.TabPage1.Controls.Add(Me.lblZLGtext)
        Me.TabPage1.Controls.Add(Me.txtZLGtext)
        Me.TabPage1.Controls.Add(Me.lblZLGbetrag)
        Me.TabPage1.Controls.Add(Me.txtZLGbetrag)
        Me.TabPage1.Controls.Add(Me.lblZLGloek)
        Me.TabPage1.Controls.Add(Me.txtZLGloek)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'lblZLGbetragSkonto
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblZLGbetragSkonto.Appearance = Appearance1
        Me.lblZLGbetragSkonto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGbetragSkonto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGbetragSkonto.Location = New System.Drawing.Point(9, 249)
        Me.lblZLGbetragSkonto.Name = "lblZLGbetragSkonto"
        Me.lblZLGbetragSkonto.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGbetragSkonto.TabIndex = 133
        Me.lblZLGbetragSkonto.Text = "Skonto/ Abzug/ Differenz"
        '
        'txtZLGbetragSkonto
        '
        Me.txtZLGbetragSkonto.AutoSize = False
        Me.txtZLGbetragSkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGbetragSkonto.Location = New System.Drawing.Point(176, 249)
        Me.txtZLGbetragSkonto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtZLGbetragSkonto.Name = "txtZLGbetragSkonto"
        Me.txtZLGbetragSkonto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtZLGbetragSkonto.PromptChar = " "c
        Me.txtZLGbetragSkonto.Size = New System.Drawing.Size(100, 20)
        Me.txtZLGbetragSkonto.TabIndex = 2
        Me.txtZLGbetragSkonto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'cmdADshow2
        '
        Me.cmdADshow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow2.Location = New System.Drawing.Point(106, 128)
        Me.cmdADshow2.Name = "cmdADshow2"
        Me.cmdADshow2.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow2.TabIndex = 131
        Me.cmdADshow2.TabStop = False
        Me.cmdADshow2.Text = "anzeigen"
        Me.cmdADshow2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 100)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 130
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtARKbelegnummer
        '
        Me.txtARKbelegnummer.AutoSize = False
        Me.txtARKbelegnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKbelegnummer.Location = New System.Drawing.Point(250, 72)
        Me.txtARKbelegnummer.MaxLength = 15
        Me.txtARKbelegnummer.Name = "txtARKbelegnummer"
        Me.txtARKbelegnummer.Size = New System.Drawing.Size(95, 20)
        Me.txtARKbelegnummer.TabIndex = 33
        '
        'txtSUBE2
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance2
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(343, 128)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE2.TabIndex = 32
        Me.txtSUBE2.UseMnemonic = False
        '
        'lblARKdatum
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblARKdatum.Appearance = Appearance3
        Me.lblARKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKdatum.Location = New System.Drawing.Point(9, 156)
        Me.lblARKdatum.Name = "lblARKdatum"
        Me.lblARKdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblARKdatum.TabIndex = 31
        Me.lblARKdatum.Text = "Rechnungsdatum"
        '
        'txtARKdatum
        '
        Me.txtARKdatum.AutoSize = False
        Me.txtARKdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKdatum.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtARKdatum.Enabled = False
        Me.txtARKdatum.Location = New System.Drawing.Point(176, 156)
        Me.txtARKdatum.MaskInput = "{date}"
        Me.txtARKdatum.Name = "txtARKdatum"
        Me.txtARKdatum.Size = New System.Drawing.Size(86, 20)
        Me.txtARKdatum.TabIndex = 30
        Me.txtARKdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKdatum.Value = Nothing
        '
        'lblARKoffen
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblARKoffen.Appearance = Appearance4
        Me.lblARKoffen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKoffen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKoffen.Location = New System.Drawing.Point(9, 184)
        Me.lblARKoffen.Name = "lblARKoffen"
        Me.lblARKoffen.Size = New System.Drawing.Size(160, 20)
        Me.lblARKoffen.TabIndex = 29
        Me.lblARKoffen.Text = "Offener Betrag"
        '
        'txtARKoffen
        '
        Appearance5.FontData.BoldAsString = "False"
        Me.txtARKoffen.Appearance = Appearance5
        Me.txtARKoffen.AutoSize = False
        Me.txtARKoffen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKoffen.Enabled = False
        Me.txtARKoffen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKoffen.Location = New System.Drawing.Point(176, 184)
        Me.txtARKoffen.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtARKoffen.Name = "txtARKoffen"
        Me.txtARKoffen.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKoffen.PromptChar = " "c
        Me.txtARKoffen.Size = New System.Drawing.Size(100, 20)
        Me.txtARKoffen.TabIndex = 28
        Me.txtARKoffen.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtPJNAME
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance6
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 27
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtSUBE1
        '
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(343, 100)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE1.TabIndex = 26
        Me.txtSUBE1.UseMnemonic = False
        '
        'lblZLGzahlungsnr
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblZLGzahlungsnr.Appearance = Appearance7
        Me.lblZLGzahlungsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGzahlungsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGzahlungsnr.Location = New System.Drawing.Point(248, 383)
        Me.lblZLGzahlungsnr.Name = "lblZLGzahlungsnr"
        Me.lblZLGzahlungsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGzahlungsnr.TabIndex = 1
        Me.lblZLGzahlungsnr.Text = "Lfd. Nummer"
        Me.lblZLGzahlungsnr.Visible = False
        '
        'txtZLGzahlungsnr
        '
        Appearance8.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance8.ForeColorDisabled = System.Drawing.Color.FromArgb(64, 0, 64)
        Me.txtZLGzahlungsnr.Appearance = Appearance8
        Me.txtZLGzahlungsnr.AutoSize = False
        Me.txtZLGzahlungsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGzahlungsnr.Enabled = False
        Me.txtZLGzahlungsnr.Location = New System.Drawing.Point(415, 383)
        Me.txtZLGzahlungsnr.MaskInput = "nnnnnn"
        Me.txtZLGzahlungsnr.Name = "txtZLGzahlungsnr"
        Me.txtZLGzahlungsnr.PromptChar = " "c
        Me.txtZLGzahlungsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtZLGzahlungsnr.TabIndex = 1
        Me.txtZLGzahlungsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtZLGzahlungsnr.Visible = False
        '
        'lblZLGarechnungsnr
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblZLGarechnungsnr.Appearance = Appearance9
        Me.lblZLGarechnungsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGarechnungsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGarechnungsnr.Location = New System.Drawing.Point(9, 72)
        Me.lblZLGarechnungsnr.Name = "lblZLGarechnungsnr"
        Me.lblZLGarechnungsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGarechnungsnr.TabIndex = 1
        Me.lblZLGarechnungsnr.Text = "Rechnungsnr. / Belegnr."
        '
        'txtZLGarechnungsnr
        '
        Me.txtZLGarechnungsnr.AutoSize = False
        Me.txtZLGarechnungsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGarechnungsnr.Enabled = False
        Me.txtZLGarechnungsnr.Location = New System.Drawing.Point(176, 72)
        Me.txtZLGarechnungsnr.MaskInput = "nnnnnn"
        Me.txtZLGarechnungsnr.Name = "txtZLGarechnungsnr"
        Me.txtZLGarechnungsnr.PromptChar = " "c
        Me.txtZLGarechnungsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtZLGarechnungsnr.TabIndex = 1
        Me.txtZLGarechnungsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblZLGvertragsnr
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblZLGvertragsnr.Appearance = Appearance10
        Me.lblZLGvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGvertragsnr.Location = New System.Drawing.Point(9, 44)
        Me.lblZLGvertragsnr.Name = "lblZLGvertragsnr"
        Me.lblZLGvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGvertragsnr.TabIndex = 1
        Me.lblZLGvertragsnr.Text = "Vertragsnummer"
        '
        'txtZLGvertragsnr
        '
        Me.txtZLGvertragsnr.AutoSize = False
        Me.txtZLGvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGvertragsnr.Enabled = False
        Me.txtZLGvertragsnr.Location = New System.Drawing.Point(176, 44)
        Me.txtZLGvertragsnr.MaskInput = "nnnnnn"
        Me.txtZLGvertragsnr.Name = "txtZLGvertragsnr"
        Me.txtZLGvertragsnr.PromptChar = " "c
        Me.txtZLGvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtZLGvertragsnr.TabIndex = 1
        Me.txtZLGvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblZLGprojektnr
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblZLGprojektnr.Appearance = Appearance11
        Me.lblZLGprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.lblZLGprojektnr.Name = "lblZLGprojektnr"
        Me.lblZLGprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGprojektnr.TabIndex = 1
        Me.lblZLGprojektnr.Text = "Projekt"
        '
        'txtZLGprojektnr
        '
        Me.txtZLGprojektnr.AutoSize = False
        Me.txtZLGprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGprojektnr.Enabled = False
        Me.txtZLGprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtZLGprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtZLGprojektnr.Name = "txtZLGprojektnr"
        Me.txtZLGprojektnr.PromptChar = " "c
        Me.txtZLGprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.txtZLGprojektnr.TabIndex = 1
        Me.txtZLGprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblZLGadnr
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblZLGadnr.Appearance = Appearance12
        Me.lblZLGadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGadnr.Location = New System.Drawing.Point(9, 100)
        Me.lblZLGadnr.Name = "lblZLGadnr"
        Me.lblZLGadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGadnr.TabIndex = 1
        Me.lblZLGadnr.Text = "Adresse"
        '
        'txtZLGadnr
        '
        Me.txtZLGadnr.AutoSize = False
        Me.txtZLGadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGadnr.Location = New System.Drawing.Point(176, 100)
        Me.txtZLGadnr.MaskInput = "nnnnnn"
        Me.txtZLGadnr.Name = "txtZLGadnr"
        Me.txtZLGadnr.PromptChar = " "c
        Me.txtZLGadnr.Size = New System.Drawing.Size(52, 20)
        Me.txtZLGadnr.TabIndex = 1
        Me.txtZLGadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblZLGadnr2
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblZLGadnr2.Appearance = Appearance13
        Me.lblZLGadnr2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGadnr2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGadnr2.Location = New System.Drawing.Point(9, 128)
        Me.lblZLGadnr2.Name = "lblZLGadnr2"
        Me.lblZLGadnr2.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGadnr2.TabIndex = 1
        Me.lblZLGadnr2.Text = "Adresse-2"
        '
        'txtZLGadnr2
        '
        Me.txtZLGadnr2.AutoSize = False
        Me.txtZLGadnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGadnr2.Location = New System.Drawing.Point(176, 128)
        Me.txtZLGadnr2.MaskInput = "nnnnnn"
        Me.txtZLGadnr2.Name = "txtZLGadnr2"
        Me.txtZLGadnr2.PromptChar = " "c
        Me.txtZLGadnr2.Size = New System.Drawing.Size(52, 20)
        Me.txtZLGadnr2.TabIndex = 1
        Me.txtZLGadnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblZLGdatum
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblZLGdatum.Appearance = Appearance14
        Me.lblZLGdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGdatum.Location = New System.Drawing.Point(9, 275)
        Me.lblZLGdatum.Name = "lblZLGdatum"
        Me.lblZLGdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGdatum.TabIndex = 1
        Me.lblZLGdatum.Text = "Datum"
        '
        'txtZLGdatum
        '
        Me.txtZLGdatum.AutoSize = False
        Me.txtZLGdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGdatum.Location = New System.Drawing.Point(176, 275)
        Me.txtZLGdatum.MaskInput = "{date}"
        Me.txtZLGdatum.Name = "txtZLGdatum"
        Me.txtZLGdatum.Size = New System.Drawing.Size(100, 20)
        Me.txtZLGdatum.TabIndex = 3
        Me.txtZLGdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtZLGdatum.Value = Nothing
        '
        'lblZLGtext
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblZLGtext.Appearance = Appearance15
        Me.lblZLGtext.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGtext.Location = New System.Drawing.Point(9, 305)
        Me.lblZLGtext.Name = "lblZLGtext"
        Me.lblZLGtext.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGtext.TabIndex = 1
        Me.lblZLGtext.Text = "Bemerkung"
        '
        'txtZLGtext
        '
        Me.txtZLGtext.AcceptsReturn = True
        Me.txtZLGtext.AcceptsTab = True
        Me.txtZLGtext.AlwaysInEditMode = True
        Me.txtZLGtext.AutoSize = False
        Me.txtZLGtext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGtext.Location = New System.Drawing.Point(176, 305)
        Me.txtZLGtext.Multiline = True
        Me.txtZLGtext.Name = "txtZLGtext"
        Me.txtZLGtext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtZLGtext.ShowOverflowIndicator = True
        Me.txtZLGtext.Size = New System.Drawing.Size(500, 60)
        Me.txtZLGtext.TabIndex = 4
        '
        'lblZLGbetrag
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblZLGbetrag.Appearance = Appearance16
        Me.lblZLGbetrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGbetrag.Location = New System.Drawing.Point(9, 223)
        Me.lblZLGbetrag.Name = "lblZLGbetrag"
        Me.lblZLGbetrag.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGbetrag.TabIndex = 1
        Me.lblZLGbetrag.Text = "Betrag"
        '
        'txtZLGbetrag
        '
        Me.txtZLGbetrag.AutoSize = False
        Me.txtZLGbetrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGbetrag.Location = New System.Drawing.Point(176, 223)
        Me.txtZLGbetrag.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtZLGbetrag.Name = "txtZLGbetrag"
        Me.txtZLGbetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtZLGbetrag.PromptChar = " "c
        Me.txtZLGbetrag.Size = New System.Drawing.Size(100, 20)
        Me.txtZLGbetrag.TabIndex = 1
        Me.txtZLGbetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblZLGloek
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblZLGloek.Appearance = Appearance17
        Me.lblZLGloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGloek.Location = New System.Drawing.Point(18, 380)
        Me.lblZLGloek.Name = "lblZLGloek"
        Me.lblZLGloek.Size = New System.Drawing.Size(160, 20)
        Me.lblZLGloek.TabIndex = 1
        Me.lblZLGloek.Text = "Löschkennzeichen"
        Me.lblZLGloek.Visible = False
        '
        'txtZLGloek
        '
        Me.txtZLGloek.AutoSize = False
        Me.txtZLGloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZLGloek.Location = New System.Drawing.Point(185, 380)
        Me.txtZLGloek.MaxLength = 1
        Me.txtZLGloek.Name = "txtZLGloek"
        Me.txtZLGloek.Size = New System.Drawing.Size(18, 20)
        Me.txtZLGloek.TabIndex = 1
        Me.txtZLGloek.Visible = False
        '
        'lblZLGaeda
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblZLGaeda.Appearance = Appearance18
        Me.lblZLGaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblZLGaeda.Name = "lblZLGaeda"
        Me.lblZLGaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblZLGaeda.TabIndex = 131
        Me.lblZLGaeda.Text = "am"
        '
        'lblZLGaeuser
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblZLGaeuser.Appearance = Appearance19
        Me.lblZLGaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblZLGaeuser.Name = "lblZLGaeuser"
        Me.lblZLGaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblZLGaeuser.TabIndex = 130
        Me.lblZLGaeuser.Text = "geändert von"
        '
        'lblZLGerda
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblZLGerda.Appearance = Appearance20
        Me.lblZLGerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGerda.Location = New System.Drawing.Point(240, 512)
        Me.lblZLGerda.Name = "lblZLGerda"
        Me.lblZLGerda.Size = New System.Drawing.Size(24, 16)
        Me.lblZLGerda.TabIndex = 128
        Me.lblZLGerda.Text = "am"
        '
        'lblZLGeruser
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblZLGeruser.Appearance = Appearance21
        Me.lblZLGeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZLGeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZLGeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblZLGeruser.Name = "lblZLGeruser"
        Me.lblZLGeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblZLGeruser.TabIndex = 1000
        Me.lblZLGeruser.Text = "erstellt von"
        '
        'txtZLGaeda
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.txtZLGaeda.Appearance = Appearance22
        Me.txtZLGaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZLGaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtZLGaeda.Name = "txtZLGaeda"
        Me.txtZLGaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtZLGaeda.TabIndex = 133
        Me.txtZLGaeda.Text = "01.01.0001 00:00:00"
        '
        'txtZLGaeuser
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.txtZLGaeuser.Appearance = Appearance23
        Me.txtZLGaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZLGaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtZLGaeuser.Name = "txtZLGaeuser"
        Me.txtZLGaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtZLGaeuser.TabIndex = 132
        Me.txtZLGaeuser.Text = "Benutzer"
        '
        'txtZLGerda
        '
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.txtZLGerda.Appearance = Appearance24
        Me.txtZLGerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZLGerda.Location = New System.Drawing.Point(267, 512)
        Me.txtZLGerda.Name = "txtZLGerda"
        Me.txtZLGerda.Size = New System.Drawing.Size(128, 16)
        Me.txtZLGerda.TabIndex = 129
        Me.txtZLGerda.Text = "01.01.0001 00:00:00"
        '
        'txtZLGeruser
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.txtZLGeruser.Appearance = Appearance25
        Me.txtZLGeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZLGeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtZLGeruser.Name = "txtZLGeruser"
        Me.txtZLGeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtZLGeruser.TabIndex = 128
        Me.txtZLGeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance26.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance26
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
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
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance28.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance28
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
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.Image = resources.GetObject("Appearance29.Image")
        Me.cmdExit.Appearance = Appearance29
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
        Appearance30.Image = resources.GetObject("Appearance30.Image")
        Me.cmdOK.Appearance = Appearance30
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
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance33.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance33
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabControl.TabIndex = 1
        Appearance34.FontData.BoldAsString = "True"
        UltraTab1.Appearance = Appearance34
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Zahlung"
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
        'Zahlung_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblZLGaeda)
        Me.Controls.Add(Me.txtZLGaeda)
        Me.Controls.Add(Me.lblZLGaeuser)
        Me.Controls.Add(Me.txtZLGaeuser)
        Me.Controls.Add(Me.lblZLGerda)
        Me.Controls.Add(Me.txtZLGerda)
        Me.Controls.Add(Me.lblZLGeruser)
        Me.Controls.Add(Me.txtZLGeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Zahlung_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtZLGbetragSkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKoffen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZLGzahlungsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZLGarechnungsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZLGvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZLGprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZLGadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZLGadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZLGdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZLGtext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZLGbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZLGloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents lblZLGzahlungsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGzahlungsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblZLGarechnungsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGarechnungsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblZLGvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblZLGprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblZLGadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblZLGadnr2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGadnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblZLGdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblZLGtext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGtext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblZLGbetrag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGbetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblZLGloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblZLGaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblZLGaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblZLGerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZLGeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblZLGeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKoffen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKoffen As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKbelegnummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdADshow2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtZLGbetragSkonto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblZLGbetragSkonto As Infragistics.Win.Misc.UltraLabel

End Class
