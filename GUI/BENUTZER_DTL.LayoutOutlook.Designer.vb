Partial Public Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer

    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraLabel38.Size = New System.Drawing.Size(332, 20)
        UltraLabel38.TabIndex = 73
        UltraLabel38.Text = "Defaultwert für ""Zuständig"" bei neuen Kontakten"
        Appearance55.TextVAlignAsString = "Middle"
        Ultralabel15.Appearance = Appearance55
        Ultralabel15.BackColorInternal = System.Drawing.Color.Transparent
        Ultralabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Ultralabel15.Location = New System.Drawing.Point(9, 49)
        Ultralabel15.Name = "Ultralabel15"
        Ultralabel15.Size = New System.Drawing.Size(332, 20)
        Ultralabel15.TabIndex = 70
        Ultralabel15.Text = "Anzahl Monate für Übersicht Geschäftsfälle"
        txtUSOcrm3.AutoSize = False
        txtUSOcrm3.DisplayMember = ""
        txtUSOcrm3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOcrm3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtUSOcrm3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "N"
        ValueListItem1.DisplayText = "Nein"
        ValueListItem2.DataValue = "J"
        ValueListItem2.DisplayText = "Standardprojekt"
        ValueListItem3.DataValue = "S"
        ValueListItem3.DisplayText = "aus Verkaufsstatus"
        ValueListItem4.DataValue = "G"
        ValueListItem4.DisplayText = "aus Geschäftsfall"
        txtUSOcrm3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4})
        txtUSOcrm3.LimitToList = True
        txtUSOcrm3.Location = New System.Drawing.Point(350, 73)
        txtUSOcrm3.MaxLength = 3
        txtUSOcrm3.Name = "txtUSOcrm3"
        txtUSOcrm3.Size = New System.Drawing.Size(130, 20)
        txtUSOcrm3.TabIndex = 2
        txtUSOcrm3.ValueMember = ""
        Appearance56.TextVAlignAsString = "Middle"
        UltraLabel18.Appearance = Appearance56
        UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel18.Location = New System.Drawing.Point(9, 73)
        UltraLabel18.Name = "UltraLabel18"
        UltraLabel18.Size = New System.Drawing.Size(332, 20)
        UltraLabel18.TabIndex = 71
        UltraLabel18.Text = "Defaultwert für Projektnummer in GF verwenden "
        txtUSOcrm2.AutoSize = False
        txtUSOcrm2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOcrm2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtUSOcrm2.Location = New System.Drawing.Point(350, 49)
        txtUSOcrm2.MaskInput = "nn"
        txtUSOcrm2.Name = "txtUSOcrm2"
        txtUSOcrm2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtUSOcrm2.Size = New System.Drawing.Size(25, 20)
        txtUSOcrm2.TabIndex = 1
        txtUSOcrm2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        txtUSOcrm4.AutoSize = False
        txtUSOcrm4.DisplayMember = ""
        txtUSOcrm4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOcrm4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtUSOcrm4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem5.DataValue = "J"
        ValueListItem5.DisplayText = "Ja"
        ValueListItem6.DataValue = "N"
        ValueListItem6.DisplayText = "Nein"
        txtUSOcrm4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6})
        txtUSOcrm4.LimitToList = True
        txtUSOcrm4.Location = New System.Drawing.Point(350, 97)
        txtUSOcrm4.MaxLength = 3
        txtUSOcrm4.Name = "txtUSOcrm4"
        txtUSOcrm4.Size = New System.Drawing.Size(66, 20)
        txtUSOcrm4.TabIndex = 3
        txtUSOcrm4.ValueMember = ""
        Appearance57.TextVAlignAsString = "Middle"
        UltraLabel21.Appearance = Appearance57
        UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel21.Location = New System.Drawing.Point(9, 97)
        UltraLabel21.Name = "UltraLabel21"
        UltraLabel21.Size = New System.Drawing.Size(332, 20)
        UltraLabel21.TabIndex = 72
        UltraLabel21.Text = "Auswahlfenster Adresse nach 1. Auswahl schließen ?"
        txtUSOcrm1.AutoSize = False
        txtUSOcrm1.DisplayMember = ""
        txtUSOcrm1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOcrm1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtUSOcrm1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem7.DataValue = "J"
        ValueListItem7.DisplayText = "Ja"
        ValueListItem8.DataValue = "N"
        ValueListItem8.DisplayText = "Nein"
        txtUSOcrm1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8})
        txtUSOcrm1.LimitToList = True
        txtUSOcrm1.Location = New System.Drawing.Point(350, 25)
        txtUSOcrm1.MaxLength = 3
        txtUSOcrm1.Name = "txtUSOcrm1"
        txtUSOcrm1.Size = New System.Drawing.Size(66, 20)
        txtUSOcrm1.TabIndex = 0
        txtUSOcrm1.ValueMember = "Ausgabe"
        Appearance58.TextVAlignAsString = "Middle"
        UltraLabel20.Appearance = Appearance58
        UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel20.Location = New System.Drawing.Point(9, 25)
        UltraLabel20.Name = "UltraLabel20"
        UltraLabel20.Size = New System.Drawing.Size(332, 20)
        UltraLabel20.TabIndex = 66
        UltraLabel20.Text = "Vorschaufenster für Geschäftsfälle (Email+Pdf) anzeigen"
        TabPageOutlook.Controls.Add(Me.groupOL2)
        TabPageOutlook.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabPageOutlook.Location = New System.Drawing.Point(-10000, -10000)
        TabPageOutlook.Name = "TabPageOutlook"
        TabPageOutlook.Size = New System.Drawing.Size(565, 375)
        Appearance59.BackColor = System.Drawing.Color.Transparent
        groupOL2.Appearance = Appearance59
        groupOL2.Controls.Add(Me.UltraLabel50)
        groupOL2.Controls.Add(Me.txtUSOols3)
        groupOL2.Controls.Add(Me.UltraLabel36)
        groupOL2.Controls.Add(Me.txtUSRcontactFolder)
        groupOL2.Controls.Add(Me.txtUSOout3)
        groupOL2.Controls.Add(Me.UltraLabel56)
        groupOL2.Controls.Add(Me.txtUSOols2)
        groupOL2.Controls.Add(Me.txtUSOols1)
        groupOL2.Controls.Add(Me.UltraLabel35)
        groupOL2.Controls.Add(Me.TxtUSRmailsig)
        groupOL2.Controls.Add(Me.LblUSRmailsig)
        groupOL2.Controls.Add(Me.txtUSRmailsubject)
        groupOL2.Controls.Add(Me.UltraLabel8)
        groupOL2.Controls.Add(Me.ChkUSRwvoutlook)
        groupOL2.Controls.Add(Me.UltraLabel13)
        groupOL2.Controls.Add(Me.txtUSRwvctl)
        groupOL2.Controls.Add(Me.txtUSOout2)
        groupOL2.Controls.Add(Me.UltraLabel12)
        groupOL2.Controls.Add(Me.UltraLabel7)
        groupOL2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance60.FontData.BoldAsString = "True"
        Appearance60.ForeColor = System.Drawing.Color.Black
        groupOL2.HeaderAppearance = Appearance60
        groupOL2.Location = New System.Drawing.Point(8, 16)
        groupOL2.Name = "groupOL2"
        groupOL2.Size = New System.Drawing.Size(540, 312)
        groupOL2.TabIndex = 2
        groupOL2.Text = "Schnittstelle zu Outlook"
        groupOL2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Appearance61.TextVAlignAsString = "Middle"
        UltraLabel50.Appearance = Appearance61
        UltraLabel50.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel50.Location = New System.Drawing.Point(9, 170)
        UltraLabel50.Name = "UltraLabel50"
        UltraLabel50.Size = New System.Drawing.Size(95, 20)
        UltraLabel50.TabIndex = 70
        UltraLabel50.Text = "Kontaktordner"
        txtUSOols3.AutoSize = False
        txtUSOols3.DisplayMember = ""
        txtUSOols3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOols3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtUSOols3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem9.DataValue = "99"
        ValueListItem9.DisplayText = "Server"
        ValueListItem10.DataValue = "00"
        ValueListItem10.DisplayText = "manuell"
        ValueListItem11.DataValue = "30"
        ValueListItem11.DisplayText = "30 min"
        ValueListItem12.DataValue = "60"
        ValueListItem12.DisplayText = "60 min"
        ValueListItem13.DataValue = "89"
        ValueListItem13.DisplayText = "90 min"
        txtUSOols3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13})
        txtUSOols3.LimitToList = True
        txtUSOols3.Location = New System.Drawing.Point(350, 120)
        txtUSOols3.MaxLength = 3
        txtUSOols3.Name = "txtUSOols3"
        txtUSOols3.Size = New System.Drawing.Size(80, 20)
        txtUSOols3.TabIndex = 5
        txtUSOols3.ValueMember = ""
        Appearance62.TextVAlignAsString = "Middle"
        UltraLabel36.Appearance = Appearance62
        UltraLabel36.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel36.Location = New System.Drawing.Point(9, 145)
        UltraLabel36.Name = "UltraLabel36"
        UltraLabel36.Size = New System.Drawing.Size(304, 20)
        UltraLabel36.TabIndex = 68
        UltraLabel36.Text = "neue Kontakte autom. synchronisieren ?"
        txtUSRcontactFolder.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        txtUSRcontactFolder.ButtonsRight.Add(EditorButton1)
        txtUSRcontactFolder.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSRcontactFolder.Location = New System.Drawing.Point(110, 170)
        txtUSRcontactFolder.MaxLength = 50
        txtUSRcontactFolder.Name = "txtUSRcontactFolder"
        txtUSRcontactFolder.Size = New System.Drawing.Size(415, 20)
        txtUSRcontactFolder.TabIndex = 69
        txtUSOout3.AutoSize = False
        txtUSOout3.DisplayMember = ""
        txtUSOout3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOout3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtUSOout3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem14.DataValue = "J"
        ValueListItem14.DisplayText = "Ja"
        ValueListItem15.DataValue = "N"
        ValueListItem15.DisplayText = "Nein"
        txtUSOout3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem14, ValueListItem15})
        txtUSOout3.LimitToList = True
        txtUSOout3.Location = New System.Drawing.Point(350, 275)
        txtUSOout3.MaxLength = 3
        txtUSOout3.Name = "txtUSOout3"
        txtUSOout3.Size = New System.Drawing.Size(80, 20)
        txtUSOout3.TabIndex = 10
        txtUSOout3.ValueMember = "Ausgabe"
        Appearance63.TextVAlignAsString = "Middle"
        UltraLabel56.Appearance = Appearance63
        UltraLabel56.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel56.Location = New System.Drawing.Point(9, 275)
        UltraLabel56.Name = "UltraLabel56"
        UltraLabel56.Size = New System.Drawing.Size(332, 20)
        UltraLabel56.TabIndex = 67
        UltraLabel56.Text = "E-Mails beim Erstellen in Entwürfe sichern?"
        txtUSOols2.AutoSize = False
        txtUSOols2.DisplayMember = ""
        txtUSOols2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOols2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtUSOols2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem16.DataValue = "J"
        ValueListItem16.DisplayText = "Ja"
        ValueListItem17.DataValue = "N"
        ValueListItem17.DisplayText = "Nein"
        ValueListItem18.DataValue = "A"
        ValueListItem18.DisplayText = "Abfrage"
        txtUSOols2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem16, ValueListItem17, ValueListItem18})
        txtUSOols2.LimitToList = True
        txtUSOols2.Location = New System.Drawing.Point(350, 145)
        txtUSOols2.MaxLength = 3
        txtUSOols2.Name = "txtUSOols2"
        txtUSOols2.Size = New System.Drawing.Size(80, 20)
        txtUSOols2.TabIndex = 7
        txtUSOols2.ValueMember = ""
        txtUSOols1.AutoSize = False
        txtUSOols1.DisplayMember = ""
        txtUSOols1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOols1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtUSOols1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem19.DataValue = "L"
        ValueListItem19.DisplayText = "Lokal"
        ValueListItem20.DataValue = "S"
        ValueListItem20.DisplayText = "Server"
        txtUSOols1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem19, ValueListItem20})
        txtUSOols1.LimitToList = True
        txtUSOols1.Location = New System.Drawing.Point(445, 120)
        txtUSOols1.MaxLength = 3
        txtUSOols1.Name = "txtUSOols1"
        txtUSOols1.Size = New System.Drawing.Size(80, 20)
        txtUSOols1.TabIndex = 6
        txtUSOols1.ValueMember = ""
        txtUSOols1.Visible = False
        Appearance64.TextVAlignAsString = "Middle"
        UltraLabel35.Appearance = Appearance64
        UltraLabel35.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel35.Location = New System.Drawing.Point(9, 120)
        UltraLabel35.Name = "UltraLabel35"
        UltraLabel35.Size = New System.Drawing.Size(332, 20)
        UltraLabel35.TabIndex = 64
        UltraLabel35.Text = "Synchronisieren Kontakte mit Outlook"
        TxtUSRmailsig.AcceptsReturn = True
        TxtUSRmailsig.AlwaysInEditMode = True
        TxtUSRmailsig.AutoSize = False
        EditorButton2.Text = ".."
        TxtUSRmailsig.ButtonsRight.Add(EditorButton2)
        TxtUSRmailsig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        TxtUSRmailsig.Location = New System.Drawing.Point(200, 230)
        TxtUSRmailsig.Multiline = True
        TxtUSRmailsig.Name = "TxtUSRmailsig"
        TxtUSRmailsig.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        TxtUSRmailsig.ShowOverflowIndicator = True
        TxtUSRmailsig.Size = New System.Drawing.Size(325, 40)
        TxtUSRmailsig.TabIndex = 9
        Appearance65.TextVAlignAsString = "Middle"
        LblUSRmailsig.Appearance = Appearance65
        LblUSRmailsig.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRmailsig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRmailsig.Location = New System.Drawing.Point(8, 230)
        LblUSRmailsig.Name = "LblUSRmailsig"
        LblUSRmailsig.Size = New System.Drawing.Size(168, 20)
        LblUSRmailsig.TabIndex = 62
        LblUSRmailsig.Text = "Signatur für Email"
        Appearance66.BackColor = System.Drawing.Color.White
        txtUSRmailsubject.Appearance = Appearance66
        txtUSRmailsubject.AutoSize = False
        txtUSRmailsubject.BackColor = System.Drawing.Color.White
        txtUSRmailsubject.DisplayMember = ""
        txtUSRmailsubject.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSRmailsubject.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem21.DataValue = "N"
        ValueListItem21.DisplayText = "nicht automatisch"
        ValueListItem22.DataValue = "B"
        ValueListItem22.DisplayText = "Projektbezeichnung"
        ValueListItem23.DataValue = "K"
        ValueListItem23.DisplayText = "Projektcode"
        txtUSRmailsubject.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem21, ValueListItem22, ValueListItem23})
        txtUSRmailsubject.LimitToList = True
        txtUSRmailsubject.Location = New System.Drawing.Point(350, 205)
        txtUSRmailsubject.MaxDropDownItems = 20
        txtUSRmailsubject.MaxLength = 3
        txtUSRmailsubject.Name = "txtUSRmailsubject"
        txtUSRmailsubject.Size = New System.Drawing.Size(175, 20)
        txtUSRmailsubject.TabIndex = 8
        txtUSRmailsubject.ValueMember = ""
        Appearance67.TextVAlignAsString = "Middle"
        UltraLabel8.Appearance = Appearance67
        UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel8.Location = New System.Drawing.Point(8, 205)
        UltraLabel8.Name = "UltraLabel8"
        UltraLabel8.Size = New System.Drawing.Size(332, 20)
        UltraLabel8.TabIndex = 61
        UltraLabel8.Text = "Betreff für Email "
        ChkUSRwvoutlook.BackColor = System.Drawing.Color.Transparent
        ChkUSRwvoutlook.BackColorInternal = System.Drawing.Color.Transparent
        ChkUSRwvoutlook.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007ToggleButton
        ChkUSRwvoutlook.Location = New System.Drawing.Point(350, 50)
        ChkUSRwvoutlook.Name = "ChkUSRwvoutlook"
        ChkUSRwvoutlook.Size = New System.Drawing.Size(120, 20)
        ChkUSRwvoutlook.TabIndex = 3
        Appearance68.TextVAlignAsString = "Middle"
        UltraLabel13.Appearance = Appearance68
        UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel13.Location = New System.Drawing.Point(9, 50)
        UltraLabel13.Name = "UltraLabel13"
        UltraLabel13.Size = New System.Drawing.Size(304, 20)
        UltraLabel13.TabIndex = 58
        UltraLabel13.Text = "Terminerinnerung für WV"
        Appearance69.BackColor = System.Drawing.Color.White
        txtUSRwvctl.Appearance = Appearance69
        txtUSRwvctl.AutoSize = False
        txtUSRwvctl.BackColor = System.Drawing.Color.White
        txtUSRwvctl.DisplayMember = ""
        txtUSRwvctl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSRwvctl.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem24.DataValue = "C"
        ValueListItem24.DisplayText = "Pelvetor"
        ValueListItem25.DataValue = "O"
        ValueListItem25.DisplayText = "Outlook"
        ValueListItem26.DataValue = "OC"
        ValueListItem26.DisplayText = "Pelvetor + Outlook"
        txtUSRwvctl.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem24, ValueListItem25, ValueListItem26})
        txtUSRwvctl.LimitToList = True
        txtUSRwvctl.Location = New System.Drawing.Point(350, 25)
        txtUSRwvctl.MaxDropDownItems = 20
        txtUSRwvctl.MaxLength = 3
        txtUSRwvctl.Name = "txtUSRwvctl"
        txtUSRwvctl.Size = New System.Drawing.Size(175, 20)
        txtUSRwvctl.TabIndex = 2
        txtUSRwvctl.ValueMember = ""
        txtUSOout2.AutoSize = False
        txtUSOout2.DisplayMember = ""
        txtUSOout2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOout2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        txtUSOout2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem27.DataValue = "J"
        ValueListItem27.DisplayText = "Ja"
        ValueListItem28.DataValue = "N"
        ValueListItem28.DisplayText = "Nein"
        txtUSOout2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem27, ValueListItem28})
        txtUSOout2.LimitToList = True
        txtUSOout2.Location = New System.Drawing.Point(350, 85)
        txtUSOout2.MaxLength = 3
        txtUSOout2.Name = "txtUSOout2"
        txtUSOout2.Size = New System.Drawing.Size(80, 20)
        txtUSOout2.TabIndex = 4
        txtUSOout2.ValueMember = "Ausgabe"
        Appearance70.TextVAlignAsString = "Middle"
        UltraLabel12.Appearance = Appearance70
        UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel12.Location = New System.Drawing.Point(9, 85)
        UltraLabel12.Name = "UltraLabel12"
        UltraLabel12.Size = New System.Drawing.Size(332, 20)
        UltraLabel12.TabIndex = 54
        UltraLabel12.Text = "Termine: Telefonnummern übernehmen?"
        Appearance71.TextVAlignAsString = "Middle"
        UltraLabel7.Appearance = Appearance71
        UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel7.Location = New System.Drawing.Point(9, 25)
        UltraLabel7.Name = "UltraLabel7"
        UltraLabel7.Size = New System.Drawing.Size(327, 20)
        UltraLabel7.TabIndex = 56
        UltraLabel7.Text = "Wiedervorlagen/Aufgaben verwalten"
        UltraTabPageControl5.Controls.Add(Me.UltraLabel42)
        UltraTabPageControl5.Controls.Add(Me.groupOL1)
        UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl5.Name = "UltraTabPageControl5"
        UltraTabPageControl5.Size = New System.Drawing.Size(565, 375)
        Appearance72.TextVAlignAsString = "Middle"
        UltraLabel42.Appearance = Appearance72
        UltraLabel42.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel42.Location = New System.Drawing.Point(16, 16)
        UltraLabel42.Name = "UltraLabel42"
        UltraLabel42.Size = New System.Drawing.Size(532, 20)
        UltraLabel42.TabIndex = 68
        UltraLabel42.Text = "HINWEIS: Änderungen werden erst nach einem Neustart von Outlook wirksam!"
        Appearance73.BackColor = System.Drawing.Color.Transparent
        groupOL1.Appearance = Appearance73
        groupOL1.Controls.Add(Me.UltraLabel52)
        groupOL1.Controls.Add(Me.AddInConfig2)
        groupOL1.Controls.Add(Me.UltraLabel43)
        groupOL1.Controls.Add(Me.txtCFGout3button)
        groupOL1.Controls.Add(Me.txtCFGout3)
        groupOL1.Controls.Add(Me.txtCFGout2button)
        groupOL1.Controls.Add(Me.txtCFGout2)
        groupOL1.Controls.Add(Me.txtCFGout1button)
        groupOL1.Controls.Add(Me.txtCFGout1)
        groupOL1.Controls.Add(Me.UltraLabel41)
        groupOL1.Controls.Add(Me.AddInConfig1)
        groupOL1.Controls.Add(Me.UltraLabel4)
        groupOL1.Controls.Add(Me.txtUSOout4button)
        groupOL1.Controls.Add(Me.txtUSOout4)
        groupOL1.Controls.Add(Me.UltraLabel3)
        groupOL1.Controls.Add(Me.txtUSOout1)
        groupOL1.Controls.Add(Me.UltraLabel14)
        groupOL1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance74.FontData.BoldAsString = "True"
        Appearance74.ForeColor = System.Drawing.Color.Black
        groupOL1.HeaderAppearance = Appearance74
        groupOL1.Location = New System.Drawing.Point(8, 46)
        groupOL1.Name = "groupOL1"
        groupOL1.Size = New System.Drawing.Size(540, 326)
        groupOL1.TabIndex = 2
        groupOL1.Text = "Outlook AddIn"
        groupOL1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Appearance75.TextVAlignAsString = "Middle"
        UltraLabel52.Appearance = Appearance75
        UltraLabel52.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel52.Location = New System.Drawing.Point(9, 206)
        UltraLabel52.Name = "UltraLabel52"
        UltraLabel52.Size = New System.Drawing.Size(332, 20)
        UltraLabel52.TabIndex = 78
        UltraLabel52.Text = "Gesendete Emails identifizieren "
        UltraLabel52.Visible = False
        AddInConfig2.AutoSize = False
        AddInConfig2.DisplayMember = ""
        AddInConfig2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        AddInConfig2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        AddInConfig2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem29.DataValue = "J"
        ValueListItem29.DisplayText = "*Auto"
        ValueListItem30.DataValue = "N"
        ValueListItem30.DisplayText = "Header"
        AddInConfig2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem29, ValueListItem30})
        AddInConfig2.LimitToList = True
        AddInConfig2.Location = New System.Drawing.Point(350, 206)
        AddInConfig2.MaxLength = 3
        AddInConfig2.Name = "AddInConfig2"
        AddInConfig2.Size = New System.Drawing.Size(80, 20)
        AddInConfig2.TabIndex = 77
        AddInConfig2.ValueMember = "Ausgabe"
        AddInConfig2.Visible = False
        Appearance76.TextVAlignAsString = "Middle"
        UltraLabel43.Appearance = Appearance76
        UltraLabel43.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel43.Location = New System.Drawing.Point(9, 136)
        UltraLabel43.Name = "UltraLabel43"
        UltraLabel43.Size = New System.Drawing.Size(185, 20)
        UltraLabel43.TabIndex = 76
        UltraLabel43.Text = "(analog Gesendete Objekte)"
        txtCFGout3button.AcceptsReturn = True
        txtCFGout3button.AlwaysInEditMode = True
        txtCFGout3button.AutoSize = False
        EditorButton3.Text = ".."
        txtCFGout3button.ButtonsRight.Add(EditorButton3)
        txtCFGout3button.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtCFGout3button.Location = New System.Drawing.Point(511, 170)
        txtCFGout3button.Name = "txtCFGout3button"
        txtCFGout3button.Size = New System.Drawing.Size(18, 20)
        txtCFGout3button.TabIndex = 75
        txtCFGout3.AcceptsReturn = True
        txtCFGout3.AlwaysInEditMode = True
        txtCFGout3.AutoSize = False
        txtCFGout3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtCFGout3.Enabled = False
        txtCFGout3.Location = New System.Drawing.Point(201, 170)
        txtCFGout3.Name = "txtCFGout3"
        txtCFGout3.Size = New System.Drawing.Size(309, 20)
        txtCFGout3.TabIndex = 74
        txtCFGout2button.AcceptsReturn = True
        txtCFGout2button.AlwaysInEditMode = True
        txtCFGout2button.AutoSize = False
        EditorButton4.Text = ".."
        txtCFGout2button.ButtonsRight.Add(EditorButton4)
        txtCFGout2button.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtCFGout2button.Location = New System.Drawing.Point(511, 145)
        txtCFGout2button.Name = "txtCFGout2button"
        txtCFGout2button.Size = New System.Drawing.Size(18, 20)
        txtCFGout2button.TabIndex = 73
        txtCFGout2.AcceptsReturn = True
        txtCFGout2.AlwaysInEditMode = True
        txtCFGout2.AutoSize = False
        txtCFGout2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtCFGout2.Enabled = False
        txtCFGout2.Location = New System.Drawing.Point(201, 145)
        txtCFGout2.Name = "txtCFGout2"
        txtCFGout2.Size = New System.Drawing.Size(309, 20)
        txtCFGout2.TabIndex = 72
        txtCFGout1button.AcceptsReturn = True
        txtCFGout1button.AlwaysInEditMode = True
        txtCFGout1button.AutoSize = False
        EditorButton5.Text = ".."
        txtCFGout1button.ButtonsRight.Add(EditorButton5)
        txtCFGout1button.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtCFGout1button.Location = New System.Drawing.Point(511, 120)
        txtCFGout1button.Name = "txtCFGout1button"
        txtCFGout1button.Size = New System.Drawing.Size(18, 20)
        txtCFGout1button.TabIndex = 71
        txtCFGout1.AcceptsReturn = True
        txtCFGout1.AlwaysInEditMode = True
        txtCFGout1.AutoSize = False
        txtCFGout1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtCFGout1.Enabled = False
        txtCFGout1.Location = New System.Drawing.Point(201, 120)
        txtCFGout1.Name = "txtCFGout1"
        txtCFGout1.Size = New System.Drawing.Size(309, 20)
        txtCFGout1.TabIndex = 70
        Appearance77.TextVAlignAsString = "Middle"
        UltraLabel41.Appearance = Appearance77
        UltraLabel41.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel41.Location = New System.Drawing.Point(9, 120)
        UltraLabel41.Name = "UltraLabel41"
        UltraLabel41.Size = New System.Drawing.Size(185, 20)
        UltraLabel41.TabIndex = 69
        UltraLabel41.Text = "Weitere Ordner überwachen"
        AddInConfig1.AutoSize = False
        AddInConfig1.DisplayMember = ""
        AddInConfig1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        AddInConfig1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        AddInConfig1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem31.DataValue = "J"
        ValueListItem31.DisplayText = "Ja"
        ValueListItem32.DataValue = "N"
        ValueListItem32.DisplayText = "Nein"
        AddInConfig1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem31, ValueListItem32})
        AddInConfig1.LimitToList = True
        AddInConfig1.Location = New System.Drawing.Point(350, 25)
        AddInConfig1.MaxLength = 3
        AddInConfig1.Name = "AddInConfig1"
        AddInConfig1.Size = New System.Drawing.Size(80, 20)
        AddInConfig1.TabIndex = 66
        AddInConfig1.ValueMember = "Ausgabe"
        Appearance78.TextVAlignAsString = "Middle"
        UltraLabel4.Appearance = Appearance78
        UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel4.Location = New System.Drawing.Point(9, 25)
        UltraLabel4.Name = "UltraLabel4"
        UltraLabel4.Size = New System.Drawing.Size(332, 20)
        UltraLabel4.TabIndex = 67
        UltraLabel4.Text = "Abfrage für nicht aus Pelvetor erstellte Emails ?"
        txtUSOout4button.AcceptsReturn = True
        txtUSOout4button.AlwaysInEditMode = True
        txtUSOout4button.AutoSize = False
        EditorButton6.Text = ".."
        txtUSOout4button.ButtonsRight.Add(EditorButton6)
        txtUSOout4button.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOout4button.Location = New System.Drawing.Point(511, 83)
        txtUSOout4button.Name = "txtUSOout4button"
        txtUSOout4button.Size = New System.Drawing.Size(18, 20)
        txtUSOout4button.TabIndex = 65
        txtUSOout4.AcceptsReturn = True
        txtUSOout4.AlwaysInEditMode = True
        txtUSOout4.AutoSize = False
        txtUSOout4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        txtUSOout4.Enabled = False
        txtUSOout4.Location = New System.Drawing.Point(201, 83)
        txtUSOout4.Name = "txtUSOout4"
        txtUSOout4.Size = New System.Drawing.Size(309, 20)
        txtUSOout4.TabIndex = 63
        Appearance79.TextVAlignAsString = "Middle"
        UltraLabel3.Appearance = Appearance79
        UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel3.Location = New System.Drawing.Point(9, 83)
        UltraLabel3.Name = "UltraLabel3"
        UltraLabel3.Size = New System.Drawing.Size(185, 20)
        UltraLabel3.TabIndex = 64
    End Sub

End Class
