<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KAMP_DTL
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
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KAMP_DTL))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtKPinout = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKPmail = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKPtel = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPtel = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKPdatbis = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKPdatvon = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPdatvon = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKPformat = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPformat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.lblKPrubrik = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPrubrik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKPmedium = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPmedium = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblKPgattung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPgattung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKPprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKPkid = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPkid = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblKPbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblKPbemerkungen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPbemerkungen = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblKPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtKPinout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPtel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPdatbis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPdatvon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPformat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPrubrik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPmedium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPgattung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPkid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPbemerkungen, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtKPinout)
        Me.TabPage1.Controls.Add(Me.lblKPmail)
        Me.TabPage1.Controls.Add(Me.txtKPmail)
        Me.TabPage1.Controls.Add(Me.lblKPtel)
        Me.TabPage1.Controls.Add(Me.txtKPtel)
        Me.TabPage1.Controls.Add(Me.txtKPdatbis)
        Me.TabPage1.Controls.Add(Me.lblKPdatvon)
        Me.TabPage1.Controls.Add(Me.txtKPdatvon)
        Me.TabPage1.Controls.Add(Me.lblKPformat)
        Me.TabPage1.Controls.Add(Me.txtKPformat)
        Me.TabPage1.Controls.Add(Me.lblKPrubrik)
        Me.TabPage1.Controls.Add(Me.txtKPrubrik)
        Me.TabPage1.Controls.Add(Me.lblKPmedium)
        Me.TabPage1.Controls.Add(Me.txtKPmedium)
        Me.TabPage1.Controls.Add(Me.LblKPgattung)
        Me.TabPage1.Controls.Add(Me.txtKPgattung)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.LblKPprojektnr)
        Me.TabPage1.Controls.Add(Me.txtKPprojektnr)
        Me.TabPage1.Controls.Add(Me.LblKPkid)
        Me.TabPage1.Controls.Add(Me.txtKPkid)
        Me.TabPage1.Controls.Add(Me.LblKPbezeichnung)
        Me.TabPage1.Controls.Add(Me.txtKPbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblKPbemerkungen)
        Me.TabPage1.Controls.Add(Me.txtKPbemerkungen)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtKPinout
        '
        Me.txtKPinout.AutoSize = False
        Me.txtKPinout.DisplayMember = ""
        Me.txtKPinout.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPinout.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtKPinout.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "I"
        ValueListItem1.DisplayText = "Eingang"
        ValueListItem2.DataValue = "A"
        ValueListItem2.DisplayText = "Ausgang"
        ValueListItem3.DataValue = "O"
        ValueListItem3.DisplayText = "Ordner"
        Me.txtKPinout.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.txtKPinout.LimitToList = True
        Me.txtKPinout.Location = New System.Drawing.Point(563, 240)
        Me.txtKPinout.MaxLength = 3
        Me.txtKPinout.Name = "txtKPinout"
        Me.txtKPinout.Size = New System.Drawing.Size(95, 20)
        Me.txtKPinout.TabIndex = 47
        Me.txtKPinout.ValueMember = "Ausgabe"
        '
        'lblKPmail
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblKPmail.Appearance = Appearance1
        Me.lblKPmail.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPmail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPmail.Location = New System.Drawing.Point(9, 240)
        Me.lblKPmail.Name = "lblKPmail"
        Me.lblKPmail.Size = New System.Drawing.Size(160, 20)
        Me.lblKPmail.TabIndex = 35
        Me.lblKPmail.Text = "Email-Postfach / -Ordner"
        '
        'txtKPmail
        '
        Me.txtKPmail.AutoSize = False
        Me.txtKPmail.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPmail.Location = New System.Drawing.Point(176, 240)
        Me.txtKPmail.MaxLength = 200
        Me.txtKPmail.Name = "txtKPmail"
        Me.txtKPmail.Size = New System.Drawing.Size(370, 20)
        Me.txtKPmail.TabIndex = 9
        '
        'lblKPtel
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKPtel.Appearance = Appearance2
        Me.lblKPtel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPtel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPtel.Location = New System.Drawing.Point(9, 212)
        Me.lblKPtel.Name = "lblKPtel"
        Me.lblKPtel.Size = New System.Drawing.Size(160, 20)
        Me.lblKPtel.TabIndex = 33
        Me.lblKPtel.Text = "Telefonnummer"
        '
        'txtKPtel
        '
        Me.txtKPtel.AutoSize = False
        Me.txtKPtel.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPtel.Location = New System.Drawing.Point(176, 212)
        Me.txtKPtel.MaxLength = 50
        Me.txtKPtel.Name = "txtKPtel"
        Me.txtKPtel.Size = New System.Drawing.Size(370, 20)
        Me.txtKPtel.TabIndex = 8
        '
        'txtKPdatbis
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Me.txtKPdatbis.Appearance = Appearance3
        Me.txtKPdatbis.AutoSize = False
        Me.txtKPdatbis.BackColor = System.Drawing.Color.White
        Me.txtKPdatbis.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPdatbis.Location = New System.Drawing.Point(289, 268)
        Me.txtKPdatbis.MaskInput = "{date}"
        Me.txtKPdatbis.Name = "txtKPdatbis"
        Me.txtKPdatbis.Size = New System.Drawing.Size(95, 20)
        Me.txtKPdatbis.TabIndex = 11
        Me.txtKPdatbis.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKPdatbis.Value = Nothing
        '
        'lblKPdatvon
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKPdatvon.Appearance = Appearance4
        Me.lblKPdatvon.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPdatvon.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPdatvon.Location = New System.Drawing.Point(9, 268)
        Me.lblKPdatvon.Name = "lblKPdatvon"
        Me.lblKPdatvon.Size = New System.Drawing.Size(160, 20)
        Me.lblKPdatvon.TabIndex = 30
        Me.lblKPdatvon.Text = "Datum von - bis"
        '
        'txtKPdatvon
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.txtKPdatvon.Appearance = Appearance5
        Me.txtKPdatvon.AutoSize = False
        Me.txtKPdatvon.BackColor = System.Drawing.Color.White
        Me.txtKPdatvon.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPdatvon.Location = New System.Drawing.Point(176, 268)
        Me.txtKPdatvon.MaskInput = "{date}"
        Me.txtKPdatvon.Name = "txtKPdatvon"
        Me.txtKPdatvon.Size = New System.Drawing.Size(95, 20)
        Me.txtKPdatvon.TabIndex = 10
        Me.txtKPdatvon.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKPdatvon.Value = Nothing
        '
        'lblKPformat
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblKPformat.Appearance = Appearance6
        Me.lblKPformat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPformat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPformat.Location = New System.Drawing.Point(9, 184)
        Me.lblKPformat.Name = "lblKPformat"
        Me.lblKPformat.Size = New System.Drawing.Size(160, 20)
        Me.lblKPformat.TabIndex = 28
        Me.lblKPformat.Text = "Format"
        '
        'txtKPformat
        '
        Me.txtKPformat.AutoSize = False
        Me.txtKPformat.ContextMenu = Me.context_Code
        Me.txtKPformat.DisplayMember = "CodeText"
        Me.txtKPformat.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPformat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtKPformat.LimitToList = True
        Me.txtKPformat.Location = New System.Drawing.Point(176, 184)
        Me.txtKPformat.MaxLength = 3
        Me.txtKPformat.Name = "txtKPformat"
        Me.txtKPformat.Size = New System.Drawing.Size(370, 20)
        Me.txtKPformat.TabIndex = 7
        Me.txtKPformat.ValueMember = "Code"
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
        'lblKPrubrik
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKPrubrik.Appearance = Appearance7
        Me.lblKPrubrik.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPrubrik.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPrubrik.Location = New System.Drawing.Point(9, 156)
        Me.lblKPrubrik.Name = "lblKPrubrik"
        Me.lblKPrubrik.Size = New System.Drawing.Size(160, 20)
        Me.lblKPrubrik.TabIndex = 26
        Me.lblKPrubrik.Text = "Rubrik"
        '
        'txtKPrubrik
        '
        Me.txtKPrubrik.AutoSize = False
        Me.txtKPrubrik.ContextMenu = Me.context_Code
        Me.txtKPrubrik.DisplayMember = "CodeText"
        Me.txtKPrubrik.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPrubrik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtKPrubrik.LimitToList = True
        Me.txtKPrubrik.Location = New System.Drawing.Point(176, 156)
        Me.txtKPrubrik.MaxLength = 3
        Me.txtKPrubrik.Name = "txtKPrubrik"
        Me.txtKPrubrik.Size = New System.Drawing.Size(370, 20)
        Me.txtKPrubrik.TabIndex = 6
        Me.txtKPrubrik.ValueMember = "Code"
        '
        'lblKPmedium
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblKPmedium.Appearance = Appearance8
        Me.lblKPmedium.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPmedium.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPmedium.Location = New System.Drawing.Point(9, 128)
        Me.lblKPmedium.Name = "lblKPmedium"
        Me.lblKPmedium.Size = New System.Drawing.Size(160, 20)
        Me.lblKPmedium.TabIndex = 24
        Me.lblKPmedium.Text = "Medium"
        '
        'txtKPmedium
        '
        Me.txtKPmedium.AutoSize = False
        Me.txtKPmedium.ContextMenu = Me.context_Code
        Me.txtKPmedium.DisplayMember = "CodeText"
        Me.txtKPmedium.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPmedium.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtKPmedium.LimitToList = True
        Me.txtKPmedium.Location = New System.Drawing.Point(176, 128)
        Me.txtKPmedium.MaxLength = 3
        Me.txtKPmedium.Name = "txtKPmedium"
        Me.txtKPmedium.Size = New System.Drawing.Size(370, 20)
        Me.txtKPmedium.TabIndex = 5
        Me.txtKPmedium.ValueMember = "Code"
        '
        'LblKPgattung
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblKPgattung.Appearance = Appearance9
        Me.LblKPgattung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPgattung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPgattung.Location = New System.Drawing.Point(9, 100)
        Me.LblKPgattung.Name = "LblKPgattung"
        Me.LblKPgattung.Size = New System.Drawing.Size(160, 20)
        Me.LblKPgattung.TabIndex = 22
        Me.LblKPgattung.Text = "Gattung"
        '
        'txtKPgattung
        '
        Me.txtKPgattung.AutoSize = False
        Me.txtKPgattung.ContextMenu = Me.context_Code
        Me.txtKPgattung.DisplayMember = "CodeText"
        Me.txtKPgattung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPgattung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtKPgattung.LimitToList = True
        Me.txtKPgattung.Location = New System.Drawing.Point(176, 100)
        Me.txtKPgattung.MaxLength = 3
        Me.txtKPgattung.Name = "txtKPgattung"
        Me.txtKPgattung.Size = New System.Drawing.Size(370, 20)
        Me.txtKPgattung.TabIndex = 4
        Me.txtKPgattung.ValueMember = "Code"
        '
        'txtPJNAME
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance10
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(283, 72)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(382, 20)
        Me.txtPJNAME.TabIndex = 21
        Me.txtPJNAME.UseMnemonic = False
        '
        'LblKPprojektnr
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblKPprojektnr.Appearance = Appearance11
        Me.LblKPprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPprojektnr.Location = New System.Drawing.Point(9, 72)
        Me.LblKPprojektnr.Name = "LblKPprojektnr"
        Me.LblKPprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKPprojektnr.TabIndex = 20
        Me.LblKPprojektnr.Text = "Projekt"
        '
        'txtKPprojektnr
        '
        Me.txtKPprojektnr.AutoSize = False
        EditorButton1.Text = "..."
        EditorButton1.Width = 14
        Me.txtKPprojektnr.ButtonsRight.Add(EditorButton1)
        Me.txtKPprojektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPprojektnr.Location = New System.Drawing.Point(176, 72)
        Me.txtKPprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtKPprojektnr.Name = "txtKPprojektnr"
        Me.txtKPprojektnr.PromptChar = " "c
        Me.txtKPprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtKPprojektnr.TabIndex = 3
        Me.txtKPprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblKPkid
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblKPkid.Appearance = Appearance12
        Me.LblKPkid.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPkid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPkid.Location = New System.Drawing.Point(9, 16)
        Me.LblKPkid.Name = "LblKPkid"
        Me.LblKPkid.Size = New System.Drawing.Size(160, 20)
        Me.LblKPkid.TabIndex = 1
        Me.LblKPkid.Text = "Kampagne"
        '
        'txtKPkid
        '
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance13.BackColor2 = System.Drawing.SystemColors.Window
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.txtKPkid.Appearance = Appearance13
        Me.txtKPkid.AutoSize = False
        Me.txtKPkid.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtKPkid.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPkid.Enabled = False
        Me.txtKPkid.Location = New System.Drawing.Point(176, 16)
        Me.txtKPkid.MaxLength = 10
        Me.txtKPkid.Name = "txtKPkid"
        Me.txtKPkid.Size = New System.Drawing.Size(90, 20)
        Me.txtKPkid.TabIndex = 1
        '
        'LblKPbezeichnung
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblKPbezeichnung.Appearance = Appearance14
        Me.LblKPbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPbezeichnung.Location = New System.Drawing.Point(9, 44)
        Me.LblKPbezeichnung.Name = "LblKPbezeichnung"
        Me.LblKPbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblKPbezeichnung.TabIndex = 1
        Me.LblKPbezeichnung.Text = "Bezeichnung"
        '
        'txtKPbezeichnung
        '
        Me.txtKPbezeichnung.AutoSize = False
        Me.txtKPbezeichnung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPbezeichnung.Location = New System.Drawing.Point(176, 44)
        Me.txtKPbezeichnung.MaxLength = 50
        Me.txtKPbezeichnung.Name = "txtKPbezeichnung"
        Me.txtKPbezeichnung.Size = New System.Drawing.Size(370, 20)
        Me.txtKPbezeichnung.TabIndex = 2
        '
        'LblKPbemerkungen
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblKPbemerkungen.Appearance = Appearance15
        Me.LblKPbemerkungen.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPbemerkungen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPbemerkungen.Location = New System.Drawing.Point(9, 306)
        Me.LblKPbemerkungen.Name = "LblKPbemerkungen"
        Me.LblKPbemerkungen.Size = New System.Drawing.Size(160, 20)
        Me.LblKPbemerkungen.TabIndex = 1
        Me.LblKPbemerkungen.Text = "Bemerkungen"
        '
        'txtKPbemerkungen
        '
        Me.txtKPbemerkungen.AcceptsReturn = True
        Me.txtKPbemerkungen.AcceptsTab = True
        Me.txtKPbemerkungen.AlwaysInEditMode = True
        Me.txtKPbemerkungen.AutoSize = False
        Me.txtKPbemerkungen.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKPbemerkungen.Location = New System.Drawing.Point(176, 306)
        Me.txtKPbemerkungen.Multiline = True
        Me.txtKPbemerkungen.Name = "txtKPbemerkungen"
        Me.txtKPbemerkungen.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKPbemerkungen.ShowOverflowIndicator = True
        Me.txtKPbemerkungen.Size = New System.Drawing.Size(370, 80)
        Me.txtKPbemerkungen.TabIndex = 12
        '
        'LblKPaeda
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.LblKPaeda.Appearance = Appearance16
        Me.LblKPaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblKPaeda.Name = "LblKPaeda"
        Me.LblKPaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblKPaeda.TabIndex = 131
        Me.LblKPaeda.Text = "am"
        '
        'lblKPaeuser
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblKPaeuser.Appearance = Appearance17
        Me.lblKPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblKPaeuser.Name = "lblKPaeuser"
        Me.lblKPaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblKPaeuser.TabIndex = 130
        Me.lblKPaeuser.Text = "geändert von"
        '
        'LblKPerda
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblKPerda.Appearance = Appearance18
        Me.LblKPerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPerda.Location = New System.Drawing.Point(240, 512)
        Me.LblKPerda.Name = "LblKPerda"
        Me.LblKPerda.Size = New System.Drawing.Size(24, 16)
        Me.LblKPerda.TabIndex = 128
        Me.LblKPerda.Text = "am"
        '
        'LblKPeruser
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.LblKPeruser.Appearance = Appearance19
        Me.LblKPeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblKPeruser.Name = "LblKPeruser"
        Me.LblKPeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblKPeruser.TabIndex = 1000
        Me.LblKPeruser.Text = "erstellt von"
        '
        'TxtKPaeda
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.TxtKPaeda.Appearance = Appearance20
        Me.TxtKPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKPaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtKPaeda.Name = "TxtKPaeda"
        Me.TxtKPaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtKPaeda.TabIndex = 133
        Me.TxtKPaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtKPaeuser
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.TxtKPaeuser.Appearance = Appearance21
        Me.TxtKPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKPaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtKPaeuser.Name = "TxtKPaeuser"
        Me.TxtKPaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtKPaeuser.TabIndex = 132
        Me.TxtKPaeuser.Text = "Benutzer"
        '
        'TxtKPerda
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.TxtKPerda.Appearance = Appearance22
        Me.TxtKPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKPerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtKPerda.Name = "TxtKPerda"
        Me.TxtKPerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtKPerda.TabIndex = 129
        Me.TxtKPerda.Text = "01.01.0001 00:00:00"
        '
        'txtKPeruser
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.txtKPeruser.Appearance = Appearance23
        Me.txtKPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtKPeruser.Name = "txtKPeruser"
        Me.txtKPeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtKPeruser.TabIndex = 128
        Me.txtKPeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance24.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance24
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
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance25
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
        Appearance26.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance26.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance26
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
        Appearance27.Image = resources.GetObject("Appearance27.Image")
        Me.cmdExit.Appearance = Appearance27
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
        Appearance28.Image = resources.GetObject("Appearance28.Image")
        Me.cmdOK.Appearance = Appearance28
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
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance29.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance29.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance30.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance30.BorderColor = System.Drawing.Color.Transparent
        Appearance30.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance31.BackColor2 = System.Drawing.SystemColors.Window
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance31.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance31.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance31
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        Appearance32.FontData.BoldAsString = "True"
        UltraTab1.Appearance = Appearance32
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Steuerung"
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
        'KAMP_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblKPaeda)
        Me.Controls.Add(Me.TxtKPaeda)
        Me.Controls.Add(Me.lblKPaeuser)
        Me.Controls.Add(Me.TxtKPaeuser)
        Me.Controls.Add(Me.LblKPerda)
        Me.Controls.Add(Me.TxtKPerda)
        Me.Controls.Add(Me.LblKPeruser)
        Me.Controls.Add(Me.txtKPeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "KAMP_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtKPinout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPtel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPdatbis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPdatvon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPformat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPrubrik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPmedium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPgattung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPkid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPbemerkungen, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblKPkid As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKPbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKPbemerkungen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPkid As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKPbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKPbemerkungen As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblKPprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKPgattung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPgattung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKPmedium As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPmedium As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKPformat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPformat As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKPrubrik As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPrubrik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKPdatvon As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPdatvon As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtKPdatbis As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKPtel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPtel As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblKPmail As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPmail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents txtKPinout As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
