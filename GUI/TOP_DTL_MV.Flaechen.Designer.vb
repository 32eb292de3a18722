Partial Public Class TOP_DTL_MV
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim Appearance384 As New Infragistics.Win.Appearance
        Dim Appearance500 As New Infragistics.Win.Appearance
        Dim Appearance501 As New Infragistics.Win.Appearance
        Dim Appearance502 As New Infragistics.Win.Appearance
        Dim Appearance503 As New Infragistics.Win.Appearance
        Dim Appearance504 As New Infragistics.Win.Appearance
        Dim Appearance505 As New Infragistics.Win.Appearance
        Dim Appearance596 As New Infragistics.Win.Appearance
        Dim Appearance597 As New Infragistics.Win.Appearance
        Dim Appearance171 As New Infragistics.Win.Appearance
        Dim Appearance172 As New Infragistics.Win.Appearance
        Dim Appearance173 As New Infragistics.Win.Appearance
        Dim Appearance225 As New Infragistics.Win.Appearance
        Dim Appearance226 As New Infragistics.Win.Appearance
        Dim Appearance227 As New Infragistics.Win.Appearance
        Dim Appearance228 As New Infragistics.Win.Appearance
        Dim Appearance229 As New Infragistics.Win.Appearance
        Dim Appearance230 As New Infragistics.Win.Appearance
        Dim Appearance231 As New Infragistics.Win.Appearance
        Dim Appearance232 As New Infragistics.Win.Appearance
        Dim Appearance233 As New Infragistics.Win.Appearance
        Dim Appearance234 As New Infragistics.Win.Appearance
        Dim Appearance40 As New Infragistics.Win.Appearance
        Dim Appearance595 As New Infragistics.Win.Appearance
        Dim ValueListItem1 As New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As New Infragistics.Win.ValueListItem
        Dim ValueListItem17 As New Infragistics.Win.ValueListItem
        Dim ValueListItem18 As New Infragistics.Win.ValueListItem
        Dim Appearance186 As New Infragistics.Win.Appearance
        lbl1Preis1.BackColorInternal = System.Drawing.Color.Transparent
        lbl1Preis1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl1Preis1.Location = New System.Drawing.Point(9, 349)
        lbl1Preis1.Name = "lbl1Preis1"
        lbl1Preis1.Size = New System.Drawing.Size(160, 20)
        lbl1Preis1.TabIndex = 158
        lbl1Preis1.Text = "Miete Netto"
        Me.txtTOPmieteN.AutoSize = False
        Me.txtTOPmieteN.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPmieteN.Location = New System.Drawing.Point(176, 349)
        Me.txtTOPmieteN.MaskInput = "nn,nnn,nnn.nn"
        Me.txtTOPmieteN.Name = "txtTOPmieteN"
        Me.txtTOPmieteN.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPmieteN.PromptChar = " "c
        Me.txtTOPmieteN.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPmieteN.TabIndex = 11
        Me.txtTOPmieteN.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtTOPmieteB
        '
        Me.txtTOPmieteB.AutoSize = False
        Me.txtTOPmieteB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPmieteB.FormatString = ""
        Me.txtTOPmieteB.Location = New System.Drawing.Point(486, 349)
        Me.txtTOPmieteB.MaskInput = "nn,nnn,nnn.nn"
        Me.txtTOPmieteB.Name = "txtTOPmieteB"
        Me.txtTOPmieteB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPmieteB.PromptChar = " "c
        Me.txtTOPmieteB.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPmieteB.TabIndex = 13
        Me.txtTOPmieteB.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtTOPobjekt
        '
        Me.txtTOPobjekt.AcceptsReturn = True
        Me.txtTOPobjekt.AcceptsTab = True
        Me.txtTOPobjekt.AlwaysInEditMode = True
        Me.txtTOPobjekt.AutoSize = False
        Me.txtTOPobjekt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPobjekt.Location = New System.Drawing.Point(176, 246)
        Me.txtTOPobjekt.Multiline = True
        Me.txtTOPobjekt.Name = "txtTOPobjekt"
        Me.txtTOPobjekt.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTOPobjekt.ShowOverflowIndicator = True
        Me.txtTOPobjekt.Size = New System.Drawing.Size(500, 40)
        Me.txtTOPobjekt.TabIndex = 9
        '
        'UltraLabel7
        '
        Appearance384.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance384
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(9, 246)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel7.TabIndex = 39
        Me.UltraLabel7.Text = "Beschreibung"
        '
        'txtADSUBE
        '
        Appearance500.TextVAlignAsString = "Top"
        Me.txtADSUBE.Appearance = Appearance500
        Me.txtADSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtADSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADSUBE.Location = New System.Drawing.Point(434, 72)
        Me.txtADSUBE.Name = "txtADSUBE"
        Me.txtADSUBE.Size = New System.Drawing.Size(275, 30)
        Me.txtADSUBE.TabIndex = 26
        Me.txtADSUBE.WrapText = False
        '
        'lbltopEHstatus2
        '
        Appearance501.TextHAlignAsString = "Left"
        Appearance501.TextVAlignAsString = "Middle"
        Me.lbltopEHstatus2.Appearance = Appearance501
        Me.lbltopEHstatus2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbltopEHstatus2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltopEHstatus2.Location = New System.Drawing.Point(434, 44)
        Me.lbltopEHstatus2.Name = "lbltopEHstatus2"
        Me.lbltopEHstatus2.Size = New System.Drawing.Size(48, 20)
        Me.lbltopEHstatus2.TabIndex = 25
        Me.lbltopEHstatus2.Text = "Status"
        '
        'txtPJNAME
        '
        Appearance502.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance502
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(338, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(366, 20)
        Me.txtPJNAME.TabIndex = 17
        Me.txtPJNAME.UseMnemonic = False
        '
        'lblTOPprojektnr
        '
        Appearance503.TextVAlignAsString = "Middle"
        Me.lblTOPprojektnr.Appearance = Appearance503
        Me.lblTOPprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.lblTOPprojektnr.Name = "lblTOPprojektnr"
        Me.lblTOPprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPprojektnr.TabIndex = 1
        Me.lblTOPprojektnr.Text = "Projekt"
        '
        'txtTOPprojektnr
        '
        Me.txtTOPprojektnr.AutoSize = False
        Me.txtTOPprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtTOPprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtTOPprojektnr.Name = "txtTOPprojektnr"
        Me.txtTOPprojektnr.PromptChar = " "c
        Me.txtTOPprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.txtTOPprojektnr.TabIndex = 0
        Me.txtTOPprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTOPeinheitennr
        '
        Appearance504.TextVAlignAsString = "Middle"
        Me.lblTOPeinheitennr.Appearance = Appearance504
        Me.lblTOPeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPeinheitennr.Location = New System.Drawing.Point(9, 44)
        Me.lblTOPeinheitennr.Name = "lblTOPeinheitennr"
        Me.lblTOPeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPeinheitennr.TabIndex = 1
        Me.lblTOPeinheitennr.Text = "Einheitennummer"
        '
        'txtTOPeinheitennr
        '
        Me.txtTOPeinheitennr.AutoSize = False
        Me.txtTOPeinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPeinheitennr.Location = New System.Drawing.Point(176, 44)
        Me.txtTOPeinheitennr.MaxLength = 10
        Me.txtTOPeinheitennr.Name = "txtTOPeinheitennr"
        Me.txtTOPeinheitennr.Size = New System.Drawing.Size(80, 20)
        Me.txtTOPeinheitennr.TabIndex = 1
        '
        'txttopEHstatus2
        '
        Me.txttopEHstatus2.AutoSize = False
        Me.txttopEHstatus2.DisplayMember = "CodeText"
        Me.txttopEHstatus2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txttopEHstatus2.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txttopEHstatus2.Location = New System.Drawing.Point(488, 44)
        Me.txttopEHstatus2.MaxLength = 3
        Me.txttopEHstatus2.Name = "txttopEHstatus2"
        Me.txttopEHstatus2.Size = New System.Drawing.Size(150, 20)
        Me.txttopEHstatus2.TabIndex = 2
        Me.txttopEHstatus2.ValueMember = "Code"
        '
        'lblTOPzimmer
        '
        Appearance505.TextVAlignAsString = "Middle"
        Me.lblTOPzimmer.Appearance = Appearance505
        Me.lblTOPzimmer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPzimmer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPzimmer.Location = New System.Drawing.Point(9, 128)
        Me.lblTOPzimmer.Name = "lblTOPzimmer"
        Me.lblTOPzimmer.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPzimmer.TabIndex = 166
        Me.lblTOPzimmer.Text = "Anzahl Zimmer"
        '
        'txtTOPzimmer
        '
        Me.txtTOPzimmer.AutoSize = False
        Me.txtTOPzimmer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPzimmer.Location = New System.Drawing.Point(176, 128)
        Me.txtTOPzimmer.MaskInput = "nn.n"
        Me.txtTOPzimmer.Name = "txtTOPzimmer"
        Me.txtTOPzimmer.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPzimmer.PromptChar = " "c
        Me.txtTOPzimmer.Size = New System.Drawing.Size(52, 20)
        Me.txtTOPzimmer.TabIndex = 4
        Me.txtTOPzimmer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.boxDetail)
        Me.UltraTabPageControl3.Controls.Add(Me.lblTOPtgsuv)
        Me.UltraTabPageControl3.Controls.Add(Me.txtTOPtgsuv)
        Me.UltraTabPageControl3.Controls.Add(Me.txtTOPwohnflaeche)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl3.Controls.Add(Me.lblTOPschluessel)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl3.Controls.Add(Me.txtTOPkostst)
        Me.UltraTabPageControl3.Controls.Add(Me.txtTOPschluessel)
        Me.UltraTabPageControl3.Controls.Add(Me.txtTOPvkbemnetto)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl3.Controls.Add(Me.lblTOPnutzflaeche)
        Me.UltraTabPageControl3.Controls.Add(Me.txtTOPnutzflaeche)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 414)
        '
        'boxDetail
        '
        Appearance596.BackColor = System.Drawing.Color.Transparent
        Me.boxDetail.Appearance = Appearance596
        Me.boxDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.FlatBorder
        Appearance597.BackColor = System.Drawing.Color.Transparent
        Me.boxDetail.ContentAreaAppearance = Appearance597
        Me.boxDetail.Controls.Add(Me.lblTOPterasse)
        Me.boxDetail.Controls.Add(Me.txtTOPsonstige)
        Me.boxDetail.Controls.Add(Me.lblTOPsonstige)
        Me.boxDetail.Controls.Add(Me.txtTOPsonstflaeche)
        Me.boxDetail.Controls.Add(Me.lblTOPsonstflaeche)
        Me.boxDetail.Controls.Add(Me.txtTOPkellerabteil)
        Me.boxDetail.Controls.Add(Me.lblTOPkellerabteil)
        Me.boxDetail.Controls.Add(Me.txtTOPgarten)
        Me.boxDetail.Controls.Add(Me.lblTOPgarten)
        Me.boxDetail.Controls.Add(Me.txtTOPloggia)
        Me.boxDetail.Controls.Add(Me.lblTOPloggia)
        Me.boxDetail.Controls.Add(Me.txtTOPbalkon)
        Me.boxDetail.Controls.Add(Me.txtTOPterasse)
        Me.boxDetail.Controls.Add(Me.lblTOPbalkon)
        Me.boxDetail.Location = New System.Drawing.Point(9, 72)
        Me.boxDetail.Name = "boxDetail"
        Me.boxDetail.Size = New System.Drawing.Size(648, 191)
        Me.boxDetail.TabIndex = 218
        '
        'lblTOPterasse
        '
        Appearance171.TextVAlignAsString = "Middle"
        Me.lblTOPterasse.Appearance = Appearance171
        Me.lblTOPterasse.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPterasse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPterasse.Location = New System.Drawing.Point(0, 0)
        Me.lblTOPterasse.Name = "lblTOPterasse"
        Me.lblTOPterasse.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPterasse.TabIndex = 9
        Me.lblTOPterasse.Text = "Terrasse m²"
        '
        'txtTOPsonstige
        '
        Me.txtTOPsonstige.AutoSize = False
        Me.txtTOPsonstige.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPsonstige.Location = New System.Drawing.Point(167, 168)
        Me.txtTOPsonstige.MaskInput = "nn,nnn.nn"
        Me.txtTOPsonstige.Name = "txtTOPsonstige"
        Me.txtTOPsonstige.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPsonstige.PromptChar = " "c
        Me.txtTOPsonstige.Size = New System.Drawing.Size(70, 20)
        Me.txtTOPsonstige.TabIndex = 8
        Me.txtTOPsonstige.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTOPsonstige
        '
        Appearance172.TextVAlignAsString = "Middle"
        Me.lblTOPsonstige.Appearance = Appearance172
        Me.lblTOPsonstige.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPsonstige.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPsonstige.Location = New System.Drawing.Point(0, 168)
        Me.lblTOPsonstige.Name = "lblTOPsonstige"
        Me.lblTOPsonstige.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPsonstige.TabIndex = 10
        Me.lblTOPsonstige.Text = "Sonstige Fläche m²"
        '
        'txtTOPsonstflaeche
        '
        Me.txtTOPsonstflaeche.AutoSize = False
        Me.txtTOPsonstflaeche.ContextMenu = Me.context_Code
        Me.txtTOPsonstflaeche.DisplayMember = "CodeText"
        Me.txtTOPsonstflaeche.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPsonstflaeche.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtTOPsonstflaeche.LimitToList = True
        Me.txtTOPsonstflaeche.Location = New System.Drawing.Point(167, 140)
        Me.txtTOPsonstflaeche.MaxLength = 3
        Me.txtTOPsonstflaeche.Name = "txtTOPsonstflaeche"
        Me.txtTOPsonstflaeche.Size = New System.Drawing.Size(150, 20)
        Me.txtTOPsonstflaeche.TabIndex = 7
        Me.txtTOPsonstflaeche.ValueMember = "Code"
        '
        'lblTOPsonstflaeche
        '
        Appearance173.TextVAlignAsString = "Middle"
        Me.lblTOPsonstflaeche.Appearance = Appearance173
        Me.lblTOPsonstflaeche.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPsonstflaeche.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPsonstflaeche.Location = New System.Drawing.Point(0, 140)
        Me.lblTOPsonstflaeche.Name = "lblTOPsonstflaeche"
        Me.lblTOPsonstflaeche.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPsonstflaeche.TabIndex = 6
        Me.lblTOPsonstflaeche.Text = "Sonstige Fläche"
        '
        'txtTOPkellerabteil
        '
        Me.txtTOPkellerabteil.AutoSize = False
        Me.txtTOPkellerabteil.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPkellerabteil.Location = New System.Drawing.Point(167, 112)
        Me.txtTOPkellerabteil.MaskInput = "nnn.nn"
        Me.txtTOPkellerabteil.Name = "txtTOPkellerabteil"
        Me.txtTOPkellerabteil.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPkellerabteil.PromptChar = " "c
        Me.txtTOPkellerabteil.Size = New System.Drawing.Size(70, 20)
        Me.txtTOPkellerabteil.TabIndex = 6
        Me.txtTOPkellerabteil.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTOPkellerabteil
        '
        Appearance225.TextVAlignAsString = "Middle"
        Me.lblTOPkellerabteil.Appearance = Appearance225
        Me.lblTOPkellerabteil.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPkellerabteil.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPkellerabteil.Location = New System.Drawing.Point(0, 112)
        Me.lblTOPkellerabteil.Name = "lblTOPkellerabteil"
        Me.lblTOPkellerabteil.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPkellerabteil.TabIndex = 7
        Me.lblTOPkellerabteil.Text = "Kellerabteil m²"
        '
        'txtTOPgarten
        '
        Me.txtTOPgarten.AutoSize = False
        Me.txtTOPgarten.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPgarten.Location = New System.Drawing.Point(167, 84)
        Me.txtTOPgarten.MaskInput = "nn,nnn.nn"
        Me.txtTOPgarten.Name = "txtTOPgarten"
        Me.txtTOPgarten.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPgarten.PromptChar = " "c
        Me.txtTOPgarten.Size = New System.Drawing.Size(70, 20)
        Me.txtTOPgarten.TabIndex = 5
        Me.txtTOPgarten.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTOPgarten
        '
        Appearance226.TextVAlignAsString = "Middle"
        Me.lblTOPgarten.Appearance = Appearance226
        Me.lblTOPgarten.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPgarten.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPgarten.Location = New System.Drawing.Point(0, 84)
        Me.lblTOPgarten.Name = "lblTOPgarten"
        Me.lblTOPgarten.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPgarten.TabIndex = 5
        Me.lblTOPgarten.Text = "Gartenanteil m²"
        '
        'txtTOPloggia
        '
        Me.txtTOPloggia.AutoSize = False
        Me.txtTOPloggia.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPloggia.Location = New System.Drawing.Point(167, 56)
        Me.txtTOPloggia.MaskInput = "nnn.nn"
        Me.txtTOPloggia.Name = "txtTOPloggia"
        Me.txtTOPloggia.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPloggia.PromptChar = " "c
        Me.txtTOPloggia.Size = New System.Drawing.Size(70, 20)
        Me.txtTOPloggia.TabIndex = 4
        Me.txtTOPloggia.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTOPloggia
        '
        Appearance227.TextVAlignAsString = "Middle"
        Me.lblTOPloggia.Appearance = Appearance227
        Me.lblTOPloggia.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPloggia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPloggia.Location = New System.Drawing.Point(0, 56)
        Me.lblTOPloggia.Name = "lblTOPloggia"
        Me.lblTOPloggia.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPloggia.TabIndex = 3
        Me.lblTOPloggia.Text = "Loggia m²"
        '
        'txtTOPbalkon
        '
        Me.txtTOPbalkon.AutoSize = False
        Me.txtTOPbalkon.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPbalkon.Location = New System.Drawing.Point(167, 28)
        Me.txtTOPbalkon.MaskInput = "nnn.nn"
        Me.txtTOPbalkon.Name = "txtTOPbalkon"
        Me.txtTOPbalkon.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPbalkon.PromptChar = " "c
        Me.txtTOPbalkon.Size = New System.Drawing.Size(70, 20)
        Me.txtTOPbalkon.TabIndex = 3
        Me.txtTOPbalkon.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtTOPterasse
        '
        Me.txtTOPterasse.AutoSize = False
        Me.txtTOPterasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPterasse.Location = New System.Drawing.Point(167, 0)
        Me.txtTOPterasse.MaskInput = "nnn.nn"
        Me.txtTOPterasse.Name = "txtTOPterasse"
        Me.txtTOPterasse.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPterasse.PromptChar = " "c
        Me.txtTOPterasse.Size = New System.Drawing.Size(70, 20)
        Me.txtTOPterasse.TabIndex = 2
        Me.txtTOPterasse.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTOPbalkon
        '
        Appearance228.TextVAlignAsString = "Middle"
        Me.lblTOPbalkon.Appearance = Appearance228
        Me.lblTOPbalkon.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPbalkon.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPbalkon.Location = New System.Drawing.Point(0, 28)
        Me.lblTOPbalkon.Name = "lblTOPbalkon"
        Me.lblTOPbalkon.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPbalkon.TabIndex = 4
        Me.lblTOPbalkon.Text = "Balkon m²"
        '
        'lblTOPtgsuv
        '
        Appearance229.TextVAlignAsString = "Middle"
        Me.lblTOPtgsuv.Appearance = Appearance229
        Me.lblTOPtgsuv.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPtgsuv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPtgsuv.Location = New System.Drawing.Point(9, 72)
        Me.lblTOPtgsuv.Name = "lblTOPtgsuv"
        Me.lblTOPtgsuv.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPtgsuv.TabIndex = 230
        Me.lblTOPtgsuv.Text = "nicht für SUV geeignet"
        '
        'txtTOPtgsuv
        '
        Me.txtTOPtgsuv.BackColor = System.Drawing.Color.Transparent
        Me.txtTOPtgsuv.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtTOPtgsuv.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.txtTOPtgsuv.Location = New System.Drawing.Point(176, 72)
        Me.txtTOPtgsuv.Name = "txtTOPtgsuv"
        Me.txtTOPtgsuv.Size = New System.Drawing.Size(29, 20)
        Me.txtTOPtgsuv.TabIndex = 231
        Me.txtTOPtgsuv.TabStop = False
        Me.txtTOPtgsuv.Visible = False
        '
        'txtTOPwohnflaeche
        '
        Me.txtTOPwohnflaeche.AutoSize = False
        Me.txtTOPwohnflaeche.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPwohnflaeche.Location = New System.Drawing.Point(176, 16)
        Me.txtTOPwohnflaeche.MaskInput = "nn,nnn.nn"
        Me.txtTOPwohnflaeche.Name = "txtTOPwohnflaeche"
        Me.txtTOPwohnflaeche.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPwohnflaeche.PromptChar = " "c
        Me.txtTOPwohnflaeche.Size = New System.Drawing.Size(70, 20)
        Me.txtTOPwohnflaeche.TabIndex = 0
        Me.txtTOPwohnflaeche.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel12
        '
        Appearance230.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance230
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel12.TabIndex = 217
        Me.UltraLabel12.Text = "Verkaufsfläche (VFL) m²"
        '
        'lblTOPschluessel
        '
        Appearance231.TextVAlignAsString = "Middle"
        Me.lblTOPschluessel.Appearance = Appearance231
        Me.lblTOPschluessel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPschluessel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPschluessel.Location = New System.Drawing.Point(9, 275)
        Me.lblTOPschluessel.Name = "lblTOPschluessel"
        Me.lblTOPschluessel.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPschluessel.TabIndex = 26
        Me.lblTOPschluessel.Text = "Schlüsselnummern"
        '
        'UltraLabel8
        '
        Appearance232.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance232
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 309)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel8.TabIndex = 215
        Me.UltraLabel8.Text = "Kostenstelle"
        '
        'txtTOPkostst
        '
        Appearance233.BackColor = System.Drawing.Color.White
        Me.txtTOPkostst.Appearance = Appearance233
        Me.txtTOPkostst.AutoSize = False
        Me.txtTOPkostst.BackColor = System.Drawing.Color.White
        Me.txtTOPkostst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPkostst.Location = New System.Drawing.Point(176, 309)
        Me.txtTOPkostst.MaxLength = 20
        Me.txtTOPkostst.Name = "txtTOPkostst"
        Me.txtTOPkostst.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPkostst.TabIndex = 10
        '
        'txtTOPschluessel
        '
        Me.txtTOPschluessel.AutoSize = False
        Me.txtTOPschluessel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPschluessel.Location = New System.Drawing.Point(176, 275)
        Me.txtTOPschluessel.MaxLength = 50
        Me.txtTOPschluessel.Name = "txtTOPschluessel"
        Me.txtTOPschluessel.Size = New System.Drawing.Size(400, 20)
        Me.txtTOPschluessel.TabIndex = 9
        '
        'txtTOPvkbemnetto
        '
        Me.txtTOPvkbemnetto.AcceptsReturn = True
        Me.txtTOPvkbemnetto.AcceptsTab = True
        Me.txtTOPvkbemnetto.AlwaysInEditMode = True
        Me.txtTOPvkbemnetto.AutoSize = False
        Me.txtTOPvkbemnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPvkbemnetto.Location = New System.Drawing.Point(177, 343)
        Me.txtTOPvkbemnetto.Multiline = True
        Me.txtTOPvkbemnetto.Name = "txtTOPvkbemnetto"
        Me.txtTOPvkbemnetto.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTOPvkbemnetto.ShowOverflowIndicator = True
        Me.txtTOPvkbemnetto.Size = New System.Drawing.Size(500, 59)
        Me.txtTOPvkbemnetto.TabIndex = 12
        '
        'UltraLabel3
        '
        Appearance234.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance234
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 343)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 24
        Me.UltraLabel3.Text = "Bemerkungen"
        '
        'lblTOPnutzflaeche
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblTOPnutzflaeche.Appearance = Appearance40
        Me.lblTOPnutzflaeche.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPnutzflaeche.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPnutzflaeche.Location = New System.Drawing.Point(9, 44)
        Me.lblTOPnutzflaeche.Name = "lblTOPnutzflaeche"
        Me.lblTOPnutzflaeche.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPnutzflaeche.TabIndex = 8
        Me.lblTOPnutzflaeche.Text = "Nutzfläche (NFL) m²"
        '
        'txtTOPnutzflaeche
        '
        Me.txtTOPnutzflaeche.AutoSize = False
        Me.txtTOPnutzflaeche.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPnutzflaeche.Location = New System.Drawing.Point(176, 44)
        Me.txtTOPnutzflaeche.MaskInput = "nn,nnn.nn"
        Me.txtTOPnutzflaeche.Name = "txtTOPnutzflaeche"
        Me.txtTOPnutzflaeche.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPnutzflaeche.PromptChar = " "c
        Me.txtTOPnutzflaeche.Size = New System.Drawing.Size(70, 20)
        Me.txtTOPnutzflaeche.TabIndex = 1
        Me.txtTOPnutzflaeche.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Dok_top_LST_DTOprojektnr1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'Dok_top_LST_DTOprojektnr1
        '
        Me.Dok_top_LST_DTOprojektnr1.AllowDrop = True
        Me.Dok_top_LST_DTOprojektnr1.AutoScroll = True
        Me.Dok_top_LST_DTOprojektnr1.BackColor = System.Drawing.Color.White
        Me.Dok_top_LST_DTOprojektnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dok_top_LST_DTOprojektnr1.Location = New System.Drawing.Point(9, 16)
        Me.Dok_top_LST_DTOprojektnr1.Name = "Dok_top_LST_DTOprojektnr1"
        Me.Dok_top_LST_DTOprojektnr1.Size = New System.Drawing.Size(695, 390)
        Me.Dok_top_LST_DTOprojektnr1.TabIndex = 0
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWvktopz)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWhaus)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWhaus)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext4a)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl4.Controls.Add(Me.cmdBoxIndiv2)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl4.Controls.Add(Me.dspTOPbalkon)
        Me.UltraTabPageControl4.Controls.Add(Me.lblPJwcd)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWvktop)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl4.Controls.Add(Me.dspTOPeinheitenart)
        Me.UltraTabPageControl4.Controls.Add(Me.dspTOPgeschoss)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl4.Controls.Add(Me.dspTOPzimmer)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl4.Controls.Add(Me.dspTOPloggia)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl4.Controls.Add(Me.dspTOPgarten)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl4.Controls.Add(Me.dspTOPkeller)
        Me.UltraTabPageControl4.Controls.Add(Me.dspTOPwohnfläche)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl4.Controls.Add(Me.dspTOPterasse)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWvktop)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext1a)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel108)
        Me.UltraTabPageControl4.Controls.Add(Me.TabControl2)
        Me.UltraTabPageControl4.Controls.Add(Me.boxIndiv)
        Me.UltraTabPageControl4.Controls.Add(Me.boxIndiv2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(713, 414)
        '
        'txtWWvktopz
        '
        Me.txtWWvktopz.AutoSize = False
        Me.txtWWvktopz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWvktopz.FormatString = ""
        Me.txtWWvktopz.Location = New System.Drawing.Point(380, 43)
        Me.txtWWvktopz.MaskInput = "nn,nnn,nnn.nn"
        Me.txtWWvktopz.Name = "txtWWvktopz"
        Me.txtWWvktopz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWWvktopz.PromptChar = " "c
        Me.txtWWvktopz.Size = New System.Drawing.Size(95, 20)
        Me.txtWWvktopz.TabIndex = 335
        Me.txtWWvktopz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblWWhaus
        '
        Appearance595.TextVAlignAsString = "Middle"
        Me.lblWWhaus.Appearance = Appearance595
        Me.lblWWhaus.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWhaus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWhaus.Location = New System.Drawing.Point(595, 16)
        Me.lblWWhaus.Name = "lblWWhaus"
        Me.lblWWhaus.Size = New System.Drawing.Size(42, 20)
        Me.lblWWhaus.TabIndex = 332
        Me.lblWWhaus.Text = "Haus"
        '
        'txtWWhaus
        '
        Me.txtWWhaus.AutoSize = False
        Me.txtWWhaus.DisplayMember = ""
        Me.txtWWhaus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWhaus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtWWhaus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "0"
        ValueListItem1.DisplayText = " "
        ValueListItem2.DataValue = "A"
        ValueListItem2.DisplayText = "A"
        ValueListItem3.DataValue = "B"
        ValueListItem3.DisplayText = "B"
        ValueListItem4.DataValue = "C"
        ValueListItem4.DisplayText = "C"
        ValueListItem5.DataValue = "D"
        ValueListItem5.DisplayText = "D"
        ValueListItem6.DataValue = "E"
        ValueListItem6.DisplayText = "E"
        ValueListItem7.DataValue = "F"
        ValueListItem7.DisplayText = "F"
        ValueListItem8.DataValue = "G"
        ValueListItem8.DisplayText = "G"
        ValueListItem9.DataValue = "H"
        ValueListItem9.DisplayText = "H"
        ValueListItem10.DataValue = "1"
        ValueListItem10.DisplayText = "1"
        ValueListItem11.DataValue = "2"
        ValueListItem11.DisplayText = "2"
        ValueListItem12.DataValue = "3"
        ValueListItem12.DisplayText = "3"
        ValueListItem13.DataValue = "4"
        ValueListItem13.DisplayText = "4"
        ValueListItem14.DataValue = "5"
        ValueListItem14.DisplayText = "5"
        ValueListItem15.DataValue = "N"
        ValueListItem15.DisplayText = "N"
        ValueListItem16.DataValue = "O"
        ValueListItem16.DisplayText = "O"
        ValueListItem17.DataValue = "S"
        ValueListItem17.DisplayText = "S"
        ValueListItem18.DataValue = "W"
        ValueListItem18.DisplayText = "W"
        Me.txtWWhaus.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18})
        Me.txtWWhaus.LimitToList = True
        Me.txtWWhaus.Location = New System.Drawing.Point(641, 16)
        Me.txtWWhaus.MaxDropDownItems = 10
        Me.txtWWhaus.MaxLength = 3
        Me.txtWWhaus.Name = "txtWWhaus"
        Me.txtWWhaus.Size = New System.Drawing.Size(50, 20)
        Me.txtWWhaus.TabIndex = 331
        Me.txtWWhaus.TabStop = False
        Me.txtWWhaus.ValueMember = "Ausgabe"
        '
        'txtWWtext4a
        '
        Me.txtWWtext4a.AlwaysInEditMode = True
        Appearance186.TextHAlignAsString = "Center"
        Me.txtWWtext4a.Appearance = Appearance186
        Me.txtWWtext4a.AutoSize = False
        Me.txtWWtext4a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWtext4a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext4a.Location = New System.Drawing.Point(337, 171)
        Me.txtWWtext4a.Name = "txtWWtext4a"
    End Sub
End Class
