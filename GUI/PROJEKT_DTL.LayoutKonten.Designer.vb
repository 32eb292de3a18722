Partial Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton31 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton32 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton33 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton34 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton35 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton36 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton37 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton38 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton39 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance119.TextVAlignAsString = "Middle"
        Me.lblPJfliesen.Appearance = Appearance119
        Me.lblPJfliesen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJfliesen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJfliesen.Location = New System.Drawing.Point(9, 287)
        Me.lblPJfliesen.Name = "lblPJfliesen"
        Me.lblPJfliesen.Size = New System.Drawing.Size(200, 20)
        Me.lblPJfliesen.TabIndex = 171
        Me.lblPJfliesen.Text = "Fertigstellung Estrich && Fliesen"
        Me.txtPJfliesen.AutoSize = False
        Me.txtPJfliesen.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJfliesen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJfliesen.Location = New System.Drawing.Point(222, 287)
        Me.txtPJfliesen.MaskInput = "{date}"
        Me.txtPJfliesen.Name = "txtPJfliesen"
        Me.txtPJfliesen.Size = New System.Drawing.Size(95, 20)
        Me.txtPJfliesen.TabIndex = 9
        Me.txtPJfliesen.Value = Nothing
        Me.txtPJdach.AutoSize = False
        Me.txtPJdach.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJdach.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdach.Location = New System.Drawing.Point(222, 221)
        Me.txtPJdach.MaskInput = "{date}"
        Me.txtPJdach.Name = "txtPJdach"
        Me.txtPJdach.Size = New System.Drawing.Size(95, 20)
        Me.txtPJdach.TabIndex = 6
        Me.txtPJdach.Value = Nothing
        Me.txtPJendedat.AutoSize = False
        Me.txtPJendedat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJendedat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJendedat.Location = New System.Drawing.Point(222, 108)
        Me.txtPJendedat.MaskInput = "{date}"
        Me.txtPJendedat.Name = "txtPJendedat"
        Me.txtPJendedat.Size = New System.Drawing.Size(95, 20)
        Me.txtPJendedat.TabIndex = 3
        Me.txtPJendedat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtPJendedat.Value = Nothing
        Appearance120.TextVAlignAsString = "Middle"
        Me.lblPJfenster.Appearance = Appearance120
        Me.lblPJfenster.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJfenster.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJfenster.Location = New System.Drawing.Point(9, 265)
        Me.lblPJfenster.Name = "lblPJfenster"
        Me.lblPJfenster.Size = New System.Drawing.Size(200, 20)
        Me.lblPJfenster.TabIndex = 20
        Me.lblPJfenster.Text = "Fertigstellung Fenster && Fassade"
        Me.txtPJfenster.AutoSize = False
        Me.txtPJfenster.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJfenster.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJfenster.Location = New System.Drawing.Point(222, 265)
        Me.txtPJfenster.MaskInput = "{date}"
        Me.txtPJfenster.Name = "txtPJfenster"
        Me.txtPJfenster.Size = New System.Drawing.Size(95, 20)
        Me.txtPJfenster.TabIndex = 8
        Me.txtPJfenster.Value = Nothing
        Appearance121.TextVAlignAsString = "Middle"
        Me.lblPJinstall.Appearance = Appearance121
        Me.lblPJinstall.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJinstall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJinstall.Location = New System.Drawing.Point(9, 243)
        Me.lblPJinstall.Name = "lblPJinstall"
        Me.lblPJinstall.Size = New System.Drawing.Size(200, 20)
        Me.lblPJinstall.TabIndex = 18
        Me.lblPJinstall.Text = "Fertigstellung Rohinstallation"
        Me.txtPJinstall.AutoSize = False
        Me.txtPJinstall.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJinstall.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJinstall.Location = New System.Drawing.Point(222, 243)
        Me.txtPJinstall.MaskInput = "{date}"
        Me.txtPJinstall.Name = "txtPJinstall"
        Me.txtPJinstall.Size = New System.Drawing.Size(95, 20)
        Me.txtPJinstall.TabIndex = 7
        Me.txtPJinstall.Value = Nothing
        Me.txtPJrohbau.AutoSize = False
        Me.txtPJrohbau.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJrohbau.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJrohbau.Location = New System.Drawing.Point(222, 199)
        Me.txtPJrohbau.MaskInput = "{date}"
        Me.txtPJrohbau.Name = "txtPJrohbau"
        Me.txtPJrohbau.Size = New System.Drawing.Size(95, 20)
        Me.txtPJrohbau.TabIndex = 5
        Me.txtPJrohbau.Value = Nothing
        Appearance122.TextVAlignAsString = "Middle"
        Me.lblPJlaufzeitHB.Appearance = Appearance122
        Me.lblPJlaufzeitHB.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJlaufzeitHB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJlaufzeitHB.Location = New System.Drawing.Point(376, 382)
        Me.lblPJlaufzeitHB.Name = "lblPJlaufzeitHB"
        Me.lblPJlaufzeitHB.Size = New System.Drawing.Size(210, 20)
        Me.lblPJlaufzeitHB.TabIndex = 14
        Me.lblPJlaufzeitHB.Text = "Laufzeit Haftbriefe Werkverträge"
        Appearance123.TextVAlignAsString = "Middle"
        Me.lblPJbeginndat.Appearance = Appearance123
        Me.lblPJbeginndat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbeginndat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbeginndat.Location = New System.Drawing.Point(9, 16)
        Me.lblPJbeginndat.Name = "lblPJbeginndat"
        Me.lblPJbeginndat.Size = New System.Drawing.Size(200, 20)
        Me.lblPJbeginndat.TabIndex = 8
        Me.lblPJbeginndat.Text = "Projektbeginn "
        Me.txtPJbeginndat.AutoSize = False
        Me.txtPJbeginndat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJbeginndat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbeginndat.Location = New System.Drawing.Point(222, 16)
        Me.txtPJbeginndat.MaskInput = "{date}"
        Me.txtPJbeginndat.Name = "txtPJbeginndat"
        Me.txtPJbeginndat.Size = New System.Drawing.Size(95, 20)
        Me.txtPJbeginndat.TabIndex = 0
        Me.txtPJbeginndat.Value = Nothing
        Appearance124.TextVAlignAsString = "Middle"
        Me.lblPJbaubeginn.Appearance = Appearance124
        Me.lblPJbaubeginn.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbaubeginn.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbaubeginn.Location = New System.Drawing.Point(9, 177)
        Me.lblPJbaubeginn.Name = "lblPJbaubeginn"
        Me.lblPJbaubeginn.Size = New System.Drawing.Size(200, 20)
        Me.lblPJbaubeginn.TabIndex = 9
        Me.lblPJbaubeginn.Text = "Baubeginn"
        Me.txtPJbaubeginn.AutoSize = False
        Me.txtPJbaubeginn.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJbaubeginn.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbaubeginn.Location = New System.Drawing.Point(222, 177)
        Me.txtPJbaubeginn.MaskInput = "{date}"
        Me.txtPJbaubeginn.Name = "txtPJbaubeginn"
        Me.txtPJbaubeginn.Size = New System.Drawing.Size(95, 20)
        Me.txtPJbaubeginn.TabIndex = 4
        Me.txtPJbaubeginn.Value = Nothing
        Appearance125.TextVAlignAsString = "Middle"
        Me.lblPJfertigdat.Appearance = Appearance125
        Me.lblPJfertigdat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJfertigdat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJfertigdat.Location = New System.Drawing.Point(9, 331)
        Me.lblPJfertigdat.Name = "lblPJfertigdat"
        Me.lblPJfertigdat.Size = New System.Drawing.Size(200, 20)
        Me.lblPJfertigdat.TabIndex = 2
        Me.lblPJfertigdat.Text = "Fertigstellung Gesamtanlage"
        Me.txtPJfertigdat.AutoSize = False
        Me.txtPJfertigdat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJfertigdat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJfertigdat.Location = New System.Drawing.Point(222, 331)
        Me.txtPJfertigdat.MaskInput = "{date}"
        Me.txtPJfertigdat.Name = "txtPJfertigdat"
        Me.txtPJfertigdat.Size = New System.Drawing.Size(95, 20)
        Me.txtPJfertigdat.TabIndex = 11
        Me.txtPJfertigdat.Value = Nothing
        Appearance126.TextVAlignAsString = "Middle"
        Me.lblPJrohbau.Appearance = Appearance126
        Me.lblPJrohbau.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJrohbau.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJrohbau.Location = New System.Drawing.Point(9, 199)
        Me.lblPJrohbau.Name = "lblPJrohbau"
        Me.lblPJrohbau.Size = New System.Drawing.Size(200, 20)
        Me.lblPJrohbau.TabIndex = 16
        Me.lblPJrohbau.Text = "Fertigstellung Rohbau "
        Appearance127.TextVAlignAsString = "Middle"
        Me.lblPJdach.Appearance = Appearance127
        Me.lblPJdach.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJdach.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJdach.Location = New System.Drawing.Point(9, 221)
        Me.lblPJdach.Name = "lblPJdach"
        Me.lblPJdach.Size = New System.Drawing.Size(200, 20)
        Me.lblPJdach.TabIndex = 168
        Me.lblPJdach.Text = "Fertigstellung Dachflächen"
        Me.txtPJlaufzeitHb.AutoSize = False
        Me.txtPJlaufzeitHb.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJlaufzeitHb.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJlaufzeitHb.Location = New System.Drawing.Point(589, 382)
        Me.txtPJlaufzeitHb.MaskInput = "{date}"
        Me.txtPJlaufzeitHb.Name = "txtPJlaufzeitHb"
        Me.txtPJlaufzeitHb.Size = New System.Drawing.Size(95, 20)
        Me.txtPJlaufzeitHb.TabIndex = 13
        Me.txtPJlaufzeitHb.Value = Nothing
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.grpKonto)
        Me.UltraTabPageControl5.Controls.Add(Me.grpMVdaten)
        Me.UltraTabPageControl5.Controls.Add(Me.grpTHdaten)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(713, 414)
        Appearance128.BackColor = System.Drawing.Color.Transparent
        Appearance128.BorderColor = System.Drawing.Color.Transparent
        Me.grpKonto.Appearance = Appearance128
        Appearance129.BorderColor = System.Drawing.Color.Transparent
        Me.grpKonto.ContentAreaAppearance = Appearance129
        Me.grpKonto.Controls.Add(Me.UltraLabel54)
        Me.grpKonto.Controls.Add(Me.txtPJbank)
        Me.grpKonto.Controls.Add(Me.txtPJbankWortlaut)
        Me.grpKonto.Controls.Add(Me.txtPJbankkonto)
        Me.grpKonto.Controls.Add(Me.UltraLabel34)
        Me.grpKonto.Controls.Add(Me.lblPJbankkonto)
        Me.grpKonto.Controls.Add(Me.txtPJbankbic)
        Me.grpKonto.Controls.Add(Me.lblPJbankbic)
        Me.grpKonto.Controls.Add(Me.txtPJbankiban)
        Me.grpKonto.Controls.Add(Me.lblPJbank)
        Me.grpKonto.Controls.Add(Me.txtPJbankblz)
        Appearance130.BorderColor = System.Drawing.Color.Transparent
        Me.grpKonto.HeaderAppearance = Appearance130
        Me.grpKonto.Location = New System.Drawing.Point(8, 13)
        Me.grpKonto.Name = "grpKonto"
        Me.grpKonto.Size = New System.Drawing.Size(697, 127)
        Me.grpKonto.TabIndex = 84
        Appearance131.TextVAlignAsString = "Middle"
        Me.UltraLabel54.Appearance = Appearance131
        Me.UltraLabel54.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel54.Location = New System.Drawing.Point(1, 78)
        Me.UltraLabel54.Name = "UltraLabel54"
        Me.UltraLabel54.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel54.TabIndex = 81
        Me.UltraLabel54.Text = "Kontowortlaut"
        Me.txtPJbank.AutoSize = False
        EditorButton31.Text = ".."
        EditorButton31.Width = 14
        Me.txtPJbank.ButtonsRight.Add(EditorButton31)
        Me.txtPJbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbank.Location = New System.Drawing.Point(168, 28)
        Me.txtPJbank.MaxLength = 50
        Me.txtPJbank.Name = "txtPJbank"
        Me.txtPJbank.Size = New System.Drawing.Size(337, 20)
        Me.txtPJbank.TabIndex = 1
        Me.txtPJbankWortlaut.AutoSize = False
        Me.txtPJbankWortlaut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankWortlaut.Location = New System.Drawing.Point(168, 78)
        Me.txtPJbankWortlaut.MaxLength = 255
        Me.txtPJbankWortlaut.Name = "txtPJbankWortlaut"
        Me.txtPJbankWortlaut.Size = New System.Drawing.Size(484, 20)
        Me.txtPJbankWortlaut.TabIndex = 6
        Me.txtPJbankkonto.AutoSize = False
        Me.txtPJbankkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankkonto.Location = New System.Drawing.Point(462, 105)
        Me.txtPJbankkonto.MaxLength = 20
        Me.txtPJbankkonto.Name = "txtPJbankkonto"
        Me.txtPJbankkonto.Size = New System.Drawing.Size(110, 20)
        Me.txtPJbankkonto.TabIndex = 4
        Me.txtPJbankkonto.Visible = False
        Appearance132.FontData.BoldAsString = "True"
        Appearance132.TextVAlignAsString = "Middle"
        Me.UltraLabel34.Appearance = Appearance132
        Me.UltraLabel34.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel34.Location = New System.Drawing.Point(1, 3)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel34.TabIndex = 80
        Me.UltraLabel34.Text = "Projektkonto"
        Appearance133.TextVAlignAsString = "Middle"
        Me.lblPJbankkonto.Appearance = Appearance133
        Me.lblPJbankkonto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbankkonto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbankkonto.Location = New System.Drawing.Point(295, 105)
        Me.lblPJbankkonto.Name = "lblPJbankkonto"
        Me.lblPJbankkonto.Size = New System.Drawing.Size(160, 20)
        Me.lblPJbankkonto.TabIndex = 78
        Me.lblPJbankkonto.Text = "Kontonummer / IBAN"
        Me.lblPJbankkonto.Visible = False
        Me.txtPJbankbic.AutoSize = False
        EditorButton32.Text = ".."
        EditorButton32.Width = 14
        Me.txtPJbankbic.ButtonsRight.Add(EditorButton32)
        Me.txtPJbankbic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankbic.Location = New System.Drawing.Point(168, 53)
        Me.txtPJbankbic.MaxLength = 11
        Me.txtPJbankbic.Name = "txtPJbankbic"
        Me.txtPJbankbic.Size = New System.Drawing.Size(110, 20)
        Me.txtPJbankbic.TabIndex = 2
        Appearance134.TextVAlignAsString = "Middle"
        Me.lblPJbankbic.Appearance = Appearance134
        Me.lblPJbankbic.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbankbic.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbankbic.Location = New System.Drawing.Point(1, 53)
        Me.lblPJbankbic.Name = "lblPJbankbic"
        Me.lblPJbankbic.Size = New System.Drawing.Size(160, 20)
        Me.lblPJbankbic.TabIndex = 79
        Me.lblPJbankbic.Text = "Konto BIC / IBAN"
        Me.txtPJbankiban.AutoSize = False
        Me.txtPJbankiban.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankiban.Location = New System.Drawing.Point(295, 53)
        Me.txtPJbankiban.MaxLength = 34
        Me.txtPJbankiban.Name = "txtPJbankiban"
        Me.txtPJbankiban.Size = New System.Drawing.Size(210, 20)
        Me.txtPJbankiban.TabIndex = 3
        Appearance135.TextVAlignAsString = "Middle"
        Me.lblPJbank.Appearance = Appearance135
        Me.lblPJbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbank.Location = New System.Drawing.Point(1, 28)
        Me.lblPJbank.Name = "lblPJbank"
        Me.lblPJbank.Size = New System.Drawing.Size(160, 20)
        Me.lblPJbank.TabIndex = 77
        Me.lblPJbank.Text = "Bankverbindung"
        Me.txtPJbankblz.AutoSize = False
        EditorButton33.Text = ".."
        EditorButton33.Width = 14
        Me.txtPJbankblz.ButtonsRight.Add(EditorButton33)
        Me.txtPJbankblz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankblz.Location = New System.Drawing.Point(578, 105)
        Me.txtPJbankblz.MaxLength = 10
        Me.txtPJbankblz.Name = "txtPJbankblz"
        Me.txtPJbankblz.Size = New System.Drawing.Size(110, 20)
        Me.txtPJbankblz.TabIndex = 2
        Me.txtPJbankblz.Visible = False
        Appearance136.BackColor = System.Drawing.Color.Transparent
        Appearance136.BorderColor = System.Drawing.Color.Transparent
        Me.grpMVdaten.Appearance = Appearance136
        Appearance137.BorderColor = System.Drawing.Color.Transparent
        Me.grpMVdaten.ContentAreaAppearance = Appearance137
        Me.grpMVdaten.Controls.Add(Me.UltraLabel56)
        Me.grpMVdaten.Controls.Add(Me.txtPJbankWortlautMV)
        Me.grpMVdaten.Controls.Add(Me.UltraLabel43)
        Me.grpMVdaten.Controls.Add(Me.txtPJbankbicMV)
        Me.grpMVdaten.Controls.Add(Me.txtPJbankibanMV)
        Me.grpMVdaten.Controls.Add(Me.txtPJbankblzMV)
        Me.grpMVdaten.Controls.Add(Me.UltraLabel44)
        Me.grpMVdaten.Controls.Add(Me.txtPJBankMV)
        Me.grpMVdaten.Controls.Add(Me.UltraLabel45)
        Me.grpMVdaten.Controls.Add(Me.UltraLabel46)
        Me.grpMVdaten.Controls.Add(Me.txtPJbankkontoMV)
        Appearance138.BorderColor = System.Drawing.Color.Transparent
        Me.grpMVdaten.HeaderAppearance = Appearance138
        Me.grpMVdaten.Location = New System.Drawing.Point(8, 279)
        Me.grpMVdaten.Name = "grpMVdaten"
        Me.grpMVdaten.Size = New System.Drawing.Size(697, 127)
        Me.grpMVdaten.TabIndex = 71
        Me.grpMVdaten.Visible = False
        Appearance139.TextVAlignAsString = "Middle"
        Me.UltraLabel56.Appearance = Appearance139
        Me.UltraLabel56.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel56.Location = New System.Drawing.Point(1, 76)
        Me.UltraLabel56.Name = "UltraLabel56"
        Me.UltraLabel56.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel56.TabIndex = 85
        Me.UltraLabel56.Text = "Kontowortlaut"
        Me.txtPJbankWortlautMV.AutoSize = False
        Me.txtPJbankWortlautMV.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankWortlautMV.Location = New System.Drawing.Point(168, 76)
        Me.txtPJbankWortlautMV.MaxLength = 255
        Me.txtPJbankWortlautMV.Name = "txtPJbankWortlautMV"
        Me.txtPJbankWortlautMV.Size = New System.Drawing.Size(484, 20)
        Me.txtPJbankWortlautMV.TabIndex = 24
        Appearance140.FontData.BoldAsString = "True"
        Appearance140.TextVAlignAsString = "Middle"
        Me.UltraLabel43.Appearance = Appearance140
        Me.UltraLabel43.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel43.Location = New System.Drawing.Point(1, 3)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel43.TabIndex = 73
        Me.UltraLabel43.Text = "Mietverwaltung"
        Me.txtPJbankbicMV.AutoSize = False
        EditorButton34.Text = ".."
        EditorButton34.Width = 14
        Me.txtPJbankbicMV.ButtonsRight.Add(EditorButton34)
        Me.txtPJbankbicMV.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankbicMV.Location = New System.Drawing.Point(168, 51)
        Me.txtPJbankbicMV.MaxLength = 11
        Me.txtPJbankbicMV.Name = "txtPJbankbicMV"
        Me.txtPJbankbicMV.Size = New System.Drawing.Size(110, 20)
        Me.txtPJbankbicMV.TabIndex = 22
        Me.txtPJbankibanMV.AutoSize = False
        Me.txtPJbankibanMV.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankibanMV.Location = New System.Drawing.Point(295, 51)
        Me.txtPJbankibanMV.MaxLength = 34
        Me.txtPJbankibanMV.Name = "txtPJbankibanMV"
        Me.txtPJbankibanMV.Size = New System.Drawing.Size(210, 20)
        Me.txtPJbankibanMV.TabIndex = 23
        Me.txtPJbankblzMV.AutoSize = False
        EditorButton35.Text = ".."
        EditorButton35.Width = 14
        Me.txtPJbankblzMV.ButtonsRight.Add(EditorButton35)
        Me.txtPJbankblzMV.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankblzMV.Location = New System.Drawing.Point(578, 109)
        Me.txtPJbankblzMV.MaxLength = 10
        Me.txtPJbankblzMV.Name = "txtPJbankblzMV"
        Me.txtPJbankblzMV.Size = New System.Drawing.Size(110, 20)
        Me.txtPJbankblzMV.TabIndex = 17
        Me.txtPJbankblzMV.Visible = False
        Appearance141.TextVAlignAsString = "Middle"
        Me.UltraLabel44.Appearance = Appearance141
        Me.UltraLabel44.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel44.Location = New System.Drawing.Point(1, 26)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel44.TabIndex = 70
        Me.UltraLabel44.Text = "Bankverbindung"
        Me.txtPJBankMV.AutoSize = False
        EditorButton36.Text = ".."
        EditorButton36.Width = 14
        Me.txtPJBankMV.ButtonsRight.Add(EditorButton36)
        Me.txtPJBankMV.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJBankMV.Location = New System.Drawing.Point(168, 26)
        Me.txtPJBankMV.MaxLength = 50
        Me.txtPJBankMV.Name = "txtPJBankMV"
        Me.txtPJBankMV.Size = New System.Drawing.Size(337, 20)
        Me.txtPJBankMV.TabIndex = 21
        Appearance142.TextVAlignAsString = "Middle"
        Me.UltraLabel45.Appearance = Appearance142
        Me.UltraLabel45.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel45.Location = New System.Drawing.Point(295, 109)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel45.TabIndex = 72
        Me.UltraLabel45.Text = "Bankleitzahl / BIC"
        Me.UltraLabel45.Visible = False
        Appearance143.TextVAlignAsString = "Middle"
        Me.UltraLabel46.Appearance = Appearance143
        Me.UltraLabel46.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel46.Location = New System.Drawing.Point(1, 51)
        Me.UltraLabel46.Name = "UltraLabel46"
        Me.UltraLabel46.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel46.TabIndex = 71
        Me.UltraLabel46.Text = "Konto BIC / IBAN"
        Me.txtPJbankkontoMV.AutoSize = False
        Me.txtPJbankkontoMV.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankkontoMV.Location = New System.Drawing.Point(462, 109)
        Me.txtPJbankkontoMV.MaxLength = 20
        Me.txtPJbankkontoMV.Name = "txtPJbankkontoMV"
        Me.txtPJbankkontoMV.Size = New System.Drawing.Size(110, 20)
        Me.txtPJbankkontoMV.TabIndex = 19
        Me.txtPJbankkontoMV.Visible = False
        Appearance144.BackColor = System.Drawing.Color.Transparent
        Appearance144.BorderColor = System.Drawing.Color.Transparent
        Me.grpTHdaten.Appearance = Appearance144
        Appearance145.BorderColor = System.Drawing.Color.Transparent
        Me.grpTHdaten.ContentAreaAppearance = Appearance145
        Me.grpTHdaten.Controls.Add(Me.UltraLabel55)
        Me.grpTHdaten.Controls.Add(Me.txtPJbankWortlautTH)
        Me.grpTHdaten.Controls.Add(Me.UltraLabel49)
        Me.grpTHdaten.Controls.Add(Me.txtPJbankbicTH)
        Me.grpTHdaten.Controls.Add(Me.txtPJbankibanTH)
        Me.grpTHdaten.Controls.Add(Me.txtPJbankblzTH)
        Me.grpTHdaten.Controls.Add(Me.UltraLabel50)
        Me.grpTHdaten.Controls.Add(Me.txtPJbankTH)
        Me.grpTHdaten.Controls.Add(Me.UltraLabel51)
        Me.grpTHdaten.Controls.Add(Me.UltraLabel52)
        Me.grpTHdaten.Controls.Add(Me.txtPJbankkontoTH)
        Appearance146.BorderColor = System.Drawing.Color.Transparent
        Me.grpTHdaten.HeaderAppearance = Appearance146
        Me.grpTHdaten.Location = New System.Drawing.Point(8, 146)
        Me.grpTHdaten.Name = "grpTHdaten"
        Me.grpTHdaten.Size = New System.Drawing.Size(697, 127)
        Me.grpTHdaten.TabIndex = 70
        Appearance147.TextVAlignAsString = "Middle"
        Me.UltraLabel55.Appearance = Appearance147
        Me.UltraLabel55.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel55.Location = New System.Drawing.Point(1, 76)
        Me.UltraLabel55.Name = "UltraLabel55"
        Me.UltraLabel55.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel55.TabIndex = 83
        Me.UltraLabel55.Text = "Kontowortlaut"
        Me.txtPJbankWortlautTH.AutoSize = False
        Me.txtPJbankWortlautTH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankWortlautTH.Location = New System.Drawing.Point(168, 76)
        Me.txtPJbankWortlautTH.MaxLength = 255
        Me.txtPJbankWortlautTH.Name = "txtPJbankWortlautTH"
        Me.txtPJbankWortlautTH.Size = New System.Drawing.Size(484, 20)
        Me.txtPJbankWortlautTH.TabIndex = 14
        Appearance148.FontData.BoldAsString = "True"
        Appearance148.TextVAlignAsString = "Middle"
        Me.UltraLabel49.Appearance = Appearance148
        Me.UltraLabel49.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel49.Location = New System.Drawing.Point(1, 3)
        Me.UltraLabel49.Name = "UltraLabel49"
        Me.UltraLabel49.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel49.TabIndex = 73
        Me.UltraLabel49.Text = "Treuhandkonto"
        Me.txtPJbankbicTH.AutoSize = False
        EditorButton37.Text = ".."
        EditorButton37.Width = 14
        Me.txtPJbankbicTH.ButtonsRight.Add(EditorButton37)
        Me.txtPJbankbicTH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankbicTH.Location = New System.Drawing.Point(168, 51)
        Me.txtPJbankbicTH.MaxLength = 11
        Me.txtPJbankbicTH.Name = "txtPJbankbicTH"
        Me.txtPJbankbicTH.Size = New System.Drawing.Size(110, 20)
        Me.txtPJbankbicTH.TabIndex = 12
        Me.txtPJbankibanTH.AutoSize = False
        Me.txtPJbankibanTH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankibanTH.Location = New System.Drawing.Point(295, 51)
        Me.txtPJbankibanTH.MaxLength = 34
        Me.txtPJbankibanTH.Name = "txtPJbankibanTH"
        Me.txtPJbankibanTH.Size = New System.Drawing.Size(210, 20)
        Me.txtPJbankibanTH.TabIndex = 13
        Me.txtPJbankblzTH.AutoSize = False
        EditorButton38.Text = ".."
        EditorButton38.Width = 14
        Me.txtPJbankblzTH.ButtonsRight.Add(EditorButton38)
        Me.txtPJbankblzTH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankblzTH.Location = New System.Drawing.Point(578, 107)
        Me.txtPJbankblzTH.MaxLength = 10
        Me.txtPJbankblzTH.Name = "txtPJbankblzTH"
        Me.txtPJbankblzTH.Size = New System.Drawing.Size(110, 20)
        Me.txtPJbankblzTH.TabIndex = 12
        Me.txtPJbankblzTH.Visible = False
        Appearance149.TextVAlignAsString = "Middle"
        Me.UltraLabel50.Appearance = Appearance149
        Me.UltraLabel50.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel50.Location = New System.Drawing.Point(1, 26)
        Me.UltraLabel50.Name = "UltraLabel50"
        Me.UltraLabel50.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel50.TabIndex = 70
        Me.UltraLabel50.Text = "Bankverbindung"
        Me.txtPJbankTH.AutoSize = False
        EditorButton39.Text = ".."
        EditorButton39.Width = 14
        Me.txtPJbankTH.ButtonsRight.Add(EditorButton39)
        Me.txtPJbankTH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankTH.Location = New System.Drawing.Point(168, 26)
        Me.txtPJbankTH.MaxLength = 50
        Me.txtPJbankTH.Name = "txtPJbankTH"
        Me.txtPJbankTH.Size = New System.Drawing.Size(337, 20)
        Me.txtPJbankTH.TabIndex = 11
        Appearance150.TextVAlignAsString = "Middle"
        Me.UltraLabel51.Appearance = Appearance150
        Me.UltraLabel51.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel51.Location = New System.Drawing.Point(295, 107)
        Me.UltraLabel51.Name = "UltraLabel51"
        Me.UltraLabel51.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel51.TabIndex = 72
        Me.UltraLabel51.Text = "Bankleitzahl / BIC"
        Me.UltraLabel51.Visible = False
        Appearance151.TextVAlignAsString = "Middle"
        Me.UltraLabel52.Appearance = Appearance151
        Me.UltraLabel52.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel52.Location = New System.Drawing.Point(1, 51)
        Me.UltraLabel52.Name = "UltraLabel52"
        Me.UltraLabel52.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel52.TabIndex = 71
        Me.UltraLabel52.Text = "Konto BIC / IBAN"
        Me.txtPJbankkontoTH.AutoSize = False
        Me.txtPJbankkontoTH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJbankkontoTH.Location = New System.Drawing.Point(462, 107)
        Me.txtPJbankkontoTH.MaxLength = 20
        Me.txtPJbankkontoTH.Name = "txtPJbankkontoTH"
        Me.txtPJbankkontoTH.Size = New System.Drawing.Size(110, 20)
        Me.txtPJbankkontoTH.TabIndex = 14
        Me.txtPJbankkontoTH.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.UltraLabel129)
        Me.TabPage4.Controls.Add(Me.txtPJwbffix)
        Me.TabPage4.Controls.Add(Me.txtVKstandanl)
        Me.TabPage4.Controls.Add(Me.UltraLabel118)
        Me.TabPage4.Controls.Add(Me.UltraLabel117)
        Me.TabPage4.Controls.Add(Me.UltraLabel113)
        Me.TabPage4.Controls.Add(Me.txtPJland3)
        Me.TabPage4.Controls.Add(Me.txtPJzahlplan)
        Me.TabPage4.Controls.Add(Me.lblPJzahlplan)
        Me.TabPage4.Controls.Add(Me.UltraLabel17)
        Me.TabPage4.Controls.Add(Me.UltraLabel38)
        Me.TabPage4.Controls.Add(Me.txtPJnabzvst)
        Me.TabPage4.Controls.Add(Me.txtPJsteuertyp)
    End Sub

End Class
