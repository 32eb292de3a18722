Partial Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraLabel31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel31.Location = New System.Drawing.Point(13, 52)
        UltraLabel31.Name = "UltraLabel31"
        UltraLabel31.Size = New System.Drawing.Size(160, 20)
        UltraLabel31.TabIndex = 9
        UltraLabel31.Text = "Bodenfliesen m²"
        txtTOPparkett.AutoSize = False
        txtTOPparkett.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPparkett.Location = New System.Drawing.Point(180, 24)
        txtTOPparkett.MaskInput = "nn,nnn.nn"
        txtTOPparkett.Name = "txtTOPparkett"
        txtTOPparkett.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        txtTOPparkett.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPparkett.Size = New System.Drawing.Size(70, 20)
        txtTOPparkett.TabIndex = 0
        txtTOPparkett.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance1.BackColor = System.Drawing.Color.Transparent
        boxDetail.Appearance = Appearance1
        boxDetail.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Appearance2.BackColor = System.Drawing.Color.Transparent
        boxDetail.ContentAreaAppearance = Appearance2
        boxDetail.Controls.Add(txtTOPausführung)
        boxDetail.Controls.Add(UltraLabel4)
        boxDetail.Controls.Add(txtTOPsonstflaeche)
        boxDetail.Controls.Add(txtTOPsonstige)
        boxDetail.Controls.Add(lblTOPterrbox)
        boxDetail.Controls.Add(lblTOPsonstige)
        boxDetail.Controls.Add(lblTOPsonstflaeche)
        boxDetail.Controls.Add(txtTOPkellerabteil)
        boxDetail.Controls.Add(lblTOPkellerabteil)
        boxDetail.Controls.Add(txtTOPgarten)
        boxDetail.Controls.Add(lblTOPgarten)
        boxDetail.Controls.Add(txtTOPloggia)
        boxDetail.Controls.Add(lblTOPloggia)
        boxDetail.Controls.Add(txtTOPbalkon)
        boxDetail.Controls.Add(lblTOPbalkon)
        boxDetail.Controls.Add(txtTOPausrichtung)
        boxDetail.Controls.Add(txtTOPterasse)
        boxDetail.Controls.Add(lblTOPausrichtung)
        boxDetail.Controls.Add(lblTOPterasse)
        boxDetail.Controls.Add(txtTOPterrbox)
        boxDetail.Location = New System.Drawing.Point(9, 72)
        boxDetail.Name = "boxDetail"
        boxDetail.Size = New System.Drawing.Size(394, 274)
        boxDetail.TabIndex = 2
        txtTOPausführung.AutoSize = False
        txtTOPausführung.ContextMenu = context_Code
        txtTOPausführung.DisplayMember = "CodeText"
        txtTOPausführung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPausführung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtTOPausführung.LimitToList = True
        txtTOPausführung.Location = New System.Drawing.Point(167, 252)
        txtTOPausführung.MaxLength = 3
        txtTOPausführung.Name = "txtTOPausführung"
        txtTOPausführung.Size = New System.Drawing.Size(150, 20)
        txtTOPausführung.TabIndex = 9
        txtTOPausführung.ValueMember = "Code"
        Appearance3.TextVAlignAsString = "Middle"
        UltraLabel4.Appearance = Appearance3
        UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel4.Location = New System.Drawing.Point(0, 252)
        UltraLabel4.Name = "UltraLabel4"
        UltraLabel4.Size = New System.Drawing.Size(160, 20)
        UltraLabel4.TabIndex = 104
        UltraLabel4.Text = "Ausführungsstandard"
        txtTOPsonstflaeche.AutoSize = False
        txtTOPsonstflaeche.ContextMenu = context_Code
        txtTOPsonstflaeche.DisplayMember = "CodeText"
        txtTOPsonstflaeche.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPsonstflaeche.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtTOPsonstflaeche.LimitToList = True
        txtTOPsonstflaeche.Location = New System.Drawing.Point(167, 168)
        txtTOPsonstflaeche.MaxLength = 3
        txtTOPsonstflaeche.Name = "txtTOPsonstflaeche"
        txtTOPsonstflaeche.Size = New System.Drawing.Size(150, 20)
        txtTOPsonstflaeche.TabIndex = 6
        txtTOPsonstflaeche.ValueMember = "Code"
        txtTOPsonstige.AutoSize = False
        txtTOPsonstige.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPsonstige.Location = New System.Drawing.Point(167, 196)
        txtTOPsonstige.MaskInput = "nn,nnn.nn"
        txtTOPsonstige.Name = "txtTOPsonstige"
        txtTOPsonstige.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        txtTOPsonstige.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPsonstige.Size = New System.Drawing.Size(70, 20)
        txtTOPsonstige.TabIndex = 7
        txtTOPsonstige.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance4.TextVAlignAsString = "Middle"
        lblTOPterrbox.Appearance = Appearance4
        lblTOPterrbox.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPterrbox.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPterrbox.Location = New System.Drawing.Point(0, 0)
        lblTOPterrbox.Name = "lblTOPterrbox"
        lblTOPterrbox.Size = New System.Drawing.Size(160, 20)
        lblTOPterrbox.TabIndex = 102
        lblTOPterrbox.Text = "Terrassenbox m²"
        Appearance5.TextVAlignAsString = "Middle"
        lblTOPsonstige.Appearance = Appearance5
        lblTOPsonstige.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPsonstige.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPsonstige.Location = New System.Drawing.Point(0, 196)
        lblTOPsonstige.Name = "lblTOPsonstige"
        lblTOPsonstige.Size = New System.Drawing.Size(160, 20)
        lblTOPsonstige.TabIndex = 10
        lblTOPsonstige.Text = "Sonstige Fläche m²"
        Appearance6.TextVAlignAsString = "Middle"
        lblTOPsonstflaeche.Appearance = Appearance6
        lblTOPsonstflaeche.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPsonstflaeche.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPsonstflaeche.Location = New System.Drawing.Point(0, 168)
        lblTOPsonstflaeche.Name = "lblTOPsonstflaeche"
        lblTOPsonstflaeche.Size = New System.Drawing.Size(160, 20)
        lblTOPsonstflaeche.TabIndex = 6
        lblTOPsonstflaeche.Text = "Sonstige Fläche"
        txtTOPkellerabteil.AutoSize = False
        txtTOPkellerabteil.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPkellerabteil.Location = New System.Drawing.Point(167, 140)
        txtTOPkellerabteil.MaskInput = "nnn.nn"
        txtTOPkellerabteil.Name = "txtTOPkellerabteil"
        txtTOPkellerabteil.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        txtTOPkellerabteil.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPkellerabteil.Size = New System.Drawing.Size(70, 20)
        txtTOPkellerabteil.TabIndex = 5
        txtTOPkellerabteil.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance7.TextVAlignAsString = "Middle"
        lblTOPkellerabteil.Appearance = Appearance7
        lblTOPkellerabteil.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPkellerabteil.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPkellerabteil.Location = New System.Drawing.Point(0, 140)
        lblTOPkellerabteil.Name = "lblTOPkellerabteil"
        lblTOPkellerabteil.Size = New System.Drawing.Size(160, 20)
        lblTOPkellerabteil.TabIndex = 7
        lblTOPkellerabteil.Text = "Kellerabteil m²"
        txtTOPgarten.AutoSize = False
        txtTOPgarten.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPgarten.Location = New System.Drawing.Point(167, 112)
        txtTOPgarten.MaskInput = "n,nnn.nn"
        txtTOPgarten.Name = "txtTOPgarten"
        txtTOPgarten.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        txtTOPgarten.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPgarten.Size = New System.Drawing.Size(70, 20)
        txtTOPgarten.TabIndex = 4
        txtTOPgarten.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance8.TextVAlignAsString = "Middle"
        lblTOPgarten.Appearance = Appearance8
        lblTOPgarten.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPgarten.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPgarten.Location = New System.Drawing.Point(0, 112)
        lblTOPgarten.Name = "lblTOPgarten"
        lblTOPgarten.Size = New System.Drawing.Size(160, 20)
        lblTOPgarten.TabIndex = 5
        lblTOPgarten.Text = "Gartenanteil m²"
        txtTOPloggia.AutoSize = False
        txtTOPloggia.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPloggia.Location = New System.Drawing.Point(167, 84)
        txtTOPloggia.MaskInput = "nnn.nn"
        txtTOPloggia.Name = "txtTOPloggia"
        txtTOPloggia.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        txtTOPloggia.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPloggia.Size = New System.Drawing.Size(70, 20)
        txtTOPloggia.TabIndex = 3
        txtTOPloggia.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance9.TextVAlignAsString = "Middle"
        lblTOPloggia.Appearance = Appearance9
        lblTOPloggia.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPloggia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPloggia.Location = New System.Drawing.Point(0, 84)
        lblTOPloggia.Name = "lblTOPloggia"
        lblTOPloggia.Size = New System.Drawing.Size(160, 20)
        lblTOPloggia.TabIndex = 3
        lblTOPloggia.Text = "Loggia m²"
        txtTOPbalkon.AutoSize = False
        txtTOPbalkon.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPbalkon.Location = New System.Drawing.Point(167, 56)
        txtTOPbalkon.MaskInput = "nnn.nn"
        txtTOPbalkon.Name = "txtTOPbalkon"
        txtTOPbalkon.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        txtTOPbalkon.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPbalkon.Size = New System.Drawing.Size(70, 20)
        txtTOPbalkon.TabIndex = 2
        txtTOPbalkon.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance10.TextVAlignAsString = "Middle"
        lblTOPbalkon.Appearance = Appearance10
        lblTOPbalkon.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPbalkon.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPbalkon.Location = New System.Drawing.Point(0, 56)
        lblTOPbalkon.Name = "lblTOPbalkon"
        lblTOPbalkon.Size = New System.Drawing.Size(160, 20)
        lblTOPbalkon.TabIndex = 4
        lblTOPbalkon.Text = "Balkon m²"
        txtTOPausrichtung.AutoSize = False
        txtTOPausrichtung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPausrichtung.Location = New System.Drawing.Point(167, 224)
        txtTOPausrichtung.MaxLength = 15
        txtTOPausrichtung.Name = "txtTOPausrichtung"
        txtTOPausrichtung.Size = New System.Drawing.Size(70, 20)
        txtTOPausrichtung.TabIndex = 8
        txtTOPterasse.AutoSize = False
        txtTOPterasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPterasse.Location = New System.Drawing.Point(167, 28)
        txtTOPterasse.MaskInput = "n,nnn.nn"
        txtTOPterasse.Name = "txtTOPterasse"
        txtTOPterasse.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        txtTOPterasse.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPterasse.Size = New System.Drawing.Size(70, 20)
        txtTOPterasse.TabIndex = 1
        txtTOPterasse.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance11.TextVAlignAsString = "Middle"
        lblTOPausrichtung.Appearance = Appearance11
        lblTOPausrichtung.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPausrichtung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPausrichtung.Location = New System.Drawing.Point(0, 224)
        lblTOPausrichtung.Name = "lblTOPausrichtung"
        lblTOPausrichtung.Size = New System.Drawing.Size(160, 20)
        lblTOPausrichtung.TabIndex = 11
        lblTOPausrichtung.Text = "Ausrichtung"
        Appearance12.TextVAlignAsString = "Middle"
        lblTOPterasse.Appearance = Appearance12
        lblTOPterasse.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPterasse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPterasse.Location = New System.Drawing.Point(0, 28)
        lblTOPterasse.Name = "lblTOPterasse"
        lblTOPterasse.Size = New System.Drawing.Size(160, 20)
        lblTOPterasse.TabIndex = 9
        lblTOPterasse.Text = "Terrasse m²"
        txtTOPterrbox.AutoSize = False
        txtTOPterrbox.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPterrbox.Location = New System.Drawing.Point(167, 0)
        txtTOPterrbox.MaskInput = "nn,nnn.nn"
        txtTOPterrbox.Name = "txtTOPterrbox"
        txtTOPterrbox.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        txtTOPterrbox.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPterrbox.Size = New System.Drawing.Size(70, 20)
        txtTOPterrbox.TabIndex = 0
        txtTOPterrbox.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance13.TextVAlignAsString = "Middle"
        lblTOPtgsuv.Appearance = Appearance13
        lblTOPtgsuv.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPtgsuv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPtgsuv.Location = New System.Drawing.Point(9, 72)
        lblTOPtgsuv.Name = "lblTOPtgsuv"
        lblTOPtgsuv.Size = New System.Drawing.Size(160, 20)
        lblTOPtgsuv.TabIndex = 106
        lblTOPtgsuv.Text = "nicht für SUV geeignet"
        lblTOPtgsuv.Visible = False
        txtTOPtgsuv.BackColor = System.Drawing.Color.Transparent
        txtTOPtgsuv.BackColorInternal = System.Drawing.Color.Transparent
        txtTOPtgsuv.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToggleButton
        txtTOPtgsuv.Location = New System.Drawing.Point(176, 72)
        txtTOPtgsuv.Name = "txtTOPtgsuv"
        txtTOPtgsuv.Size = New System.Drawing.Size(29, 20)
        txtTOPtgsuv.TabIndex = 107
        txtTOPtgsuv.TabStop = False
        txtTOPtgsuv.Visible = False
        Appearance14.TextVAlignAsString = "Middle"
        lblTOPuegabeProjekt.Appearance = Appearance14
        lblTOPuegabeProjekt.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPuegabeProjekt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPuegabeProjekt.Location = New System.Drawing.Point(261, 380)
        lblTOPuegabeProjekt.Name = "lblTOPuegabeProjekt"
        lblTOPuegabeProjekt.Size = New System.Drawing.Size(160, 20)
        lblTOPuegabeProjekt.TabIndex = 104
        txtTOPuegabe.AutoSize = False
        txtTOPuegabe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPuegabe.Location = New System.Drawing.Point(176, 380)
        txtTOPuegabe.MaskInput = "nnnn"
        txtTOPuegabe.Name = "txtTOPuegabe"
        txtTOPuegabe.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPuegabe.Size = New System.Drawing.Size(70, 20)
        txtTOPuegabe.TabIndex = 4
        txtTOPuegabe.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance15.TextVAlignAsString = "Middle"
        lblTOPuegabe.Appearance = Appearance15
        lblTOPuegabe.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPuegabe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPuegabe.Location = New System.Drawing.Point(9, 380)
        lblTOPuegabe.Name = "lblTOPuegabe"
        lblTOPuegabe.Size = New System.Drawing.Size(160, 20)
        lblTOPuegabe.TabIndex = 32
        lblTOPuegabe.Text = "geplante Übergabe"
        Appearance16.TextVAlignAsString = "Middle"
        lblTOPloek.Appearance = Appearance16
        lblTOPloek.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPloek.Location = New System.Drawing.Point(488, 380)
        lblTOPloek.Name = "lblTOPloek"
        lblTOPloek.Size = New System.Drawing.Size(160, 20)
        lblTOPloek.TabIndex = 29
        lblTOPloek.Text = "Löschkennzeichen (*)"
        lblTOPloek.Visible = False
        txtTOPloek.AutoSize = False
        txtTOPloek.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtTOPloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPloek.Location = New System.Drawing.Point(655, 380)
        txtTOPloek.MaxLength = 1
        txtTOPloek.Name = "txtTOPloek"
        txtTOPloek.Size = New System.Drawing.Size(18, 20)
        txtTOPloek.TabIndex = 4
        txtTOPloek.Visible = False
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        UltraLabel12.Appearance = Appearance17
        UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel12.Location = New System.Drawing.Point(9, 44)
        UltraLabel12.Name = "UltraLabel12"
        UltraLabel12.Size = New System.Drawing.Size(139, 20)
        UltraLabel12.TabIndex = 28
        UltraLabel12.Text = "Nutzfläche (NFL) m²"
        txtTOPwohnflaeche.AutoSize = False
        txtTOPwohnflaeche.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPwohnflaeche.Location = New System.Drawing.Point(176, 16)
        txtTOPwohnflaeche.MaskInput = "nn,nnn.nn"
        txtTOPwohnflaeche.Name = "txtTOPwohnflaeche"
        txtTOPwohnflaeche.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        txtTOPwohnflaeche.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPwohnflaeche.Size = New System.Drawing.Size(70, 20)
        txtTOPwohnflaeche.TabIndex = 0
        txtTOPwohnflaeche.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        txtTOPbaulos.AutoSize = False
        txtTOPbaulos.DisplayMember = "Bezeichnung"
        txtTOPbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPbaulos.Location = New System.Drawing.Point(176, 352)
        txtTOPbaulos.MaxLength = 3
        txtTOPbaulos.Name = "txtTOPbaulos"
        txtTOPbaulos.Size = New System.Drawing.Size(150, 20)
        txtTOPbaulos.TabIndex = 3
        txtTOPbaulos.ValueMember = "Baulos"
        Appearance18.TextVAlignAsString = "Middle"
        lblTOPbaulos.Appearance = Appearance18
        lblTOPbaulos.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPbaulos.Location = New System.Drawing.Point(9, 352)
        lblTOPbaulos.Name = "lblTOPbaulos"
        lblTOPbaulos.Size = New System.Drawing.Size(160, 20)
        lblTOPbaulos.TabIndex = 12
        lblTOPbaulos.Text = "Baulos"
        Appearance19.TextVAlignAsString = "Middle"
        lblTOPnutzflaeche.Appearance = Appearance19
        lblTOPnutzflaeche.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPnutzflaeche.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPnutzflaeche.Location = New System.Drawing.Point(9, 16)
        lblTOPnutzflaeche.Name = "lblTOPnutzflaeche"
        lblTOPnutzflaeche.Size = New System.Drawing.Size(160, 20)
        lblTOPnutzflaeche.TabIndex = 8
        lblTOPnutzflaeche.Text = "Verkaufsfläche (VFL) m²"
        txtTOPnutzflaeche.AutoSize = False
        txtTOPnutzflaeche.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPnutzflaeche.Location = New System.Drawing.Point(176, 44)
        txtTOPnutzflaeche.MaskInput = "nn,nnn.nn"
        txtTOPnutzflaeche.Name = "txtTOPnutzflaeche"
        txtTOPnutzflaeche.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        txtTOPnutzflaeche.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtTOPnutzflaeche.Size = New System.Drawing.Size(70, 20)
        txtTOPnutzflaeche.TabIndex = 1
        txtTOPnutzflaeche.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        'UltraTabPageControl1
        '
        UltraTabPageControl1.Controls.Add(Dok_top_LST_DTOprojektnr2)
        UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl1.Name = "UltraTabPageControl1"
        UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        'UltraTabPageControl6
        '
        UltraTabPageControl6.Controls.Add(Maengel_LST_MNGeinheitennr2)
        UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl6.Name = "UltraTabPageControl6"
        UltraTabPageControl6.Size = New System.Drawing.Size(713, 414)
        'UltraTabPageControl5
        '
        UltraTabPageControl5.Controls.Add(txtADSUBEmiete)
        UltraTabPageControl5.Controls.Add(UltraLabel6)
        UltraTabPageControl5.Controls.Add(txtTOPausstattung)
        UltraTabPageControl5.Controls.Add(UltraLabel8)
        UltraTabPageControl5.Controls.Add(txtTOPschluessel)
        UltraTabPageControl5.Controls.Add(UltraLabel7)
        UltraTabPageControl5.Controls.Add(txtTOPehstatus2)
        UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl5.Name = "UltraTabPageControl5"
        UltraTabPageControl5.Size = New System.Drawing.Size(713, 414)
        Appearance20.TextVAlignAsString = "Top"
        txtADSUBEmiete.Appearance = Appearance20
        txtADSUBEmiete.BackColorInternal = System.Drawing.Color.Transparent
        txtADSUBEmiete.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtADSUBEmiete.Location = New System.Drawing.Point(176, 162)
        txtADSUBEmiete.Name = "txtADSUBEmiete"
        txtADSUBEmiete.Size = New System.Drawing.Size(402, 30)
        txtADSUBEmiete.TabIndex = 44
        txtADSUBEmiete.WrapText = False
        Appearance21.TextVAlignAsString = "Middle"
        UltraLabel6.Appearance = Appearance21
        UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel6.Location = New System.Drawing.Point(9, 134)
        UltraLabel6.Name = "UltraLabel6"
        UltraLabel6.Size = New System.Drawing.Size(160, 20)
        UltraLabel6.TabIndex = 43
        UltraLabel6.Text = "Status"
        txtTOPausstattung.AcceptsReturn = True
        txtTOPausstattung.AcceptsTab = True
        txtTOPausstattung.AlwaysInEditMode = True
        txtTOPausstattung.AutoSize = False
        txtTOPausstattung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPausstattung.Location = New System.Drawing.Point(176, 16)
        txtTOPausstattung.Multiline = True
        txtTOPausstattung.Name = "txtTOPausstattung"
        txtTOPausstattung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        txtTOPausstattung.ShowOverflowIndicator = True
        txtTOPausstattung.Size = New System.Drawing.Size(500, 74)
        txtTOPausstattung.TabIndex = 41
        Appearance22.TextVAlignAsString = "Middle"
        UltraLabel8.Appearance = Appearance22
        UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel8.Location = New System.Drawing.Point(9, 16)
        UltraLabel8.Name = "UltraLabel8"
        UltraLabel8.Size = New System.Drawing.Size(160, 20)
        UltraLabel8.TabIndex = 42
        UltraLabel8.Text = "Ausstattung"
        txtTOPschluessel.AutoSize = False
        txtTOPschluessel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPschluessel.Location = New System.Drawing.Point(176, 100)
        txtTOPschluessel.MaxLength = 60
        txtTOPschluessel.Name = "txtTOPschluessel"
        txtTOPschluessel.Size = New System.Drawing.Size(405, 20)
        txtTOPschluessel.TabIndex = 39
        Appearance23.TextVAlignAsString = "Middle"
        UltraLabel7.Appearance = Appearance23
        UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel7.Location = New System.Drawing.Point(9, 100)
        UltraLabel7.Name = "UltraLabel7"
        UltraLabel7.Size = New System.Drawing.Size(160, 20)
        UltraLabel7.TabIndex = 40
        UltraLabel7.Text = "Schlüsselnummern"
        txtTOPehstatus2.AutoSize = False
        txtTOPehstatus2.DisplayMember = "CodeText"
        txtTOPehstatus2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtTOPehstatus2.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        txtTOPehstatus2.Location = New System.Drawing.Point(176, 134)
        txtTOPehstatus2.MaxLength = 3
        txtTOPehstatus2.Name = "txtTOPehstatus2"
        txtTOPehstatus2.Size = New System.Drawing.Size(150, 20)
        txtTOPehstatus2.TabIndex = 26
        txtTOPehstatus2.ValueMember = "Code"
        'UltraTabPageControl4
        '
        UltraTabPageControl4.Controls.Add(txtWWsort)
        UltraTabPageControl4.Controls.Add(lblWWsort)
        UltraTabPageControl4.Controls.Add(txtWWtext5)
        UltraTabPageControl4.Controls.Add(lblWWtext5)
        UltraTabPageControl4.Controls.Add(txtWWtext4)
        UltraTabPageControl4.Controls.Add(lblWWtext4)
        UltraTabPageControl4.Controls.Add(txtWWtext3)
        UltraTabPageControl4.Controls.Add(lblWWtext3)
        UltraTabPageControl4.Controls.Add(txtWWtext2)
        UltraTabPageControl4.Controls.Add(lblWWtext2)
        UltraTabPageControl4.Controls.Add(txtWWtext1)
        UltraTabPageControl4.Controls.Add(lblWWtext1)
        UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl4.Name = "UltraTabPageControl4"
        UltraTabPageControl4.Size = New System.Drawing.Size(713, 414)
        txtWWsort.AutoSize = False
        txtWWsort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtWWsort.Location = New System.Drawing.Point(176, 329)
        txtWWsort.MaskInput = "nnnn"
        txtWWsort.Name = "txtWWsort"
        txtWWsort.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtWWsort.Size = New System.Drawing.Size(40, 20)
        txtWWsort.TabIndex = 56
        txtWWsort.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        txtWWsort.Visible = False
        Appearance24.TextVAlignAsString = "Middle"
        lblWWsort.Appearance = Appearance24
        lblWWsort.BackColorInternal = System.Drawing.Color.Transparent
        lblWWsort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblWWsort.Location = New System.Drawing.Point(9, 329)
        lblWWsort.Name = "lblWWsort"
        lblWWsort.Size = New System.Drawing.Size(160, 20)
        lblWWsort.TabIndex = 57
        lblWWsort.Text = "Reihenfolge"
        lblWWsort.Visible = False
        txtWWtext5.AcceptsReturn = True
        txtWWtext5.AcceptsTab = True
        txtWWtext5.AlwaysInEditMode = True
        txtWWtext5.AutoSize = False
        txtWWtext5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtWWtext5.Location = New System.Drawing.Point(176, 256)
        txtWWtext5.Multiline = True
        txtWWtext5.Name = "txtWWtext5"
        txtWWtext5.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        txtWWtext5.ShowOverflowIndicator = True
        txtWWtext5.Size = New System.Drawing.Size(500, 50)
        txtWWtext5.TabIndex = 5
        Appearance25.TextVAlignAsString = "Middle"
        lblWWtext5.Appearance = Appearance25
        lblWWtext5.BackColorInternal = System.Drawing.Color.Transparent
        lblWWtext5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblWWtext5.Location = New System.Drawing.Point(9, 256)
        lblWWtext5.Name = "lblWWtext5"
        lblWWtext5.Size = New System.Drawing.Size(160, 20)
        lblWWtext5.TabIndex = 34
        lblWWtext5.Text = "Text-5"
        txtWWtext4.AcceptsReturn = True
        txtWWtext4.AcceptsTab = True
        txtWWtext4.AlwaysInEditMode = True
        txtWWtext4.AutoSize = False
        txtWWtext4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtWWtext4.Location = New System.Drawing.Point(176, 196)
        txtWWtext4.Multiline = True
        txtWWtext4.Name = "txtWWtext4"
        txtWWtext4.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        txtWWtext4.ShowOverflowIndicator = True
        txtWWtext4.Size = New System.Drawing.Size(500, 50)
        txtWWtext4.TabIndex = 4
        Appearance26.TextVAlignAsString = "Middle"
        lblWWtext4.Appearance = Appearance26
        lblWWtext4.BackColorInternal = System.Drawing.Color.Transparent
        lblWWtext4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblWWtext4.Location = New System.Drawing.Point(9, 196)
        lblWWtext4.Name = "lblWWtext4"
        lblWWtext4.Size = New System.Drawing.Size(160, 20)
        lblWWtext4.TabIndex = 33
        lblWWtext4.Text = "Text-4"
        txtWWtext3.AcceptsReturn = True
        txtWWtext3.AcceptsTab = True
        txtWWtext3.AlwaysInEditMode = True
        txtWWtext3.AutoSize = False
        txtWWtext3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtWWtext3.Location = New System.Drawing.Point(176, 136)
        txtWWtext3.Multiline = True
        txtWWtext3.Name = "txtWWtext3"
        txtWWtext3.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        txtWWtext3.ShowOverflowIndicator = True
        txtWWtext3.Size = New System.Drawing.Size(500, 50)
        txtWWtext3.TabIndex = 3
        Appearance27.TextVAlignAsString = "Middle"
        lblWWtext3.Appearance = Appearance27
        lblWWtext3.BackColorInternal = System.Drawing.Color.Transparent
        lblWWtext3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblWWtext3.Location = New System.Drawing.Point(9, 136)
        lblWWtext3.Name = "lblWWtext3"
        lblWWtext3.Size = New System.Drawing.Size(160, 20)
        lblWWtext3.TabIndex = 32
        lblWWtext3.Text = "Text-3"
        txtWWtext2.AcceptsReturn = True
        txtWWtext2.AcceptsTab = True
        txtWWtext2.AlwaysInEditMode = True
        txtWWtext2.AutoSize = False
        txtWWtext2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtWWtext2.Location = New System.Drawing.Point(176, 76)
        txtWWtext2.Multiline = True
        txtWWtext2.Name = "txtWWtext2"
        txtWWtext2.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        txtWWtext2.ShowOverflowIndicator = True
        txtWWtext2.Size = New System.Drawing.Size(500, 50)
        txtWWtext2.TabIndex = 2
    End Sub
End Class
