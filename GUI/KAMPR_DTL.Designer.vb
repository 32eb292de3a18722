<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KAMPR_DTL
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
    Friend WithEvents LblGWPbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKPRaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKPRaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKPRaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKPRaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKPRerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKPReruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKPReruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKPRerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKPtel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPRtyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblKVKadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblADznf1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKPdatvon As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPRid As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKPRdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtKPRadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKPRname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKPRmailtel As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdAdresse As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdEmail As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblPJAkzdruck As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkKPRerledigt As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Gfall_vtl_LST_GFVadnr3 As GUI.Gfall_vtl_LST_GFVadnr
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtKPbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKPkid As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPRkid As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtKPRherkunft As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKPRherkunft As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKPRtext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPRbemerkungen As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPRart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPRprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel74 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPRuser As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel47 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKPRbereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtKPRxml As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKPRmailbody As System.Windows.Forms.WebBrowser
    Friend WithEvents txtKPRgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKPRtext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdEmail2 As Infragistics.Win.Misc.UltraButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("P1")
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
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KAMPR_DTL))
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtKPRbemerkungen = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPRart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPRprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel74 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPRuser = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel47 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPRbereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKPRtext = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPRherkunft = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKPRherkunft = New Infragistics.Win.Misc.UltraLabel()
        Me.LblPJAkzdruck = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkKPRerledigt = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtKPRid = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKPdatvon = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPRdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblADznf1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPRname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVKadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPRadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKPRmailtel = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKPtel = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPRtyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGWPbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtKPRmailbody = New System.Windows.Forms.WebBrowser()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Gfall_vtl_LST_GFVadnr3 = New GUI.Gfall_vtl_LST_GFVadnr()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtKPRxml = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtKPRtext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKPRgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKPbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKPkid = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKPRkid = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblKPRaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKPRaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKPRerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKPReruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKPRaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKPRaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKPRerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKPReruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdEmail = New Infragistics.Win.Misc.UltraButton()
        Me.cmdAdresse = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.cmdEmail2 = New Infragistics.Win.Misc.UltraButton()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtKPRbemerkungen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRuser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRbereich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkKPRerledigt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRmailtel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRtyp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.txtKPRxml, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtKPRtext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKPRkid, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtKPRbemerkungen)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtKPRart)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtKPRprojektnr)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.UltraLabel74)
        Me.TabPage1.Controls.Add(Me.txtKPRuser)
        Me.TabPage1.Controls.Add(Me.UltraLabel47)
        Me.TabPage1.Controls.Add(Me.txtKPRbereich)
        Me.TabPage1.Controls.Add(Me.lblKPRtext)
        Me.TabPage1.Controls.Add(Me.txtKPRherkunft)
        Me.TabPage1.Controls.Add(Me.lblKPRherkunft)
        Me.TabPage1.Controls.Add(Me.LblPJAkzdruck)
        Me.TabPage1.Controls.Add(Me.ChkKPRerledigt)
        Me.TabPage1.Controls.Add(Me.txtKPRid)
        Me.TabPage1.Controls.Add(Me.lblKPdatvon)
        Me.TabPage1.Controls.Add(Me.txtKPRdatum)
        Me.TabPage1.Controls.Add(Me.LblADznf1)
        Me.TabPage1.Controls.Add(Me.txtKPRname)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.LblKVKadnr)
        Me.TabPage1.Controls.Add(Me.txtKPRadnr)
        Me.TabPage1.Controls.Add(Me.txtKPRmailtel)
        Me.TabPage1.Controls.Add(Me.lblKPtel)
        Me.TabPage1.Controls.Add(Me.txtKPRtyp)
        Me.TabPage1.Controls.Add(Me.LblGWPbezeichnung)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtKPRbemerkungen
        '
        Me.txtKPRbemerkungen.AcceptsReturn = True
        Me.txtKPRbemerkungen.AcceptsTab = True
        Me.txtKPRbemerkungen.AlwaysInEditMode = True
        Me.txtKPRbemerkungen.AutoSize = False
        Me.txtKPRbemerkungen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRbemerkungen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRbemerkungen.Location = New System.Drawing.Point(176, 157)
        Me.txtKPRbemerkungen.Multiline = True
        Me.txtKPRbemerkungen.Name = "txtKPRbemerkungen"
        Me.txtKPRbemerkungen.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKPRbemerkungen.ShowOverflowIndicator = True
        Me.txtKPRbemerkungen.Size = New System.Drawing.Size(494, 49)
        Me.txtKPRbemerkungen.TabIndex = 4
        '
        'txtPJNAME
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance1
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(290, 313)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(380, 20)
        Me.txtPJNAME.TabIndex = 231
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtKPRart
        '
        Me.txtKPRart.AutoSize = False
        Me.txtKPRart.DisplayMember = "CodeText"
        Me.txtKPRart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKPRart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = CType("0", String)
        ValueListItem1.DisplayText = " "
        ValueListItem2.DataValue = CType("VK", String)
        ValueListItem2.DisplayText = "Verkauf"
        ValueListItem3.DataValue = CType("AK", String)
        ValueListItem3.DisplayText = "Akquisition"
        Me.txtKPRart.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.txtKPRart.LimitToList = True
        Me.txtKPRart.Location = New System.Drawing.Point(176, 261)
        Me.txtKPRart.MaxLength = 3
        Me.txtKPRart.Name = "txtKPRart"
        Me.txtKPRart.Size = New System.Drawing.Size(183, 20)
        Me.txtKPRart.TabIndex = 6
        Me.txtKPRart.ValueMember = "Code"
        '
        'UltraLabel2
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance44
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 261)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 230
        Me.UltraLabel2.Text = "Art"
        '
        'txtKPRprojektnr
        '
        Me.txtKPRprojektnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtKPRprojektnr.ButtonsRight.Add(EditorButton1)
        Me.txtKPRprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRprojektnr.Location = New System.Drawing.Point(176, 313)
        Me.txtKPRprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtKPRprojektnr.Name = "txtKPRprojektnr"
        Me.txtKPRprojektnr.Nullable = True
        Me.txtKPRprojektnr.NullText = "0"
        Me.txtKPRprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKPRprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtKPRprojektnr.TabIndex = 8
        Me.txtKPRprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 313)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 228
        Me.UltraLabel1.Text = "Projekt"
        '
        'UltraLabel74
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel74.Appearance = Appearance3
        Me.UltraLabel74.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel74.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel74.Location = New System.Drawing.Point(9, 339)
        Me.UltraLabel74.Name = "UltraLabel74"
        Me.UltraLabel74.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel74.TabIndex = 226
        Me.UltraLabel74.Text = "Zuständig"
        '
        'txtKPRuser
        '
        Me.txtKPRuser.AutoSize = False
        EditorButton2.AccessibleName = ""
        EditorButton2.Key = "P1"
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtKPRuser.ButtonsRight.Add(EditorButton2)
        Me.txtKPRuser.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRuser.Location = New System.Drawing.Point(176, 339)
        Me.txtKPRuser.MaxLength = 25
        Me.txtKPRuser.Name = "txtKPRuser"
        Me.txtKPRuser.Size = New System.Drawing.Size(183, 20)
        Me.txtKPRuser.TabIndex = 9
        '
        'UltraLabel47
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel47.Appearance = Appearance4
        Me.UltraLabel47.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel47.Location = New System.Drawing.Point(9, 287)
        Me.UltraLabel47.Name = "UltraLabel47"
        Me.UltraLabel47.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel47.TabIndex = 224
        Me.UltraLabel47.Text = "Bereich"
        '
        'txtKPRbereich
        '
        Me.txtKPRbereich.AutoSize = False
        Me.txtKPRbereich.DisplayMember = "CodeText"
        Me.txtKPRbereich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRbereich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKPRbereich.LimitToList = True
        Me.txtKPRbereich.Location = New System.Drawing.Point(176, 287)
        Me.txtKPRbereich.MaxDropDownItems = 20
        Me.txtKPRbereich.MaxLength = 3
        Me.txtKPRbereich.Name = "txtKPRbereich"
        Me.txtKPRbereich.Size = New System.Drawing.Size(183, 20)
        Me.txtKPRbereich.TabIndex = 7
        Me.txtKPRbereich.ValueMember = "Code"
        '
        'lblKPRtext
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblKPRtext.Appearance = Appearance5
        Me.lblKPRtext.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPRtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPRtext.Location = New System.Drawing.Point(9, 157)
        Me.lblKPRtext.Name = "lblKPRtext"
        Me.lblKPRtext.Size = New System.Drawing.Size(160, 20)
        Me.lblKPRtext.TabIndex = 208
        Me.lblKPRtext.Text = "Anfrage"
        '
        'txtKPRherkunft
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtKPRherkunft.Appearance = Appearance6
        Me.txtKPRherkunft.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtKPRherkunft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRherkunft.Location = New System.Drawing.Point(176, 72)
        Me.txtKPRherkunft.Name = "txtKPRherkunft"
        Me.txtKPRherkunft.Size = New System.Drawing.Size(493, 20)
        Me.txtKPRherkunft.TabIndex = 206
        Me.txtKPRherkunft.Text = "Herkunft"
        '
        'lblKPRherkunft
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKPRherkunft.Appearance = Appearance7
        Me.lblKPRherkunft.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPRherkunft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPRherkunft.Location = New System.Drawing.Point(9, 72)
        Me.lblKPRherkunft.Name = "lblKPRherkunft"
        Me.lblKPRherkunft.Size = New System.Drawing.Size(160, 20)
        Me.lblKPRherkunft.TabIndex = 205
        Me.lblKPRherkunft.Text = "Herkunft"
        '
        'LblPJAkzdruck
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblPJAkzdruck.Appearance = Appearance8
        Me.LblPJAkzdruck.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJAkzdruck.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJAkzdruck.Location = New System.Drawing.Point(9, 376)
        Me.LblPJAkzdruck.Name = "LblPJAkzdruck"
        Me.LblPJAkzdruck.Size = New System.Drawing.Size(160, 20)
        Me.LblPJAkzdruck.TabIndex = 151
        Me.LblPJAkzdruck.Text = "erledigt"
        '
        'ChkKPRerledigt
        '
        Me.ChkKPRerledigt.BackColor = System.Drawing.Color.Transparent
        Me.ChkKPRerledigt.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkKPRerledigt.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.ChkKPRerledigt.Location = New System.Drawing.Point(176, 376)
        Me.ChkKPRerledigt.Name = "ChkKPRerledigt"
        Me.ChkKPRerledigt.Size = New System.Drawing.Size(29, 20)
        Me.ChkKPRerledigt.TabIndex = 10
        '
        'txtKPRid
        '
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance9.BackColor2 = System.Drawing.SystemColors.Window
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.ForeColor = System.Drawing.Color.Black
        Me.txtKPRid.Appearance = Appearance9
        Me.txtKPRid.AutoSize = False
        Me.txtKPRid.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtKPRid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRid.Enabled = False
        Me.txtKPRid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRid.Location = New System.Drawing.Point(600, 17)
        Me.txtKPRid.MaxLength = 10
        Me.txtKPRid.Name = "txtKPRid"
        Me.txtKPRid.Size = New System.Drawing.Size(90, 20)
        Me.txtKPRid.TabIndex = 149
        Me.txtKPRid.Visible = False
        '
        'lblKPdatvon
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblKPdatvon.Appearance = Appearance10
        Me.lblKPdatvon.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPdatvon.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPdatvon.Location = New System.Drawing.Point(9, 42)
        Me.lblKPdatvon.Name = "lblKPdatvon"
        Me.lblKPdatvon.Size = New System.Drawing.Size(160, 20)
        Me.lblKPdatvon.TabIndex = 145
        Me.lblKPdatvon.Text = "Datum"
        '
        'txtKPRdatum
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Me.txtKPRdatum.Appearance = Appearance11
        Me.txtKPRdatum.AutoSize = False
        Me.txtKPRdatum.BackColor = System.Drawing.Color.White
        Me.txtKPRdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRdatum.Location = New System.Drawing.Point(176, 42)
        Me.txtKPRdatum.MaskInput = "{date} {time}"
        Me.txtKPRdatum.Name = "txtKPRdatum"
        Me.txtKPRdatum.Size = New System.Drawing.Size(132, 20)
        Me.txtKPRdatum.TabIndex = 1
        Me.txtKPRdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKPRdatum.Value = Nothing
        '
        'LblADznf1
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblADznf1.Appearance = Appearance12
        Me.LblADznf1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADznf1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADznf1.Location = New System.Drawing.Point(9, 104)
        Me.LblADznf1.Name = "LblADznf1"
        Me.LblADznf1.Size = New System.Drawing.Size(160, 20)
        Me.LblADznf1.TabIndex = 138
        Me.LblADznf1.Text = "Name"
        '
        'txtKPRname
        '
        Me.txtKPRname.AutoSize = False
        Me.txtKPRname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRname.Location = New System.Drawing.Point(176, 104)
        Me.txtKPRname.MaxLength = 100
        Me.txtKPRname.Name = "txtKPRname"
        Me.txtKPRname.Size = New System.Drawing.Size(493, 20)
        Me.txtKPRname.TabIndex = 2
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(103, 224)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(66, 20)
        Me.cmdADshow.TabIndex = 135
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = Appearance13
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(290, 224)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(380, 20)
        Me.txtSUBE.TabIndex = 134
        Me.txtSUBE.UseMnemonic = False
        '
        'LblKVKadnr
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblKVKadnr.Appearance = Appearance14
        Me.LblKVKadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKadnr.Location = New System.Drawing.Point(9, 224)
        Me.LblKVKadnr.Name = "LblKVKadnr"
        Me.LblKVKadnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKadnr.TabIndex = 132
        Me.LblKVKadnr.Text = "Adresse"
        '
        'txtKPRadnr
        '
        Appearance15.BackColor = System.Drawing.Color.White
        Me.txtKPRadnr.Appearance = Appearance15
        Me.txtKPRadnr.AutoSize = False
        Me.txtKPRadnr.BackColor = System.Drawing.Color.White
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtKPRadnr.ButtonsRight.Add(EditorButton3)
        Me.txtKPRadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRadnr.Location = New System.Drawing.Point(176, 224)
        Me.txtKPRadnr.MaskInput = "nnnnnn"
        Me.txtKPRadnr.Name = "txtKPRadnr"
        Me.txtKPRadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKPRadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtKPRadnr.TabIndex = 5
        Me.txtKPRadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtKPRmailtel
        '
        Me.txtKPRmailtel.AutoSize = False
        Me.txtKPRmailtel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRmailtel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRmailtel.Location = New System.Drawing.Point(176, 130)
        Me.txtKPRmailtel.MaxLength = 100
        Me.txtKPRmailtel.Name = "txtKPRmailtel"
        Me.txtKPRmailtel.Size = New System.Drawing.Size(493, 20)
        Me.txtKPRmailtel.TabIndex = 3
        '
        'lblKPtel
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblKPtel.Appearance = Appearance16
        Me.lblKPtel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPtel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPtel.Location = New System.Drawing.Point(9, 130)
        Me.lblKPtel.Name = "lblKPtel"
        Me.lblKPtel.Size = New System.Drawing.Size(160, 20)
        Me.lblKPtel.TabIndex = 38
        Me.lblKPtel.Text = "Email / Telefon"
        '
        'txtKPRtyp
        '
        Me.txtKPRtyp.AutoSize = False
        Me.txtKPRtyp.DisplayMember = "CodeText"
        Me.txtKPRtyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRtyp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKPRtyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem4.DataValue = CType("T", String)
        ValueListItem4.DisplayText = "Telefon"
        ValueListItem5.DataValue = CType("M", String)
        ValueListItem5.DisplayText = "Email"
        Me.txtKPRtyp.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5})
        Me.txtKPRtyp.LimitToList = True
        Me.txtKPRtyp.Location = New System.Drawing.Point(176, 16)
        Me.txtKPRtyp.MaxLength = 3
        Me.txtKPRtyp.Name = "txtKPRtyp"
        Me.txtKPRtyp.Size = New System.Drawing.Size(90, 20)
        Me.txtKPRtyp.TabIndex = 0
        Me.txtKPRtyp.ValueMember = "Code"
        '
        'LblGWPbezeichnung
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblGWPbezeichnung.Appearance = Appearance17
        Me.LblGWPbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWPbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWPbezeichnung.Location = New System.Drawing.Point(9, 16)
        Me.LblGWPbezeichnung.Name = "LblGWPbezeichnung"
        Me.LblGWPbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblGWPbezeichnung.TabIndex = 1
        Me.LblGWPbezeichnung.Text = "Kontakt"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtKPRmailbody)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 414)
        '
        'txtKPRmailbody
        '
        Me.txtKPRmailbody.AllowNavigation = False
        Me.txtKPRmailbody.AllowWebBrowserDrop = False
        Me.txtKPRmailbody.IsWebBrowserContextMenuEnabled = False
        Me.txtKPRmailbody.Location = New System.Drawing.Point(9, 16)
        Me.txtKPRmailbody.MinimumSize = New System.Drawing.Size(20, 20)
        Me.txtKPRmailbody.Name = "txtKPRmailbody"
        Me.txtKPRmailbody.ScriptErrorsSuppressed = True
        Me.txtKPRmailbody.Size = New System.Drawing.Size(687, 384)
        Me.txtKPRmailbody.TabIndex = 11
        Me.txtKPRmailbody.WebBrowserShortcutsEnabled = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gfall_vtl_LST_GFVadnr3)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'Gfall_vtl_LST_GFVadnr3
        '
        Me.Gfall_vtl_LST_GFVadnr3.AllowDrop = True
        Me.Gfall_vtl_LST_GFVadnr3.AutoScroll = True
        Me.Gfall_vtl_LST_GFVadnr3.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVadnr3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVadnr3.Location = New System.Drawing.Point(9, 16)
        Me.Gfall_vtl_LST_GFVadnr3.Name = "Gfall_vtl_LST_GFVadnr3"
        Me.Gfall_vtl_LST_GFVadnr3.Size = New System.Drawing.Size(695, 391)
        Me.Gfall_vtl_LST_GFVadnr3.TabIndex = 1
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.txtKPRxml)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(713, 414)
        '
        'txtKPRxml
        '
        Me.txtKPRxml.AcceptsReturn = True
        Me.txtKPRxml.AcceptsTab = True
        Me.txtKPRxml.AlwaysInEditMode = True
        Me.txtKPRxml.AutoSize = False
        Me.txtKPRxml.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRxml.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRxml.Location = New System.Drawing.Point(9, 16)
        Me.txtKPRxml.Multiline = True
        Me.txtKPRxml.Name = "txtKPRxml"
        Me.txtKPRxml.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKPRxml.ShowOverflowIndicator = True
        Me.txtKPRxml.Size = New System.Drawing.Size(687, 384)
        Me.txtKPRxml.TabIndex = 11
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtKPRtext)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKPRgfnummer)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKPbezeichnung)
        Me.UltraTabPageControl2.Controls.Add(Me.LblKPkid)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKPRkid)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        '
        'txtKPRtext
        '
        Me.txtKPRtext.AcceptsReturn = True
        Me.txtKPRtext.AcceptsTab = True
        Me.txtKPRtext.AlwaysInEditMode = True
        Me.txtKPRtext.AutoSize = False
        Me.txtKPRtext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRtext.Location = New System.Drawing.Point(153, 130)
        Me.txtKPRtext.Multiline = True
        Me.txtKPRtext.Name = "txtKPRtext"
        Me.txtKPRtext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKPRtext.ShowOverflowIndicator = True
        Me.txtKPRtext.Size = New System.Drawing.Size(494, 49)
        Me.txtKPRtext.TabIndex = 27
        '
        'txtKPRgfnummer
        '
        Appearance25.BackColor = System.Drawing.Color.White
        Me.txtKPRgfnummer.Appearance = Appearance25
        Me.txtKPRgfnummer.AutoSize = False
        Me.txtKPRgfnummer.BackColor = System.Drawing.Color.White
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.txtKPRgfnummer.ButtonsRight.Add(EditorButton4)
        Me.txtKPRgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRgfnummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRgfnummer.Location = New System.Drawing.Point(164, 91)
        Me.txtKPRgfnummer.MaskInput = "nnnnnn"
        Me.txtKPRgfnummer.Name = "txtKPRgfnummer"
        Me.txtKPRgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKPRgfnummer.Size = New System.Drawing.Size(66, 20)
        Me.txtKPRgfnummer.TabIndex = 26
        Me.txtKPRgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtKPbezeichnung
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.txtKPbezeichnung.Appearance = Appearance26
        Me.txtKPbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtKPbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPbezeichnung.Location = New System.Drawing.Point(302, 197)
        Me.txtKPbezeichnung.Name = "txtKPbezeichnung"
        Me.txtKPbezeichnung.Size = New System.Drawing.Size(382, 20)
        Me.txtKPbezeichnung.TabIndex = 25
        '
        'LblKPkid
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.LblKPkid.Appearance = Appearance27
        Me.LblKPkid.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPkid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPkid.Location = New System.Drawing.Point(28, 197)
        Me.LblKPkid.Name = "LblKPkid"
        Me.LblKPkid.Size = New System.Drawing.Size(160, 20)
        Me.LblKPkid.TabIndex = 24
        Me.LblKPkid.Text = "Anfrage-Steuerung"
        '
        'txtKPRkid
        '
        Appearance28.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance28.BackColor2 = System.Drawing.SystemColors.Window
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.BorderColor = System.Drawing.Color.Transparent
        Appearance28.ForeColor = System.Drawing.Color.Black
        Me.txtKPRkid.Appearance = Appearance28
        Me.txtKPRkid.AutoSize = False
        Me.txtKPRkid.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtKPRkid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKPRkid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKPRkid.Location = New System.Drawing.Point(195, 197)
        Me.txtKPRkid.MaxLength = 10
        Me.txtKPRkid.Name = "txtKPRkid"
        Me.txtKPRkid.Size = New System.Drawing.Size(90, 20)
        Me.txtKPRkid.TabIndex = 23
        '
        'LblKPRaeda
        '
        Appearance29.ForeColor = System.Drawing.Color.Gray
        Appearance29.TextVAlignAsString = "Middle"
        Me.LblKPRaeda.Appearance = Appearance29
        Me.LblKPRaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPRaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPRaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblKPRaeda.Name = "LblKPRaeda"
        Me.LblKPRaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblKPRaeda.TabIndex = 131
        Me.LblKPRaeda.Text = "am"
        '
        'LblKPRaeuser
        '
        Appearance30.ForeColor = System.Drawing.Color.Gray
        Appearance30.TextVAlignAsString = "Middle"
        Me.LblKPRaeuser.Appearance = Appearance30
        Me.LblKPRaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPRaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPRaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblKPRaeuser.Name = "LblKPRaeuser"
        Me.LblKPRaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblKPRaeuser.TabIndex = 130
        Me.LblKPRaeuser.Text = "geändert von"
        '
        'lblKPRerda
        '
        Appearance31.ForeColor = System.Drawing.Color.Gray
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblKPRerda.Appearance = Appearance31
        Me.lblKPRerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKPRerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKPRerda.Location = New System.Drawing.Point(240, 512)
        Me.lblKPRerda.Name = "lblKPRerda"
        Me.lblKPRerda.Size = New System.Drawing.Size(24, 16)
        Me.lblKPRerda.TabIndex = 128
        Me.lblKPRerda.Text = "am"
        '
        'LblKPReruser
        '
        Appearance32.ForeColor = System.Drawing.Color.Gray
        Appearance32.TextVAlignAsString = "Middle"
        Me.LblKPReruser.Appearance = Appearance32
        Me.LblKPReruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKPReruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKPReruser.Location = New System.Drawing.Point(21, 512)
        Me.LblKPReruser.Name = "LblKPReruser"
        Me.LblKPReruser.Size = New System.Drawing.Size(72, 16)
        Me.LblKPReruser.TabIndex = 1000
        Me.LblKPReruser.Text = "erstellt von"
        '
        'TxtKPRaeda
        '
        Appearance33.ForeColor = System.Drawing.Color.Gray
        Appearance33.TextVAlignAsString = "Middle"
        Me.TxtKPRaeda.Appearance = Appearance33
        Me.TxtKPRaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKPRaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtKPRaeda.Name = "TxtKPRaeda"
        Me.TxtKPRaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtKPRaeda.TabIndex = 133
        Me.TxtKPRaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtKPRaeuser
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.TxtKPRaeuser.Appearance = Appearance18
        Me.TxtKPRaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKPRaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtKPRaeuser.Name = "TxtKPRaeuser"
        Me.TxtKPRaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtKPRaeuser.TabIndex = 132
        Me.TxtKPRaeuser.Text = "Benutzer"
        '
        'TxtKPRerda
        '
        Appearance45.ForeColor = System.Drawing.Color.Gray
        Appearance45.TextVAlignAsString = "Middle"
        Me.TxtKPRerda.Appearance = Appearance45
        Me.TxtKPRerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKPRerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtKPRerda.Name = "TxtKPRerda"
        Me.TxtKPRerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtKPRerda.TabIndex = 129
        Me.TxtKPRerda.Text = "01.01.0001 00:00:00"
        '
        'TxtKPReruser
        '
        Appearance46.ForeColor = System.Drawing.Color.Gray
        Appearance46.TextVAlignAsString = "Middle"
        Me.TxtKPReruser.Appearance = Appearance46
        Me.TxtKPReruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKPReruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtKPReruser.Name = "TxtKPReruser"
        Me.TxtKPReruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtKPReruser.TabIndex = 128
        Me.TxtKPReruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance47.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance47.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.grpHeader.Appearance = Appearance47
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRaised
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
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance48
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
        Appearance19.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance19.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.grpBottom.Appearance = Appearance19
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRaised
        Me.grpBottom.Controls.Add(Me.cmdEmail2)
        Me.grpBottom.Controls.Add(Me.cmdEmail)
        Me.grpBottom.Controls.Add(Me.cmdAdresse)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdEmail
        '
        Me.cmdEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Me.cmdEmail.Appearance = Appearance35
        Me.cmdEmail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdEmail.Location = New System.Drawing.Point(124, 8)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(129, 24)
        Me.cmdEmail.TabIndex = 103
        Me.cmdEmail.TabStop = False
        Me.cmdEmail.Tag = "ok"
        Me.cmdEmail.Text = "Benachrichtigen"
        Me.cmdEmail.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdAdresse
        '
        Me.cmdAdresse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Me.cmdAdresse.Appearance = Appearance36
        Me.cmdAdresse.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdAdresse.Location = New System.Drawing.Point(11, 8)
        Me.cmdAdresse.Name = "cmdAdresse"
        Me.cmdAdresse.Size = New System.Drawing.Size(103, 24)
        Me.cmdAdresse.TabIndex = 102
        Me.cmdAdresse.TabStop = False
        Me.cmdAdresse.Tag = "ok"
        Me.cmdAdresse.Text = "Übernehmen"
        Me.cmdAdresse.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Me.cmdExit.Appearance = Appearance37
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Tag = "exit"
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance38.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        Me.cmdOK.Appearance = Appearance38
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Tag = "ok"
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance21.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance21.BorderColor = System.Drawing.Color.Transparent
        Appearance21.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance22.BackColor2 = System.Drawing.SystemColors.Window
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance22
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance23.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance23
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandArea
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "Anfrage"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Anfrage"
        UltraTab2.Key = "EMAIL"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Email"
        UltraTab3.Key = "Geschäftsfälle"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Geschäftsfälle"
        UltraTab4.Key = "XML"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "XML"
        UltraTab4.Visible = False
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "unsichtbar"
        UltraTab5.Visible = False
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'cmdEmail2
        '
        Me.cmdEmail2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Me.cmdEmail2.Appearance = Appearance34
        Me.cmdEmail2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdEmail2.Location = New System.Drawing.Point(264, 8)
        Me.cmdEmail2.Name = "cmdEmail2"
        Me.cmdEmail2.Size = New System.Drawing.Size(110, 24)
        Me.cmdEmail2.TabIndex = 104
        Me.cmdEmail2.TabStop = False
        Me.cmdEmail2.Tag = "ok"
        Me.cmdEmail2.Text = "Beantworten"
        Me.cmdEmail2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'KAMPR_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblKPRaeda)
        Me.Controls.Add(Me.TxtKPRaeda)
        Me.Controls.Add(Me.LblKPRaeuser)
        Me.Controls.Add(Me.TxtKPRaeuser)
        Me.Controls.Add(Me.lblKPRerda)
        Me.Controls.Add(Me.TxtKPRerda)
        Me.Controls.Add(Me.LblKPReruser)
        Me.Controls.Add(Me.TxtKPReruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "KAMPR_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtKPRbemerkungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRuser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRbereich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkKPRerledigt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRmailtel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRtyp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.txtKPRxml, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.txtKPRtext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKPRkid, System.ComponentModel.ISupportInitialize).EndInit()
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
