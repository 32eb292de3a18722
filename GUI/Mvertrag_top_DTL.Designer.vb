<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mvertrag_top_DTL
    Inherits System.Windows.Forms.UserControl

#Region " Vom Windows Form Designer generierter Code "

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1346 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1362 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1363 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mvertrag_top_DTL))
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtMVTbrutto2A = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVTmwst2A = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVTnetto2A = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.chkMVTbkindex = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.lblMVTdatum = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTbruttoA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVTmwstA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVTnettoA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVTmwstproz2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Kontrollsumme = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTbrutto2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVTmwst2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVTnetto2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVTbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVTmwst = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVTnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTdatum2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMVTdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.LblKVKmwstproz = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTmwstproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.LblKVTvertragsnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblKVTprojektnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblKVTeinheitennr = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblKVTloek = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblKVTaeda = New Infragistics.Win.Misc.UltraLabel
        Me.LblKVTaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.LblKVTerda = New Infragistics.Win.Misc.UltraLabel
        Me.lblKVTeruser = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTaeda = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTerda = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVTeruser = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.TabPage1.SuspendLayout()
        CType(Me.txtMVTbrutto2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTmwst2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTnetto2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMVTbkindex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTbruttoA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTmwstA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTnettoA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTmwstproz2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kontrollsumme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTbrutto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTmwst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTnetto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTmwst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTdatum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVTloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtMVTbrutto2A)
        Me.TabPage1.Controls.Add(Me.txtMVTmwst2A)
        Me.TabPage1.Controls.Add(Me.txtMVTnetto2A)
        Me.TabPage1.Controls.Add(Me.chkMVTbkindex)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.lblMVTdatum)
        Me.TabPage1.Controls.Add(Me.txtMVTbruttoA)
        Me.TabPage1.Controls.Add(Me.txtMVTmwstA)
        Me.TabPage1.Controls.Add(Me.txtMVTnettoA)
        Me.TabPage1.Controls.Add(Me.txtMVTmwstproz2)
        Me.TabPage1.Controls.Add(Me.Kontrollsumme)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtMVTbrutto2)
        Me.TabPage1.Controls.Add(Me.txtMVTmwst2)
        Me.TabPage1.Controls.Add(Me.txtMVTnetto2)
        Me.TabPage1.Controls.Add(Me.txtMVTbrutto)
        Me.TabPage1.Controls.Add(Me.txtMVTmwst)
        Me.TabPage1.Controls.Add(Me.txtMVTnetto)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtMVTdatum2)
        Me.TabPage1.Controls.Add(Me.txtMVTdatum)
        Me.TabPage1.Controls.Add(Me.LblKVKmwstproz)
        Me.TabPage1.Controls.Add(Me.UltraLabel7)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtMVTmwstproz)
        Me.TabPage1.Controls.Add(Me.UltraLabel6)
        Me.TabPage1.Controls.Add(Me.LblKVTvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtMVTvertragsnr)
        Me.TabPage1.Controls.Add(Me.LblKVTprojektnr)
        Me.TabPage1.Controls.Add(Me.txtMVTprojektnr)
        Me.TabPage1.Controls.Add(Me.LblKVTeinheitennr)
        Me.TabPage1.Controls.Add(Me.txtMVTeinheitennr)
        Me.TabPage1.Controls.Add(Me.LblKVTloek)
        Me.TabPage1.Controls.Add(Me.txtMVTloek)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtMVTbrutto2A
        '
        Me.txtMVTbrutto2A.AutoSize = False
        Me.txtMVTbrutto2A.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTbrutto2A.Location = New System.Drawing.Point(469, 288)
        Me.txtMVTbrutto2A.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTbrutto2A.Name = "txtMVTbrutto2A"
        Me.txtMVTbrutto2A.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTbrutto2A.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTbrutto2A.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTbrutto2A.TabIndex = 293
        Me.txtMVTbrutto2A.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVTmwst2A
        '
        Me.txtMVTmwst2A.AutoSize = False
        Me.txtMVTmwst2A.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTmwst2A.Location = New System.Drawing.Point(355, 288)
        Me.txtMVTmwst2A.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTmwst2A.Name = "txtMVTmwst2A"
        Me.txtMVTmwst2A.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTmwst2A.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTmwst2A.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTmwst2A.TabIndex = 292
        Me.txtMVTmwst2A.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVTnetto2A
        '
        Me.txtMVTnetto2A.AutoSize = False
        Me.txtMVTnetto2A.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTnetto2A.Location = New System.Drawing.Point(176, 288)
        Me.txtMVTnetto2A.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTnetto2A.Name = "txtMVTnetto2A"
        Me.txtMVTnetto2A.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTnetto2A.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTnetto2A.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTnetto2A.TabIndex = 291
        Me.txtMVTnetto2A.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'chkMVTbkindex
        '
        Me.chkMVTbkindex.BackColor = System.Drawing.Color.Transparent
        Me.chkMVTbkindex.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkMVTbkindex.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkMVTbkindex.Location = New System.Drawing.Point(176, 213)
        Me.chkMVTbkindex.Name = "chkMVTbkindex"
        Me.chkMVTbkindex.Size = New System.Drawing.Size(14, 20)
        Me.chkMVTbkindex.TabIndex = 290
        Me.chkMVTbkindex.TabStop = False
        '
        'UltraLabel3
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 213)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(166, 20)
        Me.UltraLabel3.TabIndex = 289
        Me.UltraLabel3.Text = "Betriebskosten indexieren"
        '
        'lblMVTdatum
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMVTdatum.Appearance = Appearance2
        Me.lblMVTdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVTdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVTdatum.Location = New System.Drawing.Point(9, 262)
        Me.lblMVTdatum.Name = "lblMVTdatum"
        Me.lblMVTdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblMVTdatum.TabIndex = 236
        Me.lblMVTdatum.Text = "01.01.1900"
        '
        'txtMVTbruttoA
        '
        Me.txtMVTbruttoA.AutoSize = False
        Me.txtMVTbruttoA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTbruttoA.Location = New System.Drawing.Point(469, 262)
        Me.txtMVTbruttoA.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTbruttoA.Name = "txtMVTbruttoA"
        Me.txtMVTbruttoA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTbruttoA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTbruttoA.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTbruttoA.TabIndex = 234
        Me.txtMVTbruttoA.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVTmwstA
        '
        Me.txtMVTmwstA.AutoSize = False
        Me.txtMVTmwstA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTmwstA.Location = New System.Drawing.Point(355, 262)
        Me.txtMVTmwstA.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTmwstA.Name = "txtMVTmwstA"
        Me.txtMVTmwstA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTmwstA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTmwstA.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTmwstA.TabIndex = 233
        Me.txtMVTmwstA.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVTnettoA
        '
        Me.txtMVTnettoA.AutoSize = False
        Me.txtMVTnettoA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTnettoA.Location = New System.Drawing.Point(176, 262)
        Me.txtMVTnettoA.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTnettoA.Name = "txtMVTnettoA"
        Me.txtMVTnettoA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTnettoA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTnettoA.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTnettoA.TabIndex = 231
        Me.txtMVTnettoA.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVTmwstproz2
        '
        Me.txtMVTmwstproz2.AutoSize = False
        Me.txtMVTmwstproz2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTmwstproz2.Location = New System.Drawing.Point(287, 185)
        Me.txtMVTmwstproz2.MaskInput = "nn.nn"
        Me.txtMVTmwstproz2.Name = "txtMVTmwstproz2"
        Me.txtMVTmwstproz2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTmwstproz2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTmwstproz2.Size = New System.Drawing.Size(43, 20)
        Me.txtMVTmwstproz2.TabIndex = 8
        Me.txtMVTmwstproz2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Kontrollsumme
        '
        Me.Kontrollsumme.AutoSize = False
        Me.Kontrollsumme.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.Kontrollsumme.Location = New System.Drawing.Point(469, 213)
        Me.Kontrollsumme.MaskInput = "n,nnn,nnn.nn"
        Me.Kontrollsumme.Name = "Kontrollsumme"
        Me.Kontrollsumme.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.Kontrollsumme.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Kontrollsumme.Size = New System.Drawing.Size(89, 20)
        Me.Kontrollsumme.TabIndex = 11
        Me.Kontrollsumme.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Kontrollsumme.Visible = False
        '
        'UltraLabel2
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance9
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 185)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 230
        Me.UltraLabel2.Text = "Betriebskosten"
        '
        'txtMVTbrutto2
        '
        Me.txtMVTbrutto2.AutoSize = False
        Me.txtMVTbrutto2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTbrutto2.Location = New System.Drawing.Point(469, 185)
        Me.txtMVTbrutto2.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTbrutto2.Name = "txtMVTbrutto2"
        Me.txtMVTbrutto2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTbrutto2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTbrutto2.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTbrutto2.TabIndex = 10
        Me.txtMVTbrutto2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVTmwst2
        '
        Me.txtMVTmwst2.AutoSize = False
        Me.txtMVTmwst2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTmwst2.Location = New System.Drawing.Point(355, 185)
        Me.txtMVTmwst2.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTmwst2.Name = "txtMVTmwst2"
        Me.txtMVTmwst2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTmwst2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTmwst2.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTmwst2.TabIndex = 9
        Me.txtMVTmwst2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVTnetto2
        '
        Me.txtMVTnetto2.AutoSize = False
        Me.txtMVTnetto2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTnetto2.Location = New System.Drawing.Point(176, 185)
        Me.txtMVTnetto2.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTnetto2.Name = "txtMVTnetto2"
        Me.txtMVTnetto2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTnetto2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTnetto2.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTnetto2.TabIndex = 7
        Me.txtMVTnetto2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVTbrutto
        '
        Me.txtMVTbrutto.AutoSize = False
        Me.txtMVTbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTbrutto.Location = New System.Drawing.Point(469, 157)
        Me.txtMVTbrutto.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTbrutto.Name = "txtMVTbrutto"
        Me.txtMVTbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTbrutto.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTbrutto.TabIndex = 6
        Me.txtMVTbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVTmwst
        '
        Me.txtMVTmwst.AutoSize = False
        Me.txtMVTmwst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTmwst.Location = New System.Drawing.Point(355, 157)
        Me.txtMVTmwst.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTmwst.Name = "txtMVTmwst"
        Me.txtMVTmwst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTmwst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTmwst.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTmwst.TabIndex = 5
        Me.txtMVTmwst.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVTnetto
        '
        Me.txtMVTnetto.AutoSize = False
        Me.txtMVTnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTnetto.Location = New System.Drawing.Point(176, 157)
        Me.txtMVTnetto.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVTnetto.Name = "txtMVTnetto"
        Me.txtMVTnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTnetto.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTnetto.TabIndex = 3
        Me.txtMVTnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel1
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 157)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 229
        Me.UltraLabel1.Text = "Miete"
        '
        'txtMVTdatum2
        '
        Me.txtMVTdatum2.AutoSize = False
        Me.txtMVTdatum2.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVTdatum2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTdatum2.Location = New System.Drawing.Point(384, 367)
        Me.txtMVTdatum2.MaskInput = "{date}"
        Me.txtMVTdatum2.Name = "txtMVTdatum2"
        Me.txtMVTdatum2.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTdatum2.TabIndex = 0
        Me.txtMVTdatum2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVTdatum2.Value = Nothing
        Me.txtMVTdatum2.Visible = False
        '
        'txtMVTdatum
        '
        Me.txtMVTdatum.AutoSize = False
        Me.txtMVTdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVTdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTdatum.Location = New System.Drawing.Point(112, 366)
        Me.txtMVTdatum.MaskInput = "{date}"
        Me.txtMVTdatum.Name = "txtMVTdatum"
        Me.txtMVTdatum.Size = New System.Drawing.Size(89, 20)
        Me.txtMVTdatum.TabIndex = 0
        Me.txtMVTdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVTdatum.Value = Nothing
        Me.txtMVTdatum.Visible = False
        '
        'LblKVKmwstproz
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblKVKmwstproz.Appearance = Appearance8
        Me.LblKVKmwstproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKmwstproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKmwstproz.Location = New System.Drawing.Point(282, 131)
        Me.LblKVKmwstproz.Name = "LblKVKmwstproz"
        Me.LblKVKmwstproz.Size = New System.Drawing.Size(53, 20)
        Me.LblKVKmwstproz.TabIndex = 228
        Me.LblKVKmwstproz.Text = "MwSt-%"
        '
        'UltraLabel7
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance17
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(9, 367)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel7.TabIndex = 226
        Me.UltraLabel7.Text = "ab Datum"
        Me.UltraLabel7.Visible = False
        '
        'UltraLabel4
        '
        Appearance32.TextHAlignAsString = "Center"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance32
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(176, 131)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(89, 20)
        Me.UltraLabel4.TabIndex = 217
        Me.UltraLabel4.Text = "Netto"
        '
        'UltraLabel5
        '
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance13
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(355, 131)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(89, 20)
        Me.UltraLabel5.TabIndex = 219
        Me.UltraLabel5.Text = "MwSt"
        '
        'txtPJNAME
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance11
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(352, 44)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(358, 20)
        Me.txtPJNAME.TabIndex = 24
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtMVTmwstproz
        '
        Me.txtMVTmwstproz.AutoSize = False
        Me.txtMVTmwstproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTmwstproz.Location = New System.Drawing.Point(287, 157)
        Me.txtMVTmwstproz.MaskInput = "nn.nn"
        Me.txtMVTmwstproz.Name = "txtMVTmwstproz"
        Me.txtMVTmwstproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtMVTmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTmwstproz.Size = New System.Drawing.Size(43, 20)
        Me.txtMVTmwstproz.TabIndex = 4
        Me.txtMVTmwstproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel6
        '
        Appearance16.TextHAlignAsString = "Center"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance16
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(469, 131)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(89, 20)
        Me.UltraLabel6.TabIndex = 220
        Me.UltraLabel6.Text = "Brutto"
        '
        'LblKVTvertragsnr
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.LblKVTvertragsnr.Appearance = Appearance35
        Me.LblKVTvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTvertragsnr.Location = New System.Drawing.Point(9, 16)
        Me.LblKVTvertragsnr.Name = "LblKVTvertragsnr"
        Me.LblKVTvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVTvertragsnr.TabIndex = 1
        Me.LblKVTvertragsnr.Text = "Vertragsnummer"
        '
        'txtMVTvertragsnr
        '
        Me.txtMVTvertragsnr.AutoSize = False
        Me.txtMVTvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.txtMVTvertragsnr.MaskInput = "nnnnnn"
        Me.txtMVTvertragsnr.Name = "txtMVTvertragsnr"
        Me.txtMVTvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtMVTvertragsnr.TabIndex = 0
        Me.txtMVTvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblKVTprojektnr
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.LblKVTprojektnr.Appearance = Appearance31
        Me.LblKVTprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTprojektnr.Location = New System.Drawing.Point(9, 44)
        Me.LblKVTprojektnr.Name = "LblKVTprojektnr"
        Me.LblKVTprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVTprojektnr.TabIndex = 1
        Me.LblKVTprojektnr.Text = "Projekt"
        '
        'txtMVTprojektnr
        '
        Me.txtMVTprojektnr.AutoSize = False
        Me.txtMVTprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTprojektnr.Location = New System.Drawing.Point(176, 44)
        Me.txtMVTprojektnr.MaskInput = "nnnnnn"
        Me.txtMVTprojektnr.Name = "txtMVTprojektnr"
        Me.txtMVTprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVTprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtMVTprojektnr.TabIndex = 1
        Me.txtMVTprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblKVTeinheitennr
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.LblKVTeinheitennr.Appearance = Appearance30
        Me.LblKVTeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTeinheitennr.Location = New System.Drawing.Point(9, 82)
        Me.LblKVTeinheitennr.Name = "LblKVTeinheitennr"
        Me.LblKVTeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVTeinheitennr.TabIndex = 1
        Me.LblKVTeinheitennr.Text = "Einheit / Bezeichnung"
        '
        'txtMVTeinheitennr
        '
        Me.txtMVTeinheitennr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtMVTeinheitennr.ButtonsRight.Add(EditorButton1)
        Me.txtMVTeinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTeinheitennr.Location = New System.Drawing.Point(176, 82)
        Me.txtMVTeinheitennr.MaxLength = 25
        Me.txtMVTeinheitennr.Name = "txtMVTeinheitennr"
        Me.txtMVTeinheitennr.Size = New System.Drawing.Size(150, 20)
        Me.txtMVTeinheitennr.TabIndex = 2
        '
        'LblKVTloek
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblKVTloek.Appearance = Appearance23
        Me.LblKVTloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVTloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVTloek.Location = New System.Drawing.Point(500, 368)
        Me.LblKVTloek.Name = "LblKVTloek"
        Me.LblKVTloek.Size = New System.Drawing.Size(160, 20)
        Me.LblKVTloek.TabIndex = 1
        Me.LblKVTloek.Text = "Löschkennzeichen"
        Me.LblKVTloek.Visible = False
        '
        'txtMVTloek
        '
        Me.txtMVTloek.AutoSize = False
        Me.txtMVTloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMVTloek.Location = New System.Drawing.Point(667, 368)
        Me.txtMVTloek.MaxLength = 1
        Me.txtMVTloek.Name = "txtMVTloek"
        Me.txtMVTloek.Size = New System.Drawing.Size(18, 20)
        Me.txtMVTloek.TabIndex = 5
        Me.txtMVTloek.Visible = False
        '
        'LblKVTaeda
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblKVTaeda.Appearance = Appearance18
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
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblKVTaeuser.Appearance = Appearance24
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
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblKVTerda.Appearance = Appearance10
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
        Appearance1346.ForeColor = System.Drawing.Color.Gray
        Appearance1346.TextVAlignAsString = "Middle"
        Me.lblKVTeruser.Appearance = Appearance1346
        Me.lblKVTeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVTeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVTeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblKVTeruser.Name = "lblKVTeruser"
        Me.lblKVTeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblKVTeruser.TabIndex = 1000
        Me.lblKVTeruser.Text = "erstellt von"
        '
        'txtMVTaeda
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.txtMVTaeda.Appearance = Appearance25
        Me.txtMVTaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMVTaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtMVTaeda.Name = "txtMVTaeda"
        Me.txtMVTaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtMVTaeda.TabIndex = 133
        Me.txtMVTaeda.Text = "01.01.0001 00:00:00"
        '
        'txtMVTaeuser
        '
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.TextVAlignAsString = "Middle"
        Me.txtMVTaeuser.Appearance = Appearance3
        Me.txtMVTaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMVTaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtMVTaeuser.Name = "txtMVTaeuser"
        Me.txtMVTaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtMVTaeuser.TabIndex = 132
        Me.txtMVTaeuser.Text = "Benutzer"
        '
        'txtMVTerda
        '
        Appearance1362.ForeColor = System.Drawing.Color.Gray
        Appearance1362.TextVAlignAsString = "Middle"
        Me.txtMVTerda.Appearance = Appearance1362
        Me.txtMVTerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMVTerda.Location = New System.Drawing.Point(267, 512)
        Me.txtMVTerda.Name = "txtMVTerda"
        Me.txtMVTerda.Size = New System.Drawing.Size(128, 16)
        Me.txtMVTerda.TabIndex = 129
        Me.txtMVTerda.Text = "01.01.0001 00:00:00"
        '
        'txtMVTeruser
        '
        Appearance1363.ForeColor = System.Drawing.Color.Gray
        Appearance1363.TextVAlignAsString = "Middle"
        Me.txtMVTeruser.Appearance = Appearance1363
        Me.txtMVTeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMVTeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtMVTeruser.Name = "txtMVTeruser"
        Me.txtMVTeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtMVTeruser.TabIndex = 128
        Me.txtMVTeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance26.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance26
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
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
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance29.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance29
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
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
        Appearance4.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Me.cmdExit.Appearance = Appearance4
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
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.cmdOK.Appearance = Appearance27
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
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance21.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance21.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance21
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Appearance20.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance20
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance14.BackColor2 = System.Drawing.SystemColors.Window
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance14.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance14.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance14
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance19.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance19
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OverlappedTabsWithCloseButton
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Mietvertrag Position"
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
        'Mvertrag_top_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblKVTaeda)
        Me.Controls.Add(Me.txtMVTaeda)
        Me.Controls.Add(Me.LblKVTaeuser)
        Me.Controls.Add(Me.txtMVTaeuser)
        Me.Controls.Add(Me.LblKVTerda)
        Me.Controls.Add(Me.txtMVTerda)
        Me.Controls.Add(Me.lblKVTeruser)
        Me.Controls.Add(Me.txtMVTeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Mvertrag_top_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtMVTbrutto2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTmwst2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTnetto2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMVTbkindex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTbruttoA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTmwstA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTnettoA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTmwstproz2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kontrollsumme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTbrutto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTmwst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTnetto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTmwst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTdatum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTmwstproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVTloek, System.ComponentModel.ISupportInitialize).EndInit()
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

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTbrutto2A As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVTmwst2A As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVTnetto2A As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkMVTbkindex As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblMVTdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTbruttoA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVTmwstA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVTnettoA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVKmwstproz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Kontrollsumme As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVTmwstproz2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVTdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMVTmwstproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVTnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVTmwst As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVTbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTdatum2 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTnetto2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTmwst2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTbrutto2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVTvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVTprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVTeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblKVTloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblKVTaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVTaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVTerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVTeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVTeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
End Class
