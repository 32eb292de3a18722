Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports System.ComponentModel

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance333 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance332 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance330 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance333a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance334 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance335 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Listendruck))
        Dim Appearance53a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblSelMvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelMvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtSelGewerk = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.lblSelPJAselect2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelPJAselect2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSelMandant = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelMandant = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtSelArbeiten = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSelArbeiten = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSelBereich = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelBereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSelPJAselect = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelPJAselect = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtSELnuroffen = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSELnuroffen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSELzustaendig = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblSELzustaendig = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelBaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSelBaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelJahr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblSelJahr = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSelEinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelEinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblSelBrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelBrutto = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSelDatBis = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelDatBis = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblSelDatVon = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelDatVon = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSUBEkv = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSelKvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSelAdressnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelAdressnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSelProjektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSelProjektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtSelMonat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblSelMonat = New Infragistics.Win.Misc.UltraLabel()
        Me.txtAusgabe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblAusgabe = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCopies = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblCopies = New Infragistics.Win.Misc.UltraLabel()
        Me.txtDrucker = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblDrucker = New Infragistics.Win.Misc.UltraLabel()
        Me.LblListe = New Infragistics.Win.Misc.UltraLabel()
        Me.txtListe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblARKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtSelMvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelGewerk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelPJAselect2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelMandant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelArbeiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelBereich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelPJAselect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSELnuroffen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSELzustaendig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelBaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelEinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelBrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelDatBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelDatVon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelAdressnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelProjektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSelMonat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAusgabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDrucker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtListe, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.lblSelMvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtSelMvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtSelGewerk)
        Me.TabPage1.Controls.Add(Me.lblSelPJAselect2)
        Me.TabPage1.Controls.Add(Me.txtSelPJAselect2)
        Me.TabPage1.Controls.Add(Me.lblSelMandant)
        Me.TabPage1.Controls.Add(Me.txtSelMandant)
        Me.TabPage1.Controls.Add(Me.txtSelArbeiten)
        Me.TabPage1.Controls.Add(Me.lblSelArbeiten)
        Me.TabPage1.Controls.Add(Me.lblSelBereich)
        Me.TabPage1.Controls.Add(Me.txtSelBereich)
        Me.TabPage1.Controls.Add(Me.lblSelPJAselect)
        Me.TabPage1.Controls.Add(Me.txtSelPJAselect)
        Me.TabPage1.Controls.Add(Me.txtSELnuroffen)
        Me.TabPage1.Controls.Add(Me.lblSELnuroffen)
        Me.TabPage1.Controls.Add(Me.txtSELzustaendig)
        Me.TabPage1.Controls.Add(Me.LblSELzustaendig)
        Me.TabPage1.Controls.Add(Me.txtSelBaulos)
        Me.TabPage1.Controls.Add(Me.lblSelBaulos)
        Me.TabPage1.Controls.Add(Me.txtSelJahr)
        Me.TabPage1.Controls.Add(Me.lblSelJahr)
        Me.TabPage1.Controls.Add(Me.lblSelEinheitennr)
        Me.TabPage1.Controls.Add(Me.txtSelEinheitennr)
        Me.TabPage1.Controls.Add(Me.lblSelBrutto)
        Me.TabPage1.Controls.Add(Me.txtSelBrutto)
        Me.TabPage1.Controls.Add(Me.lblSelDatBis)
        Me.TabPage1.Controls.Add(Me.txtSelDatBis)
        Me.TabPage1.Controls.Add(Me.lblSelDatVon)
        Me.TabPage1.Controls.Add(Me.txtSelDatVon)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtSUBEkv)
        Me.TabPage1.Controls.Add(Me.lblSelKvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtSelKvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.lblSelAdressnr)
        Me.TabPage1.Controls.Add(Me.txtSelAdressnr)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.lblSelProjektnr)
        Me.TabPage1.Controls.Add(Me.txtSelProjektnr)
        Me.TabPage1.Controls.Add(Me.txtSelMonat)
        Me.TabPage1.Controls.Add(Me.lblSelMonat)
        Me.TabPage1.Controls.Add(Me.txtAusgabe)
        Me.TabPage1.Controls.Add(Me.LblAusgabe)
        Me.TabPage1.Controls.Add(Me.txtCopies)
        Me.TabPage1.Controls.Add(Me.LblCopies)
        Me.TabPage1.Controls.Add(Me.txtDrucker)
        Me.TabPage1.Controls.Add(Me.LblDrucker)
        Me.TabPage1.Controls.Add(Me.LblListe)
        Me.TabPage1.Controls.Add(Me.txtListe)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'lblSelMvertragsnr
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblSelMvertragsnr.Appearance = Appearance6
        Me.lblSelMvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelMvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelMvertragsnr.Location = New System.Drawing.Point(276, 197)
        Me.lblSelMvertragsnr.Name = "lblSelMvertragsnr"
        Me.lblSelMvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblSelMvertragsnr.TabIndex = 196
        Me.lblSelMvertragsnr.Text = "Mietvertrag"
        '
        'txtSelMvertragsnr
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Me.txtSelMvertragsnr.Appearance = Appearance7
        Me.txtSelMvertragsnr.AutoSize = False
        Me.txtSelMvertragsnr.BackColor = System.Drawing.Color.White
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtSelMvertragsnr.ButtonsRight.Add(EditorButton1)
        Me.txtSelMvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelMvertragsnr.Location = New System.Drawing.Point(323, 197)
        Me.txtSelMvertragsnr.MaskInput = "nnnnnn"
        Me.txtSelMvertragsnr.Name = "txtSelMvertragsnr"
        Me.txtSelMvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSelMvertragsnr.Size = New System.Drawing.Size(66, 20)
        Me.txtSelMvertragsnr.TabIndex = 195
        Me.txtSelMvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtSelGewerk
        '
        Me.txtSelGewerk.AutoSize = False
        Me.txtSelGewerk.ContextMenu = Me.context_Code
        Me.txtSelGewerk.DisplayMember = "Bezeichnung"
        Me.txtSelGewerk.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelGewerk.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtSelGewerk.LimitToList = True
        Me.txtSelGewerk.Location = New System.Drawing.Point(317, 289)
        Me.txtSelGewerk.MaxDropDownItems = 25
        Me.txtSelGewerk.MaxLength = 50
        Me.txtSelGewerk.Name = "txtSelGewerk"
        Me.txtSelGewerk.Size = New System.Drawing.Size(349, 20)
        Me.txtSelGewerk.TabIndex = 194
        Me.txtSelGewerk.ValueMember = "Gewerk"
        Me.txtSelGewerk.Visible = False
        '
        'lblSelPJAselect2
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblSelPJAselect2.Appearance = Appearance8
        Me.lblSelPJAselect2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelPJAselect2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelPJAselect2.Location = New System.Drawing.Point(296, 392)
        Me.lblSelPJAselect2.Name = "lblSelPJAselect2"
        Me.lblSelPJAselect2.Size = New System.Drawing.Size(160, 20)
        Me.lblSelPJAselect2.TabIndex = 193
        Me.lblSelPJAselect2.Text = "Feste Adressen verarbeiten"
        '
        'txtSelPJAselect2
        '
        Me.txtSelPJAselect2.AutoSize = False
        Me.txtSelPJAselect2.DisplayMember = ""
        Me.txtSelPJAselect2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelPJAselect2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtSelPJAselect2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "N"
        ValueListItem1.DisplayText = "Nein"
        ValueListItem2.DataValue = "J"
        ValueListItem2.DisplayText = "Ja"
        Me.txtSelPJAselect2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.txtSelPJAselect2.LimitToList = True
        Me.txtSelPJAselect2.Location = New System.Drawing.Point(470, 391)
        Me.txtSelPJAselect2.MaxLength = 3
        Me.txtSelPJAselect2.Name = "txtSelPJAselect2"
        Me.txtSelPJAselect2.Size = New System.Drawing.Size(66, 20)
        Me.txtSelPJAselect2.TabIndex = 1
        Me.txtSelPJAselect2.ValueMember = "Ausgabe"
        '
        'lblSelMandant
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblSelMandant.Appearance = Appearance9
        Me.lblSelMandant.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelMandant.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelMandant.Location = New System.Drawing.Point(261, 206)
        Me.lblSelMandant.Name = "lblSelMandant"
        Me.lblSelMandant.Size = New System.Drawing.Size(160, 20)
        Me.lblSelMandant.TabIndex = 191
        Me.lblSelMandant.Text = "Mandant"
        Me.lblSelMandant.Visible = False
        '
        'txtSelMandant
        '
        Me.txtSelMandant.AutoSize = False
        Me.txtSelMandant.CheckedListSettings.CheckBoxAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.txtSelMandant.CheckedListSettings.CheckBoxStyle = Infragistics.Win.CheckStyle.CheckBox
        Me.txtSelMandant.CheckedListSettings.EditorValueSource = Infragistics.Win.EditorWithComboValueSource.CheckedItems
        Me.txtSelMandant.CheckedListSettings.ItemCheckArea = Infragistics.Win.ItemCheckArea.Item
        Me.txtSelMandant.CheckedListSettings.ListSeparator = "|"
        Me.txtSelMandant.DisplayMember = "Bezeichnung"
        Me.txtSelMandant.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelMandant.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtSelMandant.Location = New System.Drawing.Point(261, 221)
        Me.txtSelMandant.MaxDropDownItems = 20
        Me.txtSelMandant.MaxLength = 100
        Me.txtSelMandant.Name = "txtSelMandant"
        Me.txtSelMandant.Size = New System.Drawing.Size(330, 20)
        Me.txtSelMandant.TabIndex = 1
        Me.txtSelMandant.ValueMember = "Mandant"
        Me.txtSelMandant.Visible = False
        '
        'txtSelArbeiten
        '
        Me.txtSelArbeiten.AutoSize = False
        Me.txtSelArbeiten.ContextMenu = Me.context_Code
        Me.txtSelArbeiten.DisplayMember = "CodeText"
        Me.txtSelArbeiten.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelArbeiten.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtSelArbeiten.LimitToList = True
        Me.txtSelArbeiten.Location = New System.Drawing.Point(296, 263)
        Me.txtSelArbeiten.MaxDropDownItems = 25
        Me.txtSelArbeiten.MaxLength = 50
        Me.txtSelArbeiten.Name = "txtSelArbeiten"
        Me.txtSelArbeiten.Size = New System.Drawing.Size(349, 20)
        Me.txtSelArbeiten.TabIndex = 1
        Me.txtSelArbeiten.ValueMember = "Code"
        Me.txtSelArbeiten.Visible = False
        '
        'lblSelArbeiten
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblSelArbeiten.Appearance = Appearance10
        Me.lblSelArbeiten.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelArbeiten.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelArbeiten.Location = New System.Drawing.Point(129, 263)
        Me.lblSelArbeiten.Name = "lblSelArbeiten"
        Me.lblSelArbeiten.Size = New System.Drawing.Size(160, 20)
        Me.lblSelArbeiten.TabIndex = 189
        Me.lblSelArbeiten.Text = "Gewerk"
        Me.lblSelArbeiten.Visible = False
        '
        'lblSelBereich
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblSelBereich.Appearance = Appearance11
        Me.lblSelBereich.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelBereich.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelBereich.Location = New System.Drawing.Point(89, 372)
        Me.lblSelBereich.Name = "lblSelBereich"
        Me.lblSelBereich.Size = New System.Drawing.Size(160, 20)
        Me.lblSelBereich.TabIndex = 153
        Me.lblSelBereich.Text = "Bereich"
        '
        'txtSelBereich
        '
        Me.txtSelBereich.AutoSize = False
        Me.txtSelBereich.DisplayMember = "CodeText"
        Me.txtSelBereich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelBereich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtSelBereich.LimitToList = True
        Me.txtSelBereich.Location = New System.Drawing.Point(21, 392)
        Me.txtSelBereich.MaxDropDownItems = 20
        Me.txtSelBereich.MaxLength = 3
        Me.txtSelBereich.Name = "txtSelBereich"
        Me.txtSelBereich.Size = New System.Drawing.Size(200, 20)
        Me.txtSelBereich.TabIndex = 1
        Me.txtSelBereich.ValueMember = "Code"
        '
        'lblSelPJAselect
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblSelPJAselect.Appearance = Appearance12
        Me.lblSelPJAselect.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelPJAselect.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelPJAselect.Location = New System.Drawing.Point(296, 371)
        Me.lblSelPJAselect.Name = "lblSelPJAselect"
        Me.lblSelPJAselect.Size = New System.Drawing.Size(160, 20)
        Me.lblSelPJAselect.TabIndex = 152
        Me.lblSelPJAselect.Text = "Auswahl"
        '
        'txtSelPJAselect
        '
        Me.txtSelPJAselect.AutoSize = False
        Me.txtSelPJAselect.DisplayMember = "CodeText"
        Me.txtSelPJAselect.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelPJAselect.Location = New System.Drawing.Point(470, 370)
        Me.txtSelPJAselect.MaxDropDownItems = 20
        Me.txtSelPJAselect.MaxLength = 3
        Me.txtSelPJAselect.Name = "txtSelPJAselect"
        Me.txtSelPJAselect.Size = New System.Drawing.Size(231, 20)
        Me.txtSelPJAselect.TabIndex = 1
        Me.txtSelPJAselect.ValueMember = "Code"
        '
        'txtSELnuroffen
        '
        Appearance24.BackColor = System.Drawing.Color.White
        Me.txtSELnuroffen.Appearance = Appearance24
        Me.txtSELnuroffen.AutoSize = False
        Me.txtSELnuroffen.BackColor = System.Drawing.Color.White
        Me.txtSELnuroffen.DisplayMember = ""
        Me.txtSELnuroffen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSELnuroffen.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem3.DataValue = "O"
        ValueListItem3.DisplayText = "offene"
        ValueListItem4.DataValue = "A"
        ValueListItem4.DisplayText = "alle"
        ValueListItem5.DataValue = "E"
        ValueListItem5.DisplayText = "erledigte"
        Me.txtSELnuroffen.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5})
        Me.txtSELnuroffen.LimitToList = True
        Me.txtSELnuroffen.Location = New System.Drawing.Point(183, 365)
        Me.txtSELnuroffen.MaxDropDownItems = 20
        Me.txtSELnuroffen.MaxLength = 3
        Me.txtSELnuroffen.Name = "txtSELnuroffen"
        Me.txtSELnuroffen.Size = New System.Drawing.Size(94, 20)
        Me.txtSELnuroffen.TabIndex = 1
        Me.txtSELnuroffen.ValueMember = ""
        '
        'lblSELnuroffen
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSELnuroffen.Appearance = Appearance3
        Me.lblSELnuroffen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSELnuroffen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSELnuroffen.Location = New System.Drawing.Point(15, 365)
        Me.lblSELnuroffen.Name = "lblSELnuroffen"
        Me.lblSELnuroffen.Size = New System.Drawing.Size(160, 20)
        Me.lblSELnuroffen.TabIndex = 149
        Me.lblSELnuroffen.Text = "Mängel auswählen"
        '
        'txtSELzustaendig
        '
        Me.txtSELzustaendig.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtSELzustaendig.ButtonsRight.Add(EditorButton2)
        Me.txtSELzustaendig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSELzustaendig.Location = New System.Drawing.Point(176, 338)
        Me.txtSELzustaendig.MaxLength = 25
        Me.txtSELzustaendig.Name = "txtSELzustaendig"
        Me.txtSELzustaendig.Size = New System.Drawing.Size(200, 20)
        Me.txtSELzustaendig.TabIndex = 1
        '
        'LblSELzustaendig
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblSELzustaendig.Appearance = Appearance13
        Me.LblSELzustaendig.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSELzustaendig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSELzustaendig.Location = New System.Drawing.Point(9, 338)
        Me.LblSELzustaendig.Name = "LblSELzustaendig"
        Me.LblSELzustaendig.Size = New System.Drawing.Size(160, 20)
        Me.LblSELzustaendig.TabIndex = 148
        Me.LblSELzustaendig.Text = "Zuständig"
        '
        'txtSelBaulos
        '
        Me.txtSelBaulos.AutoSize = False
        Me.txtSelBaulos.DisplayMember = "Bezeichnung"
        Me.txtSelBaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelBaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtSelBaulos.Location = New System.Drawing.Point(171, 180)
        Me.txtSelBaulos.MaxDropDownItems = 20
        Me.txtSelBaulos.MaxLength = 3
        Me.txtSelBaulos.Name = "txtSelBaulos"
        Me.txtSelBaulos.Size = New System.Drawing.Size(250, 20)
        Me.txtSelBaulos.TabIndex = 1
        Me.txtSelBaulos.ValueMember = "Baulos"
        '
        'lblSelBaulos
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblSelBaulos.Appearance = Appearance4
        Me.lblSelBaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelBaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelBaulos.Location = New System.Drawing.Point(4, 180)
        Me.lblSelBaulos.Name = "lblSelBaulos"
        Me.lblSelBaulos.Size = New System.Drawing.Size(160, 20)
        Me.lblSelBaulos.TabIndex = 80
        Me.lblSelBaulos.Text = "Baulos"
        '
        'txtSelJahr
        '
        Me.txtSelJahr.AutoSize = False
        Me.txtSelJahr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelJahr.Location = New System.Drawing.Point(569, 201)
        Me.txtSelJahr.MaskInput = "nnnn"
        Me.txtSelJahr.Name = "txtSelJahr"
        Me.txtSelJahr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSelJahr.Size = New System.Drawing.Size(50, 20)
        Me.txtSelJahr.TabIndex = 77
        Me.txtSelJahr.Visible = False
        '
        'lblSelJahr
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblSelJahr.Appearance = Appearance14
        Me.lblSelJahr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelJahr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelJahr.Location = New System.Drawing.Point(17, 277)
        Me.lblSelJahr.Name = "lblSelJahr"
        Me.lblSelJahr.Size = New System.Drawing.Size(160, 20)
        Me.lblSelJahr.TabIndex = 78
        Me.lblSelJahr.Text = "Jahr"
        Me.lblSelJahr.Visible = False
        '
        'lblSelEinheitennr
        '
        Appearance6a.TextVAlignAsString = "Middle"
        Me.lblSelEinheitennr.Appearance = Appearance6a
        Me.lblSelEinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelEinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelEinheitennr.Location = New System.Drawing.Point(8, 321)
        Me.lblSelEinheitennr.Name = "lblSelEinheitennr"
        Me.lblSelEinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.lblSelEinheitennr.TabIndex = 75
        Me.lblSelEinheitennr.Text = "Einheitennummer"
        '
        'txtSelEinheitennr
        '
        Me.txtSelEinheitennr.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtSelEinheitennr.ButtonsRight.Add(EditorButton3)
        Me.txtSelEinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelEinheitennr.Location = New System.Drawing.Point(175, 321)
        Me.txtSelEinheitennr.MaxLength = 10
        Me.txtSelEinheitennr.Name = "txtSelEinheitennr"
        Me.txtSelEinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.txtSelEinheitennr.TabIndex = 1
        '
        'lblSelBrutto
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblSelBrutto.Appearance = Appearance16
        Me.lblSelBrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelBrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelBrutto.Location = New System.Drawing.Point(-11, 227)
        Me.lblSelBrutto.Name = "lblSelBrutto"
        Me.lblSelBrutto.Size = New System.Drawing.Size(160, 20)
        Me.lblSelBrutto.TabIndex = 74
        Me.lblSelBrutto.Text = "Brutto / Netto"
        '
        'txtSelBrutto
        '
        Appearance22.BackColor = System.Drawing.Color.White
        Me.txtSelBrutto.Appearance = Appearance22
        Me.txtSelBrutto.AutoSize = False
        Me.txtSelBrutto.BackColor = System.Drawing.Color.White
        Me.txtSelBrutto.DisplayMember = ""
        Me.txtSelBrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelBrutto.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem6.DataValue = "ValueListItem0"
        ValueListItem6.DisplayText = "Brutto"
        ValueListItem7.DataValue = "ValueListItem1"
        ValueListItem7.DisplayText = "Netto"
        Me.txtSelBrutto.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem6, ValueListItem7})
        Me.txtSelBrutto.LimitToList = True
        Me.txtSelBrutto.Location = New System.Drawing.Point(174, 226)
        Me.txtSelBrutto.MaxDropDownItems = 20
        Me.txtSelBrutto.MaxLength = 3
        Me.txtSelBrutto.Name = "txtSelBrutto"
        Me.txtSelBrutto.Size = New System.Drawing.Size(75, 20)
        Me.txtSelBrutto.TabIndex = 1
        Me.txtSelBrutto.ValueMember = ""
        '
        'lblSelDatBis
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblSelDatBis.Appearance = Appearance23
        Me.lblSelDatBis.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelDatBis.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelDatBis.Location = New System.Drawing.Point(283, 306)
        Me.lblSelDatBis.Name = "lblSelDatBis"
        Me.lblSelDatBis.Size = New System.Drawing.Size(29, 20)
        Me.lblSelDatBis.TabIndex = 72
        Me.lblSelDatBis.Text = "bis"
        '
        'txtSelDatBis
        '
        Me.txtSelDatBis.AutoSize = False
        Me.txtSelDatBis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelDatBis.Location = New System.Drawing.Point(317, 306)
        Me.txtSelDatBis.MaskInput = "{date}"
        Me.txtSelDatBis.Name = "txtSelDatBis"
        Me.txtSelDatBis.Size = New System.Drawing.Size(95, 20)
        Me.txtSelDatBis.TabIndex = 1
        Me.txtSelDatBis.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtSelDatBis.Value = Nothing
        '
        'lblSelDatVon
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblSelDatVon.Appearance = Appearance17
        Me.lblSelDatVon.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelDatVon.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelDatVon.Location = New System.Drawing.Point(8, 306)
        Me.lblSelDatVon.Name = "lblSelDatVon"
        Me.lblSelDatVon.Size = New System.Drawing.Size(160, 20)
        Me.lblSelDatVon.TabIndex = 71
        Me.lblSelDatVon.Text = "Datum von"
        '
        'txtSelDatVon
        '
        Me.txtSelDatVon.AutoSize = False
        Me.txtSelDatVon.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelDatVon.Location = New System.Drawing.Point(176, 306)
        Me.txtSelDatVon.MaskInput = "{date}"
        Me.txtSelDatVon.Name = "txtSelDatVon"
        Me.txtSelDatVon.Size = New System.Drawing.Size(95, 20)
        Me.txtSelDatVon.TabIndex = 1
        Me.txtSelDatVon.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtSelDatVon.Value = Nothing
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(9, 138)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(692, 1)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Label1"
        '
        'txtSUBEkv
        '
        Me.txtSUBEkv.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEkv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEkv.Location = New System.Drawing.Point(345, 253)
        Me.txtSUBEkv.Name = "txtSUBEkv"
        Me.txtSUBEkv.Size = New System.Drawing.Size(360, 30)
        Me.txtSUBEkv.TabIndex = 69
        '
        'lblSelKvertragsnr
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblSelKvertragsnr.Appearance = Appearance25
        Me.lblSelKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelKvertragsnr.Location = New System.Drawing.Point(11, 253)
        Me.lblSelKvertragsnr.Name = "lblSelKvertragsnr"
        Me.lblSelKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblSelKvertragsnr.TabIndex = 68
        Me.lblSelKvertragsnr.Text = "Kaufvertrag"
        '
        'txtSelKvertragsnr
        '
        Appearance26.BackColor = System.Drawing.Color.White
        Me.txtSelKvertragsnr.Appearance = Appearance26
        Me.txtSelKvertragsnr.AutoSize = False
        Me.txtSelKvertragsnr.BackColor = System.Drawing.Color.White
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.txtSelKvertragsnr.ButtonsRight.Add(EditorButton4)
        Me.txtSelKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelKvertragsnr.Location = New System.Drawing.Point(178, 253)
        Me.txtSelKvertragsnr.MaskInput = "nnnnnn"
        Me.txtSelKvertragsnr.Name = "txtSelKvertragsnr"
        Me.txtSelKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSelKvertragsnr.Size = New System.Drawing.Size(66, 20)
        Me.txtSelKvertragsnr.TabIndex = 1
        Me.txtSelKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtSUBE
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = Appearance27
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(342, 201)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE.TabIndex = 67
        Me.txtSUBE.UseMnemonic = False
        '
        'lblSelAdressnr
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblSelAdressnr.Appearance = Appearance28
        Me.lblSelAdressnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelAdressnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelAdressnr.Location = New System.Drawing.Point(8, 201)
        Me.lblSelAdressnr.Name = "lblSelAdressnr"
        Me.lblSelAdressnr.Size = New System.Drawing.Size(160, 20)
        Me.lblSelAdressnr.TabIndex = 66
        Me.lblSelAdressnr.Text = "Adressnummer"
        '
        'txtSelAdressnr
        '
        Appearance29.BackColor = System.Drawing.Color.White
        Me.txtSelAdressnr.Appearance = Appearance29
        Me.txtSelAdressnr.AutoSize = False
        Me.txtSelAdressnr.BackColor = System.Drawing.Color.White
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.txtSelAdressnr.ButtonsRight.Add(EditorButton5)
        Me.txtSelAdressnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelAdressnr.Location = New System.Drawing.Point(175, 201)
        Me.txtSelAdressnr.MaskInput = "nnnnnn"
        Me.txtSelAdressnr.Name = "txtSelAdressnr"
        Me.txtSelAdressnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSelAdressnr.Size = New System.Drawing.Size(66, 20)
        Me.txtSelAdressnr.TabIndex = 1
        Me.txtSelAdressnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtPJNAME
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance30
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(283, 156)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(419, 20)
        Me.txtPJNAME.TabIndex = 65
        Me.txtPJNAME.UseMnemonic = False
        '
        'lblSelProjektnr
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblSelProjektnr.Appearance = Appearance31
        Me.lblSelProjektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelProjektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelProjektnr.Location = New System.Drawing.Point(8, 156)
        Me.lblSelProjektnr.Name = "lblSelProjektnr"
        Me.lblSelProjektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblSelProjektnr.TabIndex = 64
        Me.lblSelProjektnr.Text = "Projekt"
        '
        'txtSelProjektnr
        '
        Me.txtSelProjektnr.AutoSize = False
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.txtSelProjektnr.ButtonsRight.Add(EditorButton6)
        Me.txtSelProjektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelProjektnr.Location = New System.Drawing.Point(175, 156)
        Me.txtSelProjektnr.MaskInput = "nnnnnnnnnn"
        Me.txtSelProjektnr.Name = "txtSelProjektnr"
        Me.txtSelProjektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSelProjektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtSelProjektnr.TabIndex = 1
        Me.txtSelProjektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtSelMonat
        '
        Me.txtSelMonat.AutoSize = False
        Me.txtSelMonat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtSelMonat.Location = New System.Drawing.Point(176, 289)
        Me.txtSelMonat.MaskInput = "yyyy.mm"
        Me.txtSelMonat.Name = "txtSelMonat"
        Me.txtSelMonat.Size = New System.Drawing.Size(75, 20)
        Me.txtSelMonat.TabIndex = 1
        Me.txtSelMonat.Value = Nothing
        Me.txtSelMonat.Visible = False
        '
        'lblSelMonat
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblSelMonat.Appearance = Appearance32
        Me.lblSelMonat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSelMonat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelMonat.Location = New System.Drawing.Point(13, 289)
        Me.lblSelMonat.Name = "lblSelMonat"
        Me.lblSelMonat.Size = New System.Drawing.Size(160, 20)
        Me.lblSelMonat.TabIndex = 63
        Me.lblSelMonat.Text = "Monat"
        Me.lblSelMonat.Visible = False
        '
        'txtAusgabe
        '
        Me.txtAusgabe.AutoSize = False
        Me.txtAusgabe.DisplayMember = ""
        Me.txtAusgabe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtAusgabe.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem8.DataValue = "Bildschirm"
        ValueListItem8.DisplayText = "Bildschirm"
        ValueListItem9.DataValue = "Drucker"
        ValueListItem9.DisplayText = "Drucker"
        ValueListItem10.DataValue = "eMail"
        ValueListItem10.DisplayText = "eMail"
        Me.txtAusgabe.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem8, ValueListItem9, ValueListItem10})
        Me.txtAusgabe.LimitToList = True
        Me.txtAusgabe.Location = New System.Drawing.Point(176, 44)
        Me.txtAusgabe.MaxLength = 3
        Me.txtAusgabe.Name = "txtAusgabe"
        Me.txtAusgabe.Size = New System.Drawing.Size(93, 20)
        Me.txtAusgabe.TabIndex = 2
        Me.txtAusgabe.ValueMember = "Ausgabe"
        '
        'LblAusgabe
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.LblAusgabe.Appearance = Appearance33
        Me.LblAusgabe.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblAusgabe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAusgabe.Location = New System.Drawing.Point(9, 44)
        Me.LblAusgabe.Name = "LblAusgabe"
        Me.LblAusgabe.Size = New System.Drawing.Size(160, 20)
        Me.LblAusgabe.TabIndex = 42
        Me.LblAusgabe.Text = "Ausgabe"
        '
        'txtCopies
        '
        Me.txtCopies.AutoSize = False
        Me.txtCopies.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtCopies.Location = New System.Drawing.Point(176, 100)
        Me.txtCopies.MaskInput = "nn"
        Me.txtCopies.Name = "txtCopies"
        Me.txtCopies.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCopies.Size = New System.Drawing.Size(25, 20)
        Me.txtCopies.TabIndex = 4
        Me.txtCopies.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblCopies
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.LblCopies.Appearance = Appearance34
        Me.LblCopies.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCopies.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopies.Location = New System.Drawing.Point(9, 100)
        Me.LblCopies.Name = "LblCopies"
        Me.LblCopies.Size = New System.Drawing.Size(160, 20)
        Me.LblCopies.TabIndex = 40
        Me.LblCopies.Text = "Anzahl Kopien"
        '
        'txtDrucker
        '
        Me.txtDrucker.AutoSize = False
        Me.txtDrucker.DisplayMember = "Printername"
        Me.txtDrucker.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtDrucker.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtDrucker.LimitToList = True
        Me.txtDrucker.Location = New System.Drawing.Point(176, 72)
        Me.txtDrucker.MaxDropDownItems = 20
        Me.txtDrucker.MaxLength = 3
        Me.txtDrucker.Name = "txtDrucker"
        Me.txtDrucker.Size = New System.Drawing.Size(330, 20)
        Me.txtDrucker.TabIndex = 3
        Me.txtDrucker.ValueMember = "Printername"
        '
        'LblDrucker
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.LblDrucker.Appearance = Appearance35
        Me.LblDrucker.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDrucker.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDrucker.Location = New System.Drawing.Point(9, 72)
        Me.LblDrucker.Name = "LblDrucker"
        Me.LblDrucker.Size = New System.Drawing.Size(160, 20)
        Me.LblDrucker.TabIndex = 38
        Me.LblDrucker.Text = "Drucker"
        '
        'LblListe
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.LblListe.Appearance = Appearance53
        Me.LblListe.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblListe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListe.Location = New System.Drawing.Point(9, 16)
        Me.LblListe.Name = "LblListe"
        Me.LblListe.Size = New System.Drawing.Size(160, 20)
        Me.LblListe.TabIndex = 26
        Me.LblListe.Text = "Report"
        '
        'txtListe
        '
        Appearance333.BackColor = System.Drawing.Color.White
        Me.txtListe.Appearance = Appearance333
        Me.txtListe.AutoSize = False
        Me.txtListe.BackColor = System.Drawing.Color.White
        Me.txtListe.ContextMenu = Me.context_Code
        Me.txtListe.DisplayMember = "CodeText"
        Me.txtListe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtListe.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtListe.LimitToList = True
        Me.txtListe.Location = New System.Drawing.Point(176, 16)
        Me.txtListe.MaxDropDownItems = 25
        Me.txtListe.MaxLength = 3
        Me.txtListe.Name = "txtListe"
        Me.txtListe.Size = New System.Drawing.Size(330, 20)
        Me.txtListe.TabIndex = 1
        Me.txtListe.ValueMember = "Codetext2"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'LblARKaeda
        '
        Appearance332.ForeColor = System.Drawing.Color.Gray
        Appearance332.TextVAlignAsString = "Middle"
        Me.LblARKaeda.Appearance = Appearance332
        Me.LblARKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblARKaeda.Name = "LblARKaeda"
        Me.LblARKaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblARKaeda.TabIndex = 131
        Me.LblARKaeda.Text = "am"
        Me.LblARKaeda.Visible = False
        '
        'LblARKaeuser
        '
        Appearance330.ForeColor = System.Drawing.Color.Gray
        Appearance330.TextVAlignAsString = "Middle"
        Me.LblARKaeuser.Appearance = Appearance330
        Me.LblARKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblARKaeuser.Name = "LblARKaeuser"
        Me.LblARKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblARKaeuser.TabIndex = 130
        Me.LblARKaeuser.Text = "geändert von"
        Me.LblARKaeuser.Visible = False
        '
        'LblARKerda
        '
        Appearance333a.ForeColor = System.Drawing.Color.Gray
        Appearance333a.TextVAlignAsString = "Middle"
        Me.LblARKerda.Appearance = Appearance333a
        Me.LblARKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKerda.Location = New System.Drawing.Point(240, 512)
        Me.LblARKerda.Name = "LblARKerda"
        Me.LblARKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblARKerda.TabIndex = 128
        Me.LblARKerda.Text = "am"
        Me.LblARKerda.Visible = False
        '
        'LblARKeruser
        '
        Appearance120.ForeColor = System.Drawing.Color.Gray
        Appearance120.TextVAlignAsString = "Middle"
        Me.LblARKeruser.Appearance = Appearance120
        Me.LblARKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblARKeruser.Name = "LblARKeruser"
        Me.LblARKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblARKeruser.TabIndex = 1000
        Me.LblARKeruser.Text = "erstellt von"
        Me.LblARKeruser.Visible = False
        '
        'txtARKaeda
        '
        Appearance121.ForeColor = System.Drawing.Color.Gray
        Appearance121.TextVAlignAsString = "Middle"
        Me.txtARKaeda.Appearance = Appearance121
        Me.txtARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtARKaeda.Name = "txtARKaeda"
        Me.txtARKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtARKaeda.TabIndex = 133
        Me.txtARKaeda.Text = "01.01.0001 00:00:00"
        Me.txtARKaeda.Visible = False
        '
        'TxtARKaeuser
        '
        Appearance3a.ForeColor = System.Drawing.Color.Gray
        Appearance3a.TextVAlignAsString = "Middle"
        Me.TxtARKaeuser.Appearance = Appearance3a
        Me.TxtARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtARKaeuser.Name = "TxtARKaeuser"
        Me.TxtARKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKaeuser.TabIndex = 132
        Me.TxtARKaeuser.Text = "Benutzer"
        Me.TxtARKaeuser.Visible = False
        '
        'TxtARKerda
        '
        Appearance334.ForeColor = System.Drawing.Color.Gray
        Appearance334.TextVAlignAsString = "Middle"
        Me.TxtARKerda.Appearance = Appearance334
        Me.TxtARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtARKerda.Name = "TxtARKerda"
        Me.TxtARKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKerda.TabIndex = 129
        Me.TxtARKerda.Text = "01.01.0001 00:00:00"
        Me.TxtARKerda.Visible = False
        '
        'TxtARKeruser
        '
        Appearance335.ForeColor = System.Drawing.Color.Gray
        Appearance335.TextVAlignAsString = "Middle"
        Me.TxtARKeruser.Appearance = Appearance335
        Me.TxtARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtARKeruser.Name = "TxtARKeruser"
        Me.TxtARKeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKeruser.TabIndex = 128
        Me.TxtARKeruser.Text = "Benutzer"
        Me.TxtARKeruser.Visible = False
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance36.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance36
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularEtched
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
        Appearance53a.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance53a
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
        Appearance37.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance37.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance37
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularEtched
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
        Appearance38.Image = resources.GetObject("Appearance42.Image")
        Me.cmdExit.Appearance = Appearance38
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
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
        Appearance39.Image = resources.GetObject("Appearance43.Image")
        Me.cmdOK.Appearance = Appearance39
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance40.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance40.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance41.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance41.BorderColor = System.Drawing.Color.Transparent
        Appearance41.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance42.BackColor2 = System.Drawing.SystemColors.Window
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance42.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance42.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance42
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance43.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance43
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OneNote
        Me.TabControl.TabIndex = 1
        Tab1.TabPage = Me.TabPage1
        Tab1.Text = "Drucken"
        Tab2.TabPage = Me.UltraTabPageControl1
        Tab2.Text = "Selektion"
        Tab2.Visible = False
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1, Tab2})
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
        'Listendruck
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblARKaeda)
        Me.Controls.Add(Me.txtARKaeda)
        Me.Controls.Add(Me.LblARKaeuser)
        Me.Controls.Add(Me.TxtARKaeuser)
        Me.Controls.Add(Me.LblARKerda)
        Me.Controls.Add(Me.TxtARKerda)
        Me.Controls.Add(Me.LblARKeruser)
        Me.Controls.Add(Me.TxtARKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Listendruck"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtSelMvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelGewerk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelPJAselect2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelMandant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelArbeiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelBereich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelPJAselect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSELnuroffen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSELzustaendig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelBaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelJahr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelEinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelBrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelDatBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelDatVon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelAdressnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelProjektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSelMonat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAusgabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCopies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDrucker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtListe, System.ComponentModel.ISupportInitialize).EndInit()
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
