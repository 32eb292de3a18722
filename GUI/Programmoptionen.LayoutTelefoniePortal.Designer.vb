Partial Class Programmoptionen
    Inherits Programmoptionen_Basis

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15b As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15c As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance15e As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15i As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance15j As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15k As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15l As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15m As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15n As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15o As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15p As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15q As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15r As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15s As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15t As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15u As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15v As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance15w As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15x As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15y As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SY2x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY2x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem7.DataValue = "J"
        ValueListItem7.DisplayText = "Ja"
        ValueListItem8.DataValue = "N"
        ValueListItem8.DisplayText = "Nein"
        Me.SY2x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8})
        Me.SY2x6.LimitToList = True
        Me.SY2x6.Location = New System.Drawing.Point(350, 73)
        Me.SY2x6.MaxLength = 3
        Me.SY2x6.Name = "SY2x6"
        Me.SY2x6.Size = New System.Drawing.Size(66, 20)
        Me.SY2x6.TabIndex = 55
        Me.SY2x6.ValueMember = "Ausgabe"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel132.Appearance = Appearance9
        Me.UltraLabel132.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel132.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel132.Location = New System.Drawing.Point(9, 73)
        Me.UltraLabel132.Name = "UltraLabel132"
        Me.UltraLabel132.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel132.TabIndex = 56
        Me.UltraLabel132.Text = "Synchronisation ALLE Adressen erlauben ? "
        Me.OL1x2.AutoSize = False
        Me.OL1x2.DisplayMember = ""
        Me.OL1x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.OL1x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.OL1x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem9.DataValue = "J"
        ValueListItem9.DisplayText = "Ja"
        ValueListItem10.DataValue = "N"
        ValueListItem10.DisplayText = "Nein"
        Me.OL1x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10})
        Me.OL1x2.LimitToList = True
        Me.OL1x2.Location = New System.Drawing.Point(350, 49)
        Me.OL1x2.MaxLength = 3
        Me.OL1x2.Name = "OL1x2"
        Me.OL1x2.Size = New System.Drawing.Size(66, 20)
        Me.OL1x2.TabIndex = 3
        Me.OL1x2.ValueMember = "Ausgabe"
        Appearance189.ForeColor = System.Drawing.Color.MediumBlue
        Appearance189.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance189
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 49)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel5.TabIndex = 54
        Me.UltraLabel5.Text = "Telefonnummern in Termine übernehmen?"
        Me.OL1x3.AutoSize = False
        Me.OL1x3.DisplayMember = ""
        Me.OL1x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.OL1x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.OL1x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem11.DataValue = "J"
        ValueListItem11.DisplayText = "Ja"
        ValueListItem12.DataValue = "N"
        ValueListItem12.DisplayText = "Nein"
        Me.OL1x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem11, ValueListItem12})
        Me.OL1x3.LimitToList = True
        Me.OL1x3.Location = New System.Drawing.Point(350, 25)
        Me.OL1x3.MaxLength = 3
        Me.OL1x3.Name = "OL1x3"
        Me.OL1x3.Size = New System.Drawing.Size(66, 20)
        Me.OL1x3.TabIndex = 2
        Me.OL1x3.ValueMember = "Ausgabe"
        Appearance15.ForeColor = System.Drawing.Color.MediumBlue
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance15
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel4.TabIndex = 52
        Me.UltraLabel4.Text = "Wiedervorlagen zusätzlich in Pelvetor verwalten?"
        Appearance15b.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox7.Appearance = Appearance15b
        Me.UltraGroupBox7.Controls.Add(Me.OL1x1)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance15c.FontData.BoldAsString = "True"
        Appearance15c.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox7.HeaderAppearance = Appearance15c
        Me.UltraGroupBox7.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(665, 60)
        Me.UltraGroupBox7.TabIndex = 76
        Me.UltraGroupBox7.Text = "Outlook AddIn"
        Me.UltraGroupBox7.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.OL1x1.AutoSize = False
        Me.OL1x1.DisplayMember = ""
        Me.OL1x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.OL1x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.OL1x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem13.DataValue = "J"
        ValueListItem13.DisplayText = "Ja"
        ValueListItem14.DataValue = "N"
        ValueListItem14.DisplayText = "Nein"
        Me.OL1x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem13, ValueListItem14})
        Me.OL1x1.LimitToList = True
        Me.OL1x1.Location = New System.Drawing.Point(350, 25)
        Me.OL1x1.MaxLength = 3
        Me.OL1x1.Name = "OL1x1"
        Me.OL1x1.Size = New System.Drawing.Size(66, 20)
        Me.OL1x1.TabIndex = 1
        Me.OL1x1.ValueMember = "Ausgabe"
        Appearance16.ForeColor = System.Drawing.Color.MediumBlue
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance16
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel3.TabIndex = 50
        Me.UltraLabel3.Text = "E-Mails nach Ablage löschen ? (Default)"
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox10)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox9)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(713, 428)
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox10.Appearance = Appearance17
        Me.UltraGroupBox10.Controls.Add(Me.TAPx3)
        Me.UltraGroupBox10.Controls.Add(Me.TAPz2)
        Me.UltraGroupBox10.Controls.Add(Me.UltraLabel55)
        Me.UltraGroupBox10.Controls.Add(Me.TAPz1)
        Me.UltraGroupBox10.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox10.Controls.Add(Me.TAPx4)
        Me.UltraGroupBox10.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox10.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox10.HeaderAppearance = Appearance18
        Me.UltraGroupBox10.Location = New System.Drawing.Point(20, 125)
        Me.UltraGroupBox10.Name = "UltraGroupBox10"
        Me.UltraGroupBox10.Size = New System.Drawing.Size(665, 134)
        Me.UltraGroupBox10.TabIndex = 78
        Me.UltraGroupBox10.Text = "Eingehend"
        Me.UltraGroupBox10.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.TAPx3.AutoSize = False
        Me.TAPx3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TAPx3.Location = New System.Drawing.Point(350, 51)
        Me.TAPx3.MaxLength = 50
        Me.TAPx3.Name = "TAPx3"
        Me.TAPx3.Size = New System.Drawing.Size(87, 20)
        Me.TAPx3.TabIndex = 63
        Me.TAPz2.AutoSize = False
        Me.TAPz2.DisplayMember = ""
        Me.TAPz2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TAPz2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem15.DataValue = "0"
        ValueListItem15.DisplayText = "CallerId"
        ValueListItem16.DataValue = "1"
        ValueListItem16.DisplayText = "RedirectId"
        Me.TAPz2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem15, ValueListItem16})
        Me.TAPz2.LimitToList = True
        Me.TAPz2.Location = New System.Drawing.Point(350, 25)
        Me.TAPz2.MaxLength = 3
        Me.TAPz2.Name = "TAPz2"
        Me.TAPz2.Size = New System.Drawing.Size(87, 20)
        Me.TAPz2.TabIndex = 3
        Me.TAPz2.ValueMember = "Ausgabe"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel55.Appearance = Appearance10
        Me.UltraLabel55.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel55.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel55.Name = "UltraLabel55"
        Me.UltraLabel55.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel55.TabIndex = 62
        Me.UltraLabel55.Text = "TAPI-Referenz für Anrufer-Id"
        Me.TAPz1.AutoSize = False
        Me.TAPz1.DisplayMember = ""
        Me.TAPz1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TAPz1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem17.DataValue = "0"
        ValueListItem17.DisplayText = "0"
        ValueListItem18.DataValue = "1"
        ValueListItem18.DisplayText = "1"
        ValueListItem19.DataValue = "2"
        ValueListItem19.DisplayText = "2"
        ValueListItem20.DataValue = "3"
        ValueListItem20.DisplayText = "3"
        ValueListItem21.DataValue = "4"
        ValueListItem21.DisplayText = "4"
        Me.TAPz1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21})
        Me.TAPz1.LimitToList = True
        Me.TAPz1.Location = New System.Drawing.Point(350, 101)
        Me.TAPz1.MaxLength = 3
        Me.TAPz1.Name = "TAPz1"
        Me.TAPz1.Size = New System.Drawing.Size(87, 20)
        Me.TAPz1.TabIndex = 6
        Me.TAPz1.ValueMember = ""
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance11
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(9, 101)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel14.TabIndex = 60
        Me.UltraLabel14.Text = "Anzahl Stellen für Durchwahl am Ende entfernen"
        Me.TAPx4.AutoSize = False
        Me.TAPx4.DisplayMember = ""
        Me.TAPx4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TAPx4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem22.DataValue = "J"
        ValueListItem22.DisplayText = "Ja"
        ValueListItem23.DataValue = "N"
        ValueListItem23.DisplayText = "Nein"
        Me.TAPx4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem22, ValueListItem23})
        Me.TAPx4.LimitToList = True
        Me.TAPx4.Location = New System.Drawing.Point(350, 77)
        Me.TAPx4.MaxLength = 3
        Me.TAPx4.Name = "TAPx4"
        Me.TAPx4.Size = New System.Drawing.Size(87, 20)
        Me.TAPx4.TabIndex = 5
        Me.TAPx4.ValueMember = "Ausgabe"
        Appearance15e.ForeColor = System.Drawing.Color.MediumBlue
        Appearance15e.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance15e
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel13.TabIndex = 58
        Me.UltraLabel13.Text = "Nachricht bei nicht erkannten Anrufen anzeigen ?"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance12
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel12.TabIndex = 56
        Me.UltraLabel12.Text = "Führende Stellen bei eingehenden Anrufen entfernen ?"
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox9.Appearance = Appearance13
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox9.Controls.Add(Me.TAPx2)
        Me.UltraGroupBox9.Controls.Add(Me.TAPx1)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox9.HeaderAppearance = Appearance14
        Me.UltraGroupBox9.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(665, 86)
        Me.UltraGroupBox9.TabIndex = 77
        Me.UltraGroupBox9.Text = "Ausgehend"
        Me.UltraGroupBox9.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Appearance15i.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance15i
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel11.TabIndex = 54
        Me.UltraLabel11.Text = "Ziffern für Amtsholung"
        Me.TAPx2.AutoSize = False
        Me.TAPx2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TAPx2.Location = New System.Drawing.Point(350, 51)
        Me.TAPx2.MaxLength = 50
        Me.TAPx2.Name = "TAPx2"
        Me.TAPx2.Size = New System.Drawing.Size(87, 20)
        Me.TAPx2.TabIndex = 2
        Me.TAPx1.AutoSize = False
        Me.TAPx1.DisplayMember = ""
        Me.TAPx1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TAPx1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem24.DataValue = "J"
        ValueListItem24.DisplayText = "Ja"
        ValueListItem25.DataValue = "N"
        ValueListItem25.DisplayText = "Nein"
        Me.TAPx1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem24, ValueListItem25})
        Me.TAPx1.LimitToList = True
        Me.TAPx1.Location = New System.Drawing.Point(350, 25)
        Me.TAPx1.MaxLength = 3
        Me.TAPx1.Name = "TAPx1"
        Me.TAPx1.Size = New System.Drawing.Size(87, 20)
        Me.TAPx1.TabIndex = 1
        Me.TAPx1.ValueMember = "Ausgabe"
        Appearance15j.ForeColor = System.Drawing.Color.MediumBlue
        Appearance15j.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance15j
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel10.TabIndex = 52
        Me.UltraLabel10.Text = "Telefonintegration aktivieren ?"
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox12)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 428)
        Appearance15k.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox12.Appearance = Appearance15k
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel174)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel101)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel98)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel99)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel100)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel95)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel96)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel97)
        Me.UltraGroupBox12.Controls.Add(Me.WWT5)
        Me.UltraGroupBox12.Controls.Add(Me.WWT4)
        Me.UltraGroupBox12.Controls.Add(Me.WWT3)
        Me.UltraGroupBox12.Controls.Add(Me.WWT2)
        Me.UltraGroupBox12.Controls.Add(Me.WWT1)
        Me.UltraGroupBox12.Controls.Add(Me.WWP5)
        Me.UltraGroupBox12.Controls.Add(Me.WWP4)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel92)
        Me.UltraGroupBox12.Controls.Add(Me.WWP3)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel93)
        Me.UltraGroupBox12.Controls.Add(Me.WWP2)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel94)
        Me.UltraGroupBox12.Controls.Add(Me.WWP1)
        Me.UltraGroupBox12.Controls.Add(Me.WWWx5)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel172)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox12.Controls.Add(Me.WWWx4)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox12.Controls.Add(Me.WWWx3)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox12.Controls.Add(Me.WWWx2)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox12.Controls.Add(Me.WWWx1)
        Me.UltraGroupBox12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance15l.FontData.BoldAsString = "True"
        Appearance15l.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox12.HeaderAppearance = Appearance15l
        Me.UltraGroupBox12.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox12.Name = "UltraGroupBox12"
        Me.UltraGroupBox12.Size = New System.Drawing.Size(665, 405)
        Me.UltraGroupBox12.TabIndex = 77
        Me.UltraGroupBox12.Text = "Schnittstelle Internet-Portal"
        Me.UltraGroupBox12.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Appearance15m.TextVAlignAsString = "Middle"
        Me.UltraLabel174.Appearance = Appearance15m
        Me.UltraLabel174.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel174.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel174.Location = New System.Drawing.Point(9, 144)
        Me.UltraLabel174.Name = "UltraLabel174"
        Me.UltraLabel174.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel174.TabIndex = 103
        Me.UltraLabel174.Text = "Feldbezeichnungen für XML-Tags"
        Appearance15n.TextVAlignAsString = "Middle"
        Me.UltraLabel101.Appearance = Appearance15n
        Me.UltraLabel101.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel101.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel101.Location = New System.Drawing.Point(9, 374)
        Me.UltraLabel101.Name = "UltraLabel101"
        Me.UltraLabel101.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel101.TabIndex = 102
        Me.UltraLabel101.Text = "Einheit Bezeichnung-5"
        Appearance15o.TextVAlignAsString = "Middle"
        Me.UltraLabel98.Appearance = Appearance15o
        Me.UltraLabel98.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel98.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel98.Location = New System.Drawing.Point(9, 351)
        Me.UltraLabel98.Name = "UltraLabel98"
        Me.UltraLabel98.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel98.TabIndex = 101
        Me.UltraLabel98.Text = "Einheit Bezeichnung-4"
        Appearance15p.TextVAlignAsString = "Middle"
        Me.UltraLabel99.Appearance = Appearance15p
        Me.UltraLabel99.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel99.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel99.Location = New System.Drawing.Point(9, 328)
        Me.UltraLabel99.Name = "UltraLabel99"
        Me.UltraLabel99.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel99.TabIndex = 100
        Me.UltraLabel99.Text = "Einheit Bezeichnung-3"
        Appearance15q.TextVAlignAsString = "Middle"
        Me.UltraLabel100.Appearance = Appearance15q
        Me.UltraLabel100.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel100.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel100.Location = New System.Drawing.Point(9, 305)
        Me.UltraLabel100.Name = "UltraLabel100"
        Me.UltraLabel100.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel100.TabIndex = 99
        Me.UltraLabel100.Text = "Einheit Bezeichnung-2"
        Appearance15r.TextVAlignAsString = "Middle"
        Me.UltraLabel95.Appearance = Appearance15r
        Me.UltraLabel95.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel95.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel95.Location = New System.Drawing.Point(9, 282)
        Me.UltraLabel95.Name = "UltraLabel95"
        Me.UltraLabel95.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel95.TabIndex = 98
        Me.UltraLabel95.Text = "Einheit Bezeichnung-1"
        Appearance15s.TextVAlignAsString = "Middle"
        Me.UltraLabel96.Appearance = Appearance15s
        Me.UltraLabel96.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel96.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel96.Location = New System.Drawing.Point(9, 259)
        Me.UltraLabel96.Name = "UltraLabel96"
        Me.UltraLabel96.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel96.TabIndex = 97
        Me.UltraLabel96.Text = "Projekt Bezeichnung-5"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel97.Appearance = Appearance19
        Me.UltraLabel97.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel97.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel97.Location = New System.Drawing.Point(9, 236)
        Me.UltraLabel97.Name = "UltraLabel97"
        Me.UltraLabel97.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel97.TabIndex = 96
        Me.UltraLabel97.Text = "Projekt Bezeichnung-4"
        Me.WWT5.AutoSize = False
        Me.WWT5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWT5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWT5.Location = New System.Drawing.Point(350, 374)
        Me.WWT5.MaxLength = 50
        Me.WWT5.Name = "WWT5"
        Me.WWT5.Size = New System.Drawing.Size(300, 20)
        Me.WWT5.TabIndex = 93
        Me.WWT4.AutoSize = False
        Me.WWT4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWT4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWT4.Location = New System.Drawing.Point(350, 351)
        Me.WWT4.MaxLength = 50
        Me.WWT4.Name = "WWT4"
        Me.WWT4.Size = New System.Drawing.Size(300, 20)
        Me.WWT4.TabIndex = 92
        Me.WWT3.AutoSize = False
        Me.WWT3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWT3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWT3.Location = New System.Drawing.Point(350, 328)
        Me.WWT3.MaxLength = 50
        Me.WWT3.Name = "WWT3"
        Me.WWT3.Size = New System.Drawing.Size(300, 20)
        Me.WWT3.TabIndex = 91
        Me.WWT2.AutoSize = False
        Me.WWT2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWT2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWT2.Location = New System.Drawing.Point(350, 305)
        Me.WWT2.MaxLength = 50
        Me.WWT2.Name = "WWT2"
        Me.WWT2.Size = New System.Drawing.Size(300, 20)
        Me.WWT2.TabIndex = 89
        Me.WWT1.AutoSize = False
        Me.WWT1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWT1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWT1.Location = New System.Drawing.Point(350, 282)
        Me.WWT1.MaxLength = 50
        Me.WWT1.Name = "WWT1"
        Me.WWT1.Size = New System.Drawing.Size(300, 20)
        Me.WWT1.TabIndex = 88
        Me.WWP5.AutoSize = False
        Me.WWP5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWP5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWP5.Location = New System.Drawing.Point(350, 259)
        Me.WWP5.MaxLength = 50
        Me.WWP5.Name = "WWP5"
        Me.WWP5.Size = New System.Drawing.Size(300, 20)
        Me.WWP5.TabIndex = 87
        Me.WWP4.AutoSize = False
        Me.WWP4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWP4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWP4.Location = New System.Drawing.Point(350, 236)
        Me.WWP4.MaxLength = 50
        Me.WWP4.Name = "WWP4"
        Me.WWP4.Size = New System.Drawing.Size(300, 20)
        Me.WWP4.TabIndex = 86
        Appearance15t.TextVAlignAsString = "Middle"
        Me.UltraLabel92.Appearance = Appearance15t
        Me.UltraLabel92.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel92.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel92.Location = New System.Drawing.Point(9, 213)
        Me.UltraLabel92.Name = "UltraLabel92"
        Me.UltraLabel92.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel92.TabIndex = 95
        Me.UltraLabel92.Text = "Projekt Bezeichnung-3"
        Me.WWP3.AutoSize = False
        Me.WWP3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWP3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWP3.Location = New System.Drawing.Point(350, 213)
        Me.WWP3.MaxLength = 50
        Me.WWP3.Name = "WWP3"
        Me.WWP3.Size = New System.Drawing.Size(300, 20)
        Me.WWP3.TabIndex = 85
        Appearance15u.TextVAlignAsString = "Middle"
        Me.UltraLabel93.Appearance = Appearance15u
        Me.UltraLabel93.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel93.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel93.Location = New System.Drawing.Point(9, 190)
        Me.UltraLabel93.Name = "UltraLabel93"
        Me.UltraLabel93.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel93.TabIndex = 94
        Me.UltraLabel93.Text = "Projekt Bezeichnung-2"
        Me.WWP2.AutoSize = False
        Me.WWP2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWP2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWP2.Location = New System.Drawing.Point(350, 190)
        Me.WWP2.MaxLength = 50
        Me.WWP2.Name = "WWP2"
        Me.WWP2.Size = New System.Drawing.Size(300, 20)
        Me.WWP2.TabIndex = 84
        Appearance15v.TextVAlignAsString = "Middle"
        Me.UltraLabel94.Appearance = Appearance15v
        Me.UltraLabel94.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel94.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel94.Location = New System.Drawing.Point(9, 167)
        Me.UltraLabel94.Name = "UltraLabel94"
        Me.UltraLabel94.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel94.TabIndex = 90
        Me.UltraLabel94.Text = "Projekt Bezeichnung-1"
        Me.WWP1.AutoSize = False
        Me.WWP1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWP1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWP1.Location = New System.Drawing.Point(350, 167)
        Me.WWP1.MaxLength = 50
        Me.WWP1.Name = "WWP1"
        Me.WWP1.Size = New System.Drawing.Size(300, 20)
        Me.WWP1.TabIndex = 83
        Me.WWWx5.AutoSize = False
        Me.WWWx5.DisplayMember = ""
        Me.WWWx5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWWx5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.WWWx5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem26.DataValue = "A"
        ValueListItem26.DisplayText = "aktiv"
        ValueListItem27.DataValue = "P"
        ValueListItem27.DisplayText = "passiv"
        Me.WWWx5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem26, ValueListItem27})
        Me.WWWx5.LimitToList = True
        Me.WWWx5.Location = New System.Drawing.Point(350, 117)
        Me.WWWx5.MaxLength = 3
        Me.WWWx5.Name = "WWWx5"
        Me.WWWx5.Size = New System.Drawing.Size(83, 20)
        Me.WWWx5.TabIndex = 4
        Me.WWWx5.ValueMember = "Ausgabe"
        Appearance15w.TextVAlignAsString = "Middle"
        Me.UltraLabel172.Appearance = Appearance15w
        Me.UltraLabel172.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel172.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel172.Location = New System.Drawing.Point(9, 117)
        Me.UltraLabel172.Name = "UltraLabel172"
        Me.UltraLabel172.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel172.TabIndex = 82
        Me.UltraLabel172.Text = "FTP-Modus"
        Appearance15x.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance15x
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 94)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel8.TabIndex = 13
        Me.UltraLabel8.Text = "Zielverzeichnis für Schnittstellendatei"
        Me.WWWx4.AutoSize = False
        Me.WWWx4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWWx4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWWx4.Location = New System.Drawing.Point(350, 94)
        Me.WWWx4.MaxLength = 50
        Me.WWWx4.Name = "WWWx4"
        Me.WWWx4.Size = New System.Drawing.Size(300, 20)
        Me.WWWx4.TabIndex = 3
        Appearance15y.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance15y
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(9, 71)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel9.TabIndex = 11
        Me.UltraLabel9.Text = "Kennwort für FTP-Upload"
        Me.WWWx3.AutoSize = False
        Me.WWWx3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.WWWx3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWWx3.Location = New System.Drawing.Point(350, 71)
        Me.WWWx3.MaxLength = 50
        Me.WWWx3.Name = "WWWx3"
        Me.WWWx3.Size = New System.Drawing.Size(300, 20)
        Me.WWWx3.TabIndex = 2
    End Sub

End Class
