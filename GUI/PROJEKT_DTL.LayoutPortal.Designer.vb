Partial Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton8 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TabPagePortal.Controls.Add(Me.txtWWvkcp)
        Me.TabPagePortal.Controls.Add(Me.txtWWvktg)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel105)
        Me.TabPagePortal.Controls.Add(Me.txtWWtext2a)
        Me.TabPagePortal.Controls.Add(Me.txtWWtext3a)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel108)
        Me.TabPagePortal.Controls.Add(Me.lblWWtext2a)
        Me.TabPagePortal.Controls.Add(Me.txtWWtext1a)
        Me.TabPagePortal.Controls.Add(Me.lblIS24DE)
        Me.TabPagePortal.Controls.Add(Me.txtWWvktopz)
        Me.TabPagePortal.Controls.Add(Me.cmdWWtext1a)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel14)
        Me.TabPagePortal.Location = New System.Drawing.Point(1, 20)
        Me.TabPagePortal.Name = "TabPagePortal"
        Me.TabPagePortal.Size = New System.Drawing.Size(713, 414)
        '
        'cmdWWtext2a
        '
        Me.cmdWWtext2a.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance122.TextHAlignAsString = "Center"
        Appearance122.TextVAlignAsString = "Middle"
        Me.cmdWWtext2a.Appearance = Appearance122
        Me.cmdWWtext2a.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdWWtext2a.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWWtext2a.Location = New System.Drawing.Point(149, 88)
        Me.cmdWWtext2a.Name = "cmdWWtext2a"
        Me.cmdWWtext2a.Size = New System.Drawing.Size(16, 16)
        Me.cmdWWtext2a.TabIndex = 259
        Me.cmdWWtext2a.TabStop = False
        Me.cmdWWtext2a.Text = "+"
        Me.cmdWWtext2a.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtWWgeob
        '
        Me.txtWWgeob.AutoSize = False
        Me.txtWWgeob.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWgeob.FormatProvider = New System.Globalization.CultureInfo("en-US")
        Me.txtWWgeob.FormatString = ""
        Me.txtWWgeob.Location = New System.Drawing.Point(615, 125)
        Me.txtWWgeob.MaskInput = "nn.nnnnnn"
        Me.txtWWgeob.Name = "txtWWgeob"
        Me.txtWWgeob.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWWgeob.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWgeob.Size = New System.Drawing.Size(81, 20)
        Me.txtWWgeob.TabIndex = 13
        Me.txtWWgeob.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextItem
        '
        'txtWWlink2
        '
        Me.txtWWlink2.AutoSize = False
        Me.txtWWlink2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWlink2.Location = New System.Drawing.Point(446, 242)
        Me.txtWWlink2.MaxLength = 50
        Me.txtWWlink2.Name = "txtWWlink2"
        Me.txtWWlink2.Size = New System.Drawing.Size(250, 20)
        Me.txtWWlink2.TabIndex = 12
        '
        'txtWWhnr
        '
        Me.txtWWhnr.AutoSize = False
        Me.txtWWhnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWhnr.Location = New System.Drawing.Point(498, 125)
        Me.txtWWhnr.MaxLength = 50
        Me.txtWWhnr.Name = "txtWWhnr"
        Me.txtWWhnr.Size = New System.Drawing.Size(60, 20)
        Me.txtWWhnr.TabIndex = 4
        '
        'UltraLabel104
        '
        Appearance134.TextHAlignAsString = "Center"
        Appearance134.TextVAlignAsString = "Middle"
        Me.UltraLabel104.Appearance = Appearance134
        Me.UltraLabel104.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel104.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel104.Location = New System.Drawing.Point(429, 89)
        Me.UltraLabel104.Name = "UltraLabel104"
        Me.UltraLabel104.Size = New System.Drawing.Size(13, 30)
        Me.UltraLabel104.TabIndex = 257
        Me.UltraLabel104.Text = "/"
        Me.UltraLabel104.Visible = False
        '
        'lblWWlift
        '
        Appearance142.TextHAlignAsString = "Right"
        Appearance142.TextVAlignAsString = "Middle"
        Me.lblWWlift.Appearance = Appearance142
        Me.lblWWlift.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWlift.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWlift.Location = New System.Drawing.Point(440, 184)
        Me.lblWWlift.Name = "lblWWlift"
        Me.lblWWlift.Size = New System.Drawing.Size(47, 20)
        Me.lblWWlift.TabIndex = 254
        Me.lblWWlift.Text = "Lift:   "
        '
        'txtWWlift
        '
        Me.txtWWlift.AutoSize = False
        Me.txtWWlift.DisplayMember = ""
        Me.txtWWlift.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWlift.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtWWlift.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem25.DataValue = "J"
        ValueListItem25.DisplayText = "Ja"
        ValueListItem26.DataValue = "N"
        ValueListItem26.DisplayText = "Nein"
        Me.txtWWlift.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem25, ValueListItem26})
        Me.txtWWlift.LimitToList = True
        Me.txtWWlift.Location = New System.Drawing.Point(498, 184)
        Me.txtWWlift.MaxLength = 3
        Me.txtWWlift.Name = "txtWWlift"
        Me.txtWWlift.Size = New System.Drawing.Size(60, 20)
        Me.txtWWlift.TabIndex = 9
        Me.txtWWlift.ValueMember = "Ausgabe"
        '
        'txtWWlink1
        '
        Me.txtWWlink1.AutoSize = False
        Me.txtWWlink1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWlink1.Location = New System.Drawing.Point(176, 242)
        Me.txtWWlink1.MaxLength = 50
        Me.txtWWlink1.Name = "txtWWlink1"
        Me.txtWWlink1.Size = New System.Drawing.Size(250, 20)
        Me.txtWWlink1.TabIndex = 11
        '
        'TabControl2
        '
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance62.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance62.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ActiveTabAppearance = Appearance62
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance63.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance63.BorderColor = System.Drawing.Color.Transparent
        Appearance63.BorderColor2 = System.Drawing.Color.Transparent
        Appearance63.FontData.Name = "Verdana"
        Me.TabControl2.Appearance = Appearance63
        Appearance64.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance64.BackColor2 = System.Drawing.SystemColors.Window
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance64.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance64.BorderColor = System.Drawing.Color.Transparent
        Appearance64.BorderColor2 = System.Drawing.Color.Transparent
        Me.TabControl2.ClientAreaAppearance = Appearance64
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.TabControl2.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl9)
        Me.TabControl2.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl2.Location = New System.Drawing.Point(9, 270)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl2.MaxVisibleTabRows = 1
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.ScrollButtons = Infragistics.Win.UltraWinTabs.TabScrollButtons.None
        Appearance88.FontData.BoldAsString = "True"
        Me.TabControl2.SelectedTabAppearance = Appearance88
        Me.TabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl2.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.TabControl2.Size = New System.Drawing.Size(687, 140)
        Me.TabControl2.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl2.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.TabControl2.TabIndex = 251
        Me.TabControl2.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
        Me.TabControl2.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.TabControl2.TabPageMargins.Bottom = 0
        Me.TabControl2.TabPageMargins.Left = 0
        Me.TabControl2.TabPageMargins.Right = 0
        Me.TabControl2.TabPageMargins.Top = 0
        UltraTab7.Key = "Bilder"
        UltraTab7.TabPage = Me.UltraTabPageControl8
        UltraTab7.Text = "Bilder"
        UltraTab8.Key = "Dokumente"
        UltraTab8.TabPage = Me.UltraTabPageControl9
        UltraTab8.Text = "Dokumente"
        Me.TabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8})
        Me.TabControl2.TabsPerRow = 2
        Me.TabControl2.TabStop = False
        Me.TabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(666, 138)
        '
        'txtSUBEwww
        '
        Appearance98.TextVAlignAsString = "Middle"
        Me.txtSUBEwww.Appearance = Appearance98
        Me.txtSUBEwww.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEwww.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEwww.Location = New System.Drawing.Point(279, 214)
        Me.txtSUBEwww.Name = "txtSUBEwww"
        Me.txtSUBEwww.Size = New System.Drawing.Size(417, 20)
        Me.txtSUBEwww.TabIndex = 248
        '
        'LblADland
        '
        Appearance92.TextVAlignAsString = "Middle"
        Me.LblADland.Appearance = Appearance92
        Me.LblADland.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADland.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADland.Location = New System.Drawing.Point(9, 151)
        Me.LblADland.Name = "LblADland"
        Me.LblADland.Size = New System.Drawing.Size(160, 20)
        Me.LblADland.TabIndex = 244
        Me.LblADland.Text = "Plz / Ort"
        '
        'txtPJplzA
        '
        Me.txtPJplzA.AutoSize = False
        Me.txtPJplzA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJplzA.Location = New System.Drawing.Point(176, 151)
        Me.txtPJplzA.MaxLength = 10
        Me.txtPJplzA.Name = "txtPJplzA"
        Me.txtPJplzA.Size = New System.Drawing.Size(97, 20)
        Me.txtPJplzA.TabIndex = 5
        '
        'txtPJortA
        '
        Me.txtPJortA.AutoSize = False
        EditorButton7.Text = ".."
        EditorButton7.Width = 14
        Me.txtPJortA.ButtonsRight.Add(EditorButton7)
        Me.txtPJortA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJortA.Location = New System.Drawing.Point(279, 151)
        Me.txtPJortA.MaxLength = 40
        Me.txtPJortA.Name = "txtPJortA"
        Me.txtPJortA.Size = New System.Drawing.Size(279, 20)
        Me.txtPJortA.TabIndex = 6
        '
        'UltraLabel112
        '
        Appearance138.TextVAlignAsString = "Middle"
        Me.UltraLabel112.Appearance = Appearance138
        Me.UltraLabel112.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel112.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel112.Location = New System.Drawing.Point(9, 125)
        Me.UltraLabel112.Name = "UltraLabel112"
        Me.UltraLabel112.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel112.TabIndex = 242
        Me.UltraLabel112.Text = "Strasse / Hausnummer"
        '
        'txtWWstrasse
        '
        Me.txtWWstrasse.AutoSize = False
        Me.txtWWstrasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWstrasse.Location = New System.Drawing.Point(176, 125)
        Me.txtWWstrasse.MaxLength = 50
        Me.txtWWstrasse.Name = "txtWWstrasse"
        Me.txtWWstrasse.Size = New System.Drawing.Size(311, 20)
        Me.txtWWstrasse.TabIndex = 3
        '
        'UltraLabel110
        '
        Appearance65.TextHAlignAsString = "Right"
        Appearance65.TextVAlignAsString = "Middle"
        Me.UltraLabel110.Appearance = Appearance65
        Me.UltraLabel110.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel110.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel110.Location = New System.Drawing.Point(565, 151)
        Me.UltraLabel110.Name = "UltraLabel110"
        Me.UltraLabel110.Size = New System.Drawing.Size(47, 20)
        Me.UltraLabel110.TabIndex = 240
        Me.UltraLabel110.Text = "Länge"
        '
        'UltraLabel109
        '
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel109.Appearance = Appearance41
        Me.UltraLabel109.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel109.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel109.Location = New System.Drawing.Point(565, 125)
        Me.UltraLabel109.Name = "UltraLabel109"
        Me.UltraLabel109.Size = New System.Drawing.Size(47, 20)
        Me.UltraLabel109.TabIndex = 239
        Me.UltraLabel109.Text = "Breite"
        '
        'UltraLabel106
        '
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel106.Appearance = Appearance40
        Me.UltraLabel106.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel106.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel106.Location = New System.Drawing.Point(105, 185)
        Me.UltraLabel106.Name = "UltraLabel106"
        Me.UltraLabel106.Size = New System.Drawing.Size(64, 20)
        Me.UltraLabel106.TabIndex = 238
        Me.UltraLabel106.Text = "TG-Platz"
        '
        'UltraLabel103
        '
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel103.Appearance = Appearance39
        Me.UltraLabel103.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel103.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel103.Location = New System.Drawing.Point(279, 185)
        Me.UltraLabel103.Name = "UltraLabel103"
        Me.UltraLabel103.Size = New System.Drawing.Size(47, 20)
        Me.UltraLabel103.TabIndex = 237
        Me.UltraLabel103.Text = "Carport"
        '
        'cmdADshowPortal
        '
        Me.cmdADshowPortal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowPortal.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdADshowPortal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowPortal.Location = New System.Drawing.Point(133, 214)
        Me.cmdADshowPortal.Name = "cmdADshowPortal"
        Me.cmdADshowPortal.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshowPortal.TabIndex = 236
        Me.cmdADshowPortal.TabStop = False
        Me.cmdADshowPortal.Text = "anz."
        Me.cmdADshowPortal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel41
        '
        Appearance135.TextVAlignAsString = "Middle"
        Me.UltraLabel41.Appearance = Appearance135
        Me.UltraLabel41.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel41.Location = New System.Drawing.Point(9, 214)
        Me.UltraLabel41.Name = "UltraLabel41"
        Me.UltraLabel41.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel41.TabIndex = 235
        Me.UltraLabel41.Text = "Verkäufer/Kontakt"
        '
        'txtWWadnr
        '
        Me.txtWWadnr.AutoSize = False
        EditorButton8.Text = ".."
        EditorButton8.Width = 14
        Me.txtWWadnr.ButtonsRight.Add(EditorButton8)
        Me.txtWWadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWadnr.Location = New System.Drawing.Point(176, 214)
        Me.txtWWadnr.MaskInput = "nnnnnn"
        Me.txtWWadnr.Name = "txtWWadnr"
        Me.txtWWadnr.NullText = "0"
        Me.txtWWadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtWWadnr.TabIndex = 10
        Me.txtWWadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextItem
        '
        'txtWWgeol
        '
        Me.txtWWgeol.AutoSize = False
        Me.txtWWgeol.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWgeol.FormatProvider = New System.Globalization.CultureInfo("en-US")
        Me.txtWWgeol.FormatString = ""
        Me.txtWWgeol.Location = New System.Drawing.Point(615, 151)
        Me.txtWWgeol.MaskInput = "nnn.nnnnnn"
        Me.txtWWgeol.Name = "txtWWgeol"
        Me.txtWWgeol.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWWgeol.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWgeol.Size = New System.Drawing.Size(81, 20)
        Me.txtWWgeol.TabIndex = 14
        Me.txtWWgeol.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextItem
        '
        'txtWWvkcp
        '
        Me.txtWWvkcp.AutoSize = False
        Me.txtWWvkcp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWvkcp.Location = New System.Drawing.Point(329, 185)
        Me.txtWWvkcp.MaskInput = "nnn,nnn,nnn"
        Me.txtWWvkcp.Name = "txtWWvkcp"
        Me.txtWWvkcp.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWWvkcp.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWvkcp.Size = New System.Drawing.Size(97, 20)
        Me.txtWWvkcp.TabIndex = 8
        Me.txtWWvkcp.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextItem
        '
        'txtWWvktg
        '
        Me.txtWWvktg.AutoSize = False
        Me.txtWWvktg.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWvktg.Location = New System.Drawing.Point(176, 185)
        Me.txtWWvktg.MaskInput = "nnn,nnn,nnn"
        Me.txtWWvktg.Name = "txtWWvktg"
        Me.txtWWvktg.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWWvktg.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWvktg.Size = New System.Drawing.Size(97, 20)
        Me.txtWWvktg.TabIndex = 7
        Me.txtWWvktg.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextItem
        '
        'UltraLabel105
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraLabel105.Appearance = Appearance61
        Me.UltraLabel105.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel105.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel105.Location = New System.Drawing.Point(9, 185)
        Me.UltraLabel105.Name = "UltraLabel105"
        Me.UltraLabel105.Size = New System.Drawing.Size(90, 20)
        Me.UltraLabel105.TabIndex = 222
        Me.UltraLabel105.Text = "Verkaufspreis:"
        '
        'txtWWtext2a
        '
        Me.txtWWtext2a.AcceptsReturn = True
        Me.txtWWtext2a.AlwaysInEditMode = True
        Me.txtWWtext2a.AutoSize = False
        Me.txtWWtext2a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWtext2a.Location = New System.Drawing.Point(176, 88)
        Me.txtWWtext2a.Multiline = True
        Me.txtWWtext2a.Name = "txtWWtext2a"
        Me.txtWWtext2a.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext2a.ShowOverflowIndicator = True
        Me.txtWWtext2a.Size = New System.Drawing.Size(250, 30)
        Me.txtWWtext2a.TabIndex = 1
        '
        'txtWWtext3a
        '
        Me.txtWWtext3a.AcceptsReturn = True
        Me.txtWWtext3a.AlwaysInEditMode = True
        Me.txtWWtext3a.AutoSize = False
        Me.txtWWtext3a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWtext3a.Location = New System.Drawing.Point(446, 88)
        Me.txtWWtext3a.Multiline = True
        Me.txtWWtext3a.Name = "txtWWtext3a"
        Me.txtWWtext3a.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext3a.ShowOverflowIndicator = True
        Me.txtWWtext3a.Size = New System.Drawing.Size(250, 30)
        Me.txtWWtext3a.TabIndex = 2
        '
        'UltraLabel108
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel108.Appearance = Appearance5
        Me.UltraLabel108.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel108.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel108.Location = New System.Drawing.Point(9, 242)
        Me.UltraLabel108.Name = "UltraLabel108"
        Me.UltraLabel108.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel108.TabIndex = 250
        Me.UltraLabel108.Text = "URL (Video, ...)"
        '
        'lblWWtext2a
        '
        Me.lblWWtext2a.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext2a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext2a.Location = New System.Drawing.Point(9, 88)
        Me.lblWWtext2a.Name = "lblWWtext2a"
        Me.lblWWtext2a.Size = New System.Drawing.Size(160, 30)
        Me.lblWWtext2a.TabIndex = 6
        Me.lblWWtext2a.Text = "Lage / Ausstattung"
        '
        'txtWWtext1a
        '
        Me.txtWWtext1a.AcceptsReturn = True
        Me.txtWWtext1a.AlwaysInEditMode = True
        Me.txtWWtext1a.AutoSize = False
        Me.txtWWtext1a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWtext1a.Location = New System.Drawing.Point(175, 16)
        Me.txtWWtext1a.Multiline = True
        Me.txtWWtext1a.Name = "txtWWtext1a"
        Me.txtWWtext1a.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext1a.ShowOverflowIndicator = True
        Me.txtWWtext1a.Size = New System.Drawing.Size(520, 66)
        Me.txtWWtext1a.TabIndex = 0
        '
        'lblIS24DE
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblIS24DE.Appearance = Appearance6
        Me.lblIS24DE.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblIS24DE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIS24DE.Location = New System.Drawing.Point(498, 19)
        Me.lblIS24DE.Name = "lblIS24DE"
        Me.lblIS24DE.Size = New System.Drawing.Size(114, 20)
        Me.lblIS24DE.TabIndex = 263
        Me.lblIS24DE.Text = "Id ImmoScout DE"
        '
        'txtWWvktopz
        '
        Me.txtWWvktopz.AutoSize = False
        Me.txtWWvktopz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWvktopz.Location = New System.Drawing.Point(615, 19)
        Me.txtWWvktopz.MaskInput = "nnnnnnnn"
        Me.txtWWvktopz.Name = "txtWWvktopz"
        Me.txtWWvktopz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWvktopz.Size = New System.Drawing.Size(80, 20)
        Me.txtWWvktopz.TabIndex = 262
        Me.txtWWvktopz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextItem
        '
        'cmdWWtext1a
        '
        Me.cmdWWtext1a.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.cmdWWtext1a.Appearance = Appearance7
        Me.cmdWWtext1a.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdWWtext1a.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWWtext1a.Location = New System.Drawing.Point(149, 18)
        Me.cmdWWtext1a.Name = "cmdWWtext1a"
        Me.cmdWWtext1a.Size = New System.Drawing.Size(16, 16)
        Me.cmdWWtext1a.TabIndex = 258
        Me.cmdWWtext1a.TabStop = False
        Me.cmdWWtext1a.Text = "+"
        Me.cmdWWtext1a.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel14
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance8
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel14.TabIndex = 4
        Me.UltraLabel14.Text = "Projektbeschreibung"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.txtPJhwbklasse)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel42)
        Me.UltraTabPageControl6.Controls.Add(Me.txtPJhwbwert)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel53)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel111)
        Me.UltraTabPageControl6.Controls.Add(Me.txtWWtext4a)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel101)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel107)
        Me.UltraTabPageControl6.Controls.Add(Me.txtWWtext5a)
        Me.UltraTabPageControl6.Controls.Add(Me.lblWWindiv6)
        Me.UltraTabPageControl6.Controls.Add(Me.chkWWindiv6)
        Me.UltraTabPageControl6.Controls.Add(Me.lblWWindiv5)
        Me.UltraTabPageControl6.Controls.Add(Me.chkWWindiv5)
        Me.UltraTabPageControl6.Controls.Add(Me.lblWWindiv4)
        Me.UltraTabPageControl6.Controls.Add(Me.chkWWindiv4)
        Me.UltraTabPageControl6.Controls.Add(Me.lblWWindiv3)
        Me.UltraTabPageControl6.Controls.Add(Me.chkWWindiv3)
        Me.UltraTabPageControl6.Controls.Add(Me.lblWWindiv2)
        Me.UltraTabPageControl6.Controls.Add(Me.chkWWindiv2)
        Me.UltraTabPageControl6.Controls.Add(Me.lblWWindiv1)
        Me.UltraTabPageControl6.Controls.Add(Me.chkWWindiv1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(713, 414)
        '
        'txtPJhwbklasse
        '
        Me.txtPJhwbklasse.AutoSize = False
        Me.txtPJhwbklasse.DisplayMember = ""
        Me.txtPJhwbklasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJhwbklasse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtPJhwbklasse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = ""
        ValueListItem1.DisplayText = " "
        ValueListItem2.DataValue = "A++"
        ValueListItem2.DisplayText = ""
        ValueListItem3.DataValue = "A+"
        ValueListItem4.DataValue = "A"
        ValueListItem5.DataValue = "B"
        ValueListItem6.DataValue = "C"
        ValueListItem7.DataValue = "D"
        ValueListItem21.DataValue = "E"
        ValueListItem23.DataValue = "F"
        ValueListItem24.DataValue = "G"
        ValueListItem31.DataValue = "H"
        Me.txtPJhwbklasse.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem21, ValueListItem23, ValueListItem24, ValueListItem31})
        Me.txtPJhwbklasse.LimitToList = True
        Me.txtPJhwbklasse.Location = New System.Drawing.Point(325, 72)
        Me.txtPJhwbklasse.MaxDropDownItems = 15
        Me.txtPJhwbklasse.MaxLength = 3
        Me.txtPJhwbklasse.Name = "txtPJhwbklasse"
        Me.txtPJhwbklasse.Size = New System.Drawing.Size(60, 20)
        Me.txtPJhwbklasse.TabIndex = 2
        Me.txtPJhwbklasse.ValueMember = "Ausgabe"
        '
        'UltraLabel42
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel42.Appearance = Appearance1
        Me.UltraLabel42.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel42.Location = New System.Drawing.Point(270, 72)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Size = New System.Drawing.Size(55, 20)
        Me.UltraLabel42.TabIndex = 193
        Me.UltraLabel42.Text = "Klasse"
        '
        'txtPJhwbwert
        '
        Me.txtPJhwbwert.AutoSize = False
        Me.txtPJhwbwert.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPJhwbwert.Location = New System.Drawing.Point(176, 72)
        Me.txtPJhwbwert.MaskInput = "n,nnn.nn"
        Me.txtPJhwbwert.Name = "txtPJhwbwert"
        Me.txtPJhwbwert.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJhwbwert.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJhwbwert.Size = New System.Drawing.Size(81, 20)
        Me.txtPJhwbwert.TabIndex = 1
        Me.txtPJhwbwert.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextItem
        '
        'UltraLabel53
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel53.Appearance = Appearance2
        Me.UltraLabel53.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel53.Location = New System.Drawing.Point(124, 72)
        Me.UltraLabel53.Name = "UltraLabel53"
        Me.UltraLabel53.Size = New System.Drawing.Size(55, 20)
        Me.UltraLabel53.TabIndex = 192
        Me.UltraLabel53.Text = "kWh/m²"
        '
        'UltraLabel111
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel111.Appearance = Appearance3
        Me.UltraLabel111.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel111.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel111.Location = New System.Drawing.Point(9, 72)
        Me.UltraLabel111.Name = "UltraLabel111"
        Me.UltraLabel111.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel111.TabIndex = 191
        Me.UltraLabel111.Text = "Heizwärmebedarf"
        '
        'txtWWtext4a
        '
        Me.txtWWtext4a.AcceptsReturn = True
        Me.txtWWtext4a.AlwaysInEditMode = True
        Me.txtWWtext4a.AutoSize = False
        Me.txtWWtext4a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWtext4a.Location = New System.Drawing.Point(176, 44)
        Me.txtWWtext4a.Name = "txtWWtext4a"
        Me.txtWWtext4a.ShowOverflowIndicator = True
        Me.txtWWtext4a.Size = New System.Drawing.Size(209, 20)
        Me.txtWWtext4a.TabIndex = 0
        '
        'UltraLabel101
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel101.Appearance = Appearance4
        Me.UltraLabel101.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel101.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel101.Location = New System.Drawing.Point(9, 44)
        Me.UltraLabel101.Name = "UltraLabel101"
        Me.UltraLabel101.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel101.TabIndex = 82
        Me.UltraLabel101.Text = "Verfügbar ab"
        '
        'UltraLabel107
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.ItalicAsString = "False"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel107.Appearance = Appearance9
        Me.UltraLabel107.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel107.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel107.Location = New System.Drawing.Point(9, 113)
        Me.UltraLabel107.Name = "UltraLabel107"
        Me.UltraLabel107.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel107.TabIndex = 81
        Me.UltraLabel107.Text = "Optionen"
        '
        'txtWWtext5a
        '
        Me.txtWWtext5a.AlwaysInEditMode = True
        Me.txtWWtext5a.AutoSize = False
        Me.txtWWtext5a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWtext5a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext5a.Location = New System.Drawing.Point(325, 141)
        Me.txtWWtext5a.Name = "txtWWtext5a"
        Me.txtWWtext5a.Size = New System.Drawing.Size(312, 20)
        Me.txtWWtext5a.TabIndex = 72
        Me.txtWWtext5a.Text = "verstecktes Feld WWtext5a "
        Me.txtWWtext5a.Visible = False
        '
        'lblWWindiv6
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblWWindiv6.Appearance = Appearance10
        Me.lblWWindiv6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv6.Location = New System.Drawing.Point(9, 281)
        Me.lblWWindiv6.Name = "lblWWindiv6"
        Me.lblWWindiv6.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv6.TabIndex = 71
        Me.lblWWindiv6.Text = "Individueller Text-6"
        '
        'chkWWindiv6
        '
        Me.chkWWindiv6.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv6.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.chkWWindiv6.Location = New System.Drawing.Point(176, 281)
        Me.chkWWindiv6.Name = "chkWWindiv6"
        Me.chkWWindiv6.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv6.TabIndex = 8
        Me.chkWWindiv6.TabStop = False
    End Sub

End Class
