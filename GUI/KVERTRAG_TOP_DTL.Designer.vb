<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KVERTRAG_TOP_DTL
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

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KVERTRAG_TOP_DTL))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVTmwstproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVTvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVTvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVTprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVTprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVTeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVTeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblKVTnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVTnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVTmwst = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVTmwst = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVTbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVTbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVTloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVTloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblKVTaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVTaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVTerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVTeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVTaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVTaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVTerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVTeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtKVTmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVTvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVTprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVTeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVTnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVTmwst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVTbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVTloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.TxtKVTmwstproz)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.LblKVTvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtKVTvertragsnr)
        Me.TabPage1.Controls.Add(Me.LblKVTprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtKVTprojektnr)
        Me.TabPage1.Controls.Add(Me.LblKVTeinheitennr)
        Me.TabPage1.Controls.Add(Me.TxtKVTeinheitennr)
        Me.TabPage1.Controls.Add(Me.LblKVTnetto)
        Me.TabPage1.Controls.Add(Me.TxtKVTnetto)
        Me.TabPage1.Controls.Add(Me.LblKVTmwst)
        Me.TabPage1.Controls.Add(Me.TxtKVTmwst)
        Me.TabPage1.Controls.Add(Me.LblKVTbrutto)
        Me.TabPage1.Controls.Add(Me.TxtKVTbrutto)
        Me.TabPage1.Controls.Add(Me.LblKVTloek)
        Me.TabPage1.Controls.Add(Me.TxtKVTloek)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel1
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(148, 128)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(20, 20)
        Me.UltraLabel1.TabIndex = 101
        Me.UltraLabel1.Text = "%"
        '
        'TxtKVTmwstproz
        '
        Me.TxtKVTmwstproz.AutoSize = False
        Me.TxtKVTmwstproz.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVTmwstproz.Location = New System.Drawing.Point(103, 128)
        Me.TxtKVTmwstproz.MaskInput = "nn.nn"
        Me.TxtKVTmwstproz.Name = "TxtKVTmwstproz"
        Me.TxtKVTmwstproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtKVTmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVTmwstproz.Size = New System.Drawing.Size(43, 20)
        Me.TxtKVTmwstproz.TabIndex = 2
        Me.TxtKVTmwstproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtPJNAME
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance2
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 44)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 24
        '
        'LblKVTvertragsnr
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblKVTvertragsnr.Appearance = Appearance3
        Me.LblKVTvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTvertragsnr.Location = New System.Drawing.Point(9, 16)
        Me.LblKVTvertragsnr.Name = "LblKVTvertragsnr"
        Me.LblKVTvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVTvertragsnr.TabIndex = 1
        Me.LblKVTvertragsnr.Text = "Vertragsnummer"
        '
        'TxtKVTvertragsnr
        '
        Me.TxtKVTvertragsnr.AutoSize = False
        Me.TxtKVTvertragsnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVTvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtKVTvertragsnr.MaskInput = "nnnnnn"
        Me.TxtKVTvertragsnr.Name = "TxtKVTvertragsnr"
        Me.TxtKVTvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVTvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtKVTvertragsnr.TabIndex = 1
        Me.TxtKVTvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblKVTprojektnr
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblKVTprojektnr.Appearance = Appearance4
        Me.LblKVTprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTprojektnr.Location = New System.Drawing.Point(9, 44)
        Me.LblKVTprojektnr.Name = "LblKVTprojektnr"
        Me.LblKVTprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVTprojektnr.TabIndex = 1
        Me.LblKVTprojektnr.Text = "Projekt"
        '
        'TxtKVTprojektnr
        '
        Me.TxtKVTprojektnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtKVTprojektnr.ButtonsRight.Add(EditorButton1)
        Me.TxtKVTprojektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVTprojektnr.Location = New System.Drawing.Point(176, 44)
        Me.TxtKVTprojektnr.MaskInput = "nnnnnn"
        Me.TxtKVTprojektnr.Name = "TxtKVTprojektnr"
        Me.TxtKVTprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVTprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtKVTprojektnr.TabIndex = 1
        Me.TxtKVTprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblKVTeinheitennr
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblKVTeinheitennr.Appearance = Appearance5
        Me.LblKVTeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTeinheitennr.Location = New System.Drawing.Point(9, 72)
        Me.LblKVTeinheitennr.Name = "LblKVTeinheitennr"
        Me.LblKVTeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVTeinheitennr.TabIndex = 1
        Me.LblKVTeinheitennr.Text = "Einheitennummer"
        '
        'TxtKVTeinheitennr
        '
        Me.TxtKVTeinheitennr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.TxtKVTeinheitennr.ButtonsRight.Add(EditorButton2)
        Me.TxtKVTeinheitennr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVTeinheitennr.Location = New System.Drawing.Point(176, 72)
        Me.TxtKVTeinheitennr.MaxLength = 5
        Me.TxtKVTeinheitennr.Name = "TxtKVTeinheitennr"
        Me.TxtKVTeinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.TxtKVTeinheitennr.TabIndex = 1
        '
        'LblKVTnetto
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblKVTnetto.Appearance = Appearance6
        Me.LblKVTnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTnetto.Location = New System.Drawing.Point(9, 100)
        Me.LblKVTnetto.Name = "LblKVTnetto"
        Me.LblKVTnetto.Size = New System.Drawing.Size(160, 20)
        Me.LblKVTnetto.TabIndex = 1
        Me.LblKVTnetto.Text = "Nettobetrag"
        '
        'TxtKVTnetto
        '
        Me.TxtKVTnetto.AutoSize = False
        Me.TxtKVTnetto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVTnetto.Location = New System.Drawing.Point(176, 100)
        Me.TxtKVTnetto.MaskInput = "nn,nnn,nnn.nn"
        Me.TxtKVTnetto.Name = "TxtKVTnetto"
        Me.TxtKVTnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtKVTnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVTnetto.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVTnetto.TabIndex = 1
        Me.TxtKVTnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblKVTmwst
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblKVTmwst.Appearance = Appearance7
        Me.LblKVTmwst.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTmwst.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTmwst.Location = New System.Drawing.Point(9, 128)
        Me.LblKVTmwst.Name = "LblKVTmwst"
        Me.LblKVTmwst.Size = New System.Drawing.Size(76, 20)
        Me.LblKVTmwst.TabIndex = 1
        Me.LblKVTmwst.Text = "MwSt"
        '
        'TxtKVTmwst
        '
        Me.TxtKVTmwst.AutoSize = False
        Me.TxtKVTmwst.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVTmwst.Location = New System.Drawing.Point(176, 128)
        Me.TxtKVTmwst.MaskInput = "nn,nnn,nnn.nn"
        Me.TxtKVTmwst.Name = "TxtKVTmwst"
        Me.TxtKVTmwst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtKVTmwst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVTmwst.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVTmwst.TabIndex = 3
        Me.TxtKVTmwst.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblKVTbrutto
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblKVTbrutto.Appearance = Appearance8
        Me.LblKVTbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTbrutto.Location = New System.Drawing.Point(9, 156)
        Me.LblKVTbrutto.Name = "LblKVTbrutto"
        Me.LblKVTbrutto.Size = New System.Drawing.Size(160, 20)
        Me.LblKVTbrutto.TabIndex = 1
        Me.LblKVTbrutto.Text = "Bruttobetrag"
        '
        'TxtKVTbrutto
        '
        Me.TxtKVTbrutto.AutoSize = False
        Me.TxtKVTbrutto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVTbrutto.Location = New System.Drawing.Point(176, 156)
        Me.TxtKVTbrutto.MaskInput = "nn,nnn,nnn.nn"
        Me.TxtKVTbrutto.Name = "TxtKVTbrutto"
        Me.TxtKVTbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtKVTbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVTbrutto.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVTbrutto.TabIndex = 4
        Me.TxtKVTbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblKVTloek
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblKVTloek.Appearance = Appearance9
        Me.LblKVTloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTloek.Location = New System.Drawing.Point(9, 237)
        Me.LblKVTloek.Name = "LblKVTloek"
        Me.LblKVTloek.Size = New System.Drawing.Size(160, 20)
        Me.LblKVTloek.TabIndex = 1
        Me.LblKVTloek.Text = "Löschkennzeichen"
        Me.LblKVTloek.Visible = False
        '
        'TxtKVTloek
        '
        Me.TxtKVTloek.AutoSize = False
        Me.TxtKVTloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVTloek.Location = New System.Drawing.Point(176, 237)
        Me.TxtKVTloek.MaxLength = 1
        Me.TxtKVTloek.Name = "TxtKVTloek"
        Me.TxtKVTloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtKVTloek.TabIndex = 5
        Me.TxtKVTloek.Visible = False
        '
        'LblKVTaeda
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblKVTaeda.Appearance = Appearance10
        Me.LblKVTaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblKVTaeda.Name = "LblKVTaeda"
        Me.LblKVTaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblKVTaeda.TabIndex = 131
        Me.LblKVTaeda.Text = "am"
        '
        'LblKVTaeuser
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblKVTaeuser.Appearance = Appearance11
        Me.LblKVTaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblKVTaeuser.Name = "LblKVTaeuser"
        Me.LblKVTaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblKVTaeuser.TabIndex = 130
        Me.LblKVTaeuser.Text = "geändert von"
        '
        'LblKVTerda
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblKVTerda.Appearance = Appearance12
        Me.LblKVTerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTerda.Location = New System.Drawing.Point(240, 512)
        Me.LblKVTerda.Name = "LblKVTerda"
        Me.LblKVTerda.Size = New System.Drawing.Size(24, 16)
        Me.LblKVTerda.TabIndex = 128
        Me.LblKVTerda.Text = "am"
        '
        'lblKVTeruser
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblKVTeruser.Appearance = Appearance13
        Me.lblKVTeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVTeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVTeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblKVTeruser.Name = "lblKVTeruser"
        Me.lblKVTeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblKVTeruser.TabIndex = 1000
        Me.lblKVTeruser.Text = "erstellt von"
        '
        'txtKVTaeda
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.txtKVTaeda.Appearance = Appearance14
        Me.txtKVTaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVTaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtKVTaeda.Name = "txtKVTaeda"
        Me.txtKVTaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtKVTaeda.TabIndex = 133
        Me.txtKVTaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtKVTaeuser
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.TxtKVTaeuser.Appearance = Appearance15
        Me.TxtKVTaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKVTaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtKVTaeuser.Name = "TxtKVTaeuser"
        Me.TxtKVTaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtKVTaeuser.TabIndex = 132
        Me.TxtKVTaeuser.Text = "Benutzer"
        '
        'txtKVTerda
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.txtKVTerda.Appearance = Appearance16
        Me.txtKVTerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVTerda.Location = New System.Drawing.Point(267, 512)
        Me.txtKVTerda.Name = "txtKVTerda"
        Me.txtKVTerda.Size = New System.Drawing.Size(128, 16)
        Me.txtKVTerda.TabIndex = 129
        Me.txtKVTerda.Text = "01.01.0001 00:00:00"
        '
        'txtKVTeruser
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.txtKVTeruser.Appearance = Appearance17
        Me.txtKVTeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVTeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtKVTeruser.Name = "txtKVTeruser"
        Me.txtKVTeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtKVTeruser.TabIndex = 128
        Me.txtKVTeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance18.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance18.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance18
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
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance19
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
        Appearance20.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance20.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance20.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance20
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
        Appearance21.Image = resources.GetObject("Appearance21.Image")
        Me.cmdExit.Appearance = Appearance21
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
        Appearance22.Image = resources.GetObject("Appearance22.Image")
        Me.cmdOK.Appearance = Appearance22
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
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance23.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance23.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance24.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Appearance24.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance25.BackColor2 = System.Drawing.SystemColors.Window
        Appearance25.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance25.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance25
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance26.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance26
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Kaufvertrag-Einheit"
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
        'KVERTRAG_TOP_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblKVTaeda)
        Me.Controls.Add(Me.txtKVTaeda)
        Me.Controls.Add(Me.LblKVTaeuser)
        Me.Controls.Add(Me.TxtKVTaeuser)
        Me.Controls.Add(Me.LblKVTerda)
        Me.Controls.Add(Me.txtKVTerda)
        Me.Controls.Add(Me.lblKVTeruser)
        Me.Controls.Add(Me.txtKVTeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "KVERTRAG_TOP_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtKVTmwstproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVTvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVTprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVTeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVTnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVTmwst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVTbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVTloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblKVTvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVTvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVTprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVTprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVTeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVTeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblKVTnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVTnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVTmwst As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVTmwst As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVTbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVTbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVTloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVTloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblKVTaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVTaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVTaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVTerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVTaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVTerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVTeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVTeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVTmwstproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
