Partial Public Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraLabel28
        '
        Me.UltraLabel28.TabIndex = 244
        Me.UltraLabel28.Text = "Eingang GrESt und EG "
        '
        'txtKVKTHdateingrest
        '
        Me.txtKVKTHdateingrest.AutoSize = False
        Me.txtKVKTHdateingrest.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHdateingrest.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHdateingrest.Location = New System.Drawing.Point(176, 256)
        Me.txtKVKTHdateingrest.MaskInput = "{date}"
        Me.txtKVKTHdateingrest.Name = "txtKVKTHdateingrest"
        Me.txtKVKTHdateingrest.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHdateingrest.TabIndex = 10
        Me.txtKVKTHdateingrest.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHdateingrest.Value = Nothing
        '
        'UltraLabel22
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance51
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(9, 208)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel22.TabIndex = 242
        Me.UltraLabel22.Text = "einzutragendes Pfandrecht"
        '
        'txtKVKTHpfandurkunde
        '
        Appearance62.BackColor = System.Drawing.Color.White
        Me.txtKVKTHpfandurkunde.Appearance = Appearance62
        Me.txtKVKTHpfandurkunde.AutoSize = False
        Me.txtKVKTHpfandurkunde.BackColor = System.Drawing.Color.White
        Me.txtKVKTHpfandurkunde.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHpfandurkunde.Location = New System.Drawing.Point(176, 208)
        Me.txtKVKTHpfandurkunde.MaxLength = 200
        Me.txtKVKTHpfandurkunde.Name = "txtKVKTHpfandurkunde"
        Me.txtKVKTHpfandurkunde.Size = New System.Drawing.Size(500, 20)
        Me.txtKVKTHpfandurkunde.TabIndex = 8
        '
        'txtKVKTHvollmacht
        '
        Me.txtKVKTHvollmacht.AutoSize = False
        Me.txtKVKTHvollmacht.DisplayMember = ""
        Me.txtKVKTHvollmacht.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHvollmacht.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtKVKTHvollmacht.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem10.DataValue = ""
        ValueListItem10.DisplayText = " "
        ValueListItem11.DataValue = "J"
        ValueListItem11.DisplayText = "Ja"
        ValueListItem12.DataValue = "N"
        ValueListItem12.DisplayText = "Nein"
        Me.txtKVKTHvollmacht.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem10, ValueListItem11, ValueListItem12})
        Me.txtKVKTHvollmacht.Location = New System.Drawing.Point(176, 184)
        Me.txtKVKTHvollmacht.MaxLength = 3
        Me.txtKVKTHvollmacht.Name = "txtKVKTHvollmacht"
        Me.txtKVKTHvollmacht.Size = New System.Drawing.Size(66, 20)
        Me.txtKVKTHvollmacht.TabIndex = 7
        Me.txtKVKTHvollmacht.ValueMember = "Ausgabe"
        '
        'UltraLabel17
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance52
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(9, 184)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel17.TabIndex = 240
        Me.UltraLabel17.Text = "Vollmacht Bank"
        '
        'UltraLabel27
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel27.Appearance = Appearance53
        Me.UltraLabel27.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel27.Location = New System.Drawing.Point(9, 112)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel27.TabIndex = 238
        Me.UltraLabel27.Text = "Unterschrift Kaufvertrag"
        '
        'txtKVKTHdatvertrag
        '
        Me.txtKVKTHdatvertrag.AutoSize = False
        Me.txtKVKTHdatvertrag.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHdatvertrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHdatvertrag.Location = New System.Drawing.Point(176, 112)
        Me.txtKVKTHdatvertrag.MaskInput = "{date}"
        Me.txtKVKTHdatvertrag.Name = "txtKVKTHdatvertrag"
        Me.txtKVKTHdatvertrag.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHdatvertrag.TabIndex = 4
        Me.txtKVKTHdatvertrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHdatvertrag.Value = Nothing
        '
        'UltraLabel26
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraLabel26.Appearance = Appearance54
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel26.Location = New System.Drawing.Point(9, 64)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel26.TabIndex = 236
        Me.UltraLabel26.Text = "Kaufanbot erhalten"
        '
        'txtKVKTHdatanbot
        '
        Me.txtKVKTHdatanbot.AutoSize = False
        Me.txtKVKTHdatanbot.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHdatanbot.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHdatanbot.Location = New System.Drawing.Point(176, 64)
        Me.txtKVKTHdatanbot.MaskInput = "{date}"
        Me.txtKVKTHdatanbot.Name = "txtKVKTHdatanbot"
        Me.txtKVKTHdatanbot.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHdatanbot.TabIndex = 2
        Me.txtKVKTHdatanbot.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHdatanbot.Value = Nothing
        '
        'UltraLabel25
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance56
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(9, 88)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel25.TabIndex = 234
        Me.UltraLabel25.Text = "Entwurf versendet"
        '
        'txtKVKTHdatentwurf
        '
        Me.txtKVKTHdatentwurf.AutoSize = False
        Me.txtKVKTHdatentwurf.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHdatentwurf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHdatentwurf.Location = New System.Drawing.Point(176, 88)
        Me.txtKVKTHdatentwurf.MaskInput = "{date}"
        Me.txtKVKTHdatentwurf.Name = "txtKVKTHdatentwurf"
        Me.txtKVKTHdatentwurf.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHdatentwurf.TabIndex = 3
        Me.txtKVKTHdatentwurf.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHdatentwurf.Value = Nothing
        '
        'UltraLabel23
        '
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance58
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel23.Location = New System.Drawing.Point(405, 16)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(81, 20)
        Me.UltraLabel23.TabIndex = 230
        Me.UltraLabel23.Text = "Aktenzahl"
        '
        'txtKVKTHaktenzahl
        '
        Appearance55.BackColor = System.Drawing.Color.White
        Me.txtKVKTHaktenzahl.Appearance = Appearance55
        Me.txtKVKTHaktenzahl.AutoSize = False
        Me.txtKVKTHaktenzahl.BackColor = System.Drawing.Color.White
        Me.txtKVKTHaktenzahl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHaktenzahl.Location = New System.Drawing.Point(505, 16)
        Me.txtKVKTHaktenzahl.MaxLength = 50
        Me.txtKVKTHaktenzahl.Name = "txtKVKTHaktenzahl"
        Me.txtKVKTHaktenzahl.Size = New System.Drawing.Size(171, 20)
        Me.txtKVKTHaktenzahl.TabIndex = 20
        Me.txtKVKTHaktenzahl.TabStop = False
        '
        'UltraLabel21
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance57
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(9, 232)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel21.TabIndex = 226
        Me.UltraLabel21.Text = "Laufzeit Treuhand"
        '
        'txtKVKTHdattreuhand
        '
        Me.txtKVKTHdattreuhand.AutoSize = False
        Me.txtKVKTHdattreuhand.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHdattreuhand.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHdattreuhand.Location = New System.Drawing.Point(176, 232)
        Me.txtKVKTHdattreuhand.MaskInput = "{date}"
        Me.txtKVKTHdattreuhand.Name = "txtKVKTHdattreuhand"
        Me.txtKVKTHdattreuhand.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHdattreuhand.TabIndex = 9
        Me.txtKVKTHdattreuhand.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHdattreuhand.Value = Nothing
        '
        'txtKVKTHtreuhand
        '
        Me.txtKVKTHtreuhand.AutoSize = False
        Me.txtKVKTHtreuhand.DisplayMember = ""
        Me.txtKVKTHtreuhand.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHtreuhand.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtKVKTHtreuhand.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem13.DataValue = ""
        ValueListItem13.DisplayText = " "
        ValueListItem14.DataValue = "J"
        ValueListItem14.DisplayText = "Ja"
        ValueListItem15.DataValue = "N"
        ValueListItem15.DisplayText = "Nein"
        Me.txtKVKTHtreuhand.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem13, ValueListItem14, ValueListItem15})
        Me.txtKVKTHtreuhand.Location = New System.Drawing.Point(176, 160)
        Me.txtKVKTHtreuhand.MaxLength = 3
        Me.txtKVKTHtreuhand.Name = "txtKVKTHtreuhand"
        Me.txtKVKTHtreuhand.Size = New System.Drawing.Size(66, 20)
        Me.txtKVKTHtreuhand.TabIndex = 6
        Me.txtKVKTHtreuhand.ValueMember = "Ausgabe"
        '
        'UltraLabel20
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance59
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(9, 160)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel20.TabIndex = 223
        Me.UltraLabel20.Text = "Treuhandschaft"
        '
        'UltraLabel19
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance60
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(288, 328)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(86, 20)
        Me.UltraLabel19.TabIndex = 221
        Me.UltraLabel19.Text = "WEG-Zusage"
        '
        'txtKVKTHdatgrundbzusage
        '
        Me.txtKVKTHdatgrundbzusage.AutoSize = False
        Me.txtKVKTHdatgrundbzusage.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHdatgrundbzusage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHdatgrundbzusage.Location = New System.Drawing.Point(405, 326)
        Me.txtKVKTHdatgrundbzusage.MaskInput = "{date}"
        Me.txtKVKTHdatgrundbzusage.Name = "txtKVKTHdatgrundbzusage"
        Me.txtKVKTHdatgrundbzusage.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHdatgrundbzusage.TabIndex = 17
        Me.txtKVKTHdatgrundbzusage.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHdatgrundbzusage.Value = Nothing
        '
        'UltraLabel18
        '
        Appearance66.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance66
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(9, 136)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel18.TabIndex = 219
        Me.UltraLabel18.Text = "Freigabe RAK"
        '
        'txtKVKTHdatRAK
        '
        Me.txtKVKTHdatRAK.AutoSize = False
        Me.txtKVKTHdatRAK.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHdatRAK.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHdatRAK.Location = New System.Drawing.Point(176, 136)
        Me.txtKVKTHdatRAK.MaskInput = "{date}"
        Me.txtKVKTHdatRAK.Name = "txtKVKTHdatRAK"
        Me.txtKVKTHdatRAK.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHdatRAK.TabIndex = 5
        Me.txtKVKTHdatRAK.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHdatRAK.Value = Nothing
        '
        'txtKVKTHfinanzierung
        '
        Appearance61.BackColor = System.Drawing.Color.White
        Me.txtKVKTHfinanzierung.Appearance = Appearance61
        Me.txtKVKTHfinanzierung.AutoSize = False
        Me.txtKVKTHfinanzierung.BackColor = System.Drawing.Color.White
        Me.txtKVKTHfinanzierung.ContextMenu = Me.context_Code
        Me.txtKVKTHfinanzierung.DisplayMember = "CodeText"
        Me.txtKVKTHfinanzierung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHfinanzierung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtKVKTHfinanzierung.LimitToList = True
        Me.txtKVKTHfinanzierung.Location = New System.Drawing.Point(176, 16)
        Me.txtKVKTHfinanzierung.MaxDropDownItems = 20
        Me.txtKVKTHfinanzierung.MaxLength = 20
        Me.txtKVKTHfinanzierung.Name = "txtKVKTHfinanzierung"
        Me.txtKVKTHfinanzierung.Size = New System.Drawing.Size(211, 20)
        Me.txtKVKTHfinanzierung.TabIndex = 0
        Me.txtKVKTHfinanzierung.ValueMember = "Code"
        '
        'UltraLabel16
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance63
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel16.TabIndex = 216
        Me.UltraLabel16.Text = "Finanzierung"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblKäufer)
        Me.TabPage2.Controls.Add(Me.Kvertrag_ad_LST2)
        Me.TabPage2.Controls.Add(Me.Kvertrag_top_LST_KVTvertragsnr2)
        Me.TabPage2.Controls.Add(Me.Kvertrag_pos_LST_KVPvertragsnr2)
        Me.TabPage2.Controls.Add(Me.UltraLabel4)
        Me.TabPage2.Controls.Add(Me.UltraLabel3)
        Me.TabPage2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(713, 414)
        '
        'lblKäufer
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblKäufer.Appearance = Appearance64
        Me.lblKäufer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKäufer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKäufer.Location = New System.Drawing.Point(412, 16)
        Me.lblKäufer.Name = "lblKäufer"
        Me.lblKäufer.Size = New System.Drawing.Size(160, 20)
        Me.lblKäufer.TabIndex = 7
        Me.lblKäufer.Text = "weitere Käufer:"
        Me.lblKäufer.Visible = False
        '
        'Kvertrag_ad_LST2
        '
        Me.Kvertrag_ad_LST2.AutoScroll = True
        Me.Kvertrag_ad_LST2.BackColor = System.Drawing.Color.White
        Me.Kvertrag_ad_LST2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Kvertrag_ad_LST2.Location = New System.Drawing.Point(412, 38)
        Me.Kvertrag_ad_LST2.Name = "Kvertrag_ad_LST2"
        Me.Kvertrag_ad_LST2.Size = New System.Drawing.Size(297, 90)
        Me.Kvertrag_ad_LST2.TabIndex = 6
        Me.Kvertrag_ad_LST2.Visible = False
        '
        'Kvertrag_top_LST_KVTvertragsnr2
        '
        Me.Kvertrag_top_LST_KVTvertragsnr2.AutoScroll = True
        Me.Kvertrag_top_LST_KVTvertragsnr2.BackColor = System.Drawing.Color.White
        Me.Kvertrag_top_LST_KVTvertragsnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Kvertrag_top_LST_KVTvertragsnr2.Location = New System.Drawing.Point(9, 38)
        Me.Kvertrag_top_LST_KVTvertragsnr2.Name = "Kvertrag_top_LST_KVTvertragsnr2"
        Me.Kvertrag_top_LST_KVTvertragsnr2.Size = New System.Drawing.Size(394, 90)
        Me.Kvertrag_top_LST_KVTvertragsnr2.TabIndex = 5
        '
        'Kvertrag_pos_LST_KVPvertragsnr2
        '
        Me.Kvertrag_pos_LST_KVPvertragsnr2.AutoScroll = True
        Me.Kvertrag_pos_LST_KVPvertragsnr2.BackColor = System.Drawing.Color.White
        Me.Kvertrag_pos_LST_KVPvertragsnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Kvertrag_pos_LST_KVPvertragsnr2.Location = New System.Drawing.Point(9, 155)
        Me.Kvertrag_pos_LST_KVPvertragsnr2.Name = "Kvertrag_pos_LST_KVPvertragsnr2"
        Me.Kvertrag_pos_LST_KVPvertragsnr2.Size = New System.Drawing.Size(700, 246)
        Me.Kvertrag_pos_LST_KVPvertragsnr2.TabIndex = 4
        '
        'UltraLabel4
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance38
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 134)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Text = "Positionen:"
        '
        'UltraLabel3
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance39
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Einheiten:"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Kvertrag_swp_LST_KSPvertragsnr2)
        Me.UltraTabPageControl5.Controls.Add(Me.lblSWPpositionen)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl5.Controls.Add(Me.Kvertrag_swk_LST_KSKvertragsnr2)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(713, 414)
        '
        'Kvertrag_swp_LST_KSPvertragsnr2
        '
        Me.Kvertrag_swp_LST_KSPvertragsnr2.AutoScroll = True
        Me.Kvertrag_swp_LST_KSPvertragsnr2.BackColor = System.Drawing.Color.White
        Me.Kvertrag_swp_LST_KSPvertragsnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Kvertrag_swp_LST_KSPvertragsnr2.Location = New System.Drawing.Point(9, 155)
        Me.Kvertrag_swp_LST_KSPvertragsnr2.Name = "Kvertrag_swp_LST_KSPvertragsnr2"
        Me.Kvertrag_swp_LST_KSPvertragsnr2.Size = New System.Drawing.Size(700, 246)
        Me.Kvertrag_swp_LST_KSPvertragsnr2.TabIndex = 5
        '
        'lblSWPpositionen
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblSWPpositionen.Appearance = Appearance40
        Me.lblSWPpositionen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSWPpositionen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSWPpositionen.Location = New System.Drawing.Point(9, 134)
        Me.lblSWPpositionen.Name = "lblSWPpositionen"
        Me.lblSWPpositionen.Size = New System.Drawing.Size(247, 20)
        Me.lblSWPpositionen.TabIndex = 4
        '
        'UltraLabel15
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance41
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel15.TabIndex = 3
        Me.UltraLabel15.Text = "Sonderwünsche:"
        '
        'Kvertrag_swk_LST_KSKvertragsnr2
        '
        Me.Kvertrag_swk_LST_KSKvertragsnr2.AutoScroll = True
        Me.Kvertrag_swk_LST_KSKvertragsnr2.BackColor = System.Drawing.Color.White
        Me.Kvertrag_swk_LST_KSKvertragsnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Kvertrag_swk_LST_KSKvertragsnr2.Location = New System.Drawing.Point(8, 38)
        Me.Kvertrag_swk_LST_KSKvertragsnr2.Name = "Kvertrag_swk_LST_KSKvertragsnr2"
        Me.Kvertrag_swk_LST_KSKvertragsnr2.Size = New System.Drawing.Size(701, 90)
        Me.Kvertrag_swk_LST_KSKvertragsnr2.TabIndex = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.LblPJbank)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVKthbankbez)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVKkonto)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVBnummer)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVKthkontobez)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVKthiban)
        Me.UltraTabPageControl1.Controls.Add(Me.lblKVBeinmalerlag)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVBeinmalerlag)
        Me.UltraTabPageControl1.Controls.Add(Me.txtSUBEbankP)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdADshowbankP)
        Me.UltraTabPageControl1.Controls.Add(Me.lblKVBadnrbankP)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtKVBadnrbankP)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdADshowBank)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.txtSUBEbank)
        Me.UltraTabPageControl1.Controls.Add(Me.LblKVBadnrbank)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtKVBadnrbank)
        Me.UltraTabPageControl1.Controls.Add(Me.LblKVBbetrag)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtKVBbetrag)
        Me.UltraTabPageControl1.Controls.Add(Me.LblKVBdatausgestellt)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtKVBdatausgestellt)
        Me.UltraTabPageControl1.Controls.Add(Me.LblKVBdatablauf)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtKVBdatablauf)
        Me.UltraTabPageControl1.Controls.Add(Me.LblKVBdatrueckgabe)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtKVBdatrueckgabe)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.txtKVKthbic)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'LblPJbank
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.LblPJbank.Appearance = Appearance42
        Me.LblPJbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJbank.Location = New System.Drawing.Point(9, 75)
        Me.LblPJbank.Name = "LblPJbank"
        Me.LblPJbank.Size = New System.Drawing.Size(160, 20)
        Me.LblPJbank.TabIndex = 202
        Me.LblPJbank.Text = "Bankverbindung"
        '
        'txtKVKthbankbez
        '
        Me.txtKVKthbankbez.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtKVKthbankbez.ButtonsRight.Add(EditorButton3)
        Me.txtKVKthbankbez.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKthbankbez.Location = New System.Drawing.Point(176, 75)
        Me.txtKVKthbankbez.MaxLength = 50
        Me.txtKVKthbankbez.Name = "txtKVKthbankbez"
        Me.txtKVKthbankbez.Size = New System.Drawing.Size(341, 20)
        Me.txtKVKthbankbez.TabIndex = 1
        '
        'UltraLabel8
        '
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance43
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel8.TabIndex = 200
        Me.UltraLabel8.Text = "Debitorenkonto"
        '
        'txtKVKkonto
        '
        Appearance44.BackColor = System.Drawing.Color.White
        Me.txtKVKkonto.Appearance = Appearance44
        Me.txtKVKkonto.AutoSize = False
        Me.txtKVKkonto.BackColor = System.Drawing.Color.White
        Me.txtKVKkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKkonto.Location = New System.Drawing.Point(176, 16)
        Me.txtKVKkonto.MaxLength = 20
        Me.txtKVKkonto.Name = "txtKVKkonto"
        Me.txtKVKkonto.Size = New System.Drawing.Size(110, 20)
        Me.txtKVKkonto.TabIndex = 0
        '
        'UltraLabel11
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance45
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(9, 323)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel11.TabIndex = 198
        Me.UltraLabel11.Text = "Referenznummer"
        '
        'txtKVBnummer
        '
        Appearance46.BackColor = System.Drawing.Color.White
        Me.txtKVBnummer.Appearance = Appearance46
        Me.txtKVBnummer.AutoSize = False
        Me.txtKVBnummer.BackColor = System.Drawing.Color.White
        Me.txtKVBnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVBnummer.Location = New System.Drawing.Point(176, 323)
        Me.txtKVBnummer.MaxLength = 25
        Me.txtKVBnummer.Name = "txtKVBnummer"
        Me.txtKVBnummer.Size = New System.Drawing.Size(211, 20)
        Me.txtKVBnummer.TabIndex = 19
        '
        'txtKVKthkontobez
        '
        Appearance47.BackColor = System.Drawing.Color.White
        Me.txtKVKthkontobez.Appearance = Appearance47
        Me.txtKVKthkontobez.AutoSize = False
        Me.txtKVKthkontobez.BackColor = System.Drawing.Color.White
        Me.txtKVKthkontobez.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKthkontobez.Location = New System.Drawing.Point(176, 127)
        Me.txtKVKthkontobez.MaxLength = 255
        Me.txtKVKthkontobez.Name = "txtKVKthkontobez"
        Me.txtKVKthkontobez.Size = New System.Drawing.Size(489, 20)
        Me.txtKVKthkontobez.TabIndex = 4
        '
        'UltraLabel6
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance48
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 127)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 196
        Me.UltraLabel6.Text = "Kontowortlaut"
        '
        'txtKVKthiban
        '
        Appearance49.BackColor = System.Drawing.Color.White
        Me.txtKVKthiban.Appearance = Appearance49
        Me.txtKVKthiban.AutoSize = False
        Me.txtKVKthiban.BackColor = System.Drawing.Color.White
        Me.txtKVKthiban.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKthiban.Location = New System.Drawing.Point(306, 101)
        Me.txtKVKthiban.MaxLength = 34
        Me.txtKVKthiban.Name = "txtKVKthiban"
        Me.txtKVKthiban.Size = New System.Drawing.Size(211, 20)
        Me.txtKVKthiban.TabIndex = 3
        '
        'lblKVBeinmalerlag
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblKVBeinmalerlag.Appearance = Appearance50
        Me.lblKVBeinmalerlag.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBeinmalerlag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBeinmalerlag.Location = New System.Drawing.Point(9, 273)
        Me.lblKVBeinmalerlag.Name = "lblKVBeinmalerlag"
        Me.lblKVBeinmalerlag.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBeinmalerlag.TabIndex = 193
        Me.lblKVBeinmalerlag.Text = "Einmalerlag"
        '
        'txtKVBeinmalerlag
        '
        Me.txtKVBeinmalerlag.AutoSize = False
        Me.txtKVBeinmalerlag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVBeinmalerlag.Location = New System.Drawing.Point(176, 273)
        Me.txtKVBeinmalerlag.MaskInput = "nn,nnn,nnn.nn"
        Me.txtKVBeinmalerlag.Name = "txtKVBeinmalerlag"
        Me.txtKVBeinmalerlag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVBeinmalerlag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVBeinmalerlag.Size = New System.Drawing.Size(95, 20)
        Me.txtKVBeinmalerlag.TabIndex = 16
        Me.txtKVBeinmalerlag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtSUBEbankP
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.txtSUBEbankP.Appearance = Appearance72
        Me.txtSUBEbankP.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEbankP.Location = New System.Drawing.Point(301, 223)
        Me.txtSUBEbankP.Name = "txtSUBEbankP"
        Me.txtSUBEbankP.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBEbankP.TabIndex = 135
        '
        'cmdADshowbankP
        '
        Me.cmdADshowbankP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowbankP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdADshowbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowbankP.Location = New System.Drawing.Point(109, 223)
        Me.cmdADshowbankP.Name = "cmdADshowbankP"
        Me.cmdADshowbankP.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshowbankP.TabIndex = 134
        Me.cmdADshowbankP.TabStop = False
        Me.cmdADshowbankP.Text = "anzeigen"
        Me.cmdADshowbankP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblKVBadnrbankP
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.lblKVBadnrbankP.Appearance = Appearance71
        Me.lblKVBadnrbankP.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBadnrbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBadnrbankP.Location = New System.Drawing.Point(9, 223)
        Me.lblKVBadnrbankP.Name = "lblKVBadnrbankP"
        Me.lblKVBadnrbankP.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBadnrbankP.TabIndex = 133
        Me.lblKVBadnrbankP.Text = "Kontakt"
        '
        'TxtKVBadnrbankP
        '
        Me.TxtKVBadnrbankP.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtKVBadnrbankP.ButtonsRight.Add(EditorButton1)
        Me.TxtKVBadnrbankP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVBadnrbankP.Location = New System.Drawing.Point(176, 223)
        Me.TxtKVBadnrbankP.MaskInput = "nnnnnn"
        Me.TxtKVBadnrbankP.Name = "TxtKVBadnrbankP"
        Me.TxtKVBadnrbankP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVBadnrbankP.Size = New System.Drawing.Size(66, 20)
        Me.TxtKVBadnrbankP.TabIndex = 12
        Me.TxtKVBadnrbankP.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'cmdADshowBank
        '
        Me.cmdADshowBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowBank.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdADshowBank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowBank.Location = New System.Drawing.Point(111, 198)
        Me.cmdADshowBank.Name = "cmdADshowBank"
        Me.cmdADshowBank.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshowBank.TabIndex = 131
        Me.cmdADshowBank.TabStop = False
        Me.cmdADshowBank.Text = "anzeigen"
        Me.cmdADshowBank.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance69
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(9, 49)
        Me.UltraLabel7.Name = "UltraLabel7"
    End Sub

End Class
