Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim Appearance361 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance362 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance363 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance364 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance365 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance366 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance367 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance368 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance369 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance370 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance371 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance372 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton13 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("P1")
        Dim Appearance373 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton14 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("P1")
        Dim Appearance374 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance375 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance376 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance377 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance378 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance379 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance380 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton15 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("P1")
        Dim EditorButton16 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("F2")
        Dim EditorButton17 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("P2")
        Dim Appearance381 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance382 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton18 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("P1")
        Dim Appearance383 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance384 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance385 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton19 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("P1")
        Dim Appearance386 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance387 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton20 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("F1")
        Dim Appearance388 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance389 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance390 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TabPage4.Controls.Add(Me.lblPJsteuertyp)
        Me.TabPage4.Controls.Add(Me.lblRGnetto)
        Me.TabPage4.Controls.Add(Me.UltraLabel96)
        Me.TabPage4.Controls.Add(Me.txtPJuserPF2)
        Me.TabPage4.Controls.Add(Me.UltraLabel95)
        Me.TabPage4.Controls.Add(Me.txtPJuserPF1)
        Me.TabPage4.Controls.Add(Me.txtPJrekreis)
        Me.TabPage4.Controls.Add(Me.UltraLabel60)
        Me.TabPage4.Controls.Add(Me.txtPJletztrenr)
        Me.TabPage4.Controls.Add(Me.lblPJletztrenr)
        Me.TabPage4.Controls.Add(Me.lblPJmandant)
        Me.TabPage4.Controls.Add(Me.txtPJmandant)
        Me.TabPage4.Controls.Add(Me.txtPJmailref)
        Me.TabPage4.Controls.Add(Me.UltraLabel75)
        Me.TabPage4.Controls.Add(Me.UltraLabel79)
        Me.TabPage4.Controls.Add(Me.UltraLabel74)
        Me.TabPage4.Controls.Add(Me.lblPJmwstProz)
        Me.TabPage4.Controls.Add(Me.txtPJsachb)
        Me.TabPage4.Controls.Add(Me.txtPJuserfibu2)
        Me.TabPage4.Controls.Add(Me.txtPJmwstproz)
        Me.TabPage4.Controls.Add(Me.txtPJuserZF2)
        Me.TabPage4.Controls.Add(Me.UltraLabel78)
        Me.TabPage4.Controls.Add(Me.UltraLabel64)
        Me.TabPage4.Controls.Add(Me.txtPJuserMNG)
        Me.TabPage4.Controls.Add(Me.UltraLabel40)
        Me.TabPage4.Controls.Add(Me.UltraLabel77)
        Me.TabPage4.Controls.Add(Me.UltraLabel37)
        Me.TabPage4.Controls.Add(Me.txtPJkvkreg)
        Me.TabPage4.Controls.Add(Me.txtPJuserZF)
        Me.TabPage4.Controls.Add(Me.UltraLabel76)
        Me.TabPage4.Controls.Add(Me.UltraLabel59)
        Me.TabPage4.Controls.Add(Me.txtPJland2)
        Me.TabPage4.Controls.Add(Me.txtPJuserfibu)
        Me.TabPage4.Controls.Add(Me.UltraLabel73)
        Me.TabPage4.Controls.Add(Me.UltraLabel39)
        Me.TabPage4.Controls.Add(Me.LblFIRland)
        Me.TabPage4.Controls.Add(Me.UltraLabel36)
        Me.TabPage4.Controls.Add(Me.txtPJland)
        Me.TabPage4.Controls.Add(Me.UltraLabel81)
        Me.TabPage4.Controls.Add(Me.txtPJwcd)
        Me.TabPage4.Controls.Add(Me.UltraLabel35)
        Me.TabPage4.Controls.Add(Me.txtPJwbfmax)
        Me.TabPage4.Controls.Add(Me.UltraLabel58)
        Me.TabPage4.Controls.Add(Me.txtUstProzIST)
        Me.TabPage4.Controls.Add(Me.UltraLabel16)
        Me.TabPage4.Controls.Add(Me.lblPJustproz)
        Me.TabPage4.Controls.Add(Me.txtPJustproz)
        Me.TabPage4.Controls.Add(Me.lblPJwbf)
        Me.TabPage4.Controls.Add(Me.txtPJwbf)
        Me.TabPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel129
        '
        Appearance361.TextVAlignAsString = "Middle"
        Me.UltraLabel129.Appearance = Appearance361
        Me.UltraLabel129.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel129.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel129.Location = New System.Drawing.Point(395, 149)
        Me.UltraLabel129.Name = "UltraLabel129"
        Me.UltraLabel129.Size = New System.Drawing.Size(59, 20)
        Me.UltraLabel129.TabIndex = 232
        Me.UltraLabel129.Text = "Basissatz"
        '
        'txtPJwbffix
        '
        Me.txtPJwbffix.AutoSize = False
        Me.txtPJwbffix.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJwbffix.Location = New System.Drawing.Point(460, 149)
        Me.txtPJwbffix.MaskInput = "n,nnn,nnn"
        Me.txtPJwbffix.Name = "txtPJwbffix"
        Me.txtPJwbffix.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJwbffix.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJwbffix.Size = New System.Drawing.Size(81, 20)
        Me.txtPJwbffix.TabIndex = 231
        Me.txtPJwbffix.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtVKstandanl
        '
        Appearance362.TextHAlignAsString = "Right"
        Appearance362.TextVAlignAsString = "Middle"
        Me.txtVKstandanl.Appearance = Appearance362
        Me.txtVKstandanl.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtVKstandanl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVKstandanl.Location = New System.Drawing.Point(581, 365)
        Me.txtVKstandanl.Name = "txtVKstandanl"
        Me.txtVKstandanl.Size = New System.Drawing.Size(60, 20)
        Me.txtVKstandanl.TabIndex = 230
        '
        'UltraLabel118
        '
        Appearance363.TextVAlignAsString = "Middle"
        Me.UltraLabel118.Appearance = Appearance363
        Me.UltraLabel118.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel118.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel118.Location = New System.Drawing.Point(644, 365)
        Me.UltraLabel118.Name = "UltraLabel118"
        Me.UltraLabel118.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel118.TabIndex = 229
        Me.UltraLabel118.Text = "%"
        '
        'UltraLabel117
        '
        Appearance364.TextVAlignAsString = "Middle"
        Me.UltraLabel117.Appearance = Appearance364
        Me.UltraLabel117.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel117.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel117.Location = New System.Drawing.Point(395, 365)
        Me.UltraLabel117.Name = "UltraLabel117"
        Me.UltraLabel117.Size = New System.Drawing.Size(189, 20)
        Me.UltraLabel117.TabIndex = 228
        Me.UltraLabel117.Text = "VSt. abzugsfähig aktuell IST"
        '
        'UltraLabel113
        '
        Appearance365.TextVAlignAsString = "Middle"
        Me.UltraLabel113.Appearance = Appearance365
        Me.UltraLabel113.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel113.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel113.Location = New System.Drawing.Point(395, 16)
        Me.UltraLabel113.Name = "UltraLabel113"
        Me.UltraLabel113.Size = New System.Drawing.Size(105, 20)
        Me.UltraLabel113.TabIndex = 227
        Me.UltraLabel113.Text = "Kostengliederung"
        '
        'txtPJland3
        '
        Me.txtPJland3.AutoSize = False
        Me.txtPJland3.DisplayMember = "CodeText"
        Me.txtPJland3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJland3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJland3.LimitToList = True
        Me.txtPJland3.Location = New System.Drawing.Point(506, 16)
        Me.txtPJland3.MaxDropDownItems = 20
        Me.txtPJland3.MaxLength = 3
        Me.txtPJland3.Name = "txtPJland3"
        Me.txtPJland3.Size = New System.Drawing.Size(137, 20)
        Me.txtPJland3.TabIndex = 226
        Me.txtPJland3.ValueMember = "Code"
        '
        'txtPJzahlplan
        '
        Me.txtPJzahlplan.AutoSize = False
        Me.txtPJzahlplan.DisplayMember = "Bezeichnung"
        Me.txtPJzahlplan.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJzahlplan.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJzahlplan.LimitToList = True
        Me.txtPJzahlplan.Location = New System.Drawing.Point(460, 44)
        Me.txtPJzahlplan.MaxDropDownItems = 20
        Me.txtPJzahlplan.MaxLength = 3
        Me.txtPJzahlplan.Name = "txtPJzahlplan"
        Me.txtPJzahlplan.Size = New System.Drawing.Size(183, 20)
        Me.txtPJzahlplan.TabIndex = 3
        Me.txtPJzahlplan.ValueMember = "Zahlplan"
        '
        'lblPJzahlplan
        '
        Appearance366.TextVAlignAsString = "Middle"
        Me.lblPJzahlplan.Appearance = Appearance366
        Me.lblPJzahlplan.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJzahlplan.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJzahlplan.Location = New System.Drawing.Point(395, 44)
        Me.lblPJzahlplan.Name = "lblPJzahlplan"
        Me.lblPJzahlplan.Size = New System.Drawing.Size(57, 20)
        Me.lblPJzahlplan.TabIndex = 225
        Me.lblPJzahlplan.Text = "Zahlplan"
        '
        'UltraLabel17
        '
        Appearance367.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance367
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(644, 340)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel17.TabIndex = 223
        Me.UltraLabel17.Text = "%"
        '
        'UltraLabel38
        '
        Appearance368.TextVAlignAsString = "Middle"
        Me.UltraLabel38.Appearance = Appearance368
        Me.UltraLabel38.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel38.Location = New System.Drawing.Point(395, 340)
        Me.UltraLabel38.Name = "UltraLabel38"
        Me.UltraLabel38.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel38.TabIndex = 222
        Me.UltraLabel38.Text = "VSt. abzugsfähig manuell"
        '
        'txtPJnabzvst
        '
        Appearance369.TextHAlignAsString = "Right"
        Me.txtPJnabzvst.Appearance = Appearance369
        Me.txtPJnabzvst.AutoSize = False
        Me.txtPJnabzvst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJnabzvst.Location = New System.Drawing.Point(583, 340)
        Me.txtPJnabzvst.MaskInput = "nnn.nn"
        Me.txtPJnabzvst.MaxValue = 100R
        Me.txtPJnabzvst.MinValue = 0R
        Me.txtPJnabzvst.Name = "txtPJnabzvst"
        Me.txtPJnabzvst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJnabzvst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJnabzvst.Size = New System.Drawing.Size(60, 20)
        Me.txtPJnabzvst.TabIndex = 21
        Me.txtPJnabzvst.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtPJsteuertyp
        '
        Me.txtPJsteuertyp.AutoSize = False
        Me.txtPJsteuertyp.DisplayMember = ""
        Me.txtPJsteuertyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJsteuertyp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJsteuertyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem33.DataValue = "E"
        ValueListItem33.DisplayText = "ER"
        ValueListItem34.DataValue = "T"
        ValueListItem34.DisplayText = "TR/SR"
        Me.txtPJsteuertyp.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem33, ValueListItem34})
        Me.txtPJsteuertyp.LimitToList = True
        Me.txtPJsteuertyp.Location = New System.Drawing.Point(583, 390)
        Me.txtPJsteuertyp.MaxLength = 3
        Me.txtPJsteuertyp.Name = "txtPJsteuertyp"
        Me.txtPJsteuertyp.Size = New System.Drawing.Size(60, 20)
        Me.txtPJsteuertyp.TabIndex = 23
        Me.txtPJsteuertyp.ValueMember = "Ausgabe"
        '
        'lblPJsteuertyp
        '
        Appearance370.TextVAlignAsString = "Middle"
        Me.lblPJsteuertyp.Appearance = Appearance370
        Me.lblPJsteuertyp.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJsteuertyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJsteuertyp.Location = New System.Drawing.Point(395, 390)
        Me.lblPJsteuertyp.Name = "lblPJsteuertyp"
        Me.lblPJsteuertyp.Size = New System.Drawing.Size(182, 20)
        Me.lblPJsteuertyp.TabIndex = 218
        Me.lblPJsteuertyp.Text = "Einzelrechnungen oder TR/SR"
        '
        'lblRGnetto
        '
        Appearance371.TextVAlignAsString = "Middle"
        Me.lblRGnetto.Appearance = Appearance371
        Me.lblRGnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblRGnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRGnetto.Location = New System.Drawing.Point(411, 74)
        Me.lblRGnetto.Name = "lblRGnetto"
        Me.lblRGnetto.Size = New System.Drawing.Size(80, 20)
        Me.lblRGnetto.TabIndex = 216
        '
        'UltraLabel96
        '
        Appearance372.TextHAlignAsString = "Left"
        Appearance372.TextVAlignAsString = "Middle"
        Me.UltraLabel96.Appearance = Appearance372
        Me.UltraLabel96.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel96.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel96.Location = New System.Drawing.Point(395, 309)
        Me.UltraLabel96.Name = "UltraLabel96"
        Me.UltraLabel96.Size = New System.Drawing.Size(57, 20)
        Me.UltraLabel96.TabIndex = 215
        Me.UltraLabel96.Text = "oder"
        '
        'txtPJuserPF2
        '
        Me.txtPJuserPF2.AutoSize = False
        EditorButton13.AccessibleName = ""
        EditorButton13.Key = "P1"
        EditorButton13.Text = ".."
        EditorButton13.Width = 14
        Me.txtPJuserPF2.ButtonsRight.Add(EditorButton13)
        Me.txtPJuserPF2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJuserPF2.Location = New System.Drawing.Point(460, 309)
        Me.txtPJuserPF2.MaxLength = 25
        Me.txtPJuserPF2.Name = "txtPJuserPF2"
        Me.txtPJuserPF2.Size = New System.Drawing.Size(183, 20)
        Me.txtPJuserPF2.TabIndex = 17
        '
        'UltraLabel95
        '
        Appearance373.TextVAlignAsString = "Middle"
        Me.UltraLabel95.Appearance = Appearance373
        Me.UltraLabel95.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel95.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel95.Location = New System.Drawing.Point(9, 309)
        Me.UltraLabel95.Name = "UltraLabel95"
        Me.UltraLabel95.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel95.TabIndex = 212
        Me.UltraLabel95.Text = "Freigabe Dokumente durch"
        '
        'txtPJuserPF1
        '
        Me.txtPJuserPF1.AutoSize = False
        EditorButton14.AccessibleName = ""
        EditorButton14.Key = "P1"
        EditorButton14.Text = ".."
        EditorButton14.Width = 14
        Me.txtPJuserPF1.ButtonsRight.Add(EditorButton14)
        Me.txtPJuserPF1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJuserPF1.Location = New System.Drawing.Point(176, 309)
        Me.txtPJuserPF1.MaxLength = 25
        Me.txtPJuserPF1.Name = "txtPJuserPF1"
        Me.txtPJuserPF1.Size = New System.Drawing.Size(183, 20)
        Me.txtPJuserPF1.TabIndex = 16
        '
        'txtPJrekreis
        '
        Me.txtPJrekreis.AutoSize = False
        Me.txtPJrekreis.DisplayMember = "CodeText2"
        Me.txtPJrekreis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJrekreis.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJrekreis.LimitToList = True
        Me.txtPJrekreis.Location = New System.Drawing.Point(176, 365)
        Me.txtPJrekreis.MaxLength = 3
        Me.txtPJrekreis.Name = "txtPJrekreis"
        Me.txtPJrekreis.Size = New System.Drawing.Size(60, 20)
        Me.txtPJrekreis.TabIndex = 19
        Me.txtPJrekreis.ValueMember = "Code"
        '
        'UltraLabel60
        '
        Appearance374.TextVAlignAsString = "Middle"
        Me.UltraLabel60.Appearance = Appearance374
        Me.UltraLabel60.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel60.Location = New System.Drawing.Point(9, 365)
        Me.UltraLabel60.Name = "UltraLabel60"
        Me.UltraLabel60.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel60.TabIndex = 209
        Me.UltraLabel60.Text = "Rechnungsnr.-Kreis"
        '
        'txtPJletztrenr
        '
        Me.txtPJletztrenr.AutoSize = False
        Me.txtPJletztrenr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJletztrenr.Location = New System.Drawing.Point(176, 340)
        Me.txtPJletztrenr.MaskInput = "nnnn"
        Me.txtPJletztrenr.Name = "txtPJletztrenr"
        Me.txtPJletztrenr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJletztrenr.Size = New System.Drawing.Size(60, 20)
        Me.txtPJletztrenr.TabIndex = 18
        Me.txtPJletztrenr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblPJletztrenr
        '
        Appearance375.TextVAlignAsString = "Middle"
        Me.lblPJletztrenr.Appearance = Appearance375
        Me.lblPJletztrenr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJletztrenr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJletztrenr.Location = New System.Drawing.Point(9, 340)
        Me.lblPJletztrenr.Name = "lblPJletztrenr"
        Me.lblPJletztrenr.Size = New System.Drawing.Size(160, 20)
        Me.lblPJletztrenr.TabIndex = 208
        Me.lblPJletztrenr.Text = "letzte Belegnummer"
        '
        'lblPJmandant
        '
        Appearance376.TextVAlignAsString = "Middle"
        Me.lblPJmandant.Appearance = Appearance376
        Me.lblPJmandant.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJmandant.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJmandant.Location = New System.Drawing.Point(9, 390)
        Me.lblPJmandant.Name = "lblPJmandant"
        Me.lblPJmandant.Size = New System.Drawing.Size(160, 20)
        Me.lblPJmandant.TabIndex = 205
        Me.lblPJmandant.Text = "Mandant FIBU"
        '
        'txtPJmandant
        '
        Me.txtPJmandant.AutoSize = False
        Me.txtPJmandant.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJmandant.Location = New System.Drawing.Point(176, 390)
        Me.txtPJmandant.MaxLength = 10
        Me.txtPJmandant.Name = "txtPJmandant"
        Me.txtPJmandant.Size = New System.Drawing.Size(60, 20)
        Me.txtPJmandant.TabIndex = 20
        '
        'txtPJmailref
        '
        Me.txtPJmailref.AutoSize = False
        Me.txtPJmailref.DisplayMember = ""
        Me.txtPJmailref.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJmailref.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJmailref.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem35.DataValue = "J"
        ValueListItem35.DisplayText = "Ja"
        ValueListItem36.DataValue = "N"
        ValueListItem36.DisplayText = "Nein"
        Me.txtPJmailref.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem35, ValueListItem36})
        Me.txtPJmailref.LimitToList = True
        Me.txtPJmailref.Location = New System.Drawing.Point(583, 201)
        Me.txtPJmailref.MaxLength = 3
        Me.txtPJmailref.Name = "txtPJmailref"
        Me.txtPJmailref.Size = New System.Drawing.Size(60, 20)
        Me.txtPJmailref.TabIndex = 12
        Me.txtPJmailref.ValueMember = "Ausgabe"
        Me.txtPJmailref.Visible = False
        '
        'UltraLabel75
        '
        Appearance377.TextVAlignAsString = "Middle"
        Me.UltraLabel75.Appearance = Appearance377
        Me.UltraLabel75.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel75.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel75.Location = New System.Drawing.Point(395, 201)
        Me.UltraLabel75.Name = "UltraLabel75"
        Me.UltraLabel75.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel75.TabIndex = 203
        Me.UltraLabel75.Text = "Nachricht bei RE-Freigabe"
        Me.UltraLabel75.Visible = False
        '
        'UltraLabel79
        '
        Appearance378.TextVAlignAsString = "Middle"
        Me.UltraLabel79.Appearance = Appearance378
        Me.UltraLabel79.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel79.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel79.Location = New System.Drawing.Point(244, 124)
        Me.UltraLabel79.Name = "UltraLabel79"
        Me.UltraLabel79.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel79.TabIndex = 195
        Me.UltraLabel79.Text = "%"
        '
        'UltraLabel74
        '
        Appearance379.TextVAlignAsString = "Middle"
        Me.UltraLabel74.Appearance = Appearance379
        Me.UltraLabel74.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel74.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel74.Location = New System.Drawing.Point(9, 201)
        Me.UltraLabel74.Name = "UltraLabel74"
        Me.UltraLabel74.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel74.TabIndex = 202
        Me.UltraLabel74.Text = "Sachbearbeiter/-in"
        '
        'lblPJmwstProz
        '
        Appearance380.TextVAlignAsString = "Middle"
        Me.lblPJmwstProz.Appearance = Appearance380
        Me.lblPJmwstProz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJmwstProz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJmwstProz.Location = New System.Drawing.Point(9, 124)
        Me.lblPJmwstProz.Name = "lblPJmwstProz"
        Me.lblPJmwstProz.Size = New System.Drawing.Size(160, 20)
        Me.lblPJmwstProz.TabIndex = 194
        Me.lblPJmwstProz.Text = "Mehrwertsteuer"
        '
        'txtPJsachb
        '
        Me.txtPJsachb.AutoSize = False
        EditorButton15.AccessibleName = ""
        EditorButton15.Key = "P1"
        EditorButton15.Text = ".."
        EditorButton15.Width = 14
        Me.txtPJsachb.ButtonsRight.Add(EditorButton15)
        Me.txtPJsachb.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJsachb.Location = New System.Drawing.Point(176, 201)
        Me.txtPJsachb.MaxLength = 25
        Me.txtPJsachb.Name = "txtPJsachb"
        Me.txtPJsachb.Size = New System.Drawing.Size(183, 20)
        Me.txtPJsachb.TabIndex = 9
        '
        'txtPJuserfibu2
        '
        Me.txtPJuserfibu2.AutoSize = False
        EditorButton16.Key = "F2"
        EditorButton16.Text = ".."
        EditorButton16.Width = 14
        Me.txtPJuserfibu2.ButtonsRight.Add(EditorButton16)
        Me.txtPJuserfibu2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJuserfibu2.Location = New System.Drawing.Point(460, 249)
        Me.txtPJuserfibu2.MaxLength = 25
        Me.txtPJuserfibu2.Name = "txtPJuserfibu2"
        Me.txtPJuserfibu2.Size = New System.Drawing.Size(183, 20)
        Me.txtPJuserfibu2.TabIndex = 14
        '
        'txtPJmwstproz
        '
        Me.txtPJmwstproz.AutoSize = False
        Me.txtPJmwstproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJmwstproz.Location = New System.Drawing.Point(176, 124)
        Me.txtPJmwstproz.MaskInput = "nn.nnnn"
        Me.txtPJmwstproz.Name = "txtPJmwstproz"
        Me.txtPJmwstproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJmwstproz.Size = New System.Drawing.Size(60, 20)
        Me.txtPJmwstproz.TabIndex = 6
        Me.txtPJmwstproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtPJuserZF2
        '
        Me.txtPJuserZF2.AutoSize = False
        EditorButton17.Key = "P2"
        EditorButton17.Text = ".."
        EditorButton17.Width = 14
        Me.txtPJuserZF2.ButtonsRight.Add(EditorButton17)
        Me.txtPJuserZF2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJuserZF2.Location = New System.Drawing.Point(176, 249)
        Me.txtPJuserZF2.MaxLength = 25
        Me.txtPJuserZF2.Name = "txtPJuserZF2"
        Me.txtPJuserZF2.Size = New System.Drawing.Size(183, 20)
        Me.txtPJuserZF2.TabIndex = 11
        '
        'UltraLabel78
        '
        Appearance381.TextVAlignAsString = "Middle"
        Me.UltraLabel78.Appearance = Appearance381
        Me.UltraLabel78.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel78.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel78.Location = New System.Drawing.Point(9, 279)
        Me.UltraLabel78.Name = "UltraLabel78"
        Me.UltraLabel78.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel78.TabIndex = 192
        Me.UltraLabel78.Text = "Mängelverwaltung durch"
        '
        'UltraLabel64
        '
        Appearance382.TextHAlignAsString = "Left"
        Appearance382.TextVAlignAsString = "Middle"
        Me.UltraLabel64.Appearance = Appearance382
        Me.UltraLabel64.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel64.Location = New System.Drawing.Point(395, 249)
        Me.UltraLabel64.Name = "UltraLabel64"
        Me.UltraLabel64.Size = New System.Drawing.Size(57, 20)
        Me.UltraLabel64.TabIndex = 201
        Me.UltraLabel64.Text = "Freigabe"
        '
        'txtPJuserMNG
        '
        Me.txtPJuserMNG.AutoSize = False
        EditorButton18.AccessibleName = ""
        EditorButton18.Key = "P1"
        EditorButton18.Text = ".."
        EditorButton18.Width = 14
        Me.txtPJuserMNG.ButtonsRight.Add(EditorButton18)
        Me.txtPJuserMNG.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJuserMNG.Location = New System.Drawing.Point(176, 279)
        Me.txtPJuserMNG.MaxLength = 25
        Me.txtPJuserMNG.Name = "txtPJuserMNG"
        Me.txtPJuserMNG.Size = New System.Drawing.Size(183, 20)
        Me.txtPJuserMNG.TabIndex = 15
        '
        'UltraLabel40
        '
        Appearance383.TextHAlignAsString = "Left"
        Appearance383.TextVAlignAsString = "Middle"
        Me.UltraLabel40.Appearance = Appearance383
        Me.UltraLabel40.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel40.Location = New System.Drawing.Point(395, 225)
        Me.UltraLabel40.Name = "UltraLabel40"
        Me.UltraLabel40.Size = New System.Drawing.Size(57, 20)
        Me.UltraLabel40.TabIndex = 200
        Me.UltraLabel40.Text = "Freigabe"
        '
        'UltraLabel77
        '
        Appearance384.TextVAlignAsString = "Middle"
        Me.UltraLabel77.Appearance = Appearance384
        Me.UltraLabel77.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel77.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel77.Location = New System.Drawing.Point(299, 74)
        Me.UltraLabel77.Name = "UltraLabel77"
        Me.UltraLabel77.Size = New System.Drawing.Size(115, 20)
        Me.UltraLabel77.TabIndex = 172
        Me.UltraLabel77.Text = "Pauschale oder % "
        '
        'UltraLabel37
        '
        Appearance385.TextHAlignAsString = "Right"
        Appearance385.TextVAlignAsString = "Middle"
        Me.UltraLabel37.Appearance = Appearance385
        Me.UltraLabel37.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel37.Location = New System.Drawing.Point(109, 249)
        Me.UltraLabel37.Name = "UltraLabel37"
        Me.UltraLabel37.Size = New System.Drawing.Size(57, 20)
        Me.UltraLabel37.TabIndex = 199
        Me.UltraLabel37.Text = "Prüfen"
        '
        'txtPJkvkreg
        '
        Me.txtPJkvkreg.AutoSize = False
        Me.txtPJkvkreg.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJkvkreg.Location = New System.Drawing.Point(176, 74)
        Me.txtPJkvkreg.MaskInput = "nnn,nnn.nn"
        Me.txtPJkvkreg.Name = "txtPJkvkreg"
        Me.txtPJkvkreg.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJkvkreg.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJkvkreg.Size = New System.Drawing.Size(95, 20)
        Me.txtPJkvkreg.TabIndex = 4
        Me.txtPJkvkreg.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtPJuserZF
        '
        Me.txtPJuserZF.AutoSize = False
        EditorButton19.AccessibleName = ""
        EditorButton19.Key = "P1"
        EditorButton19.Text = ".."
        EditorButton19.Width = 14
        Me.txtPJuserZF.ButtonsRight.Add(EditorButton19)
        Me.txtPJuserZF.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJuserZF.Location = New System.Drawing.Point(176, 225)
        Me.txtPJuserZF.MaxLength = 25
        Me.txtPJuserZF.Name = "txtPJuserZF"
        Me.txtPJuserZF.Size = New System.Drawing.Size(183, 20)
        Me.txtPJuserZF.TabIndex = 10
        '
        'UltraLabel76
        '
        Appearance386.TextVAlignAsString = "Middle"
        Me.UltraLabel76.Appearance = Appearance386
        Me.UltraLabel76.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel76.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel76.Location = New System.Drawing.Point(9, 74)
        Me.UltraLabel76.Name = "UltraLabel76"
        Me.UltraLabel76.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel76.TabIndex = 171
        Me.UltraLabel76.Text = "Rechtsgebühr Kaufvertrag"
        '
        'UltraLabel59
        '
        Appearance387.TextVAlignAsString = "Middle"
        Me.UltraLabel59.Appearance = Appearance387
        Me.UltraLabel59.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel59.Location = New System.Drawing.Point(9, 225)
        Me.UltraLabel59.Name = "UltraLabel59"
        Me.UltraLabel59.Size = New System.Drawing.Size(111, 20)
        Me.UltraLabel59.TabIndex = 197
        Me.UltraLabel59.Text = "ER Baukosten"
        '
        'txtPJland2
        '
        Me.txtPJland2.AutoSize = False
        Me.txtPJland2.DisplayMember = "CodeText"
        Me.txtPJland2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJland2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJland2.LimitToList = True
        Me.txtPJland2.Location = New System.Drawing.Point(176, 44)
        Me.txtPJland2.MaxDropDownItems = 20
        Me.txtPJland2.MaxLength = 3
        Me.txtPJland2.Name = "txtPJland2"
        Me.txtPJland2.Size = New System.Drawing.Size(183, 20)
        Me.txtPJland2.TabIndex = 2
        Me.txtPJland2.ValueMember = "Code"
        '
        'txtPJuserfibu
        '
        Me.txtPJuserfibu.AutoSize = False
        EditorButton20.Key = "F1"
        EditorButton20.Text = ".."
        EditorButton20.Width = 14
        Me.txtPJuserfibu.ButtonsRight.Add(EditorButton20)
        Me.txtPJuserfibu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJuserfibu.Location = New System.Drawing.Point(460, 225)
        Me.txtPJuserfibu.MaxLength = 25
        Me.txtPJuserfibu.Name = "txtPJuserfibu"
        Me.txtPJuserfibu.Size = New System.Drawing.Size(183, 20)
        Me.txtPJuserfibu.TabIndex = 13
        '
        'UltraLabel73
        '
        Appearance388.TextVAlignAsString = "Middle"
        Me.UltraLabel73.Appearance = Appearance388
        Me.UltraLabel73.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel73.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel73.Location = New System.Drawing.Point(273, 16)
        Me.UltraLabel73.Name = "UltraLabel73"
        Me.UltraLabel73.Size = New System.Drawing.Size(20, 20)
        Me.UltraLabel73.TabIndex = 1
        Me.UltraLabel73.Text = "/"
        '
        'UltraLabel39
        '
        Appearance389.TextVAlignAsString = "Middle"
        Me.UltraLabel39.Appearance = Appearance389
        Me.UltraLabel39.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel39.Location = New System.Drawing.Point(9, 249)
        Me.UltraLabel39.Name = "UltraLabel39"
        Me.UltraLabel39.Size = New System.Drawing.Size(97, 20)
        Me.UltraLabel39.TabIndex = 196
        Me.UltraLabel39.Text = "ER Sonstige"
        '
        'LblFIRland
        '
        Appearance390.TextVAlignAsString = "Middle"
        Me.LblFIRland.Appearance = Appearance390
        Me.LblFIRland.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblFIRland.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFIRland.Location = New System.Drawing.Point(9, 44)
        Me.LblFIRland.Name = "LblFIRland"
        Me.LblFIRland.Size = New System.Drawing.Size(160, 20)
        Me.LblFIRland.TabIndex = 149
        Me.LblFIRland.Text = "Verkaufssteuerung"
    End Sub

End Class
