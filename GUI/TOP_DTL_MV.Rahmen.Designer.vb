Partial Class TOP_DTL_MV
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()


        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOP_DTL_MV))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab

        Me.UltraLabel20.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel20.TabIndex = 54
        Me.UltraLabel20.Text = "Projektbeschreibung"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance1
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(555, 1)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(78, 20)
        Me.UltraLabel17.TabIndex = 321
        Me.UltraLabel17.Text = "Reihenfolge"
        Me.UltraLabel17.Visible = False
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance2
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(0, 197)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel25.TabIndex = 48
        Me.UltraLabel25.Text = "Anhänge individuell"
        Me.chkWWindivPicture.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindivPicture.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindivPicture.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chkWWindivPicture.Location = New System.Drawing.Point(167, 197)
        Me.chkWWindivPicture.Name = "chkWWindivPicture"
        Me.chkWWindivPicture.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindivPicture.TabIndex = 52
        Me.chkWWindivPicture.TabStop = False
        Me.txtWWtext3a.AlwaysInEditMode = True
        Me.txtWWtext3a.AutoSize = False
        Me.txtWWtext3a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtWWtext3a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext3a.Location = New System.Drawing.Point(167, 0)
        Me.txtWWtext3a.Name = "txtWWtext3a"
        Me.txtWWtext3a.Size = New System.Drawing.Size(382, 20)
        Me.txtWWtext3a.TabIndex = 50
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.dspTOPvkISTbrutto)
        Me.UltraTabPageControl2.Controls.Add(Me.txtWWsort)
        Me.UltraTabPageControl2.Controls.Add(Me.txtWWtext5)
        Me.UltraTabPageControl2.Controls.Add(Me.txtWWtext4)
        Me.UltraTabPageControl2.Controls.Add(Me.txtWWtext3)
        Me.UltraTabPageControl2.Controls.Add(Me.txtWWtext2)
        Me.UltraTabPageControl2.Controls.Add(Me.txtWWtext1)
        Me.UltraTabPageControl2.Controls.Add(Me.lblchkTOPmiete)
        Me.UltraTabPageControl2.Controls.Add(Me.chkTOPmiete)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl2.Controls.Add(Me.lblTOPnutzwert)
        Me.UltraTabPageControl2.Controls.Add(Me.txtTOPnutzwert)
        Me.UltraTabPageControl2.Controls.Add(Me.txtTOPgrundbuchsanteil)
        Me.UltraTabPageControl2.Controls.Add(Me.lblTOPloek)
        Me.UltraTabPageControl2.Controls.Add(Me.txtTOPloek)
        Me.UltraTabPageControl2.Controls.Add(Me.lblTOPwbf)
        Me.UltraTabPageControl2.Controls.Add(Me.chkTOPwbf)
        Me.UltraTabPageControl2.Controls.Add(Me.lblTOPparifizierung)
        Me.UltraTabPageControl2.Controls.Add(Me.txtTOPparifizierung)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.lblTOPbezeichnung)
        Me.UltraTabPageControl2.Controls.Add(Me.txtTOPbezeichnung)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        '
        'dspTOPvkISTbrutto
        '
        Me.dspTOPvkISTbrutto.AutoSize = False
        Me.dspTOPvkISTbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.dspTOPvkISTbrutto.Enabled = False
        Me.dspTOPvkISTbrutto.FormatString = ""
        Me.dspTOPvkISTbrutto.Location = New System.Drawing.Point(83, 206)
        Me.dspTOPvkISTbrutto.MaskInput = "nn,nnn,nnn.nn"
        Me.dspTOPvkISTbrutto.Name = "dspTOPvkISTbrutto"
        Me.dspTOPvkISTbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.dspTOPvkISTbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.dspTOPvkISTbrutto.Size = New System.Drawing.Size(95, 20)
        Me.dspTOPvkISTbrutto.TabIndex = 323
        Me.dspTOPvkISTbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.dspTOPvkISTbrutto.Visible = False
        '
        'txtWWsort
        '
        Me.txtWWsort.AutoSize = False
        Me.txtWWsort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtWWsort.Location = New System.Drawing.Point(336, 197)
        Me.txtWWsort.MaskInput = "nnnn"
        Me.txtWWsort.Name = "txtWWsort"
        Me.txtWWsort.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWsort.Size = New System.Drawing.Size(40, 20)
        Me.txtWWsort.TabIndex = 233
        Me.txtWWsort.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtWWsort.Visible = False
        '
        'txtWWtext5
        '
        Me.txtWWtext5.AcceptsReturn = True
        Me.txtWWtext5.AcceptsTab = True
        Me.txtWWtext5.AlwaysInEditMode = True
        Me.txtWWtext5.AutoSize = False
        Me.txtWWtext5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtWWtext5.Location = New System.Drawing.Point(317, 221)
        Me.txtWWtext5.Multiline = True
        Me.txtWWtext5.Name = "txtWWtext5"
        Me.txtWWtext5.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext5.ShowOverflowIndicator = True
        Me.txtWWtext5.Size = New System.Drawing.Size(126, 21)
        Me.txtWWtext5.TabIndex = 232
        '
        'txtWWtext4
        '
        Me.txtWWtext4.AcceptsReturn = True
        Me.txtWWtext4.AcceptsTab = True
        Me.txtWWtext4.AlwaysInEditMode = True
        Me.txtWWtext4.AutoSize = False
        Me.txtWWtext4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtWWtext4.Location = New System.Drawing.Point(309, 213)
        Me.txtWWtext4.Multiline = True
        Me.txtWWtext4.Name = "txtWWtext4"
        Me.txtWWtext4.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext4.ShowOverflowIndicator = True
        Me.txtWWtext4.Size = New System.Drawing.Size(126, 21)
        Me.txtWWtext4.TabIndex = 231
        '
        'txtWWtext3
        '
        Me.txtWWtext3.AcceptsReturn = True
        Me.txtWWtext3.AcceptsTab = True
        Me.txtWWtext3.AlwaysInEditMode = True
        Me.txtWWtext3.AutoSize = False
        Me.txtWWtext3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtWWtext3.Location = New System.Drawing.Point(301, 205)
        Me.txtWWtext3.Multiline = True
        Me.txtWWtext3.Name = "txtWWtext3"
        Me.txtWWtext3.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext3.ShowOverflowIndicator = True
        Me.txtWWtext3.Size = New System.Drawing.Size(126, 21)
        Me.txtWWtext3.TabIndex = 230
        '
        'txtWWtext2
        '
        Me.txtWWtext2.AcceptsReturn = True
        Me.txtWWtext2.AcceptsTab = True
        Me.txtWWtext2.AlwaysInEditMode = True
        Me.txtWWtext2.AutoSize = False
        Me.txtWWtext2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtWWtext2.Location = New System.Drawing.Point(293, 197)
        Me.txtWWtext2.Multiline = True
        Me.txtWWtext2.Name = "txtWWtext2"
        Me.txtWWtext2.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext2.ShowOverflowIndicator = True
        Me.txtWWtext2.Size = New System.Drawing.Size(126, 21)
        Me.txtWWtext2.TabIndex = 229
        '
        'txtWWtext1
        '
        Me.txtWWtext1.AcceptsReturn = True
        Me.txtWWtext1.AcceptsTab = True
        Me.txtWWtext1.AlwaysInEditMode = True
        Me.txtWWtext1.AutoSize = False
        Me.txtWWtext1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtWWtext1.Location = New System.Drawing.Point(213, 161)
        Me.txtWWtext1.Multiline = True
        Me.txtWWtext1.Name = "txtWWtext1"
        Me.txtWWtext1.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext1.ShowOverflowIndicator = True
        Me.txtWWtext1.Size = New System.Drawing.Size(126, 21)
        Me.txtWWtext1.TabIndex = 228
        '
        'lblchkTOPmiete
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblchkTOPmiete.Appearance = Appearance3
        Me.lblchkTOPmiete.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblchkTOPmiete.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblchkTOPmiete.Location = New System.Drawing.Point(50, 12)
        Me.lblchkTOPmiete.Name = "lblchkTOPmiete"
        Me.lblchkTOPmiete.Size = New System.Drawing.Size(160, 20)
        Me.lblchkTOPmiete.TabIndex = 227
        Me.lblchkTOPmiete.Text = "Mietverwaltung"
        '
        'chkTOPmiete
        '
        Me.chkTOPmiete.BackColor = System.Drawing.Color.Transparent
        Me.chkTOPmiete.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkTOPmiete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chkTOPmiete.Location = New System.Drawing.Point(217, 12)
        Me.chkTOPmiete.Name = "chkTOPmiete"
        Me.chkTOPmiete.Size = New System.Drawing.Size(29, 20)
        Me.chkTOPmiete.TabIndex = 226
        Me.chkTOPmiete.TabStop = False
        '
        'UltraLabel5
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance4
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(485, 135)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(11, 20)
        Me.UltraLabel5.TabIndex = 175
        Me.UltraLabel5.Text = "/"
        '
        'lblTOPnutzwert
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblTOPnutzwert.Appearance = Appearance5
        Me.lblTOPnutzwert.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPnutzwert.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPnutzwert.Location = New System.Drawing.Point(259, 135)
        Me.lblTOPnutzwert.Name = "lblTOPnutzwert"
        Me.lblTOPnutzwert.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPnutzwert.TabIndex = 174
        Me.lblTOPnutzwert.Text = "Nutzwerte / GB-Anteile"
        '
        'txtTOPnutzwert
        '
        Me.txtTOPnutzwert.AutoSize = False
        Me.txtTOPnutzwert.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtTOPnutzwert.Location = New System.Drawing.Point(426, 135)
        Me.txtTOPnutzwert.MaskInput = "nnnnnn"
        Me.txtTOPnutzwert.Name = "txtTOPnutzwert"
        Me.txtTOPnutzwert.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPnutzwert.Size = New System.Drawing.Size(52, 20)
        Me.txtTOPnutzwert.TabIndex = 172
        Me.txtTOPnutzwert.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtTOPgrundbuchsanteil
        '
        Me.txtTOPgrundbuchsanteil.AutoSize = False
        Me.txtTOPgrundbuchsanteil.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtTOPgrundbuchsanteil.Location = New System.Drawing.Point(500, 135)
        Me.txtTOPgrundbuchsanteil.MaskInput = "nnnn,nnn.nnnnn"
        Me.txtTOPgrundbuchsanteil.Name = "txtTOPgrundbuchsanteil"
        Me.txtTOPgrundbuchsanteil.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPgrundbuchsanteil.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPgrundbuchsanteil.Size = New System.Drawing.Size(104, 20)
        Me.txtTOPgrundbuchsanteil.TabIndex = 173
        Me.txtTOPgrundbuchsanteil.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTOPloek
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblTOPloek.Appearance = Appearance6
        Me.lblTOPloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPloek.Location = New System.Drawing.Point(46, 135)
        Me.lblTOPloek.Name = "lblTOPloek"
        Me.lblTOPloek.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPloek.TabIndex = 30
        Me.lblTOPloek.Text = "Löschkennzeichen (*)"
        '
        'txtTOPloek
        '
        Me.txtTOPloek.AutoSize = False
        Me.txtTOPloek.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTOPloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtTOPloek.Location = New System.Drawing.Point(214, 135)
        Me.txtTOPloek.MaxLength = 1
        Me.txtTOPloek.Name = "txtTOPloek"
        Me.txtTOPloek.Size = New System.Drawing.Size(18, 20)
        Me.txtTOPloek.TabIndex = 31
        '
        'lblTOPwbf
        '
        Appearance101.TextVAlignAsString = "Middle"
        Me.lblTOPwbf.Appearance = Appearance101
        Me.lblTOPwbf.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPwbf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPwbf.Location = New System.Drawing.Point(46, 83)
        Me.lblTOPwbf.Name = "lblTOPwbf"
        Me.lblTOPwbf.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPwbf.TabIndex = 28
        Me.lblTOPwbf.Text = "Wohnbauförderung "
        Me.lblTOPwbf.Visible = False
        '
        'chkTOPwbf
        '
        Me.chkTOPwbf.BackColor = System.Drawing.Color.Transparent
        Me.chkTOPwbf.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkTOPwbf.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chkTOPwbf.Location = New System.Drawing.Point(214, 83)
        Me.chkTOPwbf.Name = "chkTOPwbf"
        Me.chkTOPwbf.Size = New System.Drawing.Size(29, 20)
        Me.chkTOPwbf.TabIndex = 29
        Me.chkTOPwbf.Visible = False
        '
        'lblTOPparifizierung
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblTOPparifizierung.Appearance = Appearance7
        Me.lblTOPparifizierung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPparifizierung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPparifizierung.Location = New System.Drawing.Point(54, 59)
        Me.lblTOPparifizierung.Name = "lblTOPparifizierung"
        Me.lblTOPparifizierung.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPparifizierung.TabIndex = 24
        Me.lblTOPparifizierung.Text = "Parifizierungsnummer"
        '
        'txtTOPparifizierung
        '
        Me.txtTOPparifizierung.AutoSize = False
        Me.txtTOPparifizierung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtTOPparifizierung.Location = New System.Drawing.Point(221, 59)
        Me.txtTOPparifizierung.MaxLength = 10
        Me.txtTOPparifizierung.Name = "txtTOPparifizierung"
        Me.txtTOPparifizierung.Size = New System.Drawing.Size(90, 20)
        Me.txtTOPparifizierung.TabIndex = 25
        '
        'UltraLabel1
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(50, 38)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 23
        Me.UltraLabel1.Text = "VK-Preis Brutto IST"
        '
        'lblTOPbezeichnung
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblTOPbezeichnung.Appearance = Appearance9
        Me.lblTOPbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPbezeichnung.Location = New System.Drawing.Point(46, 109)
        Me.lblTOPbezeichnung.Name = "lblTOPbezeichnung"
        Me.lblTOPbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPbezeichnung.TabIndex = 3
        Me.lblTOPbezeichnung.Text = "Bezeichnung"
        Me.lblTOPbezeichnung.Visible = False
        '
        'txtTOPbezeichnung
        '
        Me.txtTOPbezeichnung.AutoSize = False
        Me.txtTOPbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UnsetIsOffice2007ButtonStyle
        Me.txtTOPbezeichnung.Location = New System.Drawing.Point(213, 109)
        Me.txtTOPbezeichnung.MaxLength = 50
        Me.txtTOPbezeichnung.Name = "txtTOPbezeichnung"
        Me.txtTOPbezeichnung.Size = New System.Drawing.Size(260, 20)
        Me.txtTOPbezeichnung.TabIndex = 2
        Me.txtTOPbezeichnung.Visible = False
        '
        'lblTOPaeda
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblTOPaeda.Appearance = Appearance10
        Me.lblTOPaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblTOPaeda.Name = "lblTOPaeda"
        Me.lblTOPaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblTOPaeda.TabIndex = 131
        Me.lblTOPaeda.Text = "am"
        '
        'lblTOPaeuser
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblTOPaeuser.Appearance = Appearance11
        Me.lblTOPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblTOPaeuser.Name = "lblTOPaeuser"
        Me.lblTOPaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblTOPaeuser.TabIndex = 130
        Me.lblTOPaeuser.Text = "geändert von"
        '
        'lblTOPerda
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblTOPerda.Appearance = Appearance12
        Me.lblTOPerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPerda.Location = New System.Drawing.Point(240, 512)
        Me.lblTOPerda.Name = "lblTOPerda"
        Me.lblTOPerda.Size = New System.Drawing.Size(24, 16)
        Me.lblTOPerda.TabIndex = 128
        Me.lblTOPerda.Text = "am"
        '
        'lblTOPeruser
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblTOPeruser.Appearance = Appearance13
        Me.lblTOPeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblTOPeruser.Name = "lblTOPeruser"
        Me.lblTOPeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblTOPeruser.TabIndex = 1000
        Me.lblTOPeruser.Text = "erstellt von"
        '
        'txtTOPaeda
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.txtTOPaeda.Appearance = Appearance14
        Me.txtTOPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOPaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtTOPaeda.Name = "txtTOPaeda"
        Me.txtTOPaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtTOPaeda.TabIndex = 133
        Me.txtTOPaeda.Text = "01.01.0001 00:00:00"
        '
        'txtTOPaeuser
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.txtTOPaeuser.Appearance = Appearance15
        Me.txtTOPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOPaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtTOPaeuser.Name = "txtTOPaeuser"
        Me.txtTOPaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtTOPaeuser.TabIndex = 132
        Me.txtTOPaeuser.Text = "Benutzer"
        '
        'txtTOPerda
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.txtTOPerda.Appearance = Appearance16
        Me.txtTOPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOPerda.Location = New System.Drawing.Point(267, 512)
        Me.txtTOPerda.Name = "txtTOPerda"
        Me.txtTOPerda.Size = New System.Drawing.Size(128, 16)
        Me.txtTOPerda.TabIndex = 129
        Me.txtTOPerda.Text = "01.01.0001 00:00:00"
        '
        'txtTOPeruser
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.txtTOPeruser.Appearance = Appearance17
        Me.txtTOPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOPeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtTOPeruser.Name = "txtTOPeruser"
        Me.txtTOPeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtTOPeruser.TabIndex = 128
        Me.txtTOPeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance18.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpHeader.Appearance = Appearance18
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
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
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpBottom.Appearance = Appearance20
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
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
        Appearance21.Image = CType(resources.GetObject("Appearance92.Image"), Object)
        Me.cmdExit.Appearance = Appearance21
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.Image = CType(resources.GetObject("Appearance93.Image"), Object)
        Me.cmdOK.Appearance = Appearance22
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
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
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance25.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance25
        Me.TabControl.ContextMenu = Me.context_Code
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance26.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance26
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.FlatThin
        Me.TabControl.TabIndex = 0
        UltraTab2.Key = "Einheit"
        UltraTab2.TabPage = Me.TabPage1
        UltraTab2.Text = "Einheit"
        UltraTab3.Key = "Beschreibung"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Beschreibung"
        UltraTab4.Key = "Dokumente"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Dokumente"
        UltraTab5.Key = "Portal"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = "Portal"
        UltraTab1.Key = "unsichtbar"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'TOP_DTL_MV
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblTOPaeda)
        Me.Controls.Add(Me.txtTOPaeda)
        Me.Controls.Add(Me.lblTOPaeuser)
        Me.Controls.Add(Me.txtTOPaeuser)
        Me.Controls.Add(Me.lblTOPerda)
        Me.Controls.Add(Me.txtTOPerda)
        Me.Controls.Add(Me.lblTOPeruser)
        Me.Controls.Add(Me.txtTOPeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "TOP_DTL_MV"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtTOPvkadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTOPweb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPbkMwstP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPmieteMwstP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPeinheitennrKE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPeinheitennrTG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPausstattung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPgeschoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPeinheitenart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPbkB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPbkN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPmieteN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPmieteB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPobjekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttopEHstatus2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPzimmer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.boxDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxDetail.ResumeLayout(False)
        CType(Me.txtTOPsonstige, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPsonstflaeche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPkellerabteil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPgarten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPloggia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPbalkon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPterasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPtgsuv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPwohnflaeche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPkostst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPschluessel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkbemnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPnutzflaeche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.txtWWvktopz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWhaus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext4a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dspTOPbalkon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWvktop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dspTOPeinheitenart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dspTOPgeschoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dspTOPzimmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dspTOPloggia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dspTOPgarten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dspTOPkeller, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dspTOPwohnfläche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dspTOPterasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext1a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        CType(Me.boxIndiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxIndiv.ResumeLayout(False)
        CType(Me.chkWWindiv6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindiv5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindiv4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext5a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindiv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindiv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindiv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.boxIndiv2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxIndiv2.ResumeLayout(False)
        CType(Me.txtWWbes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWlink2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWlink1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext2a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWsorta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindivPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext3a, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.dspTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTOPmiete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPnutzwert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPgrundbuchsanteil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTOPwbf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPparifizierung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
