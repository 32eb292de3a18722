Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PROJEKT_DTL))


        Me.TabPageGewerbe.Controls.Add(Me.xxxEinheitenOffen)
        Me.TabPageGewerbe.Controls.Add(Me.xxxEinheitenVerkauft)
        Me.TabPageGewerbe.Controls.Add(Me.xxxEinheiten)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel128)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel122)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel120)
        Me.TabPageGewerbe.Controls.Add(Me.chkPJlqman)
        Me.TabPageGewerbe.Controls.Add(Me.lblPJlqman)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel115)
        Me.TabPageGewerbe.Controls.Add(Me.txtPJfinbauvk)
        Me.TabPageGewerbe.Controls.Add(Me.chkPJlqbbf)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel127)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel126)
        Me.TabPageGewerbe.Controls.Add(Me.txtPJlq)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel124)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel125)
        Me.TabPageGewerbe.Controls.Add(Me.txtPJzins)
        Me.TabPageGewerbe.Controls.Add(Me.txtPJeigen)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel123)
        Me.TabPageGewerbe.Controls.Add(Me.lblPQtermine)
        Me.TabPageGewerbe.Controls.Add(Me.txtPJfinbau)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel121)
        Me.TabPageGewerbe.Controls.Add(Me.txtPJfingst)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel116)
        Me.TabPageGewerbe.Controls.Add(Me.lb2PJbezug)
        Me.TabPageGewerbe.Controls.Add(Me.txtPQbezug)
        Me.TabPageGewerbe.Controls.Add(Me.lb2PJfliesen)
        Me.TabPageGewerbe.Controls.Add(Me.txtPQfliesen)
        Me.TabPageGewerbe.Controls.Add(Me.txtPQdach)
        Me.TabPageGewerbe.Controls.Add(Me.lb2PJfenster)
        Me.TabPageGewerbe.Controls.Add(Me.txtPQfenster)
        Me.TabPageGewerbe.Controls.Add(Me.lb2PJinstall)
        Me.TabPageGewerbe.Controls.Add(Me.txtPQinstall)
        Me.TabPageGewerbe.Controls.Add(Me.txtPQrohbau)
        Me.TabPageGewerbe.Controls.Add(Me.lb2PJbaubeginn)
        Me.TabPageGewerbe.Controls.Add(Me.txtPQbaubeginn)
        Me.TabPageGewerbe.Controls.Add(Me.lb2PJfertigdat)
        Me.TabPageGewerbe.Controls.Add(Me.txtPQfertigdat)
        Me.TabPageGewerbe.Controls.Add(Me.lb2PJrohbau)
        Me.TabPageGewerbe.Controls.Add(Me.lb2PJdach)
        Me.TabPageGewerbe.Controls.Add(Me.cmdLiqAuswertung)
        Me.TabPageGewerbe.Controls.Add(Me.txtPJliquid)
        Me.TabPageGewerbe.Controls.Add(Me.UltraLabel114)
        Me.TabPageGewerbe.Controls.Add(Me.LIQ)
        Me.TabPageGewerbe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageGewerbe.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageGewerbe.Name = "TabPageGewerbe"
        Me.TabPageGewerbe.Size = New System.Drawing.Size(713, 414)
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.FontData.UnderlineAsString = "True"
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.przPQtermine.Appearance = Appearance10
        Me.przPQtermine.BackColorInternal = System.Drawing.Color.Transparent
        Me.przPQtermine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.przPQtermine.Location = New System.Drawing.Point(165, 171)
        Me.przPQtermine.Name = "przPQtermine"
        Me.przPQtermine.Size = New System.Drawing.Size(44, 20)
        Me.przPQtermine.TabIndex = 252
        Me.przPQtermine.Text = "%"
        Me.przPQtermine.Visible = False
        '
        'przPQfliesen
        '
        Me.przPQfliesen.AutoSize = False
        Me.przPQfliesen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.przPQfliesen.Location = New System.Drawing.Point(165, 304)
        Me.przPQfliesen.MaskInput = "nnn.n"
        Me.przPQfliesen.Name = "przPQfliesen"
        Me.przPQfliesen.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.przPQfliesen.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.przPQfliesen.Size = New System.Drawing.Size(44, 20)
        Me.przPQfliesen.TabIndex = 16
        Me.przPQfliesen.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.przPQfliesen.Visible = False
        '
        'przPQfenster
        '
        Me.przPQfenster.AutoSize = False
        Me.przPQfenster.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.przPQfenster.Location = New System.Drawing.Point(165, 282)
        Me.przPQfenster.MaskInput = "nnn.n"
        Me.przPQfenster.Name = "przPQfenster"
        Me.przPQfenster.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.przPQfenster.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.przPQfenster.Size = New System.Drawing.Size(44, 20)
        Me.przPQfenster.TabIndex = 14
        Me.przPQfenster.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.przPQfenster.Visible = False
        '
        'przPQinstall
        '
        Me.przPQinstall.AutoSize = False
        Me.przPQinstall.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.przPQinstall.Location = New System.Drawing.Point(165, 260)
        Me.przPQinstall.MaskInput = "nnn.n"
        Me.przPQinstall.Name = "przPQinstall"
        Me.przPQinstall.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.przPQinstall.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.przPQinstall.Size = New System.Drawing.Size(44, 20)
        Me.przPQinstall.TabIndex = 12
        Me.przPQinstall.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.przPQinstall.Visible = False
        '
        'przPQdach
        '
        Me.przPQdach.AutoSize = False
        Me.przPQdach.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.przPQdach.Location = New System.Drawing.Point(165, 238)
        Me.przPQdach.MaskInput = "nnn.n"
        Me.przPQdach.Name = "przPQdach"
        Me.przPQdach.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.przPQdach.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.przPQdach.Size = New System.Drawing.Size(44, 20)
        Me.przPQdach.TabIndex = 10
        Me.przPQdach.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.przPQdach.Visible = False
        '
        'przPQrohbau
        '
        Me.przPQrohbau.AutoSize = False
        Me.przPQrohbau.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.przPQrohbau.Location = New System.Drawing.Point(165, 216)
        Me.przPQrohbau.MaskInput = "nnn.n"
        Me.przPQrohbau.Name = "przPQrohbau"
        Me.przPQrohbau.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.przPQrohbau.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.przPQrohbau.Size = New System.Drawing.Size(44, 20)
        Me.przPQrohbau.TabIndex = 8
        Me.przPQrohbau.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.przPQrohbau.Visible = False
        '
        'przPQbaubeginn
        '
        Me.przPQbaubeginn.AutoSize = False
        Me.przPQbaubeginn.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.przPQbaubeginn.Location = New System.Drawing.Point(165, 194)
        Me.przPQbaubeginn.MaskInput = "nnn.n"
        Me.przPQbaubeginn.Name = "przPQbaubeginn"
        Me.przPQbaubeginn.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.przPQbaubeginn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.przPQbaubeginn.Size = New System.Drawing.Size(44, 20)
        Me.przPQbaubeginn.TabIndex = 6
        Me.przPQbaubeginn.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.przPQbaubeginn.Visible = False
        '
        'przPQbezug
        '
        Me.przPQbezug.AutoSize = False
        Me.przPQbezug.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.przPQbezug.Location = New System.Drawing.Point(165, 326)
        Me.przPQbezug.MaskInput = "nnn.n"
        Me.przPQbezug.Name = "przPQbezug"
        Me.przPQbezug.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.przPQbezug.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.przPQbezug.Size = New System.Drawing.Size(44, 20)
        Me.przPQbezug.TabIndex = 18
        Me.przPQbezug.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.przPQbezug.Visible = False
        '
        'przPQfertigdat
        '
        Me.przPQfertigdat.AutoSize = False
        Me.przPQfertigdat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.przPQfertigdat.Location = New System.Drawing.Point(165, 348)
        Me.przPQfertigdat.MaskInput = "nnn.n"
        Me.przPQfertigdat.Name = "przPQfertigdat"
        Me.przPQfertigdat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.przPQfertigdat.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.przPQfertigdat.Size = New System.Drawing.Size(44, 20)
        Me.przPQfertigdat.TabIndex = 20
        Me.przPQfertigdat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.przPQfertigdat.Visible = False
        '
        'cmdLiqBerechnen
        '
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.cmdLiqBerechnen.Appearance = Appearance11
        Me.cmdLiqBerechnen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdLiqBerechnen.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cmdLiqBerechnen.ImageSize = New System.Drawing.Size(0, 0)
        Me.cmdLiqBerechnen.Location = New System.Drawing.Point(342, 381)
        Me.cmdLiqBerechnen.Name = "cmdLiqBerechnen"
        Me.cmdLiqBerechnen.Size = New System.Drawing.Size(151, 24)
        Me.cmdLiqBerechnen.TabIndex = 23
        Me.cmdLiqBerechnen.Text = "Tabelle aktualisieren"
        Me.cmdLiqBerechnen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'xxxEinheitenOffen
        '
        Me.xxxEinheitenOffen.AutoSize = False
        Me.xxxEinheitenOffen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.xxxEinheitenOffen.Location = New System.Drawing.Point(644, 16)
        Me.xxxEinheitenOffen.MaskInput = "nnnn"
        Me.xxxEinheitenOffen.MinValue = 0
        Me.xxxEinheitenOffen.Name = "xxxEinheitenOffen"
        Me.xxxEinheitenOffen.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxEinheitenOffen.Size = New System.Drawing.Size(43, 20)
        Me.xxxEinheitenOffen.TabIndex = 242
        Me.xxxEinheitenOffen.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.xxxEinheitenOffen.TabStop = False
        '
        'xxxEinheitenVerkauft
        '
        Me.xxxEinheitenVerkauft.AutoSize = False
        Me.xxxEinheitenVerkauft.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.xxxEinheitenVerkauft.Location = New System.Drawing.Point(533, 16)
        Me.xxxEinheitenVerkauft.MaskInput = "nnnn"
        Me.xxxEinheitenVerkauft.MinValue = 0
        Me.xxxEinheitenVerkauft.Name = "xxxEinheitenVerkauft"
        Me.xxxEinheitenVerkauft.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxEinheitenVerkauft.Size = New System.Drawing.Size(43, 20)
        Me.xxxEinheitenVerkauft.TabIndex = 241
        Me.xxxEinheitenVerkauft.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.xxxEinheitenVerkauft.TabStop = False
        '
        'xxxEinheiten
        '
        Me.xxxEinheiten.AutoSize = False
        Me.xxxEinheiten.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.xxxEinheiten.Location = New System.Drawing.Point(418, 16)
        Me.xxxEinheiten.MaskInput = "nnnn"
        Me.xxxEinheiten.MinValue = 0
        Me.xxxEinheiten.Name = "xxxEinheiten"
        Me.xxxEinheiten.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxEinheiten.Size = New System.Drawing.Size(43, 20)
        Me.xxxEinheiten.TabIndex = 240
        Me.xxxEinheiten.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.xxxEinheiten.TabStop = False
        '
        'UltraLabel128
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel128.Appearance = Appearance13
        Me.UltraLabel128.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel128.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel128.Location = New System.Drawing.Point(604, 16)
        Me.UltraLabel128.Name = "UltraLabel128"
        Me.UltraLabel128.Size = New System.Drawing.Size(42, 20)
        Me.UltraLabel128.TabIndex = 239
        Me.UltraLabel128.Text = "offen"
        '
        'UltraLabel122
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel122.Appearance = Appearance18
        Me.UltraLabel122.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel122.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel122.Location = New System.Drawing.Point(474, 16)
        Me.UltraLabel122.Name = "UltraLabel122"
        Me.UltraLabel122.Size = New System.Drawing.Size(61, 20)
        Me.UltraLabel122.TabIndex = 238
        Me.UltraLabel122.Text = "verkauft"
        '
        'UltraLabel120
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel120.Appearance = Appearance16
        Me.UltraLabel120.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel120.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel120.Location = New System.Drawing.Point(342, 16)
        Me.UltraLabel120.Name = "UltraLabel120"
        Me.UltraLabel120.Size = New System.Drawing.Size(78, 20)
        Me.UltraLabel120.TabIndex = 237
        Me.UltraLabel120.Text = "EH gesamt"
        '
        'chkPJlqman
        '
        Me.chkPJlqman.BackColor = System.Drawing.Color.Transparent
        Me.chkPJlqman.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPJlqman.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.chkPJlqman.Location = New System.Drawing.Point(222, 383)
        Me.chkPJlqman.Name = "chkPJlqman"
        Me.chkPJlqman.Size = New System.Drawing.Size(29, 20)
        Me.chkPJlqman.TabIndex = 22
        Me.chkPJlqman.TabStop = False
        '
        'lblPJlqman
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblPJlqman.Appearance = Appearance72
        Me.lblPJlqman.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJlqman.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJlqman.Location = New System.Drawing.Point(9, 383)
        Me.lblPJlqman.Name = "lblPJlqman"
        Me.lblPJlqman.Size = New System.Drawing.Size(200, 20)
        Me.lblPJlqman.TabIndex = 236
        Me.lblPJlqman.Text = "Planwerte manuell verwalten"
        '
        'UltraLabel115
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel115.Appearance = Appearance26
        Me.UltraLabel115.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel115.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel115.Location = New System.Drawing.Point(170, 91)
        Me.UltraLabel115.Name = "UltraLabel115"
        Me.UltraLabel115.Size = New System.Drawing.Size(43, 20)
        Me.UltraLabel115.TabIndex = 234
        Me.UltraLabel115.Text = "% VK)"
        '
        'txtPJfinbauvk
        '
        Me.txtPJfinbauvk.AutoSize = False
        Me.txtPJfinbauvk.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJfinbauvk.Location = New System.Drawing.Point(138, 91)
        Me.txtPJfinbauvk.MaskInput = "nn"
        Me.txtPJfinbauvk.MaxValue = 99
        Me.txtPJfinbauvk.MinValue = 0
        Me.txtPJfinbauvk.Name = "txtPJfinbauvk"
        Me.txtPJfinbauvk.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJfinbauvk.Size = New System.Drawing.Size(30, 20)
        Me.txtPJfinbauvk.TabIndex = 4
        Me.txtPJfinbauvk.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'chkPJlqbbf
        '
        Me.chkPJlqbbf.BackColor = System.Drawing.Color.Transparent
        Me.chkPJlqbbf.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPJlqbbf.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.chkPJlqbbf.Location = New System.Drawing.Point(222, 150)
        Me.chkPJlqbbf.Name = "chkPJlqbbf"
        Me.chkPJlqbbf.Size = New System.Drawing.Size(29, 20)
        Me.chkPJlqbbf.TabIndex = 7
        Me.chkPJlqbbf.TabStop = False
        '
        'UltraLabel127
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.UltraLabel127.Appearance = Appearance62
        Me.UltraLabel127.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel127.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel127.Location = New System.Drawing.Point(9, 150)
        Me.UltraLabel127.Name = "UltraLabel127"
        Me.UltraLabel127.Size = New System.Drawing.Size(170, 20)
        Me.UltraLabel127.TabIndex = 231
        Me.UltraLabel127.Text = "Projekt-Eckdaten fixiert"
        '
        'UltraLabel126
        '
        Appearance79.TextVAlignAsString = "Middle"
        Me.UltraLabel126.Appearance = Appearance79
        Me.UltraLabel126.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel126.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel126.Location = New System.Drawing.Point(138, 16)
        Me.UltraLabel126.Name = "UltraLabel126"
        Me.UltraLabel126.Size = New System.Drawing.Size(77, 20)
        Me.UltraLabel126.TabIndex = 230
        Me.UltraLabel126.Text = "Quartale ab"
        '
        'txtPJlq
        '
        Me.txtPJlq.AutoSize = False
        Me.txtPJlq.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJlq.Location = New System.Drawing.Point(102, 16)
        Me.txtPJlq.MaskInput = "nn"
        Me.txtPJlq.MaxValue = 99
        Me.txtPJlq.MinValue = 0
        Me.txtPJlq.Name = "txtPJlq"
        Me.txtPJlq.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJlq.Size = New System.Drawing.Size(30, 20)
        Me.txtPJlq.TabIndex = 0
        Me.txtPJlq.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel124
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel124.Appearance = Appearance50
        Me.UltraLabel124.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel124.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel124.Location = New System.Drawing.Point(290, 116)
        Me.UltraLabel124.Name = "UltraLabel124"
        Me.UltraLabel124.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel124.TabIndex = 228
        Me.UltraLabel124.Text = "%"
        '
        'UltraLabel125
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel125.Appearance = Appearance53
        Me.UltraLabel125.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel125.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel125.Location = New System.Drawing.Point(9, 114)
        Me.UltraLabel125.Name = "UltraLabel125"
        Me.UltraLabel125.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel125.TabIndex = 227
        Me.UltraLabel125.Text = "Finanzierungszins"
        '
        'txtPJzins
        '
        Me.txtPJzins.AutoSize = False
        Me.txtPJzins.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJzins.Location = New System.Drawing.Point(222, 114)
        Me.txtPJzins.MaskInput = "nn.nnnn"
        Me.txtPJzins.Name = "txtPJzins"
        Me.txtPJzins.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJzins.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJzins.Size = New System.Drawing.Size(60, 20)
        Me.txtPJzins.TabIndex = 5
        Me.txtPJzins.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtPJeigen
        '
        Me.txtPJeigen.AutoSize = False
        Me.txtPJeigen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJeigen.Location = New System.Drawing.Point(222, 45)
        Me.txtPJeigen.MaskInput = "nnn,nnn,nnn"
        Me.txtPJeigen.Name = "txtPJeigen"
        Me.txtPJeigen.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJeigen.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJeigen.Size = New System.Drawing.Size(95, 20)
        Me.txtPJeigen.TabIndex = 2
        Me.txtPJeigen.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel123
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel123.Appearance = Appearance36
        Me.UltraLabel123.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel123.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel123.Location = New System.Drawing.Point(9, 45)
        Me.UltraLabel123.Name = "UltraLabel123"
        Me.UltraLabel123.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel123.TabIndex = 225
        Me.UltraLabel123.Text = "Eigenmittel"
        '
        'lblPQtermine
        '
        Appearance39.FontData.BoldAsString = "False"
        Appearance39.FontData.UnderlineAsString = "True"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblPQtermine.Appearance = Appearance39
        Me.lblPQtermine.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPQtermine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPQtermine.Location = New System.Drawing.Point(222, 171)
        Me.lblPQtermine.Name = "lblPQtermine"
        Me.lblPQtermine.Size = New System.Drawing.Size(87, 20)
        Me.lblPQtermine.TabIndex = 8
        Me.lblPQtermine.Text = "Plantermine"
        '
        'txtPJfinbau
        '
        Me.txtPJfinbau.AutoSize = False
        Me.txtPJfinbau.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJfinbau.Location = New System.Drawing.Point(222, 91)
        Me.txtPJfinbau.MaskInput = "nnn,nnn,nnn"
        Me.txtPJfinbau.Name = "txtPJfinbau"
        Me.txtPJfinbau.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJfinbau.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJfinbau.Size = New System.Drawing.Size(95, 20)
        Me.txtPJfinbau.TabIndex = 4
        Me.txtPJfinbau.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel121
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel121.Appearance = Appearance40
        Me.UltraLabel121.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel121.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel121.Location = New System.Drawing.Point(9, 91)
        Me.UltraLabel121.Name = "UltraLabel121"
        Me.UltraLabel121.Size = New System.Drawing.Size(131, 20)
        Me.UltraLabel121.TabIndex = 222
        Me.UltraLabel121.Text = "Finanzierung Bau (ab"
        '
        'txtPJfingst
        '
        Me.txtPJfingst.AutoSize = False
        Me.txtPJfingst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJfingst.Location = New System.Drawing.Point(222, 68)
        Me.txtPJfingst.MaskInput = "nnn,nnn,nnn"
        Me.txtPJfingst.Name = "txtPJfingst"
        Me.txtPJfingst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJfingst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJfingst.Size = New System.Drawing.Size(95, 20)
        Me.txtPJfingst.TabIndex = 3
        Me.txtPJfingst.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel116
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel116.Appearance = Appearance41
        Me.UltraLabel116.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel116.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel116.Location = New System.Drawing.Point(9, 68)
        Me.UltraLabel116.Name = "UltraLabel116"
        Me.UltraLabel116.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel116.TabIndex = 220
        Me.UltraLabel116.Text = "Finanzierung Grundstück"
        '
        'lb2PJbezug
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lb2PJbezug.Appearance = Appearance4
        Me.lb2PJbezug.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb2PJbezug.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2PJbezug.Location = New System.Drawing.Point(9, 326)
        Me.lb2PJbezug.Name = "lb2PJbezug"
        Me.lb2PJbezug.Size = New System.Drawing.Size(160, 20)
        Me.lb2PJbezug.TabIndex = 201
        Me.lb2PJbezug.Text = "VS Bezugsfertigstellung"
        '
        'txtPQbezug
        '
        Me.txtPQbezug.AutoSize = False
        Me.txtPQbezug.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPQbezug.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPQbezug.Location = New System.Drawing.Point(222, 326)
        Me.txtPQbezug.MaskInput = "{date}"
        Me.txtPQbezug.Name = "txtPQbezug"
        Me.txtPQbezug.Size = New System.Drawing.Size(95, 20)
        Me.txtPQbezug.TabIndex = 19
        Me.txtPQbezug.Value = Nothing
        '
        'lb2PJfliesen
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lb2PJfliesen.Appearance = Appearance1
        Me.lb2PJfliesen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb2PJfliesen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2PJfliesen.Location = New System.Drawing.Point(9, 304)
        Me.lb2PJfliesen.Name = "lb2PJfliesen"
        Me.lb2PJfliesen.Size = New System.Drawing.Size(160, 20)
        Me.lb2PJfliesen.TabIndex = 200
        Me.lb2PJfliesen.Text = "VS Estrich && Fliesen"
        '
        'txtPQfliesen
        '
        Me.txtPQfliesen.AutoSize = False
        Me.txtPQfliesen.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPQfliesen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPQfliesen.Location = New System.Drawing.Point(222, 304)
        Me.txtPQfliesen.MaskInput = "{date}"
        Me.txtPQfliesen.Name = "txtPQfliesen"
        Me.txtPQfliesen.Size = New System.Drawing.Size(95, 20)
        Me.txtPQfliesen.TabIndex = 17
        Me.txtPQfliesen.Value = Nothing
        '
        'txtPQdach
        '
        Me.txtPQdach.AutoSize = False
        Me.txtPQdach.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPQdach.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPQdach.Location = New System.Drawing.Point(222, 238)
        Me.txtPQdach.MaskInput = "{date}"
        Me.txtPQdach.Name = "txtPQdach"
        Me.txtPQdach.Size = New System.Drawing.Size(95, 20)
        Me.txtPQdach.TabIndex = 11
        Me.txtPQdach.Value = Nothing
        '
        'lb2PJfenster
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.lb2PJfenster.Appearance = Appearance67
        Me.lb2PJfenster.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb2PJfenster.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2PJfenster.Location = New System.Drawing.Point(9, 282)
        Me.lb2PJfenster.Name = "lb2PJfenster"
        Me.lb2PJfenster.Size = New System.Drawing.Size(160, 20)
        Me.lb2PJfenster.TabIndex = 198
        Me.lb2PJfenster.Text = "VS Fenster && Fassade"
        '
        'txtPQfenster
        '
        Me.txtPQfenster.AutoSize = False
        Me.txtPQfenster.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPQfenster.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPQfenster.Location = New System.Drawing.Point(222, 282)
        Me.txtPQfenster.MaskInput = "{date}"
        Me.txtPQfenster.Name = "txtPQfenster"
        Me.txtPQfenster.Size = New System.Drawing.Size(95, 20)
        Me.txtPQfenster.TabIndex = 15
        Me.txtPQfenster.Value = Nothing
        '
        'lb2PJinstall
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.lb2PJinstall.Appearance = Appearance63
        Me.lb2PJinstall.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb2PJinstall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2PJinstall.Location = New System.Drawing.Point(9, 260)
        Me.lb2PJinstall.Name = "lb2PJinstall"
        Me.lb2PJinstall.Size = New System.Drawing.Size(160, 20)
        Me.lb2PJinstall.TabIndex = 197
        Me.lb2PJinstall.Text = "VS Rohinstallation"
        '
        'txtPQinstall
        '
        Me.txtPQinstall.AutoSize = False
        Me.txtPQinstall.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPQinstall.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPQinstall.Location = New System.Drawing.Point(222, 260)
        Me.txtPQinstall.MaskInput = "{date}"
        Me.txtPQinstall.Name = "txtPQinstall"
        Me.txtPQinstall.Size = New System.Drawing.Size(95, 20)
        Me.txtPQinstall.TabIndex = 13
        Me.txtPQinstall.Value = Nothing
        '
        'txtPQrohbau
        '
        Me.txtPQrohbau.AutoSize = False
        Me.txtPQrohbau.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPQrohbau.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPQrohbau.Location = New System.Drawing.Point(222, 216)
        Me.txtPQrohbau.MaskInput = "{date}"
        Me.txtPQrohbau.Name = "txtPQrohbau"
        Me.txtPQrohbau.Size = New System.Drawing.Size(95, 20)
        Me.txtPQrohbau.TabIndex = 9
        Me.txtPQrohbau.Value = Nothing
        '
        'lb2PJbaubeginn
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.lb2PJbaubeginn.Appearance = Appearance71
        Me.lb2PJbaubeginn.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb2PJbaubeginn.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2PJbaubeginn.Location = New System.Drawing.Point(9, 194)
        Me.lb2PJbaubeginn.Name = "lb2PJbaubeginn"
        Me.lb2PJbaubeginn.Size = New System.Drawing.Size(160, 20)
        Me.lb2PJbaubeginn.TabIndex = 193
        Me.lb2PJbaubeginn.Text = "VS Baubeginn"
        '
        'txtPQbaubeginn
        '
        Me.txtPQbaubeginn.AutoSize = False
        Me.txtPQbaubeginn.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPQbaubeginn.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPQbaubeginn.Location = New System.Drawing.Point(222, 194)
        Me.txtPQbaubeginn.MaskInput = "{date}"
        Me.txtPQbaubeginn.Name = "txtPQbaubeginn"
        Me.txtPQbaubeginn.Size = New System.Drawing.Size(95, 20)
        Me.txtPQbaubeginn.TabIndex = 7
        Me.txtPQbaubeginn.Value = Nothing
        '
        'lb2PJfertigdat
        '
        Appearance70.TextVAlignAsString = "Middle"
        Me.lb2PJfertigdat.Appearance = Appearance70
        Me.lb2PJfertigdat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb2PJfertigdat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2PJfertigdat.Location = New System.Drawing.Point(9, 348)
        Me.lb2PJfertigdat.Name = "lb2PJfertigdat"
        Me.lb2PJfertigdat.Size = New System.Drawing.Size(160, 20)
        Me.lb2PJfertigdat.TabIndex = 186
        Me.lb2PJfertigdat.Text = "VS Fertigstellung Gesamt"
        '
        'txtPQfertigdat
        '
        Me.txtPQfertigdat.AutoSize = False
        Me.txtPQfertigdat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPQfertigdat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPQfertigdat.Location = New System.Drawing.Point(222, 348)
        Me.txtPQfertigdat.MaskInput = "{date}"
        Me.txtPQfertigdat.Name = "txtPQfertigdat"
        Me.txtPQfertigdat.Size = New System.Drawing.Size(95, 20)
        Me.txtPQfertigdat.TabIndex = 21
        Me.txtPQfertigdat.Value = Nothing
        '
        'lb2PJrohbau
        '
        Appearance80.TextVAlignAsString = "Middle"
        Me.lb2PJrohbau.Appearance = Appearance80
        Me.lb2PJrohbau.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb2PJrohbau.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2PJrohbau.Location = New System.Drawing.Point(9, 216)
        Me.lb2PJrohbau.Name = "lb2PJrohbau"
        Me.lb2PJrohbau.Size = New System.Drawing.Size(160, 20)
        Me.lb2PJrohbau.TabIndex = 196
        Me.lb2PJrohbau.Text = "VS Rohbau "
        '
        'lb2PJdach
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.lb2PJdach.Appearance = Appearance73
        Me.lb2PJdach.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb2PJdach.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2PJdach.Location = New System.Drawing.Point(9, 238)
        Me.lb2PJdach.Name = "lb2PJdach"
        Me.lb2PJdach.Size = New System.Drawing.Size(160, 20)
        Me.lb2PJdach.TabIndex = 199
        Me.lb2PJdach.Text = "VS Dachflächen"
        '
        'cmdLiqAuswertung
        '
        Me.cmdLiqAuswertung.AllowDrop = True
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.cmdLiqAuswertung.Appearance = Appearance33
        Me.cmdLiqAuswertung.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdLiqAuswertung.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cmdLiqAuswertung.ImageSize = New System.Drawing.Size(0, 0)
        Me.cmdLiqAuswertung.Location = New System.Drawing.Point(582, 381)
        Me.cmdLiqAuswertung.Name = "cmdLiqAuswertung"
        Me.cmdLiqAuswertung.Size = New System.Drawing.Size(105, 24)
        Me.cmdLiqAuswertung.TabIndex = 24
        Me.cmdLiqAuswertung.Text = "Auswertung"
        Me.cmdLiqAuswertung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtPJliquid
        '
        Me.txtPJliquid.AlwaysInEditMode = True
        Me.txtPJliquid.AutoSize = False
        Me.txtPJliquid.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJliquid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJliquid.Location = New System.Drawing.Point(222, 16)
        Me.txtPJliquid.MaskInput = "{date}"
        Me.txtPJliquid.Name = "txtPJliquid"
        Me.txtPJliquid.Size = New System.Drawing.Size(95, 20)
        Me.txtPJliquid.TabIndex = 1
        Me.txtPJliquid.Value = Nothing
        '
        'UltraLabel114
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel114.Appearance = Appearance9
        Me.UltraLabel114.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel114.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel114.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel114.Name = "UltraLabel114"
        Me.UltraLabel114.Size = New System.Drawing.Size(84, 20)
    End Sub

End Class
