Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton59 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton60 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton61 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton62 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton63 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton64 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton65 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton66 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(303, 18)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel1.TabIndex = 38
        Me.UltraLabel1.Text = "m²"
        Appearance122.TextVAlignAsString = "Middle"
        Me.lblPJgrundflaeche.Appearance = Appearance122
        Me.lblPJgrundflaeche.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJgrundflaeche.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJgrundflaeche.Location = New System.Drawing.Point(9, 16)
        Me.lblPJgrundflaeche.Name = "lblPJgrundflaeche"
        Me.lblPJgrundflaeche.Size = New System.Drawing.Size(160, 20)
        Me.lblPJgrundflaeche.TabIndex = 28
        Me.lblPJgrundflaeche.Text = "Grundstücksfläche "
        Me.txtPJgrundflaeche.AutoSize = False
        Me.txtPJgrundflaeche.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJgrundflaeche.Location = New System.Drawing.Point(222, 16)
        Me.txtPJgrundflaeche.MaskInput = "nnn,nnn.nn"
        Me.txtPJgrundflaeche.Name = "txtPJgrundflaeche"
        Me.txtPJgrundflaeche.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJgrundflaeche.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJgrundflaeche.Size = New System.Drawing.Size(78, 20)
        Me.txtPJgrundflaeche.TabIndex = 1
        Me.txtPJgrundflaeche.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance59.TextVAlignAsString = "Middle"
        Me.lblPJbrugeschfl.Appearance = Appearance59
        Me.lblPJbrugeschfl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbrugeschfl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbrugeschfl.Location = New System.Drawing.Point(9, 68)
        Me.lblPJbrugeschfl.Name = "lblPJbrugeschfl"
        Me.lblPJbrugeschfl.Size = New System.Drawing.Size(202, 20)
        Me.lblPJbrugeschfl.TabIndex = 29
        Me.lblPJbrugeschfl.Text = "Brutto-Geschossfläche (BGF=GGF)"
        Me.txtPJbrugeschfl.AutoSize = False
        Me.txtPJbrugeschfl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJbrugeschfl.Location = New System.Drawing.Point(222, 68)
        Me.txtPJbrugeschfl.MaskInput = "nnn,nnn.nn"
        Me.txtPJbrugeschfl.Name = "txtPJbrugeschfl"
        Me.txtPJbrugeschfl.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJbrugeschfl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJbrugeschfl.Size = New System.Drawing.Size(78, 20)
        Me.txtPJbrugeschfl.TabIndex = 3
        Me.txtPJbrugeschfl.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblPJkubatur.Appearance = Appearance60
        Me.lblPJkubatur.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJkubatur.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJkubatur.Location = New System.Drawing.Point(9, 146)
        Me.lblPJkubatur.Name = "lblPJkubatur"
        Me.lblPJkubatur.Size = New System.Drawing.Size(160, 20)
        Me.lblPJkubatur.TabIndex = 30
        Me.lblPJkubatur.Text = "Umbauter Raum (UR)"
        Me.txtPJkubatur.AutoSize = False
        Me.txtPJkubatur.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJkubatur.Location = New System.Drawing.Point(222, 146)
        Me.txtPJkubatur.MaskInput = "nnn,nnn.nn"
        Me.txtPJkubatur.Name = "txtPJkubatur"
        Me.txtPJkubatur.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJkubatur.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJkubatur.Size = New System.Drawing.Size(78, 20)
        Me.txtPJkubatur.TabIndex = 6
        Me.txtPJkubatur.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblPJnutzwerte.Appearance = Appearance61
        Me.lblPJnutzwerte.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJnutzwerte.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJnutzwerte.Location = New System.Drawing.Point(9, 333)
        Me.lblPJnutzwerte.Name = "lblPJnutzwerte"
        Me.lblPJnutzwerte.Size = New System.Drawing.Size(160, 20)
        Me.lblPJnutzwerte.TabIndex = 22
        Me.lblPJnutzwerte.Text = "Summe Nutzwerte"
        Me.txtPJnutzwerte.AutoSize = False
        Me.txtPJnutzwerte.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJnutzwerte.Location = New System.Drawing.Point(222, 333)
        Me.txtPJnutzwerte.MaskInput = "nnn,nnn"
        Me.txtPJnutzwerte.Name = "txtPJnutzwerte"
        Me.txtPJnutzwerte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJnutzwerte.Size = New System.Drawing.Size(78, 20)
        Me.txtPJnutzwerte.TabIndex = 2
        Me.txtPJnutzwerte.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance62.TextVAlignAsString = "Middle"
        Me.lblPJbebauteflaeche.Appearance = Appearance62
        Me.lblPJbebauteflaeche.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbebauteflaeche.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbebauteflaeche.Location = New System.Drawing.Point(9, 120)
        Me.lblPJbebauteflaeche.Name = "lblPJbebauteflaeche"
        Me.lblPJbebauteflaeche.Size = New System.Drawing.Size(160, 20)
        Me.lblPJbebauteflaeche.TabIndex = 3
        Me.lblPJbebauteflaeche.Text = "Überbaute Fläche (ÜBF)"
        Me.txtPJbebauteflaeche.AutoSize = False
        Me.txtPJbebauteflaeche.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJbebauteflaeche.Location = New System.Drawing.Point(222, 120)
        Me.txtPJbebauteflaeche.MaskInput = "nnn,nnn.nn"
        Me.txtPJbebauteflaeche.Name = "txtPJbebauteflaeche"
        Me.txtPJbebauteflaeche.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJbebauteflaeche.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJbebauteflaeche.Size = New System.Drawing.Size(78, 20)
        Me.txtPJbebauteflaeche.TabIndex = 5
        Me.txtPJbebauteflaeche.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblPJbaunutzungsziffer.Appearance = Appearance63
        Me.lblPJbaunutzungsziffer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbaunutzungsziffer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbaunutzungsziffer.Location = New System.Drawing.Point(348, 68)
        Me.lblPJbaunutzungsziffer.Name = "lblPJbaunutzungsziffer"
        Me.lblPJbaunutzungsziffer.Size = New System.Drawing.Size(143, 20)
        Me.lblPJbaunutzungsziffer.TabIndex = 32
        Me.lblPJbaunutzungsziffer.Text = "Baunutzungszahl (BNZ)"
        Me.txtPJbaunutzungsziffer.AutoSize = False
        Me.txtPJbaunutzungsziffer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJbaunutzungsziffer.Location = New System.Drawing.Point(505, 68)
        Me.txtPJbaunutzungsziffer.MaskInput = "nnn.nn"
        Me.txtPJbaunutzungsziffer.Name = "txtPJbaunutzungsziffer"
        Me.txtPJbaunutzungsziffer.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJbaunutzungsziffer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJbaunutzungsziffer.Size = New System.Drawing.Size(72, 20)
        Me.txtPJbaunutzungsziffer.TabIndex = 10
        Me.txtPJbaunutzungsziffer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblPJbaumassezahl.Appearance = Appearance64
        Me.lblPJbaumassezahl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbaumassezahl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbaumassezahl.Location = New System.Drawing.Point(348, 146)
        Me.lblPJbaumassezahl.Name = "lblPJbaumassezahl"
        Me.lblPJbaumassezahl.Size = New System.Drawing.Size(143, 20)
        Me.lblPJbaumassezahl.TabIndex = 36
        Me.lblPJbaumassezahl.Text = "Baumassezahl (BMZ)"
        Me.txtPJbaumassezahl.AutoSize = False
        Me.txtPJbaumassezahl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJbaumassezahl.Location = New System.Drawing.Point(505, 146)
        Me.txtPJbaumassezahl.MaskInput = "n,nnn.nn"
        Me.txtPJbaumassezahl.Name = "txtPJbaumassezahl"
        Me.txtPJbaumassezahl.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJbaumassezahl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJbaumassezahl.Size = New System.Drawing.Size(72, 20)
        Me.txtPJbaumassezahl.TabIndex = 12
        Me.txtPJbaumassezahl.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtPJwandfaktor.AutoSize = False
        Me.txtPJwandfaktor.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJwandfaktor.Location = New System.Drawing.Point(615, 285)
        Me.txtPJwandfaktor.MaskInput = "nn.nn"
        Me.txtPJwandfaktor.Name = "txtPJwandfaktor"
        Me.txtPJwandfaktor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJwandfaktor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJwandfaktor.Size = New System.Drawing.Size(52, 20)
        Me.txtPJwandfaktor.TabIndex = 14
        Me.txtPJwandfaktor.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TabPage3.Controls.Add(Me.cmdADshowBA)
        Me.TabPage3.Controls.Add(Me.cmdADshowEV)
        Me.TabPage3.Controls.Add(Me.txtSUBEenergie)
        Me.TabPage3.Controls.Add(Me.lblPJadenergie)
        Me.TabPage3.Controls.Add(Me.txtPJadenergie)
        Me.TabPage3.Controls.Add(Me.txtSUBEbank)
        Me.TabPage3.Controls.Add(Me.lblPJadfinbank)
        Me.TabPage3.Controls.Add(Me.txtPJadfinbank)
        Me.TabPage3.Controls.Add(Me.cmdADshowGV)
        Me.TabPage3.Controls.Add(Me.txtSUBEgas)
        Me.TabPage3.Controls.Add(Me.lblPJadgas)
        Me.TabPage3.Controls.Add(Me.txtPJadgas)
        Me.TabPage3.Controls.Add(Me.cmdADshowBH)
        Me.TabPage3.Controls.Add(Me.txtSUBEbauherr)
        Me.TabPage3.Controls.Add(Me.lblPJadbauherr)
        Me.TabPage3.Controls.Add(Me.txtPJadbauherr)
        Me.TabPage3.Controls.Add(Me.cmdADshowTH)
        Me.TabPage3.Controls.Add(Me.cmdADshowHV)
        Me.TabPage3.Controls.Add(Me.cmdADshowBL)
        Me.TabPage3.Controls.Add(Me.cmdADshowVS)
        Me.TabPage3.Controls.Add(Me.Projekt_ad_LST_PJAprojektnr2)
        Me.TabPage3.Controls.Add(Me.txtSUBEanwalt)
        Me.TabPage3.Controls.Add(Me.txtSUBEhv)
        Me.TabPage3.Controls.Add(Me.txtSUBEbauleiter)
        Me.TabPage3.Controls.Add(Me.txtSUBEversicherung)
        Me.TabPage3.Controls.Add(Me.lblPJadversicherung)
        Me.TabPage3.Controls.Add(Me.txtPJadversicherung)
        Me.TabPage3.Controls.Add(Me.lblPJadbauleiter)
        Me.TabPage3.Controls.Add(Me.txtPJadbauleiter)
        Me.TabPage3.Controls.Add(Me.lblPJadhausverwaltung)
        Me.TabPage3.Controls.Add(Me.txtPJadhausverwaltung)
        Me.TabPage3.Controls.Add(Me.lblPJadtreuhaender)
        Me.TabPage3.Controls.Add(Me.txtPJadtreuhaender)
        Me.TabPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(713, 414)
        '
        'cmdADshowBA
        '
        Me.cmdADshowBA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowBA.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdADshowBA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowBA.Location = New System.Drawing.Point(170, 66)
        Me.cmdADshowBA.Name = "cmdADshowBA"
        Me.cmdADshowBA.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshowBA.TabIndex = 154
        Me.cmdADshowBA.TabStop = False
        Me.cmdADshowBA.Text = "anz."
        Me.cmdADshowBA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdADshowEV
        '
        Me.cmdADshowEV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowEV.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdADshowEV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowEV.Location = New System.Drawing.Point(170, 92)
        Me.cmdADshowEV.Name = "cmdADshowEV"
        Me.cmdADshowEV.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshowEV.TabIndex = 153
        Me.cmdADshowEV.TabStop = False
        Me.cmdADshowEV.Text = "anz."
        Me.cmdADshowEV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBEenergie
        '
        Appearance65.TextVAlignAsString = "Middle"
        Me.txtSUBEenergie.Appearance = Appearance65
        Me.txtSUBEenergie.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEenergie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEenergie.Location = New System.Drawing.Point(320, 91)
        Me.txtSUBEenergie.Name = "txtSUBEenergie"
        Me.txtSUBEenergie.Size = New System.Drawing.Size(305, 20)
        Me.txtSUBEenergie.TabIndex = 152
        Me.txtSUBEenergie.UseMnemonic = False
        '
        'lblPJadenergie
        '
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblPJadenergie.Appearance = Appearance66
        Me.lblPJadenergie.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJadenergie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJadenergie.Location = New System.Drawing.Point(10, 91)
        Me.lblPJadenergie.Name = "lblPJadenergie"
        Me.lblPJadenergie.Size = New System.Drawing.Size(160, 20)
        Me.lblPJadenergie.TabIndex = 151
        Me.lblPJadenergie.Text = "Statik"
        '
        'txtPJadenergie
        '
        Me.txtPJadenergie.AutoSize = False
        EditorButton59.Text = ".."
        EditorButton59.Width = 14
        Me.txtPJadenergie.ButtonsRight.Add(EditorButton59)
        Me.txtPJadenergie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJadenergie.Location = New System.Drawing.Point(222, 91)
        Me.txtPJadenergie.MaskInput = "nnnnnn"
        Me.txtPJadenergie.Name = "txtPJadenergie"
        Me.txtPJadenergie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJadenergie.Size = New System.Drawing.Size(66, 20)
        Me.txtPJadenergie.TabIndex = 4
        Me.txtPJadenergie.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtSUBEbank
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.txtSUBEbank.Appearance = Appearance67
        Me.txtSUBEbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEbank.Location = New System.Drawing.Point(320, 66)
        Me.txtSUBEbank.Name = "txtSUBEbank"
        Me.txtSUBEbank.Size = New System.Drawing.Size(305, 20)
        Me.txtSUBEbank.TabIndex = 149
        Me.txtSUBEbank.UseMnemonic = False
        '
        'lblPJadfinbank
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.lblPJadfinbank.Appearance = Appearance68
        Me.lblPJadfinbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJadfinbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJadfinbank.Location = New System.Drawing.Point(9, 66)
        Me.lblPJadfinbank.Name = "lblPJadfinbank"
        Me.lblPJadfinbank.Size = New System.Drawing.Size(160, 20)
        Me.lblPJadfinbank.TabIndex = 148
        Me.lblPJadfinbank.Text = "Architekt"
        '
        'txtPJadfinbank
        '
        Me.txtPJadfinbank.AutoSize = False
        EditorButton60.Text = ".."
        EditorButton60.Width = 14
        Me.txtPJadfinbank.ButtonsRight.Add(EditorButton60)
        Me.txtPJadfinbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJadfinbank.Location = New System.Drawing.Point(222, 66)
        Me.txtPJadfinbank.MaskInput = "nnnnnn"
        Me.txtPJadfinbank.Name = "txtPJadfinbank"
        Me.txtPJadfinbank.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJadfinbank.Size = New System.Drawing.Size(66, 20)
        Me.txtPJadfinbank.TabIndex = 3
        Me.txtPJadfinbank.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'cmdADshowGV
        '
        Me.cmdADshowGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowGV.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdADshowGV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowGV.Location = New System.Drawing.Point(170, 191)
        Me.cmdADshowGV.Name = "cmdADshowGV"
        Me.cmdADshowGV.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshowGV.TabIndex = 146
        Me.cmdADshowGV.TabStop = False
        Me.cmdADshowGV.Text = "anz."
        Me.cmdADshowGV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBEgas
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.txtSUBEgas.Appearance = Appearance69
        Me.txtSUBEgas.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEgas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEgas.Location = New System.Drawing.Point(320, 191)
        Me.txtSUBEgas.Name = "txtSUBEgas"
        Me.txtSUBEgas.Size = New System.Drawing.Size(305, 20)
        Me.txtSUBEgas.TabIndex = 145
        Me.txtSUBEgas.UseMnemonic = False
        '
        'lblPJadgas
        '
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblPJadgas.Appearance = Appearance70
        Me.lblPJadgas.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJadgas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJadgas.Location = New System.Drawing.Point(9, 191)
        Me.lblPJadgas.Name = "lblPJadgas"
        Me.lblPJadgas.Size = New System.Drawing.Size(160, 20)
        Me.lblPJadgas.TabIndex = 144
        Me.lblPJadgas.Text = "Wohnbauförderung"
        '
        'txtPJadgas
        '
        Me.txtPJadgas.AutoSize = False
        EditorButton61.Text = ".."
        EditorButton61.Width = 14
        Me.txtPJadgas.ButtonsRight.Add(EditorButton61)
        Me.txtPJadgas.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJadgas.Location = New System.Drawing.Point(222, 191)
        Me.txtPJadgas.MaskInput = "nnnnnn"
        Me.txtPJadgas.Name = "txtPJadgas"
        Me.txtPJadgas.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJadgas.Size = New System.Drawing.Size(66, 20)
        Me.txtPJadgas.TabIndex = 8
        Me.txtPJadgas.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'cmdADshowBH
        '
        Me.cmdADshowBH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowBH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdADshowBH.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowBH.Location = New System.Drawing.Point(170, 16)
        Me.cmdADshowBH.Name = "cmdADshowBH"
        Me.cmdADshowBH.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshowBH.TabIndex = 140
        Me.cmdADshowBH.TabStop = False
        Me.cmdADshowBH.Text = "anz."
        Me.cmdADshowBH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBEbauherr
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.txtSUBEbauherr.Appearance = Appearance71
        Me.txtSUBEbauherr.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEbauherr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEbauherr.Location = New System.Drawing.Point(320, 16)
        Me.txtSUBEbauherr.Name = "txtSUBEbauherr"
        Me.txtSUBEbauherr.Size = New System.Drawing.Size(305, 20)
        Me.txtSUBEbauherr.TabIndex = 139
        Me.txtSUBEbauherr.UseMnemonic = False
        '
        'lblPJadbauherr
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblPJadbauherr.Appearance = Appearance72
        Me.lblPJadbauherr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJadbauherr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJadbauherr.Location = New System.Drawing.Point(9, 16)
        Me.lblPJadbauherr.Name = "lblPJadbauherr"
        Me.lblPJadbauherr.Size = New System.Drawing.Size(160, 20)
        Me.lblPJadbauherr.TabIndex = 138
        Me.lblPJadbauherr.Text = "Bauherr"
        '
        'txtPJadbauherr
        '
        Me.txtPJadbauherr.AutoSize = False
        EditorButton62.Text = ".."
        EditorButton62.Width = 14
        Me.txtPJadbauherr.ButtonsRight.Add(EditorButton62)
        Me.txtPJadbauherr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJadbauherr.Location = New System.Drawing.Point(222, 16)
        Me.txtPJadbauherr.MaskInput = "nnnnnn"
        Me.txtPJadbauherr.Name = "txtPJadbauherr"
        Me.txtPJadbauherr.Nullable = True
        Me.txtPJadbauherr.NullText = "0"
        Me.txtPJadbauherr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJadbauherr.Size = New System.Drawing.Size(66, 20)
        Me.txtPJadbauherr.TabIndex = 1
        Me.txtPJadbauherr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'cmdADshowTH
        '
        Me.cmdADshowTH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowTH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdADshowTH.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowTH.Location = New System.Drawing.Point(170, 116)
        Me.cmdADshowTH.Name = "cmdADshowTH"
        Me.cmdADshowTH.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshowTH.TabIndex = 136
        Me.cmdADshowTH.TabStop = False
        Me.cmdADshowTH.Text = "anz."
        Me.cmdADshowTH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdADshowHV
        '
        Me.cmdADshowHV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowHV.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdADshowHV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowHV.Location = New System.Drawing.Point(170, 141)
        Me.cmdADshowHV.Name = "cmdADshowHV"
        Me.cmdADshowHV.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshowHV.TabIndex = 135
        Me.cmdADshowHV.TabStop = False
        Me.cmdADshowHV.Text = "anz."
        Me.cmdADshowHV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdADshowBL
        '
        Me.cmdADshowBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowBL.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdADshowBL.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowBL.Location = New System.Drawing.Point(170, 41)
        Me.cmdADshowBL.Name = "cmdADshowBL"
        Me.cmdADshowBL.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshowBL.TabIndex = 132
        Me.cmdADshowBL.TabStop = False
        Me.cmdADshowBL.Text = "anz."
        Me.cmdADshowBL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdADshowVS
        '
        Me.cmdADshowVS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cmdADshowVS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowVS.Location = New System.Drawing.Point(170, 166)
        Me.cmdADshowVS.Name = "cmdADshowVS"
        Me.cmdADshowVS.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshowVS.TabIndex = 131
        Me.cmdADshowVS.TabStop = False
        Me.cmdADshowVS.Text = "anz."
        Me.cmdADshowVS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Projekt_ad_LST_PJAprojektnr2
        '
        Me.Projekt_ad_LST_PJAprojektnr2.AutoScroll = True
        Me.Projekt_ad_LST_PJAprojektnr2.BackColor = System.Drawing.Color.White
        Me.Projekt_ad_LST_PJAprojektnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Projekt_ad_LST_PJAprojektnr2.Location = New System.Drawing.Point(9, 223)
        Me.Projekt_ad_LST_PJAprojektnr2.Name = "Projekt_ad_LST_PJAprojektnr2"
        Me.Projekt_ad_LST_PJAprojektnr2.Size = New System.Drawing.Size(695, 182)
        Me.Projekt_ad_LST_PJAprojektnr2.TabIndex = 23
        Me.Projekt_ad_LST_PJAprojektnr2.TabStop = False
        '
        'txtSUBEanwalt
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.txtSUBEanwalt.Appearance = Appearance73
        Me.txtSUBEanwalt.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEanwalt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEanwalt.Location = New System.Drawing.Point(320, 116)
        Me.txtSUBEanwalt.Name = "txtSUBEanwalt"
        Me.txtSUBEanwalt.Size = New System.Drawing.Size(305, 20)
        Me.txtSUBEanwalt.TabIndex = 21
        Me.txtSUBEanwalt.UseMnemonic = False
        '
        'txtSUBEhv
        '
        Appearance74.TextVAlignAsString = "Middle"
        Me.txtSUBEhv.Appearance = Appearance74
        Me.txtSUBEhv.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEhv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEhv.Location = New System.Drawing.Point(320, 141)
        Me.txtSUBEhv.Name = "txtSUBEhv"
        Me.txtSUBEhv.Size = New System.Drawing.Size(305, 20)
        Me.txtSUBEhv.TabIndex = 19
        Me.txtSUBEhv.UseMnemonic = False
        '
        'txtSUBEbauleiter
        '
        Appearance75.TextVAlignAsString = "Middle"
        Me.txtSUBEbauleiter.Appearance = Appearance75
        Me.txtSUBEbauleiter.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEbauleiter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEbauleiter.Location = New System.Drawing.Point(320, 41)
        Me.txtSUBEbauleiter.Name = "txtSUBEbauleiter"
        Me.txtSUBEbauleiter.Size = New System.Drawing.Size(305, 20)
        Me.txtSUBEbauleiter.TabIndex = 17
        Me.txtSUBEbauleiter.UseMnemonic = False
        '
        'txtSUBEversicherung
        '
        Appearance76.TextVAlignAsString = "Middle"
        Me.txtSUBEversicherung.Appearance = Appearance76
        Me.txtSUBEversicherung.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEversicherung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEversicherung.Location = New System.Drawing.Point(320, 166)
        Me.txtSUBEversicherung.Name = "txtSUBEversicherung"
        Me.txtSUBEversicherung.Size = New System.Drawing.Size(305, 20)
        Me.txtSUBEversicherung.TabIndex = 16
        Me.txtSUBEversicherung.UseMnemonic = False
        '
        'lblPJadversicherung
        '
        Appearance77.TextVAlignAsString = "Middle"
        Me.lblPJadversicherung.Appearance = Appearance77
        Me.lblPJadversicherung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJadversicherung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJadversicherung.Location = New System.Drawing.Point(9, 166)
        Me.lblPJadversicherung.Name = "lblPJadversicherung"
        Me.lblPJadversicherung.Size = New System.Drawing.Size(160, 20)
        Me.lblPJadversicherung.TabIndex = 15
        Me.lblPJadversicherung.Text = "Versicherung"
        '
        'txtPJadversicherung
        '
        Me.txtPJadversicherung.AutoSize = False
        EditorButton63.Text = ".."
        EditorButton63.Width = 14
        Me.txtPJadversicherung.ButtonsRight.Add(EditorButton63)
        Me.txtPJadversicherung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJadversicherung.Location = New System.Drawing.Point(222, 166)
        Me.txtPJadversicherung.MaskInput = "nnnnnn"
        Me.txtPJadversicherung.Name = "txtPJadversicherung"
        Me.txtPJadversicherung.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJadversicherung.Size = New System.Drawing.Size(66, 20)
        Me.txtPJadversicherung.TabIndex = 7
        Me.txtPJadversicherung.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblPJadbauleiter
        '
        Appearance78.TextVAlignAsString = "Middle"
        Me.lblPJadbauleiter.Appearance = Appearance78
        Me.lblPJadbauleiter.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJadbauleiter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJadbauleiter.Location = New System.Drawing.Point(9, 41)
        Me.lblPJadbauleiter.Name = "lblPJadbauleiter"
        Me.lblPJadbauleiter.Size = New System.Drawing.Size(160, 20)
        Me.lblPJadbauleiter.TabIndex = 13
        Me.lblPJadbauleiter.Text = "Bauleitung"
        '
        'txtPJadbauleiter
        '
        Me.txtPJadbauleiter.AutoSize = False
        EditorButton64.Text = ".."
        EditorButton64.Width = 14
        Me.txtPJadbauleiter.ButtonsRight.Add(EditorButton64)
        Me.txtPJadbauleiter.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJadbauleiter.Location = New System.Drawing.Point(222, 41)
        Me.txtPJadbauleiter.MaskInput = "nnnnnn"
        Me.txtPJadbauleiter.Name = "txtPJadbauleiter"
        Me.txtPJadbauleiter.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJadbauleiter.Size = New System.Drawing.Size(66, 20)
        Me.txtPJadbauleiter.TabIndex = 2
        Me.txtPJadbauleiter.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblPJadhausverwaltung
        '
        Appearance79.TextVAlignAsString = "Middle"
        Me.lblPJadhausverwaltung.Appearance = Appearance79
        Me.lblPJadhausverwaltung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJadhausverwaltung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJadhausverwaltung.Location = New System.Drawing.Point(9, 141)
        Me.lblPJadhausverwaltung.Name = "lblPJadhausverwaltung"
        Me.lblPJadhausverwaltung.Size = New System.Drawing.Size(160, 20)
        Me.lblPJadhausverwaltung.TabIndex = 7
        Me.lblPJadhausverwaltung.Text = "Hausverwaltung"
        '
        'txtPJadhausverwaltung
        '
        Me.txtPJadhausverwaltung.AutoSize = False
        EditorButton65.Text = ".."
        EditorButton65.Width = 14
        Me.txtPJadhausverwaltung.ButtonsRight.Add(EditorButton65)
        Me.txtPJadhausverwaltung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJadhausverwaltung.Location = New System.Drawing.Point(222, 141)
        Me.txtPJadhausverwaltung.MaskInput = "nnnnnn"
        Me.txtPJadhausverwaltung.Name = "txtPJadhausverwaltung"
        Me.txtPJadhausverwaltung.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJadhausverwaltung.Size = New System.Drawing.Size(66, 20)
        Me.txtPJadhausverwaltung.TabIndex = 6
        Me.txtPJadhausverwaltung.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblPJadtreuhaender
        '
        Appearance80.TextVAlignAsString = "Middle"
        Me.lblPJadtreuhaender.Appearance = Appearance80
        Me.lblPJadtreuhaender.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJadtreuhaender.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJadtreuhaender.Location = New System.Drawing.Point(9, 116)
        Me.lblPJadtreuhaender.Name = "lblPJadtreuhaender"
        Me.lblPJadtreuhaender.Size = New System.Drawing.Size(160, 20)
        Me.lblPJadtreuhaender.TabIndex = 9
        Me.lblPJadtreuhaender.Text = "Treuhänder/Rechtsanwalt"
        '
        'txtPJadtreuhaender
        '
        Me.txtPJadtreuhaender.AutoSize = False
        EditorButton66.Text = ".."
        EditorButton66.Width = 14
        Me.txtPJadtreuhaender.ButtonsRight.Add(EditorButton66)
        Me.txtPJadtreuhaender.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPJadtreuhaender.Location = New System.Drawing.Point(222, 116)
        Me.txtPJadtreuhaender.MaskInput = "nnnnnn"
        Me.txtPJadtreuhaender.Name = "txtPJadtreuhaender"
        Me.txtPJadtreuhaender.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJadtreuhaender.Size = New System.Drawing.Size(66, 20)
        Me.txtPJadtreuhaender.TabIndex = 5
        Me.txtPJadtreuhaender.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'TabPageGewerbe
        '
        Me.TabPageGewerbe.Controls.Add(Me.przPQtermine)
        Me.TabPageGewerbe.Controls.Add(Me.przPQfliesen)
        Me.TabPageGewerbe.Controls.Add(Me.przPQfenster)
        Me.TabPageGewerbe.Controls.Add(Me.przPQinstall)
        Me.TabPageGewerbe.Controls.Add(Me.przPQdach)
        Me.TabPageGewerbe.Controls.Add(Me.przPQrohbau)
        Me.TabPageGewerbe.Controls.Add(Me.przPQbaubeginn)
        Me.TabPageGewerbe.Controls.Add(Me.przPQbezug)
        Me.TabPageGewerbe.Controls.Add(Me.przPQfertigdat)
        Me.TabPageGewerbe.Controls.Add(Me.cmdLiqBerechnen)
    End Sub

End Class
