<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GEWERKE_NEW
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtVK2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGEWprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGEWprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGEWbaulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGEWgwvorlage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGEWaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGEWaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGEWaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGEWerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGEWerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGEWeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGEWeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblGEWaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGEWgwvorlage As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grpVariable As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblSollDB As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSollDB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblAufschlag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtAufschlag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xAP As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblPJeinheiten As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xEH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblPJkubatur As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xKUB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xNFL As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtVK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGEWka_netto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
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
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GEWERKE_NEW))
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
        Me.TxtGEWgwvorlage = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGEWbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGEWprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGEWbaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGEWgwvorlage = New Infragistics.Win.Misc.UltraLabel()
        Me.grpVariable = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtVK2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblSollDB = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSollDB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblAufschlag = New Infragistics.Win.Misc.UltraLabel()
        Me.txtAufschlag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.xAP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblPJeinheiten = New Infragistics.Win.Misc.UltraLabel()
        Me.xEH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.LblPJkubatur = New Infragistics.Win.Misc.UltraLabel()
        Me.xKUB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.xNFL = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtVK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGEWka_netto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGEWaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGEWaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGEWerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGEWeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtGEWgwvorlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGEWprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpVariable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVariable.SuspendLayout()
        CType(Me.txtVK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSollDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAufschlag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xEH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xKUB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xNFL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGK, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.TxtGEWgwvorlage)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtGEWbaulos)
        Me.TabPage1.Controls.Add(Me.LblGEWprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtGEWprojektnr)
        Me.TabPage1.Controls.Add(Me.LblGEWbaulos)
        Me.TabPage1.Controls.Add(Me.LblGEWgwvorlage)
        Me.TabPage1.Controls.Add(Me.grpVariable)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'TxtGEWgwvorlage
        '
        Me.TxtGEWgwvorlage.AutoSize = False
        Me.TxtGEWgwvorlage.DisplayMember = "Bezeichnung"
        Me.TxtGEWgwvorlage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGEWgwvorlage.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtGEWgwvorlage.Location = New System.Drawing.Point(176, 72)
        Me.TxtGEWgwvorlage.MaxLength = 3
        Me.TxtGEWgwvorlage.Name = "TxtGEWgwvorlage"
        Me.TxtGEWgwvorlage.Size = New System.Drawing.Size(220, 20)
        Me.TxtGEWgwvorlage.TabIndex = 2
        Me.TxtGEWgwvorlage.ValueMember = "Vorlage"
        '
        'txtPJNAME
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance1
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(390, 13)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(315, 20)
        Me.txtPJNAME.TabIndex = 18
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtGEWbaulos
        '
        Me.txtGEWbaulos.AutoSize = False
        Me.txtGEWbaulos.DisplayMember = "Bezeichnung"
        Me.txtGEWbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWbaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGEWbaulos.Location = New System.Drawing.Point(176, 44)
        Me.txtGEWbaulos.MaxLength = 3
        Me.txtGEWbaulos.Name = "txtGEWbaulos"
        Me.txtGEWbaulos.Size = New System.Drawing.Size(220, 20)
        Me.txtGEWbaulos.TabIndex = 1
        Me.txtGEWbaulos.ValueMember = "Baulos"
        '
        'LblGEWprojektnr
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblGEWprojektnr.Appearance = Appearance2
        Me.LblGEWprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.LblGEWprojektnr.Name = "LblGEWprojektnr"
        Me.LblGEWprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblGEWprojektnr.TabIndex = 1
        Me.LblGEWprojektnr.Text = "Projektnummer"
        '
        'TxtGEWprojektnr
        '
        Me.TxtGEWprojektnr.AutoSize = False
        Me.TxtGEWprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGEWprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtGEWprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtGEWprojektnr.Name = "TxtGEWprojektnr"
        Me.TxtGEWprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGEWprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.TxtGEWprojektnr.TabIndex = 0
        Me.TxtGEWprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblGEWbaulos
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblGEWbaulos.Appearance = Appearance3
        Me.LblGEWbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWbaulos.Location = New System.Drawing.Point(9, 44)
        Me.LblGEWbaulos.Name = "LblGEWbaulos"
        Me.LblGEWbaulos.Size = New System.Drawing.Size(160, 20)
        Me.LblGEWbaulos.TabIndex = 1
        Me.LblGEWbaulos.Text = "Baulos"
        '
        'LblGEWgwvorlage
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblGEWgwvorlage.Appearance = Appearance4
        Me.LblGEWgwvorlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWgwvorlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWgwvorlage.Location = New System.Drawing.Point(9, 72)
        Me.LblGEWgwvorlage.Name = "LblGEWgwvorlage"
        Me.LblGEWgwvorlage.Size = New System.Drawing.Size(160, 20)
        Me.LblGEWgwvorlage.TabIndex = 1
        Me.LblGEWgwvorlage.Text = "Gewerkvorlage"
        '
        'grpVariable
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.grpVariable.Appearance = Appearance5
        Me.grpVariable.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.grpVariable.Controls.Add(Me.txtVK2)
        Me.grpVariable.Controls.Add(Me.lblSollDB)
        Me.grpVariable.Controls.Add(Me.txtSollDB)
        Me.grpVariable.Controls.Add(Me.lblAufschlag)
        Me.grpVariable.Controls.Add(Me.txtAufschlag)
        Me.grpVariable.Controls.Add(Me.UltraLabel6)
        Me.grpVariable.Controls.Add(Me.xAP)
        Me.grpVariable.Controls.Add(Me.LblPJeinheiten)
        Me.grpVariable.Controls.Add(Me.xEH)
        Me.grpVariable.Controls.Add(Me.UltraLabel20)
        Me.grpVariable.Controls.Add(Me.UltraLabel5)
        Me.grpVariable.Controls.Add(Me.LblPJkubatur)
        Me.grpVariable.Controls.Add(Me.xKUB)
        Me.grpVariable.Controls.Add(Me.UltraLabel4)
        Me.grpVariable.Controls.Add(Me.xNFL)
        Me.grpVariable.Controls.Add(Me.UltraLabel22)
        Me.grpVariable.Controls.Add(Me.UltraLabel3)
        Me.grpVariable.Controls.Add(Me.UltraLabel2)
        Me.grpVariable.Controls.Add(Me.txtVK)
        Me.grpVariable.Controls.Add(Me.UltraLabel1)
        Me.grpVariable.Controls.Add(Me.txtBK)
        Me.grpVariable.Controls.Add(Me.LblGEWka_netto)
        Me.grpVariable.Controls.Add(Me.txtGK)
        Me.grpVariable.Controls.Add(Me.UltraLabel7)
        Me.grpVariable.Location = New System.Drawing.Point(6, 124)
        Me.grpVariable.Name = "grpVariable"
        Me.grpVariable.Size = New System.Drawing.Size(630, 218)
        Me.grpVariable.TabIndex = 79
        '
        'txtVK2
        '
        Me.txtVK2.AutoSize = False
        Me.txtVK2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtVK2.Location = New System.Drawing.Point(170, 95)
        Me.txtVK2.MaskInput = "nn,nnn,nnn.nn"
        Me.txtVK2.MinValue = 0
        Me.txtVK2.Name = "txtVK2"
        Me.txtVK2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtVK2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtVK2.Size = New System.Drawing.Size(100, 20)
        Me.txtVK2.TabIndex = 2
        Me.txtVK2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblSollDB
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblSollDB.Appearance = Appearance6
        Me.lblSollDB.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSollDB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSollDB.Location = New System.Drawing.Point(3, 179)
        Me.lblSollDB.Name = "lblSollDB"
        Me.lblSollDB.Size = New System.Drawing.Size(160, 20)
        Me.lblSollDB.TabIndex = 100
        Me.lblSollDB.Text = "Soll-DB %"
        '
        'txtSollDB
        '
        Me.txtSollDB.AutoSize = False
        Me.txtSollDB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtSollDB.Location = New System.Drawing.Point(170, 179)
        Me.txtSollDB.MaskInput = "nn,nnn,nnn.nn"
        Me.txtSollDB.Name = "txtSollDB"
        Me.txtSollDB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtSollDB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSollDB.Size = New System.Drawing.Size(100, 20)
        Me.txtSollDB.TabIndex = 5
        Me.txtSollDB.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblAufschlag
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblAufschlag.Appearance = Appearance7
        Me.lblAufschlag.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblAufschlag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAufschlag.Location = New System.Drawing.Point(3, 151)
        Me.lblAufschlag.Name = "lblAufschlag"
        Me.lblAufschlag.Size = New System.Drawing.Size(160, 20)
        Me.lblAufschlag.TabIndex = 99
        Me.lblAufschlag.Text = "Aufschlag %"
        '
        'txtAufschlag
        '
        Me.txtAufschlag.AutoSize = False
        Me.txtAufschlag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtAufschlag.Location = New System.Drawing.Point(170, 151)
        Me.txtAufschlag.MaskInput = "nn,nnn,nnn.nn"
        Me.txtAufschlag.Name = "txtAufschlag"
        Me.txtAufschlag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtAufschlag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtAufschlag.Size = New System.Drawing.Size(100, 20)
        Me.txtAufschlag.TabIndex = 4
        Me.txtAufschlag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel6
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance8
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(334, 67)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 98
        Me.UltraLabel6.Text = "Anzahl Abstellplätze"
        '
        'xAP
        '
        Me.xAP.AutoSize = False
        Me.xAP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xAP.Location = New System.Drawing.Point(500, 67)
        Me.xAP.MaskInput = "nnn"
        Me.xAP.Name = "xAP"
        Me.xAP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xAP.Size = New System.Drawing.Size(31, 20)
        Me.xAP.TabIndex = 7
        Me.xAP.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblPJeinheiten
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblPJeinheiten.Appearance = Appearance9
        Me.LblPJeinheiten.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJeinheiten.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJeinheiten.Location = New System.Drawing.Point(334, 39)
        Me.LblPJeinheiten.Name = "LblPJeinheiten"
        Me.LblPJeinheiten.Size = New System.Drawing.Size(160, 20)
        Me.LblPJeinheiten.TabIndex = 97
        Me.LblPJeinheiten.Text = "Anzahl Einheiten"
        '
        'xEH
        '
        Me.xEH.AutoSize = False
        Me.xEH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xEH.Location = New System.Drawing.Point(500, 39)
        Me.xEH.MaskInput = "nnn"
        Me.xEH.Name = "xEH"
        Me.xEH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xEH.Size = New System.Drawing.Size(31, 20)
        Me.xEH.TabIndex = 6
        Me.xEH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel20
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance10
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(571, 95)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel20.TabIndex = 96
        Me.UltraLabel20.Text = "m²"
        '
        'UltraLabel5
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance11
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(571, 123)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel5.TabIndex = 95
        Me.UltraLabel5.Text = "m³"
        '
        'LblPJkubatur
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblPJkubatur.Appearance = Appearance12
        Me.LblPJkubatur.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJkubatur.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJkubatur.Location = New System.Drawing.Point(334, 123)
        Me.LblPJkubatur.Name = "LblPJkubatur"
        Me.LblPJkubatur.Size = New System.Drawing.Size(160, 20)
        Me.LblPJkubatur.TabIndex = 94
        Me.LblPJkubatur.Text = "Umbauter Raum"
        '
        'xKUB
        '
        Me.xKUB.AutoSize = False
        Me.xKUB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xKUB.Location = New System.Drawing.Point(500, 123)
        Me.xKUB.MaskInput = "nn,nnn.nn"
        Me.xKUB.Name = "xKUB"
        Me.xKUB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xKUB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xKUB.Size = New System.Drawing.Size(68, 20)
        Me.xKUB.TabIndex = 9
        Me.xKUB.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel4
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance13
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(334, 10)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(167, 20)
        Me.UltraLabel4.TabIndex = 93
        Me.UltraLabel4.Text = "lt. Projektstammdaten"
        '
        'xNFL
        '
        Me.xNFL.AutoSize = False
        Me.xNFL.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xNFL.Location = New System.Drawing.Point(500, 95)
        Me.xNFL.MaskInput = "nn,nnn.nn"
        Me.xNFL.Name = "xNFL"
        Me.xNFL.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xNFL.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xNFL.Size = New System.Drawing.Size(68, 20)
        Me.xNFL.TabIndex = 8
        Me.xNFL.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel22
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance14
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(334, 95)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel22.TabIndex = 92
        Me.UltraLabel22.Text = "Nettonutzfläche"
        '
        'UltraLabel3
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 11)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(167, 20)
        Me.UltraLabel3.TabIndex = 91
        Me.UltraLabel3.Text = "Kalkulationswerte"
        '
        'UltraLabel2
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance16
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 123)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 90
        Me.UltraLabel2.Text = "Vk-Preis / m² (Konsument)"
        '
        'txtVK
        '
        Me.txtVK.AutoSize = False
        Me.txtVK.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtVK.Location = New System.Drawing.Point(170, 123)
        Me.txtVK.MaskInput = "nn,nnn,nnn.nn"
        Me.txtVK.MinValue = 0
        Me.txtVK.Name = "txtVK"
        Me.txtVK.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtVK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtVK.Size = New System.Drawing.Size(100, 20)
        Me.txtVK.TabIndex = 3
        Me.txtVK.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel1
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance17
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 67)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 89
        Me.UltraLabel1.Text = "Gesamt-Baukosten Netto"
        '
        'txtBK
        '
        Me.txtBK.AutoSize = False
        Me.txtBK.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBK.Location = New System.Drawing.Point(170, 67)
        Me.txtBK.MaskInput = "nn,nnn,nnn.nn"
        Me.txtBK.Name = "txtBK"
        Me.txtBK.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtBK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtBK.Size = New System.Drawing.Size(100, 20)
        Me.txtBK.TabIndex = 1
        Me.txtBK.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblGEWka_netto
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblGEWka_netto.Appearance = Appearance18
        Me.LblGEWka_netto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWka_netto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWka_netto.Location = New System.Drawing.Point(3, 39)
        Me.LblGEWka_netto.Name = "LblGEWka_netto"
        Me.LblGEWka_netto.Size = New System.Drawing.Size(160, 20)
        Me.LblGEWka_netto.TabIndex = 88
        Me.LblGEWka_netto.Text = "Grundstückskosten"
        '
        'txtGK
        '
        Me.txtGK.AutoSize = False
        Me.txtGK.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGK.Location = New System.Drawing.Point(170, 39)
        Me.txtGK.MaskInput = "nn,nnn,nnn.nn"
        Me.txtGK.Name = "txtGK"
        Me.txtGK.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGK.Size = New System.Drawing.Size(100, 20)
        Me.txtGK.TabIndex = 0
        Me.txtGK.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel7
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance19
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(3, 95)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel7.TabIndex = 101
        Me.UltraLabel7.Text = "Gesamt-Erlös Brutto"
        '
        'lblGEWaeda
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblGEWaeda.Appearance = Appearance20
        Me.lblGEWaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblGEWaeda.Name = "lblGEWaeda"
        Me.lblGEWaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblGEWaeda.TabIndex = 131
        Me.lblGEWaeda.Text = "am"
        '
        'LblGEWaeuser
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblGEWaeuser.Appearance = Appearance21
        Me.LblGEWaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblGEWaeuser.Name = "LblGEWaeuser"
        Me.LblGEWaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblGEWaeuser.TabIndex = 130
        Me.LblGEWaeuser.Text = "geändert von"
        '
        'LblGEWerda
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblGEWerda.Appearance = Appearance22
        Me.LblGEWerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWerda.Location = New System.Drawing.Point(240, 512)
        Me.LblGEWerda.Name = "LblGEWerda"
        Me.LblGEWerda.Size = New System.Drawing.Size(24, 16)
        Me.LblGEWerda.TabIndex = 128
        Me.LblGEWerda.Text = "am"
        '
        'LblGEWeruser
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblGEWeruser.Appearance = Appearance23
        Me.LblGEWeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblGEWeruser.Name = "LblGEWeruser"
        Me.LblGEWeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblGEWeruser.TabIndex = 1000
        Me.LblGEWeruser.Text = "erstellt von"
        '
        'TxtGEWaeda
        '
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.TxtGEWaeda.Appearance = Appearance24
        Me.TxtGEWaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGEWaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtGEWaeda.Name = "TxtGEWaeda"
        Me.TxtGEWaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGEWaeda.TabIndex = 133
        Me.TxtGEWaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtGEWaeuser
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.TxtGEWaeuser.Appearance = Appearance25
        Me.TxtGEWaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGEWaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtGEWaeuser.Name = "TxtGEWaeuser"
        Me.TxtGEWaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGEWaeuser.TabIndex = 132
        Me.TxtGEWaeuser.Text = "Benutzer"
        '
        'TxtGEWerda
        '
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.TextVAlignAsString = "Middle"
        Me.TxtGEWerda.Appearance = Appearance26
        Me.TxtGEWerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGEWerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtGEWerda.Name = "TxtGEWerda"
        Me.TxtGEWerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGEWerda.TabIndex = 129
        Me.TxtGEWerda.Text = "01.01.0001 00:00:00"
        '
        'TxtGEWeruser
        '
        Appearance27.ForeColor = System.Drawing.Color.Gray
        Appearance27.TextVAlignAsString = "Middle"
        Me.TxtGEWeruser.Appearance = Appearance27
        Me.TxtGEWeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGEWeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtGEWeruser.Name = "TxtGEWeruser"
        Me.TxtGEWeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGEWeruser.TabIndex = 128
        Me.TxtGEWeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance28.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpHeader.Appearance = Appearance28
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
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
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance29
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
        Appearance30.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance30.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpBottom.Appearance = Appearance30
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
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
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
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
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance33.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance34.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance34.BorderColor = System.Drawing.Color.Transparent
        Appearance34.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance35.BackColor2 = System.Drawing.SystemColors.Window
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance35.BorderAlpha = Infragistics.Win.Alpha.Opaque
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
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.PropertyPage
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Gewerkplan erstellen"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Excel|*.xls;*.xlw;*.xlsx;*.xlwx"
        Me.OpenFileDialog1.Title = "Excel-Tabelle mit Vorkalkulation auswählen"
        '
        'GEWERKE_NEW
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblGEWaeda)
        Me.Controls.Add(Me.TxtGEWaeda)
        Me.Controls.Add(Me.LblGEWaeuser)
        Me.Controls.Add(Me.TxtGEWaeuser)
        Me.Controls.Add(Me.LblGEWerda)
        Me.Controls.Add(Me.TxtGEWerda)
        Me.Controls.Add(Me.LblGEWeruser)
        Me.Controls.Add(Me.TxtGEWeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "GEWERKE_NEW"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtGEWgwvorlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGEWprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpVariable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVariable.ResumeLayout(False)
        CType(Me.txtVK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSollDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAufschlag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xEH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xKUB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xNFL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGK, System.ComponentModel.ISupportInitialize).EndInit()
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
