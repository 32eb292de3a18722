Partial Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton46 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton47 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton48 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton49 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton50 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton51 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton52 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton53 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton54 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton55 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton56 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton57 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton58 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton59 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton60 As Infragistics.Win.UltraWinEditors. _
            EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance83.TextVAlignAsString = "Middle"
        Me.lblWWindiv5.Appearance = Appearance83
        Me.lblWWindiv5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv5.Location = New System.Drawing.Point(9, 253)
        Me.lblWWindiv5.Name = "lblWWindiv5"
        Me.lblWWindiv5.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv5.TabIndex = 69
        Me.lblWWindiv5.Text = "Individueller Text-5"
        Me.chkWWindiv5.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv5.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkWWindiv5.Location = New System.Drawing.Point(176, 253)
        Me.chkWWindiv5.Name = "chkWWindiv5"
        Me.chkWWindiv5.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv5.TabIndex = 7
        Me.chkWWindiv5.TabStop = False
        Appearance84.TextVAlignAsString = "Middle"
        Me.lblWWindiv4.Appearance = Appearance84
        Me.lblWWindiv4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv4.Location = New System.Drawing.Point(9, 225)
        Me.lblWWindiv4.Name = "lblWWindiv4"
        Me.lblWWindiv4.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv4.TabIndex = 67
        Me.lblWWindiv4.Text = "Individueller Text-4"
        Me.chkWWindiv4.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv4.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkWWindiv4.Location = New System.Drawing.Point(176, 225)
        Me.chkWWindiv4.Name = "chkWWindiv4"
        Me.chkWWindiv4.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv4.TabIndex = 6
        Me.chkWWindiv4.TabStop = False
        Appearance85.TextVAlignAsString = "Middle"
        Me.lblWWindiv3.Appearance = Appearance85
        Me.lblWWindiv3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv3.Location = New System.Drawing.Point(9, 197)
        Me.lblWWindiv3.Name = "lblWWindiv3"
        Me.lblWWindiv3.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv3.TabIndex = 65
        Me.lblWWindiv3.Text = "Individueller Text-3"
        Me.chkWWindiv3.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv3.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkWWindiv3.Location = New System.Drawing.Point(176, 197)
        Me.chkWWindiv3.Name = "chkWWindiv3"
        Me.chkWWindiv3.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv3.TabIndex = 5
        Me.chkWWindiv3.TabStop = False
        Appearance86.TextVAlignAsString = "Middle"
        Me.lblWWindiv2.Appearance = Appearance86
        Me.lblWWindiv2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv2.Location = New System.Drawing.Point(9, 169)
        Me.lblWWindiv2.Name = "lblWWindiv2"
        Me.lblWWindiv2.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv2.TabIndex = 63
        Me.lblWWindiv2.Text = "Individueller Text-2"
        Me.chkWWindiv2.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv2.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkWWindiv2.Location = New System.Drawing.Point(176, 169)
        Me.chkWWindiv2.Name = "chkWWindiv2"
        Me.chkWWindiv2.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv2.TabIndex = 4
        Me.chkWWindiv2.TabStop = False
        Appearance87.TextVAlignAsString = "Middle"
        Me.lblWWindiv1.Appearance = Appearance87
        Me.lblWWindiv1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv1.Location = New System.Drawing.Point(9, 141)
        Me.lblWWindiv1.Name = "lblWWindiv1"
        Me.lblWWindiv1.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv1.TabIndex = 61
        Me.lblWWindiv1.Text = "Individueller Text-1"
        Me.chkWWindiv1.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv1.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkWWindiv1.Location = New System.Drawing.Point(176, 141)
        Me.chkWWindiv1.Name = "chkWWindiv1"
        Me.chkWWindiv1.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv1.TabIndex = 3
        Me.chkWWindiv1.TabStop = False
        Me.UltraTabPageControl3.Controls.Add(Me.lblPROJEKT_USR)
        Me.UltraTabPageControl3.Controls.Add(Me.Projekt_usr_LST_PJUprojektnr2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 414)
        Appearance88.TextVAlignAsString = "Middle"
        Me.lblPROJEKT_USR.Appearance = Appearance88
        Me.lblPROJEKT_USR.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPROJEKT_USR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPROJEKT_USR.Location = New System.Drawing.Point(9, 10)
        Me.lblPROJEKT_USR.Name = "lblPROJEKT_USR"
        Me.lblPROJEKT_USR.Size = New System.Drawing.Size(553, 20)
        Me.lblPROJEKT_USR.TabIndex = 243
        Me.lblPROJEKT_USR.Text = "Ausgeschlossene oder berechtigte Benutzer - Text wird im Programm gesetzt"
        Me.Projekt_usr_LST_PJUprojektnr2.AutoScroll = True
        Me.Projekt_usr_LST_PJUprojektnr2.BackColor = System.Drawing.Color.White
        Me.Projekt_usr_LST_PJUprojektnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Projekt_usr_LST_PJUprojektnr2.Location = New System.Drawing.Point(9, 37)
        Me.Projekt_usr_LST_PJUprojektnr2.Name = "Projekt_usr_LST_PJUprojektnr2"
        Me.Projekt_usr_LST_PJUprojektnr2.Size = New System.Drawing.Size(695, 363)
        Me.Projekt_usr_LST_PJUprojektnr2.TabIndex = 0
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJfoto)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJprsperre)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel87)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJvbkbmd)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJvbkbmd)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJmandantNEU)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel102)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJvbkSF)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJvbkEN)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJvbkAN)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel63)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel62)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel61)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJlogo)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel48)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJhabenlzins)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJhabenzins)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJbauzeit)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJbauzeit)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJlage)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJlage)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJdokRE0)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJdokRE8)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJdokRE6)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJdokRE5)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJdokRE2)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJdokRE4)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJdokRE3)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJdokRE7)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJdokRE1)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJzfdokument)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJwvdokument2)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJwvdokument)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJvvdokument2)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJvvdokument1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJbefestflaeche)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJbefestflaeche)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJnetflwohnen)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJnetflwohnen)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJnetflbuero)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJnetflbuero)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJnetflgeschaeft)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJnetflgeschaeft)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJnetflgesamt)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJnetflgesamt)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJfllagerkeller)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJfllagerkeller)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJfltiefgarage)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJfltiefgarage)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPJflallgemeinbereiche)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJflallgemeinbereiche)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        Me.txtPJfoto.AutoSize = False
        Me.txtPJfoto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJfoto.Location = New System.Drawing.Point(340, 64)
        Me.txtPJfoto.MaskInput = "nnnn"
        Me.txtPJfoto.Name = "txtPJfoto"
        Me.txtPJfoto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJfoto.Size = New System.Drawing.Size(60, 20)
        Me.txtPJfoto.TabIndex = 264
        Me.txtPJfoto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtPJprsperre.AutoSize = False
        Me.txtPJprsperre.DisplayMember = ""
        Me.txtPJprsperre.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJprsperre.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJprsperre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "J"
        ValueListItem1.DisplayText = "Ja"
        ValueListItem2.DataValue = "N"
        ValueListItem2.DisplayText = "Nein"
        Me.txtPJprsperre.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.txtPJprsperre.LimitToList = True
        Me.txtPJprsperre.Location = New System.Drawing.Point(199, 298)
        Me.txtPJprsperre.MaxLength = 3
        Me.txtPJprsperre.Name = "txtPJprsperre"
        Me.txtPJprsperre.Size = New System.Drawing.Size(60, 20)
        Me.txtPJprsperre.TabIndex = 262
        Me.txtPJprsperre.ValueMember = "Ausgabe"
        Me.txtPJprsperre.Visible = False
        Appearance89.TextVAlignAsString = "Middle"
        Me.UltraLabel87.Appearance = Appearance89
        Me.UltraLabel87.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel87.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel87.Location = New System.Drawing.Point(32, 298)
        Me.UltraLabel87.Name = "UltraLabel87"
        Me.UltraLabel87.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel87.TabIndex = 263
        Me.UltraLabel87.Text = "Verkaufspreise sperren?"
        Me.UltraLabel87.Visible = False
        Me.txtPJvbkbmd.AutoSize = False
        Me.txtPJvbkbmd.DisplayMember = ""
        Me.txtPJvbkbmd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJvbkbmd.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJvbkbmd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem3.DataValue = "MELLATRA"
        ValueListItem3.DisplayText = "MELLATRA"
        ValueListItem4.DataValue = "BMD"
        ValueListItem4.DisplayText = "BMD"
        Me.txtPJvbkbmd.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.txtPJvbkbmd.LimitToList = True
        Me.txtPJvbkbmd.Location = New System.Drawing.Point(635, 391)
        Me.txtPJvbkbmd.MaxLength = 3
        Me.txtPJvbkbmd.Name = "txtPJvbkbmd"
        Me.txtPJvbkbmd.Size = New System.Drawing.Size(60, 20)
        Me.txtPJvbkbmd.TabIndex = 260
        Me.txtPJvbkbmd.ValueMember = "Ausgabe"
        Appearance90.TextVAlignAsString = "Middle"
        Me.lblPJvbkbmd.Appearance = Appearance90
        Me.lblPJvbkbmd.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJvbkbmd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJvbkbmd.Location = New System.Drawing.Point(447, 391)
        Me.lblPJvbkbmd.Name = "lblPJvbkbmd"
        Me.lblPJvbkbmd.Size = New System.Drawing.Size(182, 20)
        Me.lblPJvbkbmd.TabIndex = 261
        Me.lblPJvbkbmd.Text = "Daten für Kostenübersicht aus"
        Me.txtPJmandantNEU.AutoSize = False
        Me.txtPJmandantNEU.DisplayMember = "CodeText"
        Me.txtPJmandantNEU.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJmandantNEU.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJmandantNEU.Location = New System.Drawing.Point(32, 357)
        Me.txtPJmandantNEU.MaxDropDownItems = 25
        Me.txtPJmandantNEU.MaxLength = 3
        Me.txtPJmandantNEU.Name = "txtPJmandantNEU"
        Me.txtPJmandantNEU.Size = New System.Drawing.Size(286, 20)
        Me.txtPJmandantNEU.TabIndex = 259
        Me.txtPJmandantNEU.ValueMember = "Code"
        Me.txtPJmandantNEU.Visible = False
        Appearance91.TextVAlignAsString = "Middle"
        Me.UltraLabel102.Appearance = Appearance91
        Me.UltraLabel102.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel102.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel102.Location = New System.Drawing.Point(324, 357)
        Me.UltraLabel102.Name = "UltraLabel102"
        Me.UltraLabel102.Size = New System.Drawing.Size(76, 30)
        Me.UltraLabel102.TabIndex = 258
        Me.UltraLabel102.Text = "Freitext Preis"
        Me.UltraLabel102.Visible = False
        Me.txtPJvbkSF.AutoSize = False
        Me.txtPJvbkSF.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJvbkSF.Location = New System.Drawing.Point(185, 57)
        Me.txtPJvbkSF.MaxLength = 10
        Me.txtPJvbkSF.Name = "txtPJvbkSF"
        Me.txtPJvbkSF.Size = New System.Drawing.Size(90, 20)
        Me.txtPJvbkSF.TabIndex = 172
        Me.txtPJvbkEN.AutoSize = False
        Me.txtPJvbkEN.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJvbkEN.Location = New System.Drawing.Point(185, 33)
        Me.txtPJvbkEN.MaxLength = 10
        Me.txtPJvbkEN.Name = "txtPJvbkEN"
        Me.txtPJvbkEN.Size = New System.Drawing.Size(90, 20)
        Me.txtPJvbkEN.TabIndex = 171
        Me.txtPJvbkAN.AutoSize = False
        Me.txtPJvbkAN.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJvbkAN.Location = New System.Drawing.Point(185, 9)
        Me.txtPJvbkAN.MaxLength = 10
        Me.txtPJvbkAN.Name = "txtPJvbkAN"
        Me.txtPJvbkAN.Size = New System.Drawing.Size(90, 20)
        Me.txtPJvbkAN.TabIndex = 170
        Appearance92.TextVAlignAsString = "Middle"
        Me.UltraLabel63.Appearance = Appearance92
        Me.UltraLabel63.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel63.Location = New System.Drawing.Point(18, 57)
        Me.UltraLabel63.Name = "UltraLabel63"
        Me.UltraLabel63.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel63.TabIndex = 175
        Me.UltraLabel63.Text = "Erlöskonto Sofortfaktura"
        Appearance93.TextVAlignAsString = "Middle"
        Me.UltraLabel62.Appearance = Appearance93
        Me.UltraLabel62.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel62.Location = New System.Drawing.Point(18, 33)
        Me.UltraLabel62.Name = "UltraLabel62"
        Me.UltraLabel62.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel62.TabIndex = 174
        Me.UltraLabel62.Text = "Kundenzahlungen Brutto"
        Appearance94.TextVAlignAsString = "Middle"
        Me.UltraLabel61.Appearance = Appearance94
        Me.UltraLabel61.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel61.Location = New System.Drawing.Point(18, 9)
        Me.UltraLabel61.Name = "UltraLabel61"
        Me.UltraLabel61.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel61.TabIndex = 173
        Me.UltraLabel61.Text = "Kundenzahlungen Netto"
        Me.txtPJlogo.AutoSize = False
        EditorButton46.Text = ".."
        EditorButton46.Width = 14
        Me.txtPJlogo.ButtonsRight.Add(EditorButton46)
        Me.txtPJlogo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJlogo.Location = New System.Drawing.Point(171, 197)
        Me.txtPJlogo.MaxLength = 100
        Me.txtPJlogo.Name = "txtPJlogo"
        Me.txtPJlogo.Size = New System.Drawing.Size(370, 20)
        Me.txtPJlogo.TabIndex = 169
        Appearance95.TextVAlignAsString = "Middle"
        Me.UltraLabel48.Appearance = Appearance95
        Me.UltraLabel48.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel48.Location = New System.Drawing.Point(282, 283)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(20, 20)
        Me.UltraLabel48.TabIndex = 168
        Me.UltraLabel48.Text = "/"
        Appearance96.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance96
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(375, 283)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel15.TabIndex = 167
        Me.UltraLabel15.Text = "%"
        Appearance97.TextVAlignAsString = "Middle"
        Me.lblPJhabenlzins.Appearance = Appearance97
        Me.lblPJhabenlzins.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJhabenlzins.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJhabenlzins.Location = New System.Drawing.Point(18, 283)
        Me.lblPJhabenlzins.Name = "lblPJhabenlzins"
        Me.lblPJhabenlzins.Size = New System.Drawing.Size(160, 20)
        Me.lblPJhabenlzins.TabIndex = 163
        Me.lblPJhabenlzins.Text = "Zinsen Soll / Haben"
        Me.txtPJhabenzins.AutoSize = False
        Me.txtPJhabenzins.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJhabenzins.Location = New System.Drawing.Point(118, 226)
        Me.txtPJhabenzins.MaskInput = "nn.nn"
        Me.txtPJhabenzins.Name = "txtPJhabenzins"
        Me.txtPJhabenzins.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJhabenzins.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJhabenzins.Size = New System.Drawing.Size(60, 20)
        Me.txtPJhabenzins.TabIndex = 165
        Me.txtPJhabenzins.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance98.TextVAlignAsString = "Middle"
        Me.lblPJbauzeit.Appearance = Appearance98
        Me.lblPJbauzeit.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbauzeit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbauzeit.Location = New System.Drawing.Point(18, 149)
        Me.lblPJbauzeit.Name = "lblPJbauzeit"
        Me.lblPJbauzeit.Size = New System.Drawing.Size(160, 20)
        Me.lblPJbauzeit.TabIndex = 162
        Me.lblPJbauzeit.Text = "Bauzeit in Wochen"
        Me.txtPJbauzeit.AutoSize = False
        Me.txtPJbauzeit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbauzeit.Location = New System.Drawing.Point(185, 149)
        Me.txtPJbauzeit.MaskInput = "nnn"
        Me.txtPJbauzeit.Name = "txtPJbauzeit"
        Me.txtPJbauzeit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJbauzeit.Size = New System.Drawing.Size(31, 20)
        Me.txtPJbauzeit.TabIndex = 161
        Me.txtPJbauzeit.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance99.TextVAlignAsString = "Middle"
        Me.lblPJlage.Appearance = Appearance99
        Me.lblPJlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJlage.Location = New System.Drawing.Point(49, 98)
        Me.lblPJlage.Name = "lblPJlage"
        Me.lblPJlage.Size = New System.Drawing.Size(160, 20)
        Me.lblPJlage.TabIndex = 159
        Me.lblPJlage.Text = "Lage"
        Me.txtPJlage.AutoSize = False
        Me.txtPJlage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJlage.Location = New System.Drawing.Point(216, 98)
        Me.txtPJlage.MaxLength = 50
        Me.txtPJlage.Name = "txtPJlage"
        Me.txtPJlage.Size = New System.Drawing.Size(260, 20)
        Me.txtPJlage.TabIndex = 160
        Me.txtPJdokRE0.AutoSize = False
        EditorButton47.Text = ".."
        EditorButton47.Width = 14
        Me.txtPJdokRE0.ButtonsRight.Add(EditorButton47)
        Me.txtPJdokRE0.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdokRE0.Location = New System.Drawing.Point(214, 322)
        Me.txtPJdokRE0.MaxLength = 100
        Me.txtPJdokRE0.Name = "txtPJdokRE0"
        Me.txtPJdokRE0.Size = New System.Drawing.Size(370, 20)
        Me.txtPJdokRE0.TabIndex = 156
        Me.txtPJdokRE8.AutoSize = False
        EditorButton48.Text = ".."
        EditorButton48.Width = 14
        Me.txtPJdokRE8.ButtonsRight.Add(EditorButton48)
        Me.txtPJdokRE8.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdokRE8.Location = New System.Drawing.Point(504, 173)
        Me.txtPJdokRE8.MaxLength = 100
        Me.txtPJdokRE8.Name = "txtPJdokRE8"
        Me.txtPJdokRE8.Size = New System.Drawing.Size(370, 20)
        Me.txtPJdokRE8.TabIndex = 150
        Me.txtPJdokRE6.AutoSize = False
        EditorButton49.Text = ".."
        EditorButton49.Width = 14
        Me.txtPJdokRE6.ButtonsRight.Add(EditorButton49)
        Me.txtPJdokRE6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdokRE6.Location = New System.Drawing.Point(504, 224)
        Me.txtPJdokRE6.MaxLength = 100
        Me.txtPJdokRE6.Name = "txtPJdokRE6"
        Me.txtPJdokRE6.Size = New System.Drawing.Size(370, 20)
        Me.txtPJdokRE6.TabIndex = 152
        Me.txtPJdokRE5.AutoSize = False
        EditorButton50.Text = ".."
        EditorButton50.Width = 14
        Me.txtPJdokRE5.ButtonsRight.Add(EditorButton50)
        Me.txtPJdokRE5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdokRE5.Location = New System.Drawing.Point(504, 202)
        Me.txtPJdokRE5.MaxLength = 100
        Me.txtPJdokRE5.Name = "txtPJdokRE5"
        Me.txtPJdokRE5.Size = New System.Drawing.Size(370, 20)
        Me.txtPJdokRE5.TabIndex = 151
        Me.txtPJdokRE2.AutoSize = False
        EditorButton51.Text = ".."
        EditorButton51.Width = 14
        Me.txtPJdokRE2.ButtonsRight.Add(EditorButton51)
        Me.txtPJdokRE2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdokRE2.Location = New System.Drawing.Point(504, 145)
        Me.txtPJdokRE2.MaxLength = 100
        Me.txtPJdokRE2.Name = "txtPJdokRE2"
        Me.txtPJdokRE2.Size = New System.Drawing.Size(370, 20)
        Me.txtPJdokRE2.TabIndex = 149
        Me.txtPJdokRE4.AutoSize = False
        EditorButton52.Text = ".."
        EditorButton52.Width = 14
        Me.txtPJdokRE4.ButtonsRight.Add(EditorButton52)
        Me.txtPJdokRE4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdokRE4.Location = New System.Drawing.Point(504, 123)
        Me.txtPJdokRE4.MaxLength = 100
        Me.txtPJdokRE4.Name = "txtPJdokRE4"
        Me.txtPJdokRE4.Size = New System.Drawing.Size(370, 20)
        Me.txtPJdokRE4.TabIndex = 148
        Me.txtPJdokRE3.AutoSize = False
        EditorButton53.Text = ".."
        EditorButton53.Width = 14
        Me.txtPJdokRE3.ButtonsRight.Add(EditorButton53)
        Me.txtPJdokRE3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdokRE3.Location = New System.Drawing.Point(504, 101)
        Me.txtPJdokRE3.MaxLength = 100
        Me.txtPJdokRE3.Name = "txtPJdokRE3"
        Me.txtPJdokRE3.Size = New System.Drawing.Size(370, 20)
        Me.txtPJdokRE3.TabIndex = 147
        Me.txtPJdokRE7.AutoSize = False
        EditorButton54.Text = ".."
        EditorButton54.Width = 14
        Me.txtPJdokRE7.ButtonsRight.Add(EditorButton54)
        Me.txtPJdokRE7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdokRE7.Location = New System.Drawing.Point(504, 79)
        Me.txtPJdokRE7.MaxLength = 100
        Me.txtPJdokRE7.Name = "txtPJdokRE7"
        Me.txtPJdokRE7.Size = New System.Drawing.Size(370, 20)
        Me.txtPJdokRE7.TabIndex = 146
        Me.txtPJdokRE1.AutoSize = False
        EditorButton55.Text = ".."
        EditorButton55.Width = 14
        Me.txtPJdokRE1.ButtonsRight.Add(EditorButton55)
        Me.txtPJdokRE1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdokRE1.Location = New System.Drawing.Point(504, 57)
        Me.txtPJdokRE1.MaxLength = 100
        Me.txtPJdokRE1.Name = "txtPJdokRE1"
        Me.txtPJdokRE1.Size = New System.Drawing.Size(370, 20)
        Me.txtPJdokRE1.TabIndex = 145
        Me.txtPJzfdokument.AutoSize = False
        EditorButton56.Text = ".."
        EditorButton56.Width = 14
        Me.txtPJzfdokument.ButtonsRight.Add(EditorButton56)
        Me.txtPJzfdokument.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJzfdokument.Location = New System.Drawing.Point(504, 296)
        Me.txtPJzfdokument.MaxLength = 100
        Me.txtPJzfdokument.Name = "txtPJzfdokument"
        Me.txtPJzfdokument.Size = New System.Drawing.Size(370, 20)
        Me.txtPJzfdokument.TabIndex = 155
        Me.txtPJwvdokument2.AutoSize = False
        EditorButton57.Text = ".."
        EditorButton57.Width = 14
        Me.txtPJwvdokument2.ButtonsRight.Add(EditorButton57)
        Me.txtPJwvdokument2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJwvdokument2.Location = New System.Drawing.Point(504, 274)
        Me.txtPJwvdokument2.MaxLength = 100
        Me.txtPJwvdokument2.Name = "txtPJwvdokument2"
        Me.txtPJwvdokument2.Size = New System.Drawing.Size(370, 20)
        Me.txtPJwvdokument2.TabIndex = 154
        Me.txtPJwvdokument.AutoSize = False
        EditorButton58.Text = ".."
        EditorButton58.Width = 14
        Me.txtPJwvdokument.ButtonsRight.Add(EditorButton58)
        Me.txtPJwvdokument.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJwvdokument.Location = New System.Drawing.Point(504, 252)
        Me.txtPJwvdokument.MaxLength = 100
        Me.txtPJwvdokument.Name = "txtPJwvdokument"
        Me.txtPJwvdokument.Size = New System.Drawing.Size(370, 20)
        Me.txtPJwvdokument.TabIndex = 153
        Me.txtPJvvdokument2.AutoSize = False
        EditorButton59.Text = ".."
        EditorButton59.Width = 14
        Me.txtPJvvdokument2.ButtonsRight.Add(EditorButton59)
        Me.txtPJvvdokument2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJvvdokument2.Location = New System.Drawing.Point(504, 29)
        Me.txtPJvvdokument2.MaxLength = 100
        Me.txtPJvvdokument2.Name = "txtPJvvdokument2"
        Me.txtPJvvdokument2.Size = New System.Drawing.Size(370, 20)
        Me.txtPJvvdokument2.TabIndex = 144
        Me.txtPJvvdokument1.AutoSize = False
        EditorButton60.Text = ".."
        EditorButton60.Width = 14
        Me.txtPJvvdokument1.ButtonsRight.Add(EditorButton60)
        Me.txtPJvvdokument1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJvvdokument1.Location = New System.Drawing.Point(504, 7)
        Me.txtPJvvdokument1.MaxLength = 100
        Me.txtPJvvdokument1.Name = "txtPJvvdokument1"
        Me.txtPJvvdokument1.Size = New System.Drawing.Size(370, 20)
        Me.txtPJvvdokument1.TabIndex = 143
        Appearance100.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance100
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(461, 39)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel12.TabIndex = 73
        Me.UltraLabel12.Text = "m²"
        Appearance101.TextVAlignAsString = "Middle"
        Me.lblPJbefestflaeche.Appearance = Appearance101
        Me.lblPJbefestflaeche.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbefestflaeche.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbefestflaeche.Location = New System.Drawing.Point(223, 38)
    End Sub

End Class
