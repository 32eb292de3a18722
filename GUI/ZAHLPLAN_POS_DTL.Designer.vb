<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZAHLPLAN_POS_DTL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZAHLPLAN_POS_DTL))
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblZPPeinbehalt = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZPPeinbehalt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblZPPmwst = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkZPPmwst = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.LblZPPzpname = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPPzpname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblZPPposnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPPposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblZPPbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPPbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblZPPzahlungstermin = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPPzahlungstermin = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblZPPanteil = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPPanteil = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblZPPloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPPloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblZPPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblZPPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblZPPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblZPPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZPPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtZPPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtZPPeinbehalt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkZPPmwst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPPzpname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPPposnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPPbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPPzahlungstermin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPPanteil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZPPloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.lblZPPeinbehalt)
        Me.TabPage1.Controls.Add(Me.txtZPPeinbehalt)
        Me.TabPage1.Controls.Add(Me.LblZPPmwst)
        Me.TabPage1.Controls.Add(Me.ChkZPPmwst)
        Me.TabPage1.Controls.Add(Me.LblZPPzpname)
        Me.TabPage1.Controls.Add(Me.TxtZPPzpname)
        Me.TabPage1.Controls.Add(Me.LblZPPposnr)
        Me.TabPage1.Controls.Add(Me.TxtZPPposnr)
        Me.TabPage1.Controls.Add(Me.LblZPPbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtZPPbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblZPPzahlungstermin)
        Me.TabPage1.Controls.Add(Me.TxtZPPzahlungstermin)
        Me.TabPage1.Controls.Add(Me.LblZPPanteil)
        Me.TabPage1.Controls.Add(Me.TxtZPPanteil)
        Me.TabPage1.Controls.Add(Me.LblZPPloek)
        Me.TabPage1.Controls.Add(Me.TxtZPPloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'lblZPPeinbehalt
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblZPPeinbehalt.Appearance = Appearance1
        Me.lblZPPeinbehalt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZPPeinbehalt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZPPeinbehalt.Location = New System.Drawing.Point(9, 228)
        Me.lblZPPeinbehalt.Name = "lblZPPeinbehalt"
        Me.lblZPPeinbehalt.Size = New System.Drawing.Size(160, 20)
        Me.lblZPPeinbehalt.TabIndex = 11
        Me.lblZPPeinbehalt.Text = "Einbehalt (%)"
        '
        'txtZPPeinbehalt
        '
        Me.txtZPPeinbehalt.AutoSize = False
        Me.txtZPPeinbehalt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtZPPeinbehalt.Location = New System.Drawing.Point(176, 228)
        Me.txtZPPeinbehalt.MaskInput = "nnnnn.nn"
        Me.txtZPPeinbehalt.Name = "txtZPPeinbehalt"
        Me.txtZPPeinbehalt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtZPPeinbehalt.PromptChar = " "c
        Me.txtZPPeinbehalt.Size = New System.Drawing.Size(64, 20)
        Me.txtZPPeinbehalt.TabIndex = 12
        Me.txtZPPeinbehalt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblZPPmwst
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblZPPmwst.Appearance = Appearance2
        Me.LblZPPmwst.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPPmwst.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPPmwst.Location = New System.Drawing.Point(11, 323)
        Me.LblZPPmwst.Name = "LblZPPmwst"
        Me.LblZPPmwst.Size = New System.Drawing.Size(160, 20)
        Me.LblZPPmwst.TabIndex = 10
        Me.LblZPPmwst.Text = "Mwst mitverrechnen?"
        Me.LblZPPmwst.Visible = False
        '
        'ChkZPPmwst
        '
        Me.ChkZPPmwst.BackColor = System.Drawing.Color.Transparent
        Me.ChkZPPmwst.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkZPPmwst.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ChkZPPmwst.Location = New System.Drawing.Point(178, 323)
        Me.ChkZPPmwst.Name = "ChkZPPmwst"
        Me.ChkZPPmwst.Size = New System.Drawing.Size(29, 20)
        Me.ChkZPPmwst.TabIndex = 6
        Me.ChkZPPmwst.Visible = False
        '
        'LblZPPzpname
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblZPPzpname.Appearance = Appearance3
        Me.LblZPPzpname.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPPzpname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPPzpname.Location = New System.Drawing.Point(9, 16)
        Me.LblZPPzpname.Name = "LblZPPzpname"
        Me.LblZPPzpname.Size = New System.Drawing.Size(160, 20)
        Me.LblZPPzpname.TabIndex = 1
        Me.LblZPPzpname.Text = "Zahlplan"
        '
        'TxtZPPzpname
        '
        Me.TxtZPPzpname.AutoSize = False
        Me.TxtZPPzpname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtZPPzpname.Location = New System.Drawing.Point(176, 16)
        Me.TxtZPPzpname.MaxLength = 20
        Me.TxtZPPzpname.Name = "TxtZPPzpname"
        Me.TxtZPPzpname.Size = New System.Drawing.Size(110, 20)
        Me.TxtZPPzpname.TabIndex = 1
        '
        'LblZPPposnr
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblZPPposnr.Appearance = Appearance4
        Me.LblZPPposnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPPposnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPPposnr.Location = New System.Drawing.Point(9, 44)
        Me.LblZPPposnr.Name = "LblZPPposnr"
        Me.LblZPPposnr.Size = New System.Drawing.Size(160, 20)
        Me.LblZPPposnr.TabIndex = 1
        Me.LblZPPposnr.Text = "Pos"
        '
        'TxtZPPposnr
        '
        Me.TxtZPPposnr.AutoSize = False
        Me.TxtZPPposnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtZPPposnr.Location = New System.Drawing.Point(176, 44)
        Me.TxtZPPposnr.MaskInput = "nnnnnn"
        Me.TxtZPPposnr.Name = "TxtZPPposnr"
        Me.TxtZPPposnr.PromptChar = " "c
        Me.TxtZPPposnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtZPPposnr.TabIndex = 2
        Me.TxtZPPposnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblZPPbezeichnung
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblZPPbezeichnung.Appearance = Appearance5
        Me.LblZPPbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPPbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPPbezeichnung.Location = New System.Drawing.Point(9, 72)
        Me.LblZPPbezeichnung.Name = "LblZPPbezeichnung"
        Me.LblZPPbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblZPPbezeichnung.TabIndex = 1
        Me.LblZPPbezeichnung.Text = "Bezeichnung"
        '
        'TxtZPPbezeichnung
        '
        Me.TxtZPPbezeichnung.AcceptsReturn = True
        Me.TxtZPPbezeichnung.AlwaysInEditMode = True
        Me.TxtZPPbezeichnung.AutoSize = False
        Me.TxtZPPbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtZPPbezeichnung.Location = New System.Drawing.Point(176, 72)
        Me.TxtZPPbezeichnung.MaxLength = 1024
        Me.TxtZPPbezeichnung.Multiline = True
        Me.TxtZPPbezeichnung.Name = "TxtZPPbezeichnung"
        Me.TxtZPPbezeichnung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtZPPbezeichnung.ShowOverflowIndicator = True
        Me.TxtZPPbezeichnung.Size = New System.Drawing.Size(460, 89)
        Me.TxtZPPbezeichnung.TabIndex = 3
        '
        'LblZPPzahlungstermin
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblZPPzahlungstermin.Appearance = Appearance6
        Me.LblZPPzahlungstermin.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPPzahlungstermin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPPzahlungstermin.Location = New System.Drawing.Point(9, 172)
        Me.LblZPPzahlungstermin.Name = "LblZPPzahlungstermin"
        Me.LblZPPzahlungstermin.Size = New System.Drawing.Size(160, 20)
        Me.LblZPPzahlungstermin.TabIndex = 1
        Me.LblZPPzahlungstermin.Text = "Zahlungstermin"
        '
        'TxtZPPzahlungstermin
        '
        Me.TxtZPPzahlungstermin.AutoSize = False
        Me.TxtZPPzahlungstermin.DisplayMember = "CodeText"
        Me.TxtZPPzahlungstermin.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtZPPzahlungstermin.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtZPPzahlungstermin.LimitToList = True
        Me.TxtZPPzahlungstermin.Location = New System.Drawing.Point(176, 172)
        Me.TxtZPPzahlungstermin.MaxDropDownItems = 20
        Me.TxtZPPzahlungstermin.MaxLength = 3
        Me.TxtZPPzahlungstermin.Name = "TxtZPPzahlungstermin"
        Me.TxtZPPzahlungstermin.Size = New System.Drawing.Size(300, 20)
        Me.TxtZPPzahlungstermin.TabIndex = 4
        Me.TxtZPPzahlungstermin.ValueMember = "Code"
        '
        'LblZPPanteil
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblZPPanteil.Appearance = Appearance7
        Me.LblZPPanteil.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPPanteil.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPPanteil.Location = New System.Drawing.Point(9, 200)
        Me.LblZPPanteil.Name = "LblZPPanteil"
        Me.LblZPPanteil.Size = New System.Drawing.Size(160, 20)
        Me.LblZPPanteil.TabIndex = 1
        Me.LblZPPanteil.Text = "Anteil (%)"
        '
        'TxtZPPanteil
        '
        Me.TxtZPPanteil.AutoSize = False
        Me.TxtZPPanteil.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtZPPanteil.Location = New System.Drawing.Point(176, 200)
        Me.TxtZPPanteil.MaskInput = "nnnnn.nn"
        Me.TxtZPPanteil.Name = "TxtZPPanteil"
        Me.TxtZPPanteil.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtZPPanteil.PromptChar = " "c
        Me.TxtZPPanteil.Size = New System.Drawing.Size(64, 20)
        Me.TxtZPPanteil.TabIndex = 5
        Me.TxtZPPanteil.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblZPPloek
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblZPPloek.Appearance = Appearance8
        Me.LblZPPloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPPloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPPloek.Location = New System.Drawing.Point(9, 384)
        Me.LblZPPloek.Name = "LblZPPloek"
        Me.LblZPPloek.Size = New System.Drawing.Size(160, 20)
        Me.LblZPPloek.TabIndex = 1
        Me.LblZPPloek.Text = "Löschkennzeichen"
        Me.LblZPPloek.Visible = False
        '
        'TxtZPPloek
        '
        Me.TxtZPPloek.AutoSize = False
        Me.TxtZPPloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtZPPloek.Location = New System.Drawing.Point(176, 384)
        Me.TxtZPPloek.MaxLength = 1
        Me.TxtZPPloek.Name = "TxtZPPloek"
        Me.TxtZPPloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtZPPloek.TabIndex = 1
        Me.TxtZPPloek.Visible = False
        '
        'LblZPPaeda
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblZPPaeda.Appearance = Appearance9
        Me.LblZPPaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPPaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblZPPaeda.Name = "LblZPPaeda"
        Me.LblZPPaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblZPPaeda.TabIndex = 131
        Me.LblZPPaeda.Text = "am"
        '
        'lblZPPaeuser
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblZPPaeuser.Appearance = Appearance10
        Me.lblZPPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZPPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZPPaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblZPPaeuser.Name = "lblZPPaeuser"
        Me.lblZPPaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblZPPaeuser.TabIndex = 130
        Me.lblZPPaeuser.Text = "geändert von"
        '
        'LblZPPerda
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblZPPerda.Appearance = Appearance11
        Me.LblZPPerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPPerda.Location = New System.Drawing.Point(240, 512)
        Me.LblZPPerda.Name = "LblZPPerda"
        Me.LblZPPerda.Size = New System.Drawing.Size(24, 16)
        Me.LblZPPerda.TabIndex = 128
        Me.LblZPPerda.Text = "am"
        '
        'LblZPPeruser
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblZPPeruser.Appearance = Appearance12
        Me.LblZPPeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZPPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZPPeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblZPPeruser.Name = "LblZPPeruser"
        Me.LblZPPeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblZPPeruser.TabIndex = 1000
        Me.LblZPPeruser.Text = "erstellt von"
        '
        'TxtZPPaeda
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.TxtZPPaeda.Appearance = Appearance13
        Me.TxtZPPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZPPaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtZPPaeda.Name = "TxtZPPaeda"
        Me.TxtZPPaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtZPPaeda.TabIndex = 133
        Me.TxtZPPaeda.Text = "01.01.0001 00:00:00"
        '
        'txtZPPaeuser
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.txtZPPaeuser.Appearance = Appearance14
        Me.txtZPPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZPPaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtZPPaeuser.Name = "txtZPPaeuser"
        Me.txtZPPaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtZPPaeuser.TabIndex = 132
        Me.txtZPPaeuser.Text = "Benutzer"
        '
        'TxtZPPerda
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.TxtZPPerda.Appearance = Appearance15
        Me.TxtZPPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZPPerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtZPPerda.Name = "TxtZPPerda"
        Me.TxtZPPerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtZPPerda.TabIndex = 129
        Me.TxtZPPerda.Text = "01.01.0001 00:00:00"
        '
        'TxtZPPeruser
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.TxtZPPeruser.Appearance = Appearance16
        Me.TxtZPPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZPPeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtZPPeruser.Name = "TxtZPPeruser"
        Me.TxtZPPeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtZPPeruser.TabIndex = 128
        Me.TxtZPPeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance17.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.grpHeader.Appearance = Appearance17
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
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance18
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
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.grpBottom.Appearance = Appearance19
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
        Appearance20.Image = resources.GetObject("Appearance20.Image")
        Me.cmdExit.Appearance = Appearance20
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
        Appearance21.Image = resources.GetObject("Appearance21.Image")
        Me.cmdOK.Appearance = Appearance21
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
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance22.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance23.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance23.BorderColor = System.Drawing.Color.Transparent
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance23
        Appearance24.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance24.BackColor2 = System.Drawing.SystemColors.Window
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance24.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance24
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance25.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance25
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.PropertyPage2003
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Zahlplan-Position"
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
        'ZAHLPLAN_POS_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblZPPaeda)
        Me.Controls.Add(Me.TxtZPPaeda)
        Me.Controls.Add(Me.lblZPPaeuser)
        Me.Controls.Add(Me.txtZPPaeuser)
        Me.Controls.Add(Me.LblZPPerda)
        Me.Controls.Add(Me.TxtZPPerda)
        Me.Controls.Add(Me.LblZPPeruser)
        Me.Controls.Add(Me.TxtZPPeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ZAHLPLAN_POS_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtZPPeinbehalt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkZPPmwst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPPzpname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPPposnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPPbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPPzahlungstermin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPPanteil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZPPloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblZPPzpname As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPPzpname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblZPPposnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPPposnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblZPPbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPPbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblZPPzahlungstermin As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPPzahlungstermin As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblZPPanteil As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPPanteil As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblZPPloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPPloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblZPPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblZPPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblZPPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPPaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblZPPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZPPaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPPerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtZPPeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblZPPmwst As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkZPPmwst As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblZPPeinbehalt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtZPPeinbehalt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
