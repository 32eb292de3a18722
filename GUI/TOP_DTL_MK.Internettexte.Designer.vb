Imports GCON.JointCustomControls

Partial Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem46 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem47 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem48 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem49 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem50 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem51 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem52 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem53 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem54 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem55 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem56 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem57 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem58 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem59 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        Me.txtTOPgeschoss.AutoSize = False
        Me.txtTOPgeschoss.ContextMenu = Me.context_Code
        Me.txtTOPgeschoss.DisplayMember = "CodeText"
        Me.txtTOPgeschoss.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtTOPgeschoss.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtTOPgeschoss.LimitToList = True
        Me.txtTOPgeschoss.Location = New System.Drawing.Point(176, 16)
        Me.txtTOPgeschoss.MaxDropDownItems = 20
        Me.txtTOPgeschoss.MaxLength = 3
        Me.txtTOPgeschoss.Name = "txtTOPgeschoss"
        Me.txtTOPgeschoss.Size = New System.Drawing.Size(179, 20)
        Me.txtTOPgeschoss.TabIndex = 0
        Me.txtTOPgeschoss.ValueMember = "Code"
        Me.txtTOPvkbemnetto.AcceptsReturn = True
        Me.txtTOPvkbemnetto.AcceptsTab = True
        Me.txtTOPvkbemnetto.AlwaysInEditMode = True
        Me.txtTOPvkbemnetto.AutoSize = False
        Me.txtTOPvkbemnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtTOPvkbemnetto.Location = New System.Drawing.Point(177, 349)
        Me.txtTOPvkbemnetto.Multiline = True
        Me.txtTOPvkbemnetto.Name = "txtTOPvkbemnetto"
        Me.txtTOPvkbemnetto.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTOPvkbemnetto.ShowOverflowIndicator = True
        Me.txtTOPvkbemnetto.Size = New System.Drawing.Size(500, 59)
        Me.txtTOPvkbemnetto.TabIndex = 15
        Appearance180.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance180
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 349)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 24
        Me.UltraLabel3.Text = "Bemerkungen"
        Me.UltraTabPageControl1.Controls.Add(Me.Dok_top_LST_DTOprojektnr1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        Me.Dok_top_LST_DTOprojektnr1.AllowDrop = True
        Me.Dok_top_LST_DTOprojektnr1.AutoScroll = True
        Me.Dok_top_LST_DTOprojektnr1.BackColor = System.Drawing.Color.White
        Me.Dok_top_LST_DTOprojektnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dok_top_LST_DTOprojektnr1.Location = New System.Drawing.Point(9, 16)
        Me.Dok_top_LST_DTOprojektnr1.Name = "Dok_top_LST_DTOprojektnr1"
        Me.Dok_top_LST_DTOprojektnr1.Size = New System.Drawing.Size(695, 390)
        Me.Dok_top_LST_DTOprojektnr1.TabIndex = 0
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWsort)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWsort)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext5)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWtext5)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext4)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWtext4)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext3)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWtext3)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext2)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWtext2)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext1)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWtext1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(713, 414)
        Me.txtWWsort.AutoSize = False
        Me.txtWWsort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWsort.Location = New System.Drawing.Point(176, 329)
        Me.txtWWsort.MaskInput = "nnnn"
        Me.txtWWsort.Name = "txtWWsort"
        Me.txtWWsort.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWsort.Size = New System.Drawing.Size(40, 20)
        Me.txtWWsort.TabIndex = 56
        Me.txtWWsort.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtWWsort.Visible = False
        Appearance181.TextVAlignAsString = "Middle"
        Me.lblWWsort.Appearance = Appearance181
        Me.lblWWsort.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWsort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWsort.Location = New System.Drawing.Point(9, 329)
        Me.lblWWsort.Name = "lblWWsort"
        Me.lblWWsort.Size = New System.Drawing.Size(160, 20)
        Me.lblWWsort.TabIndex = 57
        Me.lblWWsort.Text = "Reihenfolge"
        Me.lblWWsort.Visible = False
        Me.txtWWtext5.AcceptsReturn = True
        Me.txtWWtext5.AcceptsTab = True
        Me.txtWWtext5.AlwaysInEditMode = True
        Me.txtWWtext5.AutoSize = False
        Me.txtWWtext5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWtext5.Location = New System.Drawing.Point(176, 256)
        Me.txtWWtext5.Multiline = True
        Me.txtWWtext5.Name = "txtWWtext5"
        Me.txtWWtext5.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext5.ShowOverflowIndicator = True
        Me.txtWWtext5.Size = New System.Drawing.Size(500, 50)
        Me.txtWWtext5.TabIndex = 39
        Appearance182.TextVAlignAsString = "Middle"
        Me.lblWWtext5.Appearance = Appearance182
        Me.lblWWtext5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext5.Location = New System.Drawing.Point(9, 256)
        Me.lblWWtext5.Name = "lblWWtext5"
        Me.lblWWtext5.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext5.TabIndex = 44
        Me.lblWWtext5.Text = "Text-5"
        Me.txtWWtext4.AcceptsReturn = True
        Me.txtWWtext4.AcceptsTab = True
        Me.txtWWtext4.AlwaysInEditMode = True
        Me.txtWWtext4.AutoSize = False
        Me.txtWWtext4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWtext4.Location = New System.Drawing.Point(176, 196)
        Me.txtWWtext4.Multiline = True
        Me.txtWWtext4.Name = "txtWWtext4"
        Me.txtWWtext4.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext4.ShowOverflowIndicator = True
        Me.txtWWtext4.Size = New System.Drawing.Size(500, 50)
        Me.txtWWtext4.TabIndex = 38
        Appearance183.TextVAlignAsString = "Middle"
        Me.lblWWtext4.Appearance = Appearance183
        Me.lblWWtext4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext4.Location = New System.Drawing.Point(9, 196)
        Me.lblWWtext4.Name = "lblWWtext4"
        Me.lblWWtext4.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext4.TabIndex = 43
        Me.lblWWtext4.Text = "Text-4"
        Me.txtWWtext3.AcceptsReturn = True
        Me.txtWWtext3.AcceptsTab = True
        Me.txtWWtext3.AlwaysInEditMode = True
        Me.txtWWtext3.AutoSize = False
        Me.txtWWtext3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWtext3.Location = New System.Drawing.Point(176, 136)
        Me.txtWWtext3.Multiline = True
        Me.txtWWtext3.Name = "txtWWtext3"
        Me.txtWWtext3.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext3.ShowOverflowIndicator = True
        Me.txtWWtext3.Size = New System.Drawing.Size(500, 50)
        Me.txtWWtext3.TabIndex = 37
        Appearance184.TextVAlignAsString = "Middle"
        Me.lblWWtext3.Appearance = Appearance184
        Me.lblWWtext3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext3.Location = New System.Drawing.Point(9, 136)
        Me.lblWWtext3.Name = "lblWWtext3"
        Me.lblWWtext3.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext3.TabIndex = 42
        Me.lblWWtext3.Text = "Text-3"
        Me.txtWWtext2.AcceptsReturn = True
        Me.txtWWtext2.AcceptsTab = True
        Me.txtWWtext2.AlwaysInEditMode = True
        Me.txtWWtext2.AutoSize = False
        Me.txtWWtext2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWtext2.Location = New System.Drawing.Point(176, 76)
        Me.txtWWtext2.Multiline = True
        Me.txtWWtext2.Name = "txtWWtext2"
        Me.txtWWtext2.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext2.ShowOverflowIndicator = True
        Me.txtWWtext2.Size = New System.Drawing.Size(500, 50)
        Me.txtWWtext2.TabIndex = 36
        Appearance185.TextVAlignAsString = "Middle"
        Me.lblWWtext2.Appearance = Appearance185
        Me.lblWWtext2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext2.Location = New System.Drawing.Point(9, 76)
        Me.lblWWtext2.Name = "lblWWtext2"
        Me.lblWWtext2.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext2.TabIndex = 41
        Me.lblWWtext2.Text = "Text-2"
        Me.txtWWtext1.AcceptsReturn = True
        Me.txtWWtext1.AcceptsTab = True
        Me.txtWWtext1.AlwaysInEditMode = True
        Me.txtWWtext1.AutoSize = False
        Me.txtWWtext1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWtext1.Location = New System.Drawing.Point(176, 16)
        Me.txtWWtext1.Multiline = True
        Me.txtWWtext1.Name = "txtWWtext1"
        Me.txtWWtext1.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext1.ShowOverflowIndicator = True
        Me.txtWWtext1.Size = New System.Drawing.Size(500, 50)
        Me.txtWWtext1.TabIndex = 35
        Appearance186.TextVAlignAsString = "Middle"
        Me.lblWWtext1.Appearance = Appearance186
        Me.lblWWtext1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext1.Location = New System.Drawing.Point(9, 16)
        Me.lblWWtext1.Name = "lblWWtext1"
        Me.lblWWtext1.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext1.TabIndex = 40
        Me.lblWWtext1.Text = "Text-1"
        Me.UltraTabPageControl5.Controls.Add(Me.lblWWhaus)
        Me.UltraTabPageControl5.Controls.Add(Me.txtWWhaus)
        Me.UltraTabPageControl5.Controls.Add(Me.boxIndiv2)
        Me.UltraTabPageControl5.Controls.Add(Me.txtWWtext4a)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl5.Controls.Add(Me.cmdBoxIndiv2)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl5.Controls.Add(Me.dspTOPbalkon)
        Me.UltraTabPageControl5.Controls.Add(Me.lblPJwcd)
        Me.UltraTabPageControl5.Controls.Add(Me.txtWWvktop)
        Me.UltraTabPageControl5.Controls.Add(Me.txtWWsorta)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl5.Controls.Add(Me.dspTOPeinheitenart)
        Me.UltraTabPageControl5.Controls.Add(Me.dspTOPgeschoss)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl5.Controls.Add(Me.dspTOPzimmer)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl5.Controls.Add(Me.dspTOPloggia)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl5.Controls.Add(Me.dspTOPgarten)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl5.Controls.Add(Me.dspTOPkeller)
        Me.UltraTabPageControl5.Controls.Add(Me.dspTOPwohnfläche)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl5.Controls.Add(Me.dspTOPterasse)
        Me.UltraTabPageControl5.Controls.Add(Me.lblWWvktop)
        Me.UltraTabPageControl5.Controls.Add(Me.txtWWtext1a)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel108)
        Me.UltraTabPageControl5.Controls.Add(Me.TabControl2)
        Me.UltraTabPageControl5.Controls.Add(Me.txtWWvktopz)
        Me.UltraTabPageControl5.Controls.Add(Me.dspTOPvkISTbrutto)
        Me.UltraTabPageControl5.Controls.Add(Me.boxIndiv)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(713, 414)
        Appearance187.TextVAlignAsString = "Middle"
        Me.lblWWhaus.Appearance = Appearance187
        Me.lblWWhaus.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWhaus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWhaus.Location = New System.Drawing.Point(593, 16)
        Me.lblWWhaus.Name = "lblWWhaus"
        Me.lblWWhaus.Size = New System.Drawing.Size(46, 20)
        Me.lblWWhaus.TabIndex = 332
        Me.lblWWhaus.Text = "Haus"
        Me.txtWWhaus.AutoSize = False
        Me.txtWWhaus.DisplayMember = ""
        Me.txtWWhaus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWhaus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtWWhaus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem40.DataValue = "0"
        ValueListItem40.DisplayText = " "
        ValueListItem41.DataValue = "A"
        ValueListItem41.DisplayText = "A"
        ValueListItem42.DataValue = "B"
        ValueListItem42.DisplayText = "B"
        ValueListItem43.DataValue = "C"
        ValueListItem43.DisplayText = "C"
        ValueListItem44.DataValue = "D"
        ValueListItem44.DisplayText = "D"
        ValueListItem45.DataValue = "E"
        ValueListItem45.DisplayText = "E"
        ValueListItem46.DataValue = "F"
        ValueListItem46.DisplayText = "F"
        ValueListItem47.DataValue = "G"
        ValueListItem47.DisplayText = "G"
        ValueListItem48.DataValue = "H"
        ValueListItem48.DisplayText = "H"
        ValueListItem49.DataValue = "1"
        ValueListItem49.DisplayText = "1"
        ValueListItem50.DataValue = "2"
        ValueListItem50.DisplayText = "2"
        ValueListItem51.DataValue = "3"
        ValueListItem51.DisplayText = "3"
        ValueListItem52.DataValue = "4"
        ValueListItem52.DisplayText = "4"
        ValueListItem53.DataValue = "5"
        ValueListItem53.DisplayText = "5"
        ValueListItem54.DataValue = "N"
        ValueListItem54.DisplayText = "N"
        ValueListItem55.DataValue = "O"
        ValueListItem55.DisplayText = "O"
        ValueListItem56.DataValue = "S"
        ValueListItem56.DisplayText = "S"
        ValueListItem57.DataValue = "W"
        ValueListItem57.DisplayText = "W"
        Me.txtWWhaus.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem40, ValueListItem41, ValueListItem42, ValueListItem43, ValueListItem44, ValueListItem45, ValueListItem46, ValueListItem47, ValueListItem48, ValueListItem49, ValueListItem50, ValueListItem51, ValueListItem52, ValueListItem53, ValueListItem54, ValueListItem55, ValueListItem56, ValueListItem57})
        Me.txtWWhaus.LimitToList = True
        Me.txtWWhaus.Location = New System.Drawing.Point(641, 16)
        Me.txtWWhaus.MaxDropDownItems = 10
        Me.txtWWhaus.MaxLength = 3
        Me.txtWWhaus.Name = "txtWWhaus"
        Me.txtWWhaus.Size = New System.Drawing.Size(50, 20)
        Me.txtWWhaus.TabIndex = 331
        Me.txtWWhaus.TabStop = False
        Me.txtWWhaus.ValueMember = "Ausgabe"
        Appearance188.BackColor = System.Drawing.Color.Transparent
        Me.boxIndiv2.Appearance = Appearance188
        Me.boxIndiv2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.boxIndiv2.Controls.Add(Me.txtWWgeob)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel110)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel109)
        Me.boxIndiv2.Controls.Add(Me.txtWWgeol)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel26)
        Me.boxIndiv2.Controls.Add(Me.txtWWbes)
        Me.boxIndiv2.Controls.Add(Me.txtWWlink2)
        Me.boxIndiv2.Controls.Add(Me.txtWWlink1)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel4)
        Me.boxIndiv2.Controls.Add(Me.txtWWtext3a)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel21)
        Me.boxIndiv2.Controls.Add(Me.cmdWWtext2a)
        Me.boxIndiv2.Controls.Add(Me.txtWWtext2a)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel20)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel25)
        Me.boxIndiv2.Controls.Add(Me.chkWWindivPicture)
        Me.boxIndiv2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.boxIndiv2.Location = New System.Drawing.Point(9, 43)
        Me.boxIndiv2.Name = "boxIndiv2"
        Me.boxIndiv2.Size = New System.Drawing.Size(687, 225)
        Me.boxIndiv2.TabIndex = 327
        Me.boxIndiv2.Visible = False
        Me.txtWWgeob.AutoSize = False
        Me.txtWWgeob.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWgeob.FormatProvider = New System.Globalization.CultureInfo("en-US")
        Me.txtWWgeob.FormatString = ""
        Me.txtWWgeob.Location = New System.Drawing.Point(477, 199)
        Me.txtWWgeob.MaskInput = "nn.nnnnnn"
        Me.txtWWgeob.Name = "txtWWgeob"
        Me.txtWWgeob.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtWWgeob.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWgeob.Size = New System.Drawing.Size(81, 20)
        Me.txtWWgeob.TabIndex = 310
        Me.txtWWgeob.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance189.TextVAlignAsString = "Middle"
        Me.UltraLabel110.Appearance = Appearance189
        Me.UltraLabel110.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel110.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel110.Location = New System.Drawing.Point(561, 199)
        Me.UltraLabel110.Name = "UltraLabel110"
        Me.UltraLabel110.Size = New System.Drawing.Size(38, 20)
        Me.UltraLabel110.TabIndex = 309
        Me.UltraLabel110.Text = "Länge"
        Appearance190.TextVAlignAsString = "Middle"
        Me.UltraLabel109.Appearance = Appearance190
        Me.UltraLabel109.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel109.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel109.Location = New System.Drawing.Point(435, 199)
        Me.UltraLabel109.Name = "UltraLabel109"
        Me.UltraLabel109.Size = New System.Drawing.Size(38, 20)
        Me.UltraLabel109.TabIndex = 308
        Me.UltraLabel109.Text = "Breite"
        Me.txtWWgeol.AutoSize = False
        Me.txtWWgeol.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWgeol.FormatProvider = New System.Globalization.CultureInfo("en-US")
        Me.txtWWgeol.FormatString = ""
        Me.txtWWgeol.Location = New System.Drawing.Point(604, 199)
        Me.txtWWgeol.MaskInput = "nnn.nnnnnn"
        Me.txtWWgeol.Name = "txtWWgeol"
        Me.txtWWgeol.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtWWgeol.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWgeol.Size = New System.Drawing.Size(81, 20)
        Me.txtWWgeol.TabIndex = 307
        Me.txtWWgeol.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance191.TextVAlignAsString = "Middle"
        Me.UltraLabel26.Appearance = Appearance191
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel26.Location = New System.Drawing.Point(0, 149)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel26.TabIndex = 305
        Me.UltraLabel26.Text = "Besonderes"
        Me.txtWWbes.AutoSize = False
        Me.txtWWbes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWbes.Location = New System.Drawing.Point(167, 149)
        Me.txtWWbes.MaxLength = 50
        Me.txtWWbes.Name = "txtWWbes"
        Me.txtWWbes.Size = New System.Drawing.Size(518, 20)
        Me.txtWWbes.TabIndex = 304
        Me.txtWWlink2.AutoSize = False
        Me.txtWWlink2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWlink2.Location = New System.Drawing.Point(435, 174)
        Me.txtWWlink2.MaxLength = 50
        Me.txtWWlink2.Name = "txtWWlink2"
        Me.txtWWlink2.Size = New System.Drawing.Size(250, 20)
        Me.txtWWlink2.TabIndex = 302
        Me.txtWWlink1.AutoSize = False
        Me.txtWWlink1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWlink1.Location = New System.Drawing.Point(167, 174)
        Me.txtWWlink1.MaxLength = 50
        Me.txtWWlink1.Name = "txtWWlink1"
        Me.txtWWlink1.Size = New System.Drawing.Size(250, 20)
        Me.txtWWlink1.TabIndex = 301
        Appearance192.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance192
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 174)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel4.TabIndex = 303
        Me.UltraLabel4.Text = "URL (Video, ...)"
        Me.txtWWtext3a.AlwaysInEditMode = True
        Me.txtWWtext3a.AutoSize = False
        Me.txtWWtext3a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWtext3a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext3a.Location = New System.Drawing.Point(167, 0)
        Me.txtWWtext3a.Name = "txtWWtext3a"
        Me.txtWWtext3a.Size = New System.Drawing.Size(382, 20)
        Me.txtWWtext3a.TabIndex = 50
        Appearance193.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance193
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel21.TabIndex = 297
        Me.UltraLabel21.Text = "Bezeichnung individuell"
        Me.cmdWWtext2a.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance194.TextHAlignAsString = "Center"
        Appearance194.TextVAlignAsString = "Middle"
        Me.cmdWWtext2a.Appearance = Appearance194
        Me.cmdWWtext2a.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdWWtext2a.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWWtext2a.Location = New System.Drawing.Point(140, 29)
        Me.cmdWWtext2a.Name = "cmdWWtext2a"
        Me.cmdWWtext2a.Size = New System.Drawing.Size(16, 16)
        Me.cmdWWtext2a.TabIndex = 295
        Me.cmdWWtext2a.TabStop = False
        Me.cmdWWtext2a.Text = "+"
        Me.cmdWWtext2a.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdWWtext2a.Visible = False
        Me.txtWWtext2a.AcceptsReturn = True
        Me.txtWWtext2a.AlwaysInEditMode = True
        Me.txtWWtext2a.AutoSize = False
        Me.txtWWtext2a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWtext2a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext2a.Location = New System.Drawing.Point(167, 27)
        Me.txtWWtext2a.Multiline = True
        Me.txtWWtext2a.Name = "txtWWtext2a"
        Me.txtWWtext2a.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext2a.ShowOverflowIndicator = True
        Me.txtWWtext2a.Size = New System.Drawing.Size(518, 116)
        Me.txtWWtext2a.TabIndex = 51
        Me.txtWWtext2a.TabStop = False
        Appearance195.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance195
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(0, 27)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel20.TabIndex = 54
        Me.UltraLabel20.Text = "Projektbeschreibung"
        Appearance196.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance196
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(0, 197)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel25.TabIndex = 48
        Me.UltraLabel25.Text = "Anhänge individuell"
        Me.chkWWindivPicture.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindivPicture.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindivPicture.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.chkWWindivPicture.Location = New System.Drawing.Point(167, 197)
        Me.chkWWindivPicture.Name = "chkWWindivPicture"
        Me.chkWWindivPicture.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindivPicture.TabIndex = 52
        Me.chkWWindivPicture.TabStop = False
        Me.txtWWtext4a.AlwaysInEditMode = True
        Appearance197.TextHAlignAsString = "Center"
        Me.txtWWtext4a.Appearance = Appearance197
        Me.txtWWtext4a.AutoSize = False
        Me.txtWWtext4a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWtext4a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext4a.Location = New System.Drawing.Point(337, 171)
        Me.txtWWtext4a.Name = "txtWWtext4a"
        Me.txtWWtext4a.Size = New System.Drawing.Size(27, 20)
        Me.txtWWtext4a.TabIndex = 330
        Appearance198.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance198
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(276, 171)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(48, 20)
        Me.UltraLabel22.TabIndex = 329
        Me.UltraLabel22.Text = "Anzahl"
        Me.cmdBoxIndiv2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance199.TextHAlignAsString = "Center"
        Appearance199.TextVAlignAsString = "Middle"
        Me.cmdBoxIndiv2.Appearance = Appearance199
        Me.cmdBoxIndiv2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdBoxIndiv2.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBoxIndiv2.Location = New System.Drawing.Point(149, 18)
        Me.cmdBoxIndiv2.Name = "cmdBoxIndiv2"
        Me.cmdBoxIndiv2.Size = New System.Drawing.Size(16, 16)
        Me.cmdBoxIndiv2.TabIndex = 328
        Me.cmdBoxIndiv2.TabStop = False
        Me.cmdBoxIndiv2.Text = "+"
        Me.cmdBoxIndiv2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance200.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance200
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(9, 171)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel19.TabIndex = 324
        Me.UltraLabel19.Text = "Balkon m²"
        Me.dspTOPbalkon.AutoSize = False
        Me.dspTOPbalkon.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.dspTOPbalkon.Enabled = False
        Me.dspTOPbalkon.Location = New System.Drawing.Point(176, 171)
        Me.dspTOPbalkon.MaskInput = "nnn.nn"
        Me.dspTOPbalkon.Name = "dspTOPbalkon"
        Me.dspTOPbalkon.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.dspTOPbalkon.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.dspTOPbalkon.Size = New System.Drawing.Size(70, 20)
        Me.dspTOPbalkon.TabIndex = 325
        Me.dspTOPbalkon.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance201.TextHAlignAsString = "Right"
        Appearance201.TextVAlignAsString = "Middle"
        Me.lblPJwcd.Appearance = Appearance201
        Me.lblPJwcd.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJwcd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJwcd.Location = New System.Drawing.Point(318, 43)
        Me.lblPJwcd.Name = "lblPJwcd"
        Me.lblPJwcd.Size = New System.Drawing.Size(46, 20)
        Me.lblPJwcd.TabIndex = 323
        Me.lblPJwcd.Text = "EUR"
        Me.txtWWvktop.AutoSize = False
        Me.txtWWvktop.DisplayMember = ""
        Me.txtWWvktop.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWvktop.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtWWvktop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem58.DataValue = "N"
        ValueListItem58.DisplayText = "lt. Stammdaten"
        ValueListItem59.DataValue = "J"
        ValueListItem59.DisplayText = "manuelle Eingabe"
        Me.txtWWvktop.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem58, ValueListItem59})
        Me.txtWWvktop.LimitToList = True
        Me.txtWWvktop.Location = New System.Drawing.Point(176, 43)
        Me.txtWWvktop.MaxLength = 3
        Me.txtWWvktop.Name = "txtWWvktop"
        Me.txtWWvktop.Size = New System.Drawing.Size(136, 20)
        Me.txtWWvktop.TabIndex = 300
        Me.txtWWvktop.ValueMember = "Ausgabe"
        Me.txtWWsorta.AutoSize = False
        Me.txtWWsorta.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtWWsorta.Location = New System.Drawing.Point(655, 43)
        Me.txtWWsorta.MaskInput = "nnnn"
        Me.txtWWsorta.Name = "txtWWsorta"
        Me.txtWWsorta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWsorta.Size = New System.Drawing.Size(40, 20)
        Me.txtWWsorta.TabIndex = 310
        Me.txtWWsorta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtWWsorta.Visible = False
        Appearance202.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance202
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(573, 44)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(78, 20)
        Me.UltraLabel17.TabIndex = 321
        Me.UltraLabel17.Text = "Reihenfolge"
        Me.UltraLabel17.Visible = False
        Appearance203.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance203
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(9, 75)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel16.TabIndex = 318
        Me.UltraLabel16.Text = "Einheitenart / Geschoss"
        Me.dspTOPeinheitenart.AutoSize = False
        Me.dspTOPeinheitenart.DisplayMember = "CodeText"
        Me.dspTOPeinheitenart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.dspTOPeinheitenart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.dspTOPeinheitenart.Enabled = False
        Me.dspTOPeinheitenart.LimitToList = True

    End Sub


End Class
