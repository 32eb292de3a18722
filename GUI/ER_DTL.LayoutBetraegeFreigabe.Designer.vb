Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Er_DTL))
        Dim Appearance382 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance383 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance384 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance385 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance386 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance387 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance388 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance389 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance390 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton98 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance391 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance392 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance393 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance394 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance395 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bereich")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Format")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Text")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim Appearance396 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prozent")
        Dim Appearance397 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Basis")
        Dim Appearance398 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto")
        Dim Appearance399 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mwst")
        Dim Appearance400 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Brutto")
        Dim Appearance401 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance402 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance403 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance404 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance405 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance406 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance407 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance408 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance409 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance410 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance411 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance412 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance413 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance414 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance415 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance416 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance417 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtER2net
        '
        Me.txtER2net.AutoSize = False
        Me.txtER2net.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtER2net.Location = New System.Drawing.Point(167, 27)
        Me.txtER2net.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtER2net.Name = "txtER2net"
        Me.txtER2net.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtER2net.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER2net.Size = New System.Drawing.Size(95, 20)
        Me.txtER2net.TabIndex = 4
        Me.txtER2net.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel18
        '
        Appearance382.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance382
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(415, 27)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(44, 20)
        Me.UltraLabel18.TabIndex = 1
        Me.UltraLabel18.Text = "Brutto"
        '
        'UltraLabel19
        '
        Appearance383.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance383
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(0, 3)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(108, 20)
        Me.UltraLabel19.TabIndex = 1
        Me.UltraLabel19.Text = "Nettobetrag-1"
        '
        'txtER1net
        '
        Me.txtER1net.AutoSize = False
        Me.txtER1net.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtER1net.Location = New System.Drawing.Point(167, 3)
        Me.txtER1net.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtER1net.Name = "txtER1net"
        Me.txtER1net.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtER1net.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER1net.Size = New System.Drawing.Size(95, 20)
        Me.txtER1net.TabIndex = 1
        Me.txtER1net.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel20
        '
        Appearance384.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance384
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(0, 27)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(120, 20)
        Me.UltraLabel20.TabIndex = 1
        Me.UltraLabel20.Text = "Nettobetrag-2"
        '
        'UltraLabel21
        '
        Appearance385.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance385
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(289, 3)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(50, 20)
        Me.UltraLabel21.TabIndex = 1
        Me.UltraLabel21.Text = "USt-%"
        '
        'txtER1bru
        '
        Me.txtER1bru.AutoSize = False
        Me.txtER1bru.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtER1bru.Location = New System.Drawing.Point(479, 3)
        Me.txtER1bru.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtER1bru.Name = "txtER1bru"
        Me.txtER1bru.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtER1bru.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER1bru.Size = New System.Drawing.Size(95, 20)
        Me.txtER1bru.TabIndex = 3
        Me.txtER1bru.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtER1bru.TabStop = False
        '
        'txtER1ust
        '
        Me.txtER1ust.AutoSize = False
        Me.txtER1ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtER1ust.Location = New System.Drawing.Point(344, 3)
        Me.txtER1ust.MaskInput = "nnn.nn"
        Me.txtER1ust.Name = "txtER1ust"
        Me.txtER1ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtER1ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER1ust.Size = New System.Drawing.Size(45, 20)
        Me.txtER1ust.TabIndex = 2
        Me.txtER1ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel22
        '
        Appearance386.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance386
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(415, 3)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(44, 20)
        Me.UltraLabel22.TabIndex = 1
        Me.UltraLabel22.Text = "Brutto"
        '
        'Betrag3MwstSatz
        '
        Me.Betrag3MwstSatz.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderLine
        Me.Betrag3MwstSatz.Controls.Add(Me.txtERnavs)
        Me.Betrag3MwstSatz.Controls.Add(Me.UltraLabel42)
        Me.Betrag3MwstSatz.Controls.Add(Me.txtERnetto2VU)
        Me.Betrag3MwstSatz.Controls.Add(Me.UltraLabel43)
        Me.Betrag3MwstSatz.Controls.Add(Me.UltraLabel44)
        Me.Betrag3MwstSatz.Controls.Add(Me.txtERbrutto2VU)
        Me.Betrag3MwstSatz.Controls.Add(Me.txtERustprozVU)
        Me.Betrag3MwstSatz.Controls.Add(Me.UltraLabel45)
        Me.Betrag3MwstSatz.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Betrag3MwstSatz.Location = New System.Drawing.Point(9, 334)
        Me.Betrag3MwstSatz.Name = "Betrag3MwstSatz"
        Me.Betrag3MwstSatz.Size = New System.Drawing.Size(576, 50)
        Me.Betrag3MwstSatz.TabIndex = 152
        '
        'txtERnavs
        '
        Me.txtERnavs.AutoSize = False
        Me.txtERnavs.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtERnavs.Location = New System.Drawing.Point(167, 27)
        Me.txtERnavs.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtERnavs.Name = "txtERnavs"
        Me.txtERnavs.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERnavs.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERnavs.Size = New System.Drawing.Size(95, 20)
        Me.txtERnavs.TabIndex = 4
        Me.txtERnavs.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel42
        '
        Appearance387.TextVAlignAsString = "Middle"
        Me.UltraLabel42.Appearance = Appearance387
        Me.UltraLabel42.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel42.Location = New System.Drawing.Point(0, 3)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Size = New System.Drawing.Size(120, 20)
        Me.UltraLabel42.TabIndex = 1
        Me.UltraLabel42.Text = "Nettobetrag geprüft"
        '
        'txtERnetto2VU
        '
        Me.txtERnetto2VU.AutoSize = False
        Me.txtERnetto2VU.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtERnetto2VU.Location = New System.Drawing.Point(167, 3)
        Me.txtERnetto2VU.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtERnetto2VU.Name = "txtERnetto2VU"
        Me.txtERnetto2VU.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERnetto2VU.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERnetto2VU.Size = New System.Drawing.Size(95, 20)
        Me.txtERnetto2VU.TabIndex = 1
        Me.txtERnetto2VU.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel43
        '
        Appearance388.TextVAlignAsString = "Middle"
        Me.UltraLabel43.Appearance = Appearance388
        Me.UltraLabel43.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel43.Location = New System.Drawing.Point(0, 27)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Size = New System.Drawing.Size(170, 20)
        Me.UltraLabel43.TabIndex = 1
        Me.UltraLabel43.Text = "nicht abzugsfäh. VSt"
        '
        'UltraLabel44
        '
        Appearance389.TextVAlignAsString = "Middle"
        Me.UltraLabel44.Appearance = Appearance389
        Me.UltraLabel44.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel44.Location = New System.Drawing.Point(289, 3)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(50, 20)
        Me.UltraLabel44.TabIndex = 1
        Me.UltraLabel44.Text = "USt-%"
        Me.UltraLabel44.Visible = False
        '
        'txtERbrutto2VU
        '
        Me.txtERbrutto2VU.AutoSize = False
        Me.txtERbrutto2VU.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtERbrutto2VU.Location = New System.Drawing.Point(479, 3)
        Me.txtERbrutto2VU.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtERbrutto2VU.Name = "txtERbrutto2VU"
        Me.txtERbrutto2VU.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERbrutto2VU.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERbrutto2VU.Size = New System.Drawing.Size(95, 20)
        Me.txtERbrutto2VU.TabIndex = 3
        Me.txtERbrutto2VU.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtERbrutto2VU.TabStop = False
        '
        'txtERustprozVU
        '
        Me.txtERustprozVU.AutoSize = False
        Me.txtERustprozVU.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtERustprozVU.Location = New System.Drawing.Point(344, 3)
        Me.txtERustprozVU.MaskInput = "nnn.nn"
        Me.txtERustprozVU.Name = "txtERustprozVU"
        Me.txtERustprozVU.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERustprozVU.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERustprozVU.Size = New System.Drawing.Size(45, 20)
        Me.txtERustprozVU.TabIndex = 2
        Me.txtERustprozVU.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtERustprozVU.TabStop = False
        Me.txtERustprozVU.Visible = False
        '
        'UltraLabel45
        '
        Appearance390.TextVAlignAsString = "Middle"
        Me.UltraLabel45.Appearance = Appearance390
        Me.UltraLabel45.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel45.Location = New System.Drawing.Point(415, 3)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(44, 20)
        Me.UltraLabel45.TabIndex = 1
        Me.UltraLabel45.Text = "Brutto"
        '
        'txtERfbUser2
        '
        Me.txtERfbUser2.AutoSize = False
        EditorButton98.Text = ".."
        EditorButton98.Width = 14
        Me.txtERfbUser2.ButtonsRight.Add(EditorButton98)
        Me.txtERfbUser2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtERfbUser2.Location = New System.Drawing.Point(176, 416)
        Me.txtERfbUser2.MaxLength = 25
        Me.txtERfbUser2.Name = "txtERfbUser2"
        Me.txtERfbUser2.Size = New System.Drawing.Size(223, 20)
        Me.txtERfbUser2.TabIndex = 12
        '
        'Betrag2show
        '
        Appearance391.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        Me.Betrag2show.Appearance = Appearance391
        Me.Betrag2show.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.Betrag2show.ImageSize = New System.Drawing.Size(12, 12)
        Me.Betrag2show.Location = New System.Drawing.Point(590, 337)
        Me.Betrag2show.Name = "Betrag2show"
        Me.Betrag2show.Size = New System.Drawing.Size(20, 20)
        Me.Betrag2show.TabIndex = 147
        Me.Betrag2show.TabStop = False
        Me.Betrag2show.Text = ">"
        Me.Betrag2show.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Betrag1show
        '
        Appearance392.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        Me.Betrag1show.Appearance = Appearance392
        Me.Betrag1show.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.Betrag1show.ImageSize = New System.Drawing.Size(12, 12)
        Me.Betrag1show.Location = New System.Drawing.Point(590, 337)
        Me.Betrag1show.Name = "Betrag1show"
        Me.Betrag1show.Size = New System.Drawing.Size(20, 20)
        Me.Betrag1show.TabIndex = 149
        Me.Betrag1show.TabStop = False
        Me.Betrag1show.Text = "<"
        Me.Betrag1show.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.UltraLabel3)
        Me.TabPage3.Controls.Add(Me.cmdDGNRchk)
        Me.TabPage3.Controls.Add(Me.chkERdgnrchk)
        Me.TabPage3.Controls.Add(Me.xxxWcode3)
        Me.TabPage3.Controls.Add(Me.UltraGrid1)
        Me.TabPage3.Controls.Add(Me.lblERzahlbetrag)
        Me.TabPage3.Controls.Add(Me.txtERzahlbetrag)
        Me.TabPage3.Controls.Add(Me.txtERdatbezahlt)
        Me.TabPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(713, 564)
        '
        'UltraLabel3
        '
        Appearance393.TextHAlignAsString = "Right"
        Appearance393.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance393
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(388, 533)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(34, 20)
        Me.UltraLabel3.TabIndex = 138
        Me.UltraLabel3.Text = "für"
        '
        'cmdDGNRchk
        '
        Me.cmdDGNRchk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDGNRchk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdDGNRchk.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDGNRchk.Location = New System.Drawing.Point(9, 529)
        Me.cmdDGNRchk.Name = "cmdDGNRchk"
        Me.cmdDGNRchk.Size = New System.Drawing.Size(92, 24)
        Me.cmdDGNRchk.TabIndex = 137
        Me.cmdDGNRchk.TabStop = False
        Me.cmdDGNRchk.Text = "DGNR ok?"
        Me.cmdDGNRchk.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkERdgnrchk
        '
        Me.chkERdgnrchk.BackColor = System.Drawing.Color.Transparent
        Me.chkERdgnrchk.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkERdgnrchk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chkERdgnrchk.Location = New System.Drawing.Point(119, 533)
        Me.chkERdgnrchk.Name = "chkERdgnrchk"
        Me.chkERdgnrchk.Size = New System.Drawing.Size(29, 20)
        Me.chkERdgnrchk.TabIndex = 136
        Me.chkERdgnrchk.TabStop = False
        '
        'xxxWcode3
        '
        Appearance394.TextHAlignAsString = "Right"
        Appearance394.TextVAlignAsString = "Middle"
        Me.xxxWcode3.Appearance = Appearance394
        Me.xxxWcode3.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxWcode3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxWcode3.Location = New System.Drawing.Point(545, 533)
        Me.xxxWcode3.Name = "xxxWcode3"
        Me.xxxWcode3.Size = New System.Drawing.Size(30, 20)
        Me.xxxWcode3.TabIndex = 30
        Me.xxxWcode3.Text = "EUR"
        '
        'UltraGrid1
        '
        Appearance395.BackColor = System.Drawing.SystemColors.Window
        Appearance395.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance395
        UltraGridBand2.ColHeadersVisible = False
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn12.Header.VisiblePosition = 0
        UltraGridColumn12.Hidden = True
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn13.Header.VisiblePosition = 1
        UltraGridColumn13.Hidden = True
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn14.Header.VisiblePosition = 2
        UltraGridColumn14.Width = 210
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance396.TextHAlignAsString = "Center"
        UltraGridColumn15.CellAppearance = Appearance396
        UltraGridColumn15.Header.VisiblePosition = 3
        UltraGridColumn15.Width = 85
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance397.TextHAlignAsString = "Right"
        UltraGridColumn16.CellAppearance = Appearance397
        UltraGridColumn16.Header.VisiblePosition = 4
        UltraGridColumn16.Width = 55
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance398.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance398
        UltraGridColumn17.Format = ""
        UltraGridColumn17.Header.VisiblePosition = 5
        UltraGridColumn17.Width = 68
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance399.TextHAlignAsString = "Right"
        UltraGridColumn18.CellAppearance = Appearance399
        UltraGridColumn18.Header.VisiblePosition = 6
        UltraGridColumn18.Width = 84
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance400.TextHAlignAsString = "Right"
        UltraGridColumn19.CellAppearance = Appearance400
        UltraGridColumn19.Header.VisiblePosition = 7
        UltraGridColumn19.Width = 84
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance401.TextHAlignAsString = "Right"
        UltraGridColumn20.CellAppearance = Appearance401
        UltraGridColumn20.Header.VisiblePosition = 8
        UltraGridColumn20.Width = 84
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance402.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance402.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance402.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance402.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance402
        Appearance403.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance403
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance404.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance404.BackColor2 = System.Drawing.SystemColors.Control
        Appearance404.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance404.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance404
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance405.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance405
        Appearance406.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance406
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Me.UltraGrid1.DisplayLayout.Override.ColumnSizingArea = Infragistics.Win.UltraWinGrid.ColumnSizingArea.EntireColumn
        Appearance407.BackColor = System.Drawing.SystemColors.Control
        Appearance407.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance407.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance407.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance407.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance407
        Appearance408.BackColor = System.Drawing.SystemColors.Highlight
        Appearance408.BackColor2 = System.Drawing.SystemColors.Window
        Appearance408.FontData.Name = "Verdana"
        Appearance408.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance408
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance409.BackColor = System.Drawing.SystemColors.Window
        Appearance409.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance409
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(9, 16)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(689, 508)
        Me.UltraGrid1.TabIndex = 29
        Me.UltraGrid1.TabStop = False
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'lblERzahlbetrag
        '
        Appearance410.TextVAlignAsString = "Middle"
        Me.lblERzahlbetrag.Appearance = Appearance410
        Me.lblERzahlbetrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERzahlbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERzahlbetrag.Location = New System.Drawing.Point(261, 533)
        Me.lblERzahlbetrag.Name = "lblERzahlbetrag"
        Me.lblERzahlbetrag.Size = New System.Drawing.Size(120, 20)
        Me.lblERzahlbetrag.TabIndex = 4
        Me.lblERzahlbetrag.Text = "Freigabe Zahlung:"
        '
        'txtERzahlbetrag
        '
        Me.txtERzahlbetrag.AutoSize = False
        Me.txtERzahlbetrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtERzahlbetrag.Location = New System.Drawing.Point(586, 533)
        Me.txtERzahlbetrag.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtERzahlbetrag.Name = "txtERzahlbetrag"
        Me.txtERzahlbetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERzahlbetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERzahlbetrag.Size = New System.Drawing.Size(95, 20)
        Me.txtERzahlbetrag.TabIndex = 1
        Me.txtERzahlbetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtERdatbezahlt
        '
        Me.txtERdatbezahlt.AutoSize = False
        Me.txtERdatbezahlt.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtERdatbezahlt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtERdatbezahlt.Location = New System.Drawing.Point(429, 533)
        Me.txtERdatbezahlt.MaskInput = "{date}"
        Me.txtERdatbezahlt.Name = "txtERdatbezahlt"
        Me.txtERdatbezahlt.Size = New System.Drawing.Size(95, 20)
        Me.txtERdatbezahlt.TabIndex = 0
        Me.txtERdatbezahlt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtERdatbezahlt.Value = Nothing
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtERskontobetrag)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel41)
        Me.UltraTabPageControl3.Controls.Add(Me.chkERrevCharge)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel40)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel39)
        Me.UltraTabPageControl3.Controls.Add(Me.cmdERLIEFsave)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxERprfrist)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxERwcode)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel58)
        Me.UltraTabPageControl3.Controls.Add(Me.LblWVzahlziel)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxERzahlziel)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxERustproz)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxPJNAME)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxSUBE1)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxERadnr)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxEReavorlagennr)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxERgewerknr)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxERgewgruppe)
        Me.UltraTabPageControl3.Controls.Add(Me.xxxERbaulos)
        Me.UltraTabPageControl3.Controls.Add(Me.LblWVskonto1)
        Me.UltraTabPageControl3.Controls.Add(Me.lblERskontotage1)
        Me.UltraTabPageControl3.Controls.Add(Me.txtERskontotage1)
        Me.UltraTabPageControl3.Controls.Add(Me.lblERskonto1)
        Me.UltraTabPageControl3.Controls.Add(Me.txtERskonto1)
        Me.UltraTabPageControl3.Controls.Add(Me.lblEReavorlagennr)
        Me.UltraTabPageControl3.Controls.Add(Me.lblERprojektnr)
        Me.UltraTabPageControl3.Controls.Add(Me.txtERprojektnr)
        Me.UltraTabPageControl3.Controls.Add(Me.lblERbaulos)
        Me.UltraTabPageControl3.Controls.Add(Me.lblERgewgruppe)
        Me.UltraTabPageControl3.Controls.Add(Me.lblERgewerknr)
        Me.UltraTabPageControl3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 564)
        '
        'txtERskontobetrag
        '
        Me.txtERskontobetrag.AutoSize = False
        Me.txtERskontobetrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.txtERskontobetrag.Location = New System.Drawing.Point(331, 268)
        Me.txtERskontobetrag.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtERskontobetrag.Name = "txtERskontobetrag"
        Me.txtERskontobetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERskontobetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERskontobetrag.Size = New System.Drawing.Size(95, 20)
        Me.txtERskontobetrag.TabIndex = 11
        Me.txtERskontobetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel41
        '
        Appearance411.TextVAlignAsString = "Middle"
        Me.UltraLabel41.Appearance = Appearance411
        Me.UltraLabel41.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel41.Location = New System.Drawing.Point(9, 334)
        Me.UltraLabel41.Name = "UltraLabel41"
        Me.UltraLabel41.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel41.TabIndex = 142
        Me.UltraLabel41.Text = "Reverse Charge"
        '
        'chkERrevCharge
        '
        Me.chkERrevCharge.BackColor = System.Drawing.Color.Transparent
        Me.chkERrevCharge.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkERrevCharge.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.chkERrevCharge.Location = New System.Drawing.Point(176, 334)
        Me.chkERrevCharge.Name = "chkERrevCharge"
        Me.chkERrevCharge.Size = New System.Drawing.Size(29, 20)
        Me.chkERrevCharge.TabIndex = 16
        Me.chkERrevCharge.TabStop = False
        '
        'UltraLabel40
        '
        Appearance412.TextVAlignAsString = "Middle"
        Me.UltraLabel40.Appearance = Appearance412
        Me.UltraLabel40.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel40.Location = New System.Drawing.Point(210, 296)
        Me.UltraLabel40.Name = "UltraLabel40"
        Me.UltraLabel40.Size = New System.Drawing.Size(35, 20)
        Me.UltraLabel40.TabIndex = 113
        Me.UltraLabel40.Text = "Tage"
        '
        'UltraLabel39
        '
        Appearance413.TextVAlignAsString = "Middle"
        Me.UltraLabel39.Appearance = Appearance413
        Me.UltraLabel39.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel39.Location = New System.Drawing.Point(210, 240)
        Me.UltraLabel39.Name = "UltraLabel39"
        Me.UltraLabel39.Size = New System.Drawing.Size(35, 20)
        Me.UltraLabel39.TabIndex = 112
        Me.UltraLabel39.Text = "Tage"
        '
        'cmdERLIEFsave
        '
        Me.cmdERLIEFsave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance414.Image = CType(resources.GetObject("Appearance68.Image"), Object)
        Me.cmdERLIEFsave.Appearance = Appearance414
        Me.cmdERLIEFsave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdERLIEFsave.Location = New System.Drawing.Point(491, 268)
        Me.cmdERLIEFsave.Name = "cmdERLIEFsave"
        Me.cmdERLIEFsave.Size = New System.Drawing.Size(158, 48)
        Me.cmdERLIEFsave.TabIndex = 111
        Me.cmdERLIEFsave.TabStop = False
        Me.cmdERLIEFsave.Text = "Konditionen für " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lieferant speichern"
        Me.cmdERLIEFsave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel16
        '
        Appearance415.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance415
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(300, 268)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(17, 20)
        Me.UltraLabel16.TabIndex = 110
        Me.UltraLabel16.Text = "%"
        '
        'UltraLabel15
        '
        Appearance416.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance416
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(9, 240)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel15.TabIndex = 109
        Me.UltraLabel15.Text = "Prüffrist"
        '
        'xxxERprfrist
        '
        Me.xxxERprfrist.AutoSize = False
        Me.xxxERprfrist.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.xxxERprfrist.Location = New System.Drawing.Point(176, 240)
        Me.xxxERprfrist.MaskInput = "nnn"
        Me.xxxERprfrist.Name = "xxxERprfrist"
        Me.xxxERprfrist.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxERprfrist.Size = New System.Drawing.Size(31, 20)
        Me.xxxERprfrist.TabIndex = 8
        Me.xxxERprfrist.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'xxxERwcode
        '
        Me.xxxERwcode.AutoSize = False
        Me.xxxERwcode.DisplayMember = "CodeText"
        Me.xxxERwcode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
        Me.xxxERwcode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.xxxERwcode.LimitToList = True
        Me.xxxERwcode.Location = New System.Drawing.Point(176, 184)
        Me.xxxERwcode.MaxLength = 3
        Me.xxxERwcode.Name = "xxxERwcode"
        Me.xxxERwcode.Size = New System.Drawing.Size(66, 20)
        Me.xxxERwcode.TabIndex = 6
        Me.xxxERwcode.ValueMember = "Code"
        '
        'UltraLabel58
        '
        Appearance417.TextVAlignAsString = "Middle"
        Me.UltraLabel58.Appearance = Appearance417
        Me.UltraLabel58.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel58.Location = New System.Drawing.Point(9, 184)
        Me.UltraLabel58.Name = "UltraLabel58"
        Me.UltraLabel58.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel58.TabIndex = 107
        Me.UltraLabel58.Text = "Währung"
    End Sub

End Class
