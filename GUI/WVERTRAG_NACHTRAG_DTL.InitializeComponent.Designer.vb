Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit

Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.Codecs

Imports Infragistics.Win
Imports HWND = System.IntPtr

Partial Public Class WVERTRAG_NACHTRAG_DTL
    Inherits System.Windows.Forms.UserControl

#Region " Vom Windows Form-Designer benötigt "

    ' Beachten Sie: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    ' Das Bearbeiten ist nicht mit dem Code-Editor möglich.  Verwenden Sie den Windows Form-
    ' Designer, um die Prozedur zu ändern.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WVERTRAG_NACHTRAG_DTL))
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.xxxWcode2 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxWcode1 = New Infragistics.Win.Misc.UltraLabel
        Me.LblWVNwvnr = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblWVNposnr = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblWVNnachtragsart = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNnachtragsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblWVNangebotnr = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNangebotnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblWVNangebotdat = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNangebotdat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.LblWVNnetto = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblWVNustproz = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNustproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblWVNbrutto = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblWVNtext = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNtext = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblWVNloek = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblDetail2 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNprognose = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblDetail1 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNgrundlage = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtWVNgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.TxtWVNgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblWVNaeda = New Infragistics.Win.Misc.UltraLabel
        Me.LblWVNaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.LblWVNerda = New Infragistics.Win.Misc.UltraLabel
        Me.lblWVNeruser = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNaeda = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNerda = New Infragistics.Win.Misc.UltraLabel
        Me.TxtWVNeruser = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdNachtragEdit = New Infragistics.Win.Misc.UltraButton
        Me.context_cmdNachtragEdit = New System.Windows.Forms.ContextMenu
        Me.cmdNachtragUpdate = New System.Windows.Forms.MenuItem
        Me.cmdNachtragNeu = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.cmdNachtragDelete = New System.Windows.Forms.MenuItem
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.cmdNachtragLoad = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtWVNwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNposnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNnachtragsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNangebotnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNangebotdat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNustproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNtext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNloek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtWVNprognose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNgrundlage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.TxtWVNgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWVNgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.xxxWcode2)
        Me.TabPage1.Controls.Add(Me.xxxWcode1)
        Me.TabPage1.Controls.Add(Me.LblWVNwvnr)
        Me.TabPage1.Controls.Add(Me.TxtWVNwvnr)
        Me.TabPage1.Controls.Add(Me.LblWVNposnr)
        Me.TabPage1.Controls.Add(Me.TxtWVNposnr)
        Me.TabPage1.Controls.Add(Me.LblWVNnachtragsart)
        Me.TabPage1.Controls.Add(Me.TxtWVNnachtragsart)
        Me.TabPage1.Controls.Add(Me.LblWVNangebotnr)
        Me.TabPage1.Controls.Add(Me.TxtWVNangebotnr)
        Me.TabPage1.Controls.Add(Me.LblWVNangebotdat)
        Me.TabPage1.Controls.Add(Me.TxtWVNangebotdat)
        Me.TabPage1.Controls.Add(Me.LblWVNnetto)
        Me.TabPage1.Controls.Add(Me.TxtWVNnetto)
        Me.TabPage1.Controls.Add(Me.LblWVNustproz)
        Me.TabPage1.Controls.Add(Me.TxtWVNustproz)
        Me.TabPage1.Controls.Add(Me.LblWVNbrutto)
        Me.TabPage1.Controls.Add(Me.TxtWVNbrutto)
        Me.TabPage1.Controls.Add(Me.LblWVNtext)
        Me.TabPage1.Controls.Add(Me.TxtWVNtext)
        Me.TabPage1.Controls.Add(Me.LblWVNloek)
        Me.TabPage1.Controls.Add(Me.TxtWVNloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'xxxWcode2
        '
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.xxxWcode2.Appearance = Appearance30
        Me.xxxWcode2.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxWcode2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxWcode2.Location = New System.Drawing.Point(296, 212)
        Me.xxxWcode2.Name = "xxxWcode2"
        Me.xxxWcode2.Size = New System.Drawing.Size(46, 20)
        Me.xxxWcode2.TabIndex = 137
        '
        'xxxWcode1
        '
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.xxxWcode1.Appearance = Appearance31
        Me.xxxWcode1.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxWcode1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxWcode1.Location = New System.Drawing.Point(296, 156)
        Me.xxxWcode1.Name = "xxxWcode1"
        Me.xxxWcode1.Size = New System.Drawing.Size(46, 20)
        Me.xxxWcode1.TabIndex = 136
        '
        'LblWVNwvnr
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.LblWVNwvnr.Appearance = Appearance29
        Me.LblWVNwvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNwvnr.Location = New System.Drawing.Point(9, 16)
        Me.LblWVNwvnr.Name = "LblWVNwvnr"
        Me.LblWVNwvnr.Size = New System.Drawing.Size(160, 20)
        Me.LblWVNwvnr.TabIndex = 1
        Me.LblWVNwvnr.Text = "Werkvertragsnummer"
        '
        'TxtWVNwvnr
        '
        Me.TxtWVNwvnr.AutoSize = False
        Me.TxtWVNwvnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNwvnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtWVNwvnr.MaskInput = "nnnnnn"
        Me.TxtWVNwvnr.Name = "TxtWVNwvnr"
        Me.TxtWVNwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVNwvnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtWVNwvnr.TabIndex = 1
        Me.TxtWVNwvnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblWVNposnr
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.LblWVNposnr.Appearance = Appearance32
        Me.LblWVNposnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNposnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNposnr.Location = New System.Drawing.Point(9, 44)
        Me.LblWVNposnr.Name = "LblWVNposnr"
        Me.LblWVNposnr.Size = New System.Drawing.Size(160, 20)
        Me.LblWVNposnr.TabIndex = 1
        Me.LblWVNposnr.Text = "Positionsnummer"
        '
        'TxtWVNposnr
        '
        Me.TxtWVNposnr.AutoSize = False
        Me.TxtWVNposnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNposnr.Location = New System.Drawing.Point(176, 44)
        Me.TxtWVNposnr.MaskInput = "nnnnnn"
        Me.TxtWVNposnr.Name = "TxtWVNposnr"
        Me.TxtWVNposnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVNposnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtWVNposnr.TabIndex = 1
        Me.TxtWVNposnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblWVNnachtragsart
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.LblWVNnachtragsart.Appearance = Appearance33
        Me.LblWVNnachtragsart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNnachtragsart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNnachtragsart.Location = New System.Drawing.Point(9, 72)
        Me.LblWVNnachtragsart.Name = "LblWVNnachtragsart"
        Me.LblWVNnachtragsart.Size = New System.Drawing.Size(160, 20)
        Me.LblWVNnachtragsart.TabIndex = 1
        Me.LblWVNnachtragsart.Text = "Nachtragsart"
        '
        'TxtWVNnachtragsart
        '
        Me.TxtWVNnachtragsart.AutoSize = False
        Me.TxtWVNnachtragsart.DisplayMember = "CodeText"
        Me.TxtWVNnachtragsart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNnachtragsart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtWVNnachtragsart.LimitToList = True
        Me.TxtWVNnachtragsart.Location = New System.Drawing.Point(176, 72)
        Me.TxtWVNnachtragsart.MaxLength = 3
        Me.TxtWVNnachtragsart.Name = "TxtWVNnachtragsart"
        Me.TxtWVNnachtragsart.Size = New System.Drawing.Size(200, 20)
        Me.TxtWVNnachtragsart.TabIndex = 1
        Me.TxtWVNnachtragsart.ValueMember = "Code"
        '
        'LblWVNangebotnr
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.LblWVNangebotnr.Appearance = Appearance34
        Me.LblWVNangebotnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNangebotnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNangebotnr.Location = New System.Drawing.Point(9, 100)
        Me.LblWVNangebotnr.Name = "LblWVNangebotnr"
        Me.LblWVNangebotnr.Size = New System.Drawing.Size(160, 20)
        Me.LblWVNangebotnr.TabIndex = 1
        Me.LblWVNangebotnr.Text = "Angebotsnummer"
        '
        'TxtWVNangebotnr
        '
        Me.TxtWVNangebotnr.AutoSize = False
        Me.TxtWVNangebotnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNangebotnr.Location = New System.Drawing.Point(176, 100)
        Me.TxtWVNangebotnr.MaxLength = 20
        Me.TxtWVNangebotnr.Name = "TxtWVNangebotnr"
        Me.TxtWVNangebotnr.Size = New System.Drawing.Size(110, 20)
        Me.TxtWVNangebotnr.TabIndex = 1
        '
        'LblWVNangebotdat
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.LblWVNangebotdat.Appearance = Appearance35
        Me.LblWVNangebotdat.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNangebotdat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNangebotdat.Location = New System.Drawing.Point(9, 128)
        Me.LblWVNangebotdat.Name = "LblWVNangebotdat"
        Me.LblWVNangebotdat.Size = New System.Drawing.Size(160, 20)
        Me.LblWVNangebotdat.TabIndex = 1
        Me.LblWVNangebotdat.Text = "Angebotsdatum"
        '
        'TxtWVNangebotdat
        '
        Me.TxtWVNangebotdat.AutoSize = False
        Me.TxtWVNangebotdat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNangebotdat.Location = New System.Drawing.Point(176, 128)
        Me.TxtWVNangebotdat.MaskInput = "{date}"
        Me.TxtWVNangebotdat.Name = "TxtWVNangebotdat"
        Me.TxtWVNangebotdat.Size = New System.Drawing.Size(95, 20)
        Me.TxtWVNangebotdat.TabIndex = 1
        Me.TxtWVNangebotdat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtWVNangebotdat.Value = Nothing
        '
        'LblWVNnetto
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.LblWVNnetto.Appearance = Appearance48
        Me.LblWVNnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNnetto.Location = New System.Drawing.Point(9, 156)
        Me.LblWVNnetto.Name = "LblWVNnetto"
        Me.LblWVNnetto.Size = New System.Drawing.Size(160, 20)
        Me.LblWVNnetto.TabIndex = 1
        Me.LblWVNnetto.Text = "Nettobetrag"
        '
        'TxtWVNnetto
        '
        Me.TxtWVNnetto.AutoSize = False
        Me.TxtWVNnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNnetto.Location = New System.Drawing.Point(176, 156)
        Me.TxtWVNnetto.MaskInput = "-n,nnn,nnn.nn"
        Me.TxtWVNnetto.Name = "TxtWVNnetto"
        Me.TxtWVNnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.TxtWVNnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVNnetto.Size = New System.Drawing.Size(95, 20)
        Me.TxtWVNnetto.TabIndex = 1
        Me.TxtWVNnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblWVNustproz
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.LblWVNustproz.Appearance = Appearance26
        Me.LblWVNustproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNustproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNustproz.Location = New System.Drawing.Point(9, 184)
        Me.LblWVNustproz.Name = "LblWVNustproz"
        Me.LblWVNustproz.Size = New System.Drawing.Size(160, 20)
        Me.LblWVNustproz.TabIndex = 1
        Me.LblWVNustproz.Text = "USt-%"
        '
        'TxtWVNustproz
        '
        Me.TxtWVNustproz.AutoSize = False
        Me.TxtWVNustproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNustproz.Location = New System.Drawing.Point(176, 184)
        Me.TxtWVNustproz.MaskInput = "nn.nn"
        Me.TxtWVNustproz.Name = "TxtWVNustproz"
        Me.TxtWVNustproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.TxtWVNustproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVNustproz.Size = New System.Drawing.Size(43, 20)
        Me.TxtWVNustproz.TabIndex = 1
        Me.TxtWVNustproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblWVNbrutto
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.LblWVNbrutto.Appearance = Appearance62
        Me.LblWVNbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNbrutto.Location = New System.Drawing.Point(9, 212)
        Me.LblWVNbrutto.Name = "LblWVNbrutto"
        Me.LblWVNbrutto.Size = New System.Drawing.Size(160, 20)
        Me.LblWVNbrutto.TabIndex = 1
        Me.LblWVNbrutto.Text = "Bruttobetrag"
        '
        'TxtWVNbrutto
        '
        Me.TxtWVNbrutto.AutoSize = False
        Me.TxtWVNbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNbrutto.Location = New System.Drawing.Point(176, 212)
        Me.TxtWVNbrutto.MaskInput = "-n,nnn,nnn.nn"
        Me.TxtWVNbrutto.Name = "TxtWVNbrutto"
        Me.TxtWVNbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.TxtWVNbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVNbrutto.Size = New System.Drawing.Size(95, 20)
        Me.TxtWVNbrutto.TabIndex = 1
        Me.TxtWVNbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblWVNtext
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblWVNtext.Appearance = Appearance21
        Me.LblWVNtext.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNtext.Location = New System.Drawing.Point(9, 254)
        Me.LblWVNtext.Name = "LblWVNtext"
        Me.LblWVNtext.Size = New System.Drawing.Size(160, 20)
        Me.LblWVNtext.TabIndex = 1
        Me.LblWVNtext.Text = "Bemerkungen"
        '
        'TxtWVNtext
        '
        Me.TxtWVNtext.AcceptsReturn = True
        Me.TxtWVNtext.AcceptsTab = True
        Me.TxtWVNtext.AlwaysInEditMode = True
        Me.TxtWVNtext.AutoSize = False
        Me.TxtWVNtext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNtext.Location = New System.Drawing.Point(176, 254)
        Me.TxtWVNtext.Multiline = True
        Me.TxtWVNtext.Name = "TxtWVNtext"
        Me.TxtWVNtext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtWVNtext.ShowOverflowIndicator = True
        Me.TxtWVNtext.Size = New System.Drawing.Size(514, 55)
        Me.TxtWVNtext.TabIndex = 1
        '
        'LblWVNloek
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblWVNloek.Appearance = Appearance20
        Me.LblWVNloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNloek.Location = New System.Drawing.Point(509, 378)
        Me.LblWVNloek.Name = "LblWVNloek"
        Me.LblWVNloek.Size = New System.Drawing.Size(160, 20)
        Me.LblWVNloek.TabIndex = 1
        Me.LblWVNloek.Text = "Löschkennzeichen"
        Me.LblWVNloek.Visible = False
        '
        'TxtWVNloek
        '
        Me.TxtWVNloek.AutoSize = False
        Me.TxtWVNloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNloek.Location = New System.Drawing.Point(676, 378)
        Me.TxtWVNloek.MaxLength = 1
        Me.TxtWVNloek.Name = "TxtWVNloek"
        Me.TxtWVNloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtWVNloek.TabIndex = 1
        Me.TxtWVNloek.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.LblDetail2)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtWVNprognose)
        Me.UltraTabPageControl1.Controls.Add(Me.LblDetail1)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtWVNgrundlage)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'LblDetail2
        '
        Appearance75.TextVAlignAsString = "Middle"
        Me.LblDetail2.Appearance = Appearance75
        Me.LblDetail2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDetail2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetail2.Location = New System.Drawing.Point(9, 240)
        Me.LblDetail2.Name = "LblDetail2"
        Me.LblDetail2.Size = New System.Drawing.Size(160, 20)
        Me.LblDetail2.TabIndex = 5
        Me.LblDetail2.Text = "Detailbeschreibung-2"
        '
        'TxtWVNprognose
        '
        Me.TxtWVNprognose.AcceptsReturn = True
        Me.TxtWVNprognose.AcceptsTab = True
        Me.TxtWVNprognose.AlwaysInEditMode = True
        Me.TxtWVNprognose.AutoSize = False
        Me.TxtWVNprognose.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNprognose.Location = New System.Drawing.Point(187, 240)
        Me.TxtWVNprognose.Multiline = True
        Me.TxtWVNprognose.Name = "TxtWVNprognose"
        Me.TxtWVNprognose.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtWVNprognose.ShowOverflowIndicator = True
        Me.TxtWVNprognose.Size = New System.Drawing.Size(513, 126)
        Me.TxtWVNprognose.TabIndex = 4
        '
        'LblDetail1
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.LblDetail1.Appearance = Appearance73
        Me.LblDetail1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDetail1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetail1.Location = New System.Drawing.Point(9, 16)
        Me.LblDetail1.Name = "LblDetail1"
        Me.LblDetail1.Size = New System.Drawing.Size(160, 20)
        Me.LblDetail1.TabIndex = 3
        Me.LblDetail1.Text = "Detailbeschreibung-1"
        '
        'TxtWVNgrundlage
        '
        Me.TxtWVNgrundlage.AcceptsReturn = True
        Me.TxtWVNgrundlage.AcceptsTab = True
        Me.TxtWVNgrundlage.AlwaysInEditMode = True
        Me.TxtWVNgrundlage.AutoSize = False
        Me.TxtWVNgrundlage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNgrundlage.Location = New System.Drawing.Point(187, 16)
        Me.TxtWVNgrundlage.Multiline = True
        Me.TxtWVNgrundlage.Name = "TxtWVNgrundlage"
        Me.TxtWVNgrundlage.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtWVNgrundlage.ShowOverflowIndicator = True
        Me.TxtWVNgrundlage.Size = New System.Drawing.Size(513, 204)
        Me.TxtWVNgrundlage.TabIndex = 2
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TxtWVNgfnummer)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtWVNgfnrpos)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        '
        'TxtWVNgfnummer
        '
        Me.TxtWVNgfnummer.AutoSize = False
        Me.TxtWVNgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNgfnummer.Location = New System.Drawing.Point(330, 184)
        Me.TxtWVNgfnummer.MaskInput = "nnnnnnn"
        Me.TxtWVNgfnummer.Name = "TxtWVNgfnummer"
        Me.TxtWVNgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVNgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.TxtWVNgfnummer.TabIndex = 5
        Me.TxtWVNgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtWVNgfnummer.Visible = False
        '
        'TxtWVNgfnrpos
        '
        Me.TxtWVNgfnrpos.AutoSize = False
        Me.TxtWVNgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtWVNgfnrpos.Location = New System.Drawing.Point(332, 210)
        Me.TxtWVNgfnrpos.MaskInput = "nnn"
        Me.TxtWVNgfnrpos.Name = "TxtWVNgfnrpos"
        Me.TxtWVNgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtWVNgfnrpos.Size = New System.Drawing.Size(31, 20)
        Me.TxtWVNgfnrpos.TabIndex = 6
        Me.TxtWVNgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtWVNgfnrpos.Visible = False
        '
        'LblWVNaeda
        '
        Appearance145.ForeColor = System.Drawing.Color.Gray
        Appearance145.TextVAlignAsString = "Middle"
        Me.LblWVNaeda.Appearance = Appearance145
        Me.LblWVNaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblWVNaeda.Name = "LblWVNaeda"
        Me.LblWVNaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblWVNaeda.TabIndex = 131
        Me.LblWVNaeda.Text = "am"
        '
        'LblWVNaeuser
        '
        Appearance151.ForeColor = System.Drawing.Color.Gray
        Appearance151.TextVAlignAsString = "Middle"
        Me.LblWVNaeuser.Appearance = Appearance151
        Me.LblWVNaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblWVNaeuser.Name = "LblWVNaeuser"
        Me.LblWVNaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblWVNaeuser.TabIndex = 130
        Me.LblWVNaeuser.Text = "geändert von"
        '
        'LblWVNerda
        '
        Appearance45.ForeColor = System.Drawing.Color.Gray
        Appearance45.TextVAlignAsString = "Middle"
        Me.LblWVNerda.Appearance = Appearance45
        Me.LblWVNerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVNerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVNerda.Location = New System.Drawing.Point(240, 512)
        Me.LblWVNerda.Name = "LblWVNerda"
        Me.LblWVNerda.Size = New System.Drawing.Size(24, 16)
        Me.LblWVNerda.TabIndex = 128
        Me.LblWVNerda.Text = "am"
        '
        'lblWVNeruser
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblWVNeruser.Appearance = Appearance22
        Me.lblWVNeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVNeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVNeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblWVNeruser.Name = "lblWVNeruser"
        Me.lblWVNeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblWVNeruser.TabIndex = 1000
        Me.lblWVNeruser.Text = "erstellt von"
        '
        'TxtWVNaeda
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.TxtWVNaeda.Appearance = Appearance23
        Me.TxtWVNaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWVNaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtWVNaeda.Name = "TxtWVNaeda"
        Me.TxtWVNaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtWVNaeda.TabIndex = 133
        Me.TxtWVNaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtWVNaeuser
        '
        Appearance38.ForeColor = System.Drawing.Color.Gray
        Appearance38.TextVAlignAsString = "Middle"
        Me.TxtWVNaeuser.Appearance = Appearance38
        Me.TxtWVNaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWVNaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtWVNaeuser.Name = "TxtWVNaeuser"
        Me.TxtWVNaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtWVNaeuser.TabIndex = 132
        Me.TxtWVNaeuser.Text = "Benutzer"
        '
        'TxtWVNerda
        '
        Appearance39.ForeColor = System.Drawing.Color.Gray
        Appearance39.TextVAlignAsString = "Middle"
        Me.TxtWVNerda.Appearance = Appearance39
        Me.TxtWVNerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWVNerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtWVNerda.Name = "TxtWVNerda"
        Me.TxtWVNerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtWVNerda.TabIndex = 129
        Me.TxtWVNerda.Text = "01.01.0001 00:00:00"
        '
        'TxtWVNeruser
        '
        Appearance40.ForeColor = System.Drawing.Color.Gray
        Appearance40.TextVAlignAsString = "Middle"
        Me.TxtWVNeruser.Appearance = Appearance40
        Me.TxtWVNeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWVNeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtWVNeruser.Name = "TxtWVNeruser"
        Me.TxtWVNeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtWVNeruser.TabIndex = 128
        Me.TxtWVNeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance76.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance76.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance76
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftCorners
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
        Appearance102.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance102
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
        Appearance78.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance78.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance78
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftCorners
        Me.grpBottom.Controls.Add(Me.cmdNachtragEdit)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdNachtragEdit
        '
        Me.cmdNachtragEdit.AllowDrop = True
        Me.cmdNachtragEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Me.cmdNachtragEdit.Appearance = Appearance28
        Me.cmdNachtragEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.cmdNachtragEdit.ContextMenu = Me.context_cmdNachtragEdit
        Me.cmdNachtragEdit.Location = New System.Drawing.Point(23, 8)
        Me.cmdNachtragEdit.Name = "cmdNachtragEdit"
        Me.cmdNachtragEdit.Size = New System.Drawing.Size(92, 24)
        Me.cmdNachtragEdit.TabIndex = 104
        Me.cmdNachtragEdit.TabStop = False
        Me.cmdNachtragEdit.Text = "Nachtrag"
        Me.cmdNachtragEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdNachtragEdit
        '
        Me.context_cmdNachtragEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdNachtragNeu, Me.cmdNachtragUpdate, Me.MenuItem1, Me.cmdNachtragLoad, Me.MenuItem3, Me.cmdNachtragDelete})
        '
        'cmdNachtragUpdate
        '
        Me.cmdNachtragUpdate.Index = 1
        Me.cmdNachtragUpdate.Text = "Nachtrag aktualisieren"
        '
        'cmdNachtragNeu
        '
        Me.cmdNachtragNeu.Index = 0
        Me.cmdNachtragNeu.Text = "Nachtrag neu erstellen"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'cmdNachtragDelete
        '
        Me.cmdNachtragDelete.Index = 5
        Me.cmdNachtragDelete.Text = "Dokument löschen"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.cmdExit.Appearance = Appearance27
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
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
        Appearance19.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Me.cmdOK.Appearance = Appearance19
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance65.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance65.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance65
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance67.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance67.BorderColor = System.Drawing.Color.Transparent
        Appearance67.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance67
        Appearance66.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance66.BackColor2 = System.Drawing.SystemColors.Window
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance66.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance66.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance66
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance71.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance71
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandButton
        Me.TabControl.TabIndex = 1
        UltraTab8.TabPage = Me.TabPage1
        UltraTab8.Text = "Nachtrag"
        UltraTab9.TabPage = Me.UltraTabPageControl1
        UltraTab9.Text = "Details"
        UltraTab10.Key = "unsichtbar"
        UltraTab10.TabPage = Me.UltraTabPageControl2
        UltraTab10.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab9, UltraTab10})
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
        'cmdNachtragLoad
        '
        Me.cmdNachtragLoad.Index = 3
        Me.cmdNachtragLoad.Text = "vorhandenes Dokument laden ..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 4
        Me.MenuItem3.Text = "-"
        '
        'WVERTRAG_NACHTRAG_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblWVNaeda)
        Me.Controls.Add(Me.TxtWVNaeda)
        Me.Controls.Add(Me.LblWVNaeuser)
        Me.Controls.Add(Me.TxtWVNaeuser)
        Me.Controls.Add(Me.LblWVNerda)
        Me.Controls.Add(Me.TxtWVNerda)
        Me.Controls.Add(Me.lblWVNeruser)
        Me.Controls.Add(Me.TxtWVNeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "WVERTRAG_NACHTRAG_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtWVNwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNposnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNnachtragsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNangebotnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNangebotdat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNustproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNtext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNloek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.TxtWVNprognose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNgrundlage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.TxtWVNgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWVNgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


#End Region

End Class
