<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GEWERK_VORLAGE_POS_DTL
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGWPkosttr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGWPkosttr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblGWPgewgruppeU As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPgewgruppeU As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGWPart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGWPgwvorlage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPgwvorlage As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGWPgewgruppe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPgewgruppe As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGWPgewerknr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPgewerknr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGWPbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGWPwert As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPwert As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtGWPberechnung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGWPustproz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPustproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGWPloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGWPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGWPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGWPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGWPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGWPkostenart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGWPkostenart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmdNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdLast As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtGWPkonto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGWPkonto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGWPkostst As Infragistics.Win.UltraWinEditors.UltraTextEditor
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GEWERK_VORLAGE_POS_DTL))
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1009 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        txtGWPkosttr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        lblGWPkosttr = New Infragistics.Win.Misc.UltraLabel()
        lblGWPart = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        lblGWPgewgruppeU = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPgewgruppeU = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        txtGWPkostst = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        lblGWPkonto = New Infragistics.Win.Misc.UltraLabel()
        txtGWPkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        lblGWPkostenart = New Infragistics.Win.Misc.UltraLabel()
        txtGWPkostenart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        LblGWPgwvorlage = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPgwvorlage = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        LblGWPgewgruppe = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPgewgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        LblGWPgewerknr = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPgewerknr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        LblGWPbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        LblGWPwert = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPwert = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        TxtGWPberechnung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        LblGWPustproz = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPustproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        LblGWPloek = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        LblGWPaeda = New Infragistics.Win.Misc.UltraLabel()
        LblGWPaeuser = New Infragistics.Win.Misc.UltraLabel()
        lblGWPerda = New Infragistics.Win.Misc.UltraLabel()
        LblGWPeruser = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPaeda = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPaeuser = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPerda = New Infragistics.Win.Misc.UltraLabel()
        TxtGWPeruser = New Infragistics.Win.Misc.UltraLabel()
        grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        picHeader = New System.Windows.Forms.PictureBox()
        lblHeader = New Infragistics.Win.Misc.UltraLabel()
        grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        cmdNext = New Infragistics.Win.Misc.UltraButton()
        cmdLast = New Infragistics.Win.Misc.UltraButton()
        cmdExit = New Infragistics.Win.Misc.UltraButton()
        cmdOK = New Infragistics.Win.Misc.UltraButton()
        TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        TabPage1.SuspendLayout()
        CType(txtGWPkosttr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtGWPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtGWPgewgruppeU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtGWPkostst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtGWPkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtGWPkostenart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtGWPgwvorlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtGWPgewgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtGWPgewerknr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtGWPbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtGWPwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtGWPberechnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtGWPustproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtGWPloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        grpHeader.SuspendLayout()
        CType(picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        grpBottom.SuspendLayout()
        CType(TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        TabControl.SuspendLayout()
        SuspendLayout()
        ' 
        ' TabPage1
        ' 
        TabPage1.Controls.Add(txtGWPkosttr)
        TabPage1.Controls.Add(lblGWPkosttr)
        TabPage1.Controls.Add(lblGWPart)
        TabPage1.Controls.Add(TxtGWPart)
        TabPage1.Controls.Add(lblGWPgewgruppeU)
        TabPage1.Controls.Add(TxtGWPgewgruppeU)
        TabPage1.Controls.Add(txtGWPkostst)
        TabPage1.Controls.Add(lblGWPkonto)
        TabPage1.Controls.Add(txtGWPkonto)
        TabPage1.Controls.Add(lblGWPkostenart)
        TabPage1.Controls.Add(txtGWPkostenart)
        TabPage1.Controls.Add(LblGWPgwvorlage)
        TabPage1.Controls.Add(TxtGWPgwvorlage)
        TabPage1.Controls.Add(LblGWPgewgruppe)
        TabPage1.Controls.Add(TxtGWPgewgruppe)
        TabPage1.Controls.Add(LblGWPgewerknr)
        TabPage1.Controls.Add(TxtGWPgewerknr)
        TabPage1.Controls.Add(LblGWPbezeichnung)
        TabPage1.Controls.Add(TxtGWPbezeichnung)
        TabPage1.Controls.Add(LblGWPwert)
        TabPage1.Controls.Add(TxtGWPwert)
        TabPage1.Controls.Add(TxtGWPberechnung)
        TabPage1.Controls.Add(LblGWPustproz)
        TabPage1.Controls.Add(TxtGWPustproz)
        TabPage1.Controls.Add(LblGWPloek)
        TabPage1.Controls.Add(TxtGWPloek)
        TabPage1.Location = New Point(1, 20)
        TabPage1.Name = "TabPage1"
        TabPage1.Size = New Size(713, 414)
        ' 
        ' txtGWPkosttr
        ' 
        txtGWPkosttr.AutoSize = False
        txtGWPkosttr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        txtGWPkosttr.FormatString = "#####0###"
        txtGWPkosttr.Location = New Point(176, 268)
        txtGWPkosttr.MaskInput = "nnnnnnnnn"
        txtGWPkosttr.Name = "txtGWPkosttr"
        txtGWPkosttr.PromptChar = " "c
        txtGWPkosttr.Size = New Size(85, 20)
        txtGWPkosttr.TabIndex = 157
        txtGWPkosttr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        ' 
        ' lblGWPkosttr
        ' 
        Appearance1.TextVAlignAsString = "Middle"
        lblGWPkosttr.Appearance = Appearance1
        lblGWPkosttr.BackColorInternal = Color.Transparent
        lblGWPkosttr.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblGWPkosttr.Location = New Point(9, 268)
        lblGWPkosttr.Name = "lblGWPkosttr"
        lblGWPkosttr.Size = New Size(160, 20)
        lblGWPkosttr.TabIndex = 156
        lblGWPkosttr.Text = "BKP-Nummer MELLATRA"
        ' 
        ' lblGWPart
        ' 
        Appearance2.TextVAlignAsString = "Middle"
        lblGWPart.Appearance = Appearance2
        lblGWPart.BackColorInternal = Color.Transparent
        lblGWPart.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblGWPart.Location = New Point(9, 44)
        lblGWPart.Name = "lblGWPart"
        lblGWPart.Size = New Size(160, 20)
        lblGWPart.TabIndex = 155
        lblGWPart.Text = "Positionsart"
        ' 
        ' TxtGWPart
        ' 
        TxtGWPart.AutoSize = False
        TxtGWPart.DisplayMember = "CodeText"
        TxtGWPart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        TxtGWPart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "1"
        ValueListItem1.DisplayText = "Überschrift"
        ValueListItem4.DataValue = "2"
        ValueListItem4.DisplayText = "Daten"
        ValueListItem5.DataValue = "3"
        ValueListItem5.DisplayText = "Summe"
        TxtGWPart.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem4, ValueListItem5})
        TxtGWPart.LimitToList = True
        TxtGWPart.Location = New Point(176, 44)
        TxtGWPart.MaxLength = 3
        TxtGWPart.Name = "TxtGWPart"
        TxtGWPart.Size = New Size(90, 20)
        TxtGWPart.TabIndex = 2
        TxtGWPart.ValueMember = "Code"
        ' 
        ' lblGWPgewgruppeU
        ' 
        Appearance3.TextVAlignAsString = "Middle"
        lblGWPgewgruppeU.Appearance = Appearance3
        lblGWPgewgruppeU.BackColorInternal = Color.Transparent
        lblGWPgewgruppeU.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblGWPgewgruppeU.Location = New Point(9, 100)
        lblGWPgewgruppeU.Name = "lblGWPgewgruppeU"
        lblGWPgewgruppeU.Size = New Size(160, 20)
        lblGWPgewgruppeU.TabIndex = 12
        lblGWPgewgruppeU.Text = "Kostengruppe"
        ' 
        ' TxtGWPgewgruppeU
        ' 
        TxtGWPgewgruppeU.AutoSize = False
        TxtGWPgewgruppeU.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        TxtGWPgewgruppeU.Location = New Point(176, 100)
        TxtGWPgewgruppeU.MaxLength = 5
        TxtGWPgewgruppeU.Name = "TxtGWPgewgruppeU"
        TxtGWPgewgruppeU.Size = New Size(50, 20)
        TxtGWPgewgruppeU.TabIndex = 4
        ' 
        ' txtGWPkostst
        ' 
        txtGWPkostst.AutoSize = False
        txtGWPkostst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        txtGWPkostst.Location = New Point(336, 240)
        txtGWPkostst.MaxLength = 20
        txtGWPkostst.Name = "txtGWPkostst"
        txtGWPkostst.Size = New Size(140, 20)
        txtGWPkostst.TabIndex = 11
        ' 
        ' lblGWPkonto
        ' 
        Appearance4.TextVAlignAsString = "Middle"
        lblGWPkonto.Appearance = Appearance4
        lblGWPkonto.BackColorInternal = Color.Transparent
        lblGWPkonto.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblGWPkonto.Location = New Point(9, 240)
        lblGWPkonto.Name = "lblGWPkonto"
        lblGWPkonto.Size = New Size(160, 20)
        lblGWPkonto.TabIndex = 10
        lblGWPkonto.Text = "Konto / Kostenstelle"
        ' 
        ' txtGWPkonto
        ' 
        txtGWPkonto.AutoSize = False
        txtGWPkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        txtGWPkonto.Location = New Point(176, 240)
        txtGWPkonto.MaxLength = 20
        txtGWPkonto.Name = "txtGWPkonto"
        txtGWPkonto.Size = New Size(140, 20)
        txtGWPkonto.TabIndex = 10
        ' 
        ' lblGWPkostenart
        ' 
        Appearance9.TextVAlignAsString = "Middle"
        lblGWPkostenart.Appearance = Appearance9
        lblGWPkostenart.BackColorInternal = Color.Transparent
        lblGWPkostenart.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblGWPkostenart.Location = New Point(21, 337)
        lblGWPkostenart.Name = "lblGWPkostenart"
        lblGWPkostenart.Size = New Size(160, 20)
        lblGWPkostenart.TabIndex = 8
        lblGWPkostenart.Text = "Kostenart"
        lblGWPkostenart.Visible = False
        ' 
        ' txtGWPkostenart
        ' 
        txtGWPkostenart.AutoSize = False
        txtGWPkostenart.DisplayMember = "CodeText"
        txtGWPkostenart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        txtGWPkostenart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtGWPkostenart.Location = New Point(188, 337)
        txtGWPkostenart.MaxDropDownItems = 15
        txtGWPkostenart.MaxLength = 3
        txtGWPkostenart.Name = "txtGWPkostenart"
        txtGWPkostenart.Size = New Size(300, 20)
        txtGWPkostenart.TabIndex = 8
        txtGWPkostenart.ValueMember = "Code"
        txtGWPkostenart.Visible = False
        ' 
        ' LblGWPgwvorlage
        ' 
        Appearance5.TextVAlignAsString = "Middle"
        LblGWPgwvorlage.Appearance = Appearance5
        LblGWPgwvorlage.BackColorInternal = Color.Transparent
        LblGWPgwvorlage.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblGWPgwvorlage.Location = New Point(9, 16)
        LblGWPgwvorlage.Name = "LblGWPgwvorlage"
        LblGWPgwvorlage.Size = New Size(160, 20)
        LblGWPgwvorlage.TabIndex = 1
        LblGWPgwvorlage.Text = "Gewerkvorlage"
        ' 
        ' TxtGWPgwvorlage
        ' 
        TxtGWPgwvorlage.AutoSize = False
        TxtGWPgwvorlage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        TxtGWPgwvorlage.Location = New Point(176, 16)
        TxtGWPgwvorlage.MaxLength = 10
        TxtGWPgwvorlage.Name = "TxtGWPgwvorlage"
        TxtGWPgwvorlage.Size = New Size(90, 20)
        TxtGWPgwvorlage.TabIndex = 1
        ' 
        ' LblGWPgewgruppe
        ' 
        Appearance6.TextVAlignAsString = "Middle"
        LblGWPgewgruppe.Appearance = Appearance6
        LblGWPgewgruppe.BackColorInternal = Color.Transparent
        LblGWPgewgruppe.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblGWPgewgruppe.Location = New Point(9, 72)
        LblGWPgewgruppe.Name = "LblGWPgewgruppe"
        LblGWPgewgruppe.Size = New Size(160, 20)
        LblGWPgewgruppe.TabIndex = 1
        LblGWPgewgruppe.Text = "Gewerkgruppe"
        ' 
        ' TxtGWPgewgruppe
        ' 
        TxtGWPgewgruppe.AutoSize = False
        TxtGWPgewgruppe.DisplayMember = "CodeText"
        TxtGWPgewgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        TxtGWPgewgruppe.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        TxtGWPgewgruppe.LimitToList = True
        TxtGWPgewgruppe.Location = New Point(176, 72)
        TxtGWPgewgruppe.MaxDropDownItems = 15
        TxtGWPgewgruppe.MaxLength = 3
        TxtGWPgewgruppe.Name = "TxtGWPgewgruppe"
        TxtGWPgewgruppe.Size = New Size(300, 20)
        TxtGWPgewgruppe.TabIndex = 3
        TxtGWPgewgruppe.ValueMember = "Code"
        ' 
        ' LblGWPgewerknr
        ' 
        Appearance7.TextVAlignAsString = "Middle"
        LblGWPgewerknr.Appearance = Appearance7
        LblGWPgewerknr.BackColorInternal = Color.Transparent
        LblGWPgewerknr.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblGWPgewerknr.Location = New Point(9, 128)
        LblGWPgewerknr.Name = "LblGWPgewerknr"
        LblGWPgewerknr.Size = New Size(160, 20)
        LblGWPgewerknr.TabIndex = 1
        LblGWPgewerknr.Text = "Gewerknummer"
        ' 
        ' TxtGWPgewerknr
        ' 
        TxtGWPgewerknr.AutoSize = False
        TxtGWPgewerknr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        TxtGWPgewerknr.Location = New Point(176, 128)
        TxtGWPgewerknr.MaxLength = 5
        TxtGWPgewerknr.Name = "TxtGWPgewerknr"
        TxtGWPgewerknr.Size = New Size(50, 20)
        TxtGWPgewerknr.TabIndex = 5
        ' 
        ' LblGWPbezeichnung
        ' 
        Appearance11.TextVAlignAsString = "Middle"
        LblGWPbezeichnung.Appearance = Appearance11
        LblGWPbezeichnung.BackColorInternal = Color.Transparent
        LblGWPbezeichnung.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblGWPbezeichnung.Location = New Point(9, 156)
        LblGWPbezeichnung.Name = "LblGWPbezeichnung"
        LblGWPbezeichnung.Size = New Size(160, 20)
        LblGWPbezeichnung.TabIndex = 1
        LblGWPbezeichnung.Text = "Bezeichnung"
        ' 
        ' TxtGWPbezeichnung
        ' 
        TxtGWPbezeichnung.AutoSize = False
        TxtGWPbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        TxtGWPbezeichnung.Location = New Point(176, 156)
        TxtGWPbezeichnung.MaxLength = 50
        TxtGWPbezeichnung.Name = "TxtGWPbezeichnung"
        TxtGWPbezeichnung.Size = New Size(360, 20)
        TxtGWPbezeichnung.TabIndex = 6
        ' 
        ' LblGWPwert
        ' 
        Appearance12.TextVAlignAsString = "Middle"
        LblGWPwert.Appearance = Appearance12
        LblGWPwert.BackColorInternal = Color.Transparent
        LblGWPwert.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblGWPwert.Location = New Point(9, 212)
        LblGWPwert.Name = "LblGWPwert"
        LblGWPwert.Size = New Size(160, 20)
        LblGWPwert.TabIndex = 1
        LblGWPwert.Text = "Wert / Berechnung"
        ' 
        ' TxtGWPwert
        ' 
        TxtGWPwert.AutoSize = False
        TxtGWPwert.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        TxtGWPwert.Location = New Point(176, 212)
        TxtGWPwert.MaskInput = "nn,nnn,nnn.nn"
        TxtGWPwert.Name = "TxtGWPwert"
        TxtGWPwert.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        TxtGWPwert.PromptChar = " "c
        TxtGWPwert.Size = New Size(85, 20)
        TxtGWPwert.TabIndex = 8
        TxtGWPwert.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        ' 
        ' TxtGWPberechnung
        ' 
        TxtGWPberechnung.AutoSize = False
        TxtGWPberechnung.DisplayMember = "CodeText"
        TxtGWPberechnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        TxtGWPberechnung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        TxtGWPberechnung.Location = New Point(266, 212)
        TxtGWPberechnung.MaxDropDownItems = 15
        TxtGWPberechnung.MaxLength = 3
        TxtGWPberechnung.Name = "TxtGWPberechnung"
        TxtGWPberechnung.Size = New Size(270, 20)
        TxtGWPberechnung.TabIndex = 9
        TxtGWPberechnung.ValueMember = "Code"
        ' 
        ' LblGWPustproz
        ' 
        Appearance13.TextVAlignAsString = "Middle"
        LblGWPustproz.Appearance = Appearance13
        LblGWPustproz.BackColorInternal = Color.Transparent
        LblGWPustproz.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblGWPustproz.Location = New Point(9, 184)
        LblGWPustproz.Name = "LblGWPustproz"
        LblGWPustproz.Size = New Size(160, 20)
        LblGWPustproz.TabIndex = 1
        LblGWPustproz.Text = "USt-%"
        ' 
        ' TxtGWPustproz
        ' 
        TxtGWPustproz.AutoSize = False
        TxtGWPustproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        TxtGWPustproz.Location = New Point(176, 184)
        TxtGWPustproz.MaskInput = "nn.nn"
        TxtGWPustproz.Name = "TxtGWPustproz"
        TxtGWPustproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        TxtGWPustproz.PromptChar = " "c
        TxtGWPustproz.Size = New Size(43, 20)
        TxtGWPustproz.TabIndex = 7
        TxtGWPustproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        ' 
        ' LblGWPloek
        ' 
        Appearance14.TextVAlignAsString = "Middle"
        LblGWPloek.Appearance = Appearance14
        LblGWPloek.BackColorInternal = Color.Transparent
        LblGWPloek.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblGWPloek.Location = New Point(510, 373)
        LblGWPloek.Name = "LblGWPloek"
        LblGWPloek.Size = New Size(160, 20)
        LblGWPloek.TabIndex = 1
        LblGWPloek.Text = "Löschkennzeichen"
        LblGWPloek.Visible = False
        ' 
        ' TxtGWPloek
        ' 
        TxtGWPloek.AutoSize = False
        TxtGWPloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        TxtGWPloek.Location = New Point(677, 373)
        TxtGWPloek.MaxLength = 1
        TxtGWPloek.Name = "TxtGWPloek"
        TxtGWPloek.Size = New Size(18, 20)
        TxtGWPloek.TabIndex = 1
        TxtGWPloek.Visible = False
        ' 
        ' LblGWPaeda
        ' 
        Appearance15.ForeColor = Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        LblGWPaeda.Appearance = Appearance15
        LblGWPaeda.BackColorInternal = Color.Transparent
        LblGWPaeda.Font = New Font("Verdana", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblGWPaeda.Location = New Point(240, 526)
        LblGWPaeda.Name = "LblGWPaeda"
        LblGWPaeda.Size = New Size(24, 16)
        LblGWPaeda.TabIndex = 131
        LblGWPaeda.Text = "am"
        ' 
        ' LblGWPaeuser
        ' 
        Appearance16.ForeColor = Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        LblGWPaeuser.Appearance = Appearance16
        LblGWPaeuser.BackColorInternal = Color.Transparent
        LblGWPaeuser.Font = New Font("Verdana", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblGWPaeuser.Location = New Point(21, 526)
        LblGWPaeuser.Name = "LblGWPaeuser"
        LblGWPaeuser.Size = New Size(72, 16)
        LblGWPaeuser.TabIndex = 130
        LblGWPaeuser.Text = "geändert von"
        ' 
        ' lblGWPerda
        ' 
        Appearance17.ForeColor = Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        lblGWPerda.Appearance = Appearance17
        lblGWPerda.BackColorInternal = Color.Transparent
        lblGWPerda.Font = New Font("Verdana", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblGWPerda.Location = New Point(240, 512)
        lblGWPerda.Name = "lblGWPerda"
        lblGWPerda.Size = New Size(24, 16)
        lblGWPerda.TabIndex = 128
        lblGWPerda.Text = "am"
        ' 
        ' LblGWPeruser
        ' 
        Appearance18.ForeColor = Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        LblGWPeruser.Appearance = Appearance18
        LblGWPeruser.BackColorInternal = Color.Transparent
        LblGWPeruser.Font = New Font("Verdana", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblGWPeruser.Location = New Point(21, 512)
        LblGWPeruser.Name = "LblGWPeruser"
        LblGWPeruser.Size = New Size(72, 16)
        LblGWPeruser.TabIndex = 1000
        LblGWPeruser.Text = "erstellt von"
        ' 
        ' TxtGWPaeda
        ' 
        Appearance19.ForeColor = Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        TxtGWPaeda.Appearance = Appearance19
        TxtGWPaeda.Font = New Font("Verdana", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtGWPaeda.Location = New Point(267, 526)
        TxtGWPaeda.Name = "TxtGWPaeda"
        TxtGWPaeda.Size = New Size(128, 16)
        TxtGWPaeda.TabIndex = 133
        TxtGWPaeda.Text = "01.01.0001 00:00:00"
        ' 
        ' TxtGWPaeuser
        ' 
        Appearance20.ForeColor = Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        TxtGWPaeuser.Appearance = Appearance20
        TxtGWPaeuser.Font = New Font("Verdana", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtGWPaeuser.Location = New Point(101, 526)
        TxtGWPaeuser.Name = "TxtGWPaeuser"
        TxtGWPaeuser.Size = New Size(128, 16)
        TxtGWPaeuser.TabIndex = 132
        TxtGWPaeuser.Text = "Benutzer"
        ' 
        ' TxtGWPerda
        ' 
        Appearance21.ForeColor = Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        TxtGWPerda.Appearance = Appearance21
        TxtGWPerda.Font = New Font("Verdana", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtGWPerda.Location = New Point(267, 512)
        TxtGWPerda.Name = "TxtGWPerda"
        TxtGWPerda.Size = New Size(128, 16)
        TxtGWPerda.TabIndex = 129
        TxtGWPerda.Text = "01.01.0001 00:00:00"
        ' 
        ' TxtGWPeruser
        ' 
        Appearance22.ForeColor = Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        TxtGWPeruser.Appearance = Appearance22
        TxtGWPeruser.Font = New Font("Verdana", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtGWPeruser.Location = New Point(101, 512)
        TxtGWPeruser.Name = "TxtGWPeruser"
        TxtGWPeruser.Size = New Size(128, 16)
        TxtGWPeruser.TabIndex = 128
        TxtGWPeruser.Text = "Benutzer"
        ' 
        ' grpHeader
        ' 
        grpHeader.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Appearance23.BackColor = SystemColors.InactiveCaption
        Appearance23.BackColor2 = SystemColors.InactiveCaptionText
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        grpHeader.Appearance = Appearance23
        grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        grpHeader.Controls.Add(picHeader)
        grpHeader.Controls.Add(lblHeader)
        grpHeader.Location = New Point(0, 0)
        grpHeader.Name = "grpHeader"
        grpHeader.Size = New Size(735, 64)
        grpHeader.TabIndex = 1
        ' 
        ' picHeader
        ' 
        picHeader.BackColor = Color.Transparent
        picHeader.Image = CType(resources.GetObject("picHeader.Image"), Image)
        picHeader.Location = New Point(16, 8)
        picHeader.Name = "picHeader"
        picHeader.Size = New Size(48, 48)
        picHeader.SizeMode = PictureBoxSizeMode.StretchImage
        picHeader.TabIndex = 115
        picHeader.TabStop = False
        ' 
        ' lblHeader
        ' 
        lblHeader.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Appearance24.TextVAlignAsString = "Middle"
        lblHeader.Appearance = Appearance24
        lblHeader.BackColorInternal = Color.Transparent
        lblHeader.Font = New Font("Verdana", 15.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblHeader.Location = New Point(184, 8)
        lblHeader.Name = "lblHeader"
        lblHeader.Size = New Size(536, 48)
        lblHeader.TabIndex = 0
        lblHeader.Text = "lblHeader"
        ' 
        ' grpBottom
        ' 
        grpBottom.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Appearance25.BackColor = SystemColors.InactiveCaption
        Appearance25.BackColor2 = SystemColors.InactiveCaptionText
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        grpBottom.Appearance = Appearance25
        grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        grpBottom.Controls.Add(cmdNext)
        grpBottom.Controls.Add(cmdLast)
        grpBottom.Controls.Add(cmdExit)
        grpBottom.Controls.Add(cmdOK)
        grpBottom.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        grpBottom.Location = New Point(0, 544)
        grpBottom.Name = "grpBottom"
        grpBottom.Size = New Size(735, 40)
        grpBottom.TabIndex = 114
        ' 
        ' cmdNext
        ' 
        cmdNext.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Appearance26.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        cmdNext.Appearance = Appearance26
        cmdNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007GlassButton
        cmdNext.Location = New Point(139, 8)
        cmdNext.Name = "cmdNext"
        cmdNext.Size = New Size(96, 24)
        cmdNext.TabIndex = 103
        cmdNext.Tag = "next"
        cmdNext.Text = "&& nächster"
        cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' cmdLast
        ' 
        cmdLast.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Appearance27.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        cmdLast.Appearance = Appearance27
        cmdLast.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007GlassButton
        cmdLast.Location = New Point(23, 8)
        cmdLast.Name = "cmdLast"
        cmdLast.Size = New Size(100, 24)
        cmdLast.TabIndex = 102
        cmdLast.Tag = "prev"
        cmdLast.Text = "&& vorheriger"
        cmdLast.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' cmdExit
        ' 
        cmdExit.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Appearance8.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        cmdExit.Appearance = Appearance8
        cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007GlassButton
        cmdExit.Location = New Point(608, 8)
        cmdExit.Name = "cmdExit"
        cmdExit.Size = New Size(96, 24)
        cmdExit.TabIndex = 101
        cmdExit.Tag = "exit"
        cmdExit.Text = "Abbrechen"
        cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' cmdOK
        ' 
        cmdOK.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Appearance29.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        cmdOK.Appearance = Appearance29
        cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007GlassButton
        cmdOK.Location = New Point(496, 8)
        cmdOK.Name = "cmdOK"
        cmdOK.Size = New Size(96, 24)
        cmdOK.TabIndex = 100
        cmdOK.Tag = "ok"
        cmdOK.Text = "Speichern"
        cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' TabControl
        ' 
        Appearance30.BackColor = SystemColors.Window
        Appearance30.BackColor2 = SystemColors.ActiveCaption
        Appearance30.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance30.BorderColor = Color.Transparent
        TabControl.ActiveTabAppearance = Appearance30
        Appearance31.BackColor = SystemColors.Window
        Appearance31.BackColor2 = SystemColors.InactiveCaption
        Appearance31.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance31.BorderColor = Color.Transparent
        Appearance31.FontData.Name = "Verdana"
        TabControl.Appearance = Appearance31
        Appearance32.BackColor = SystemColors.ActiveCaption
        Appearance32.BackColor2 = SystemColors.Window
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance32.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance32.BorderColor = Color.Transparent
        TabControl.ClientAreaAppearance = Appearance32
        TabControl.Controls.Add(TabPage1)
        TabControl.Controls.Add(TabPageSharedControls)
        TabControl.Location = New Point(7, 72)
        TabControl.Name = "TabControl"
        TabControl.SharedControlsPage = TabPageSharedControls
        TabControl.Size = New Size(715, 435)
        TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        TabControl.TabIndex = 1
        Appearance1009.FontData.BoldAsString = "True"
        UltraTab4.Appearance = Appearance1009
        UltraTab4.TabPage = TabPage1
        UltraTab4.Text = "Position"
        TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4})
        TabControl.TabsPerRow = 8
        TabControl.TabStop = False
        TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        ' 
        ' TabPageSharedControls
        ' 
        TabPageSharedControls.Location = New Point(-10000, -10000)
        TabPageSharedControls.Name = "TabPageSharedControls"
        TabPageSharedControls.Size = New Size(713, 414)
        ' 
        ' GEWERK_VORLAGE_POS_DTL
        ' 
        BackColor = Color.White
        Controls.Add(grpHeader)
        Controls.Add(grpBottom)
        Controls.Add(TabControl)
        Controls.Add(LblGWPaeda)
        Controls.Add(TxtGWPaeda)
        Controls.Add(LblGWPaeuser)
        Controls.Add(TxtGWPaeuser)
        Controls.Add(lblGWPerda)
        Controls.Add(TxtGWPerda)
        Controls.Add(LblGWPeruser)
        Controls.Add(TxtGWPeruser)
        Margin = New Padding(0, 0, 0, 0)
        Name = "GEWERK_VORLAGE_POS_DTL"
        Size = New Size(735, 583)
        TabPage1.ResumeLayout(False)
        CType(txtGWPkosttr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtGWPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtGWPgewgruppeU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtGWPkostst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtGWPkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtGWPkostenart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtGWPgwvorlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtGWPgewgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtGWPgewerknr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtGWPbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtGWPwert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtGWPberechnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtGWPustproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TxtGWPloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        grpHeader.ResumeLayout(False)
        CType(picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        grpBottom.ResumeLayout(False)
        CType(TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        TabControl.ResumeLayout(False)
        ResumeLayout(False)

    End Sub

End Class
