<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TOP_NEW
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
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOP_NEW))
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
        Me.txtTOPbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTOPbaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxStart = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.xxxEinheiten = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxLänge = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxAnzahl = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkISTbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPvkISTnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTOPprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTOPprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTOPeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxPrefix = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblTOPparifizierung = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTOPeinheitenart = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTOPeinheitenart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblTOPgeschoss = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTOPgeschoss = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblTOPzimmer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTOPzimmer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTOPnutzwert = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTOPnutzwert = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtTOPgrundbuchsanteil = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTOPvkpreisbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTOPvkpreisbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTOPvkpreisnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTOPvkpreisnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTOPwbf = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkTOPwbf = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblTOPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTOPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTOPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTOPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTOPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTOPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtTOPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtTOPbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxLänge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxAnzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkISTnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTOPprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTOPeinheitenart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTOPgeschoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTOPzimmer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTOPnutzwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTOPgrundbuchsanteil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTOPvkpreisbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTOPvkpreisnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTOPwbf, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtTOPbaulos)
        Me.TabPage1.Controls.Add(Me.lblTOPbaulos)
        Me.TabPage1.Controls.Add(Me.xxxStart)
        Me.TabPage1.Controls.Add(Me.xxxEinheiten)
        Me.TabPage1.Controls.Add(Me.xxxLänge)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.xxxAnzahl)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.txtTOPvkISTbrutto)
        Me.TabPage1.Controls.Add(Me.txtTOPvkISTnetto)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.LblTOPprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtTOPprojektnr)
        Me.TabPage1.Controls.Add(Me.LblTOPeinheitennr)
        Me.TabPage1.Controls.Add(Me.xxxPrefix)
        Me.TabPage1.Controls.Add(Me.LblTOPparifizierung)
        Me.TabPage1.Controls.Add(Me.LblTOPeinheitenart)
        Me.TabPage1.Controls.Add(Me.TxtTOPeinheitenart)
        Me.TabPage1.Controls.Add(Me.LblTOPgeschoss)
        Me.TabPage1.Controls.Add(Me.TxtTOPgeschoss)
        Me.TabPage1.Controls.Add(Me.LblTOPzimmer)
        Me.TabPage1.Controls.Add(Me.TxtTOPzimmer)
        Me.TabPage1.Controls.Add(Me.LblTOPnutzwert)
        Me.TabPage1.Controls.Add(Me.TxtTOPnutzwert)
        Me.TabPage1.Controls.Add(Me.TxtTOPgrundbuchsanteil)
        Me.TabPage1.Controls.Add(Me.LblTOPvkpreisbrutto)
        Me.TabPage1.Controls.Add(Me.TxtTOPvkpreisbrutto)
        Me.TabPage1.Controls.Add(Me.LblTOPvkpreisnetto)
        Me.TabPage1.Controls.Add(Me.TxtTOPvkpreisnetto)
        Me.TabPage1.Controls.Add(Me.LblTOPwbf)
        Me.TabPage1.Controls.Add(Me.ChkTOPwbf)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtTOPbaulos
        '
        Me.txtTOPbaulos.AutoSize = False
        Me.txtTOPbaulos.DisplayMember = "Bezeichnung"
        Me.txtTOPbaulos.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtTOPbaulos.Location = New System.Drawing.Point(176, 175)
        Me.txtTOPbaulos.MaxDropDownItems = 20
        Me.txtTOPbaulos.MaxLength = 3
        Me.txtTOPbaulos.Name = "txtTOPbaulos"
        Me.txtTOPbaulos.Size = New System.Drawing.Size(178, 20)
        Me.txtTOPbaulos.TabIndex = 5
        Me.txtTOPbaulos.ValueMember = "Baulos"
        '
        'lblTOPbaulos
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTOPbaulos.Appearance = Appearance1
        Me.lblTOPbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPbaulos.Location = New System.Drawing.Point(9, 175)
        Me.lblTOPbaulos.Name = "lblTOPbaulos"
        Me.lblTOPbaulos.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPbaulos.TabIndex = 34
        Me.lblTOPbaulos.Text = "Baulos"
        '
        'xxxStart
        '
        Me.xxxStart.AutoSize = False
        Me.xxxStart.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxStart.Location = New System.Drawing.Point(176, 100)
        Me.xxxStart.MaskInput = "nnn"
        Me.xxxStart.Name = "xxxStart"
        Me.xxxStart.PromptChar = " "c
        Me.xxxStart.Size = New System.Drawing.Size(52, 20)
        Me.xxxStart.TabIndex = 3
        Me.xxxStart.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'xxxEinheiten
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.xxxEinheiten.Appearance = Appearance2
        Me.xxxEinheiten.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxEinheiten.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxEinheiten.Location = New System.Drawing.Point(312, 128)
        Me.xxxEinheiten.Name = "xxxEinheiten"
        Me.xxxEinheiten.Size = New System.Drawing.Size(382, 20)
        Me.xxxEinheiten.TabIndex = 32
        '
        'xxxLänge
        '
        Me.xxxLänge.AutoSize = False
        Me.xxxLänge.DisplayMember = ""
        Me.xxxLänge.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxLänge.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        ValueListItem1.DataValue = 1
        ValueListItem1.DisplayText = "1"
        ValueListItem2.DataValue = 2
        ValueListItem2.DisplayText = "2"
        ValueListItem3.DataValue = 3
        ValueListItem3.DisplayText = "3"
        Me.xxxLänge.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.xxxLänge.LimitToList = True
        Me.xxxLänge.Location = New System.Drawing.Point(176, 72)
        Me.xxxLänge.MaxLength = 3
        Me.xxxLänge.Name = "xxxLänge"
        Me.xxxLänge.Size = New System.Drawing.Size(52, 20)
        Me.xxxLänge.TabIndex = 2
        Me.xxxLänge.ValueMember = ""
        '
        'UltraLabel4
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 72)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 30
        Me.UltraLabel4.Text = "Länge Einheitennummer"
        '
        'UltraLabel3
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 100)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 28
        Me.UltraLabel3.Text = "Erste Einheitennummer"
        '
        'xxxAnzahl
        '
        Me.xxxAnzahl.AutoSize = False
        Me.xxxAnzahl.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxAnzahl.Location = New System.Drawing.Point(176, 128)
        Me.xxxAnzahl.MaskInput = "nnn"
        Me.xxxAnzahl.Name = "xxxAnzahl"
        Me.xxxAnzahl.PromptChar = " "c
        Me.xxxAnzahl.Size = New System.Drawing.Size(52, 20)
        Me.xxxAnzahl.TabIndex = 4
        Me.xxxAnzahl.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'UltraLabel5
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(229, 287)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(17, 20)
        Me.UltraLabel5.TabIndex = 27
        Me.UltraLabel5.Text = "/"
        '
        'txtTOPvkISTbrutto
        '
        Me.txtTOPvkISTbrutto.AutoSize = False
        Me.txtTOPvkISTbrutto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtTOPvkISTbrutto.FormatString = ""
        Me.txtTOPvkISTbrutto.Location = New System.Drawing.Point(177, 372)
        Me.txtTOPvkISTbrutto.MaskInput = "nn,nnn,nnn.nn"
        Me.txtTOPvkISTbrutto.Name = "txtTOPvkISTbrutto"
        Me.txtTOPvkISTbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPvkISTbrutto.PromptChar = " "c
        Me.txtTOPvkISTbrutto.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPvkISTbrutto.TabIndex = 14
        Me.txtTOPvkISTbrutto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'txtTOPvkISTnetto
        '
        Me.txtTOPvkISTnetto.AutoSize = False
        Me.txtTOPvkISTnetto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtTOPvkISTnetto.Location = New System.Drawing.Point(434, 372)
        Me.txtTOPvkISTnetto.MaskInput = "nn,nnn,nnn.nn"
        Me.txtTOPvkISTnetto.Name = "txtTOPvkISTnetto"
        Me.txtTOPvkISTnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPvkISTnetto.PromptChar = " "c
        Me.txtTOPvkISTnetto.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPvkISTnetto.TabIndex = 15
        Me.txtTOPvkISTnetto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'UltraLabel1
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance6
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 372)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 19
        Me.UltraLabel1.Text = "VK-Preis Brutto IST"
        '
        'UltraLabel2
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(312, 374)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(120, 20)
        Me.UltraLabel2.TabIndex = 18
        Me.UltraLabel2.Text = "VK-Preis Netto IST"
        '
        'txtPJNAME
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance8
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(312, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(382, 20)
        Me.txtPJNAME.TabIndex = 17
        Me.txtPJNAME.UseMnemonic = False
        '
        'LblTOPprojektnr
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblTOPprojektnr.Appearance = Appearance9
        Me.LblTOPprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.LblTOPprojektnr.Name = "LblTOPprojektnr"
        Me.LblTOPprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblTOPprojektnr.TabIndex = 1
        Me.LblTOPprojektnr.Text = "Projekt"
        '
        'TxtTOPprojektnr
        '
        Me.TxtTOPprojektnr.AutoSize = False
        Me.TxtTOPprojektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtTOPprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtTOPprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtTOPprojektnr.Name = "TxtTOPprojektnr"
        Me.TxtTOPprojektnr.PromptChar = " "c
        Me.TxtTOPprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.TxtTOPprojektnr.TabIndex = 1
        Me.TxtTOPprojektnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblTOPeinheitennr
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblTOPeinheitennr.Appearance = Appearance10
        Me.LblTOPeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPeinheitennr.Location = New System.Drawing.Point(9, 44)
        Me.LblTOPeinheitennr.Name = "LblTOPeinheitennr"
        Me.LblTOPeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.LblTOPeinheitennr.TabIndex = 1
        Me.LblTOPeinheitennr.Text = "Prefix Einheitennummer"
        '
        'xxxPrefix
        '
        Me.xxxPrefix.AutoSize = False
        Me.xxxPrefix.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxPrefix.Location = New System.Drawing.Point(176, 44)
        Me.xxxPrefix.MaxLength = 7
        Me.xxxPrefix.Name = "xxxPrefix"
        Me.xxxPrefix.Size = New System.Drawing.Size(52, 20)
        Me.xxxPrefix.TabIndex = 1
        '
        'LblTOPparifizierung
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblTOPparifizierung.Appearance = Appearance11
        Me.LblTOPparifizierung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPparifizierung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPparifizierung.Location = New System.Drawing.Point(9, 128)
        Me.LblTOPparifizierung.Name = "LblTOPparifizierung"
        Me.LblTOPparifizierung.Size = New System.Drawing.Size(160, 20)
        Me.LblTOPparifizierung.TabIndex = 1
        Me.LblTOPparifizierung.Text = "Anzahl Einheiten"
        '
        'LblTOPeinheitenart
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblTOPeinheitenart.Appearance = Appearance12
        Me.LblTOPeinheitenart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPeinheitenart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPeinheitenart.Location = New System.Drawing.Point(9, 203)
        Me.LblTOPeinheitenart.Name = "LblTOPeinheitenart"
        Me.LblTOPeinheitenart.Size = New System.Drawing.Size(160, 20)
        Me.LblTOPeinheitenart.TabIndex = 1
        Me.LblTOPeinheitenart.Text = "Einheitenart"
        '
        'TxtTOPeinheitenart
        '
        Me.TxtTOPeinheitenart.AutoSize = False
        Me.TxtTOPeinheitenart.DisplayMember = "CodeText"
        Me.TxtTOPeinheitenart.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtTOPeinheitenart.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.TxtTOPeinheitenart.LimitToList = True
        Me.TxtTOPeinheitenart.Location = New System.Drawing.Point(176, 203)
        Me.TxtTOPeinheitenart.MaxDropDownItems = 20
        Me.TxtTOPeinheitenart.MaxLength = 3
        Me.TxtTOPeinheitenart.Name = "TxtTOPeinheitenart"
        Me.TxtTOPeinheitenart.Size = New System.Drawing.Size(178, 20)
        Me.TxtTOPeinheitenart.TabIndex = 6
        Me.TxtTOPeinheitenart.ValueMember = "Code"
        '
        'LblTOPgeschoss
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblTOPgeschoss.Appearance = Appearance13
        Me.LblTOPgeschoss.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPgeschoss.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPgeschoss.Location = New System.Drawing.Point(9, 231)
        Me.LblTOPgeschoss.Name = "LblTOPgeschoss"
        Me.LblTOPgeschoss.Size = New System.Drawing.Size(160, 20)
        Me.LblTOPgeschoss.TabIndex = 1
        Me.LblTOPgeschoss.Text = "Geschoss"
        '
        'TxtTOPgeschoss
        '
        Me.TxtTOPgeschoss.AutoSize = False
        Me.TxtTOPgeschoss.DisplayMember = "CodeText"
        Me.TxtTOPgeschoss.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtTOPgeschoss.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.TxtTOPgeschoss.LimitToList = True
        Me.TxtTOPgeschoss.Location = New System.Drawing.Point(176, 231)
        Me.TxtTOPgeschoss.MaxDropDownItems = 20
        Me.TxtTOPgeschoss.MaxLength = 3
        Me.TxtTOPgeschoss.Name = "TxtTOPgeschoss"
        Me.TxtTOPgeschoss.Size = New System.Drawing.Size(178, 20)
        Me.TxtTOPgeschoss.TabIndex = 7
        Me.TxtTOPgeschoss.ValueMember = "Code"
        '
        'LblTOPzimmer
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblTOPzimmer.Appearance = Appearance14
        Me.LblTOPzimmer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPzimmer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPzimmer.Location = New System.Drawing.Point(9, 259)
        Me.LblTOPzimmer.Name = "LblTOPzimmer"
        Me.LblTOPzimmer.Size = New System.Drawing.Size(160, 20)
        Me.LblTOPzimmer.TabIndex = 1
        Me.LblTOPzimmer.Text = "Anzahl Zimmer"
        '
        'TxtTOPzimmer
        '
        Me.TxtTOPzimmer.AutoSize = False
        Me.TxtTOPzimmer.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtTOPzimmer.Location = New System.Drawing.Point(176, 259)
        Me.TxtTOPzimmer.MaskInput = "nn.n"
        Me.TxtTOPzimmer.Name = "TxtTOPzimmer"
        Me.TxtTOPzimmer.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTOPzimmer.PromptChar = " "c
        Me.TxtTOPzimmer.Size = New System.Drawing.Size(36, 20)
        Me.TxtTOPzimmer.TabIndex = 8
        Me.TxtTOPzimmer.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblTOPnutzwert
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblTOPnutzwert.Appearance = Appearance15
        Me.LblTOPnutzwert.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPnutzwert.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPnutzwert.Location = New System.Drawing.Point(9, 287)
        Me.LblTOPnutzwert.Name = "LblTOPnutzwert"
        Me.LblTOPnutzwert.Size = New System.Drawing.Size(160, 20)
        Me.LblTOPnutzwert.TabIndex = 1
        Me.LblTOPnutzwert.Text = "Nutzwerte / GB-Anteile"
        '
        'TxtTOPnutzwert
        '
        Me.TxtTOPnutzwert.AutoSize = False
        Me.TxtTOPnutzwert.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtTOPnutzwert.Location = New System.Drawing.Point(176, 287)
        Me.TxtTOPnutzwert.MaskInput = "nnnnnn"
        Me.TxtTOPnutzwert.Name = "TxtTOPnutzwert"
        Me.TxtTOPnutzwert.PromptChar = " "c
        Me.TxtTOPnutzwert.Size = New System.Drawing.Size(52, 20)
        Me.TxtTOPnutzwert.TabIndex = 9
        Me.TxtTOPnutzwert.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'TxtTOPgrundbuchsanteil
        '
        Me.TxtTOPgrundbuchsanteil.AutoSize = False
        Me.TxtTOPgrundbuchsanteil.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtTOPgrundbuchsanteil.Location = New System.Drawing.Point(249, 287)
        Me.TxtTOPgrundbuchsanteil.MaskInput = "nnnn,nnn.nnnnn"
        Me.TxtTOPgrundbuchsanteil.Name = "TxtTOPgrundbuchsanteil"
        Me.TxtTOPgrundbuchsanteil.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTOPgrundbuchsanteil.PromptChar = " "c
        Me.TxtTOPgrundbuchsanteil.Size = New System.Drawing.Size(104, 20)
        Me.TxtTOPgrundbuchsanteil.TabIndex = 10
        Me.TxtTOPgrundbuchsanteil.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblTOPvkpreisbrutto
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.LblTOPvkpreisbrutto.Appearance = Appearance16
        Me.LblTOPvkpreisbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPvkpreisbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPvkpreisbrutto.Location = New System.Drawing.Point(9, 344)
        Me.LblTOPvkpreisbrutto.Name = "LblTOPvkpreisbrutto"
        Me.LblTOPvkpreisbrutto.Size = New System.Drawing.Size(160, 20)
        Me.LblTOPvkpreisbrutto.TabIndex = 1
        Me.LblTOPvkpreisbrutto.Text = "VK-Preis Brutto"
        '
        'TxtTOPvkpreisbrutto
        '
        Me.TxtTOPvkpreisbrutto.AutoSize = False
        Me.TxtTOPvkpreisbrutto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtTOPvkpreisbrutto.FormatString = ""
        Me.TxtTOPvkpreisbrutto.Location = New System.Drawing.Point(177, 344)
        Me.TxtTOPvkpreisbrutto.MaskInput = "nn,nnn,nnn.nn"
        Me.TxtTOPvkpreisbrutto.Name = "TxtTOPvkpreisbrutto"
        Me.TxtTOPvkpreisbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTOPvkpreisbrutto.PromptChar = " "c
        Me.TxtTOPvkpreisbrutto.Size = New System.Drawing.Size(95, 20)
        Me.TxtTOPvkpreisbrutto.TabIndex = 12
        Me.TxtTOPvkpreisbrutto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblTOPvkpreisnetto
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblTOPvkpreisnetto.Appearance = Appearance17
        Me.LblTOPvkpreisnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPvkpreisnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPvkpreisnetto.Location = New System.Drawing.Point(312, 346)
        Me.LblTOPvkpreisnetto.Name = "LblTOPvkpreisnetto"
        Me.LblTOPvkpreisnetto.Size = New System.Drawing.Size(120, 20)
        Me.LblTOPvkpreisnetto.TabIndex = 1
        Me.LblTOPvkpreisnetto.Text = "VK-Preis Netto"
        '
        'TxtTOPvkpreisnetto
        '
        Me.TxtTOPvkpreisnetto.AutoSize = False
        Me.TxtTOPvkpreisnetto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtTOPvkpreisnetto.Location = New System.Drawing.Point(434, 346)
        Me.TxtTOPvkpreisnetto.MaskInput = "nn,nnn,nnn.nn"
        Me.TxtTOPvkpreisnetto.Name = "TxtTOPvkpreisnetto"
        Me.TxtTOPvkpreisnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTOPvkpreisnetto.PromptChar = " "c
        Me.TxtTOPvkpreisnetto.Size = New System.Drawing.Size(95, 20)
        Me.TxtTOPvkpreisnetto.TabIndex = 13
        Me.TxtTOPvkpreisnetto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblTOPwbf
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblTOPwbf.Appearance = Appearance18
        Me.LblTOPwbf.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPwbf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPwbf.Location = New System.Drawing.Point(9, 315)
        Me.LblTOPwbf.Name = "LblTOPwbf"
        Me.LblTOPwbf.Size = New System.Drawing.Size(160, 20)
        Me.LblTOPwbf.TabIndex = 1
        Me.LblTOPwbf.Text = "Wohnbauförderung "
        '
        'ChkTOPwbf
        '
        Me.ChkTOPwbf.BackColor = System.Drawing.Color.Transparent
        Me.ChkTOPwbf.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkTOPwbf.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.ChkTOPwbf.Location = New System.Drawing.Point(177, 315)
        Me.ChkTOPwbf.Name = "ChkTOPwbf"
        Me.ChkTOPwbf.Size = New System.Drawing.Size(29, 20)
        Me.ChkTOPwbf.TabIndex = 11
        '
        'lblTOPaeda
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblTOPaeda.Appearance = Appearance19
        Me.lblTOPaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblTOPaeda.Name = "lblTOPaeda"
        Me.lblTOPaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblTOPaeda.TabIndex = 131
        Me.lblTOPaeda.Text = "am"
        '
        'LblTOPaeuser
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblTOPaeuser.Appearance = Appearance20
        Me.LblTOPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblTOPaeuser.Name = "LblTOPaeuser"
        Me.LblTOPaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblTOPaeuser.TabIndex = 130
        Me.LblTOPaeuser.Text = "geändert von"
        '
        'LblTOPerda
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblTOPerda.Appearance = Appearance21
        Me.LblTOPerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPerda.Location = New System.Drawing.Point(240, 512)
        Me.LblTOPerda.Name = "LblTOPerda"
        Me.LblTOPerda.Size = New System.Drawing.Size(24, 16)
        Me.LblTOPerda.TabIndex = 128
        Me.LblTOPerda.Text = "am"
        '
        'LblTOPeruser
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblTOPeruser.Appearance = Appearance22
        Me.LblTOPeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTOPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTOPeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblTOPeruser.Name = "LblTOPeruser"
        Me.LblTOPeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblTOPeruser.TabIndex = 1000
        Me.LblTOPeruser.Text = "erstellt von"
        '
        'TxtTOPaeda
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.TxtTOPaeda.Appearance = Appearance23
        Me.TxtTOPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOPaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtTOPaeda.Name = "TxtTOPaeda"
        Me.TxtTOPaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtTOPaeda.TabIndex = 133
        Me.TxtTOPaeda.Text = "01.01.0001 00:00:00"
        '
        'txtTOPaeuser
        '
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.txtTOPaeuser.Appearance = Appearance24
        Me.txtTOPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOPaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtTOPaeuser.Name = "txtTOPaeuser"
        Me.txtTOPaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtTOPaeuser.TabIndex = 132
        Me.txtTOPaeuser.Text = "Benutzer"
        '
        'TxtTOPerda
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.TxtTOPerda.Appearance = Appearance25
        Me.TxtTOPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOPerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtTOPerda.Name = "TxtTOPerda"
        Me.TxtTOPerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtTOPerda.TabIndex = 129
        Me.TxtTOPerda.Text = "01.01.0001 00:00:00"
        '
        'TxtTOPeruser
        '
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.TextVAlignAsString = "Middle"
        Me.TxtTOPeruser.Appearance = Appearance26
        Me.TxtTOPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOPeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtTOPeruser.Name = "TxtTOPeruser"
        Me.TxtTOPeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtTOPeruser.TabIndex = 128
        Me.TxtTOPeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance27.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance27.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance27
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
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance28
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Mehrere Einheiten erstellen"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance29.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance29.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance29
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
        Appearance30.Image = resources.GetObject("Appearance30.Image")
        Me.cmdExit.Appearance = Appearance30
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
        Appearance31.Image = resources.GetObject("Appearance31.Image")
        Me.cmdOK.Appearance = Appearance31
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
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance32.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance32.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance33.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Appearance33.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance34.BackColor2 = System.Drawing.SystemColors.Window
        Appearance34.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance34.BorderAlpha = CType(3, Infragistics.Win.Alpha)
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
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Einheit"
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
        'TOP_NEW
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblTOPaeda)
        Me.Controls.Add(Me.TxtTOPaeda)
        Me.Controls.Add(Me.LblTOPaeuser)
        Me.Controls.Add(Me.txtTOPaeuser)
        Me.Controls.Add(Me.LblTOPerda)
        Me.Controls.Add(Me.TxtTOPerda)
        Me.Controls.Add(Me.LblTOPeruser)
        Me.Controls.Add(Me.TxtTOPeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "TOP_NEW"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtTOPbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxLänge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxAnzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkISTnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTOPprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTOPeinheitenart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTOPgeschoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTOPzimmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTOPnutzwert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTOPgrundbuchsanteil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTOPvkpreisbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTOPvkpreisnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkTOPwbf, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblTOPprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTOPprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTOPeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTOPparifizierung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTOPeinheitenart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTOPeinheitenart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblTOPgeschoss As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTOPgeschoss As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblTOPzimmer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTOPzimmer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTOPnutzwert As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTOPnutzwert As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTOPgrundbuchsanteil As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTOPvkpreisbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTOPvkpreisbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTOPvkpreisnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTOPvkpreisnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTOPwbf As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkTOPwbf As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents TxtTOPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTOPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTOPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTOPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTOPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTOPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTOPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPvkISTbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPvkISTnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxPrefix As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents xxxAnzahl As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxLänge As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents xxxEinheiten As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxStart As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblTOPbaulos As Infragistics.Win.Misc.UltraLabel
End Class
