Partial Public Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton49 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton47 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton48 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KVERTRAG_DTL))
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel7.TabIndex = 45
        Me.UltraLabel7.Text = "Treuhandkonto"
        '
        'txtSUBEbank
        '
        Appearance149.TextVAlignAsString = "Middle"
        Me.txtSUBEbank.Appearance = Appearance149
        Me.txtSUBEbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEbank.Location = New System.Drawing.Point(301, 198)
        Me.txtSUBEbank.Name = "txtSUBEbank"
        Me.txtSUBEbank.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBEbank.TabIndex = 44
        '
        'LblKVBadnrbank
        '
        Appearance150.TextVAlignAsString = "Middle"
        Me.LblKVBadnrbank.Appearance = Appearance150
        Me.LblKVBadnrbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBadnrbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBadnrbank.Location = New System.Drawing.Point(9, 198)
        Me.LblKVBadnrbank.Name = "LblKVBadnrbank"
        Me.LblKVBadnrbank.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBadnrbank.TabIndex = 41
        Me.LblKVBadnrbank.Text = "Bank"
        '
        'TxtKVBadnrbank
        '
        Me.TxtKVBadnrbank.AutoSize = False
        EditorButton49.Text = ".."
        EditorButton49.Width = 14
        Me.TxtKVBadnrbank.ButtonsRight.Add(EditorButton49)
        Me.TxtKVBadnrbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVBadnrbank.Location = New System.Drawing.Point(176, 198)
        Me.TxtKVBadnrbank.MaskInput = "nnnnnn"
        Me.TxtKVBadnrbank.Name = "TxtKVBadnrbank"
        Me.TxtKVBadnrbank.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVBadnrbank.Size = New System.Drawing.Size(66, 20)
        Me.TxtKVBadnrbank.TabIndex = 10
        Me.TxtKVBadnrbank.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblKVBbetrag
        '
        Appearance119.TextVAlignAsString = "Middle"
        Me.LblKVBbetrag.Appearance = Appearance119
        Me.LblKVBbetrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBbetrag.Location = New System.Drawing.Point(9, 248)
        Me.LblKVBbetrag.Name = "LblKVBbetrag"
        Me.LblKVBbetrag.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBbetrag.TabIndex = 43
        Me.LblKVBbetrag.Text = "Betrag"
        '
        'TxtKVBbetrag
        '
        Me.TxtKVBbetrag.AutoSize = False
        Me.TxtKVBbetrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVBbetrag.Location = New System.Drawing.Point(176, 248)
        Me.TxtKVBbetrag.MaskInput = "n,nnn,nnn.nn"
        Me.TxtKVBbetrag.Name = "TxtKVBbetrag"
        Me.TxtKVBbetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtKVBbetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVBbetrag.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVBbetrag.TabIndex = 14
        Me.TxtKVBbetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblKVBdatausgestellt
        '
        Appearance120.TextVAlignAsString = "Middle"
        Me.LblKVBdatausgestellt.Appearance = Appearance120
        Me.LblKVBdatausgestellt.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBdatausgestellt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBdatausgestellt.Location = New System.Drawing.Point(9, 298)
        Me.LblKVBdatausgestellt.Name = "LblKVBdatausgestellt"
        Me.LblKVBdatausgestellt.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBdatausgestellt.TabIndex = 39
        Me.LblKVBdatausgestellt.Text = "Datum ausgestellt"
        '
        'TxtKVBdatausgestellt
        '
        Me.TxtKVBdatausgestellt.AutoSize = False
        Me.TxtKVBdatausgestellt.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtKVBdatausgestellt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVBdatausgestellt.Location = New System.Drawing.Point(176, 298)
        Me.TxtKVBdatausgestellt.MaskInput = "{date}"
        Me.TxtKVBdatausgestellt.Name = "TxtKVBdatausgestellt"
        Me.TxtKVBdatausgestellt.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVBdatausgestellt.TabIndex = 18
        Me.TxtKVBdatausgestellt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtKVBdatausgestellt.Value = Nothing
        '
        'LblKVBdatablauf
        '
        Appearance147.TextVAlignAsString = "Middle"
        Me.LblKVBdatablauf.Appearance = Appearance147
        Me.LblKVBdatablauf.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBdatablauf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBdatablauf.Location = New System.Drawing.Point(9, 348)
        Me.LblKVBdatablauf.Name = "LblKVBdatablauf"
        Me.LblKVBdatablauf.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBdatablauf.TabIndex = 34
        Me.LblKVBdatablauf.Text = "Datum Ablauf"
        '
        'TxtKVBdatablauf
        '
        Me.TxtKVBdatablauf.AutoSize = False
        Me.TxtKVBdatablauf.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtKVBdatablauf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVBdatablauf.Location = New System.Drawing.Point(176, 348)
        Me.TxtKVBdatablauf.MaskInput = "{date}"
        Me.TxtKVBdatablauf.Name = "TxtKVBdatablauf"
        Me.TxtKVBdatablauf.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVBdatablauf.TabIndex = 20
        Me.TxtKVBdatablauf.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtKVBdatablauf.Value = Nothing
        '
        'LblKVBdatrueckgabe
        '
        Appearance146.TextVAlignAsString = "Middle"
        Me.LblKVBdatrueckgabe.Appearance = Appearance146
        Me.LblKVBdatrueckgabe.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBdatrueckgabe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBdatrueckgabe.Location = New System.Drawing.Point(9, 373)
        Me.LblKVBdatrueckgabe.Name = "LblKVBdatrueckgabe"
        Me.LblKVBdatrueckgabe.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBdatrueckgabe.TabIndex = 38
        Me.LblKVBdatrueckgabe.Text = "Rückgabedatum"
        Me.LblKVBdatrueckgabe.Visible = False
        '
        'TxtKVBdatrueckgabe
        '
        Me.TxtKVBdatrueckgabe.AutoSize = False
        Me.TxtKVBdatrueckgabe.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtKVBdatrueckgabe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVBdatrueckgabe.Location = New System.Drawing.Point(176, 373)
        Me.TxtKVBdatrueckgabe.MaskInput = "{date}"
        Me.TxtKVBdatrueckgabe.Name = "TxtKVBdatrueckgabe"
        Me.TxtKVBdatrueckgabe.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVBdatrueckgabe.TabIndex = 22
        Me.TxtKVBdatrueckgabe.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtKVBdatrueckgabe.Value = Nothing
        Me.TxtKVBdatrueckgabe.Visible = False
        '
        'UltraLabel5
        '
        Appearance137.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance137
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 170)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 33
        Me.UltraLabel5.Text = "Bankgarantie"
        '
        'txtKVKthbic
        '
        Appearance124.BackColor = System.Drawing.Color.White
        Me.txtKVKthbic.Appearance = Appearance124
        Me.txtKVKthbic.AutoSize = False
        Me.txtKVKthbic.BackColor = System.Drawing.Color.White
        EditorButton47.Text = ".."
        EditorButton47.Width = 14
        Me.txtKVKthbic.ButtonsRight.Add(EditorButton47)
        Me.txtKVKthbic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKthbic.Location = New System.Drawing.Point(176, 101)
        Me.txtKVKthbic.MaxLength = 11
        Me.txtKVKthbic.Name = "txtKVKthbic"
        Me.txtKVKthbic.Size = New System.Drawing.Size(110, 20)
        Me.txtKVKthbic.TabIndex = 2
        '
        'UltraLabel2
        '
        Appearance136.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance136
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 101)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 16
        Me.UltraLabel2.Text = "Konto BIC / IBAN"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.TOPSNU_LST1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(713, 414)
        '
        'TOPSNU_LST1
        '
        Me.TOPSNU_LST1.AutoScroll = True
        Me.TOPSNU_LST1.BackColor = System.Drawing.Color.White
        Me.TOPSNU_LST1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOPSNU_LST1.Location = New System.Drawing.Point(9, 16)
        Me.TOPSNU_LST1.Name = "TOPSNU_LST1"
        Me.TOPSNU_LST1.Size = New System.Drawing.Size(695, 385)
        Me.TOPSNU_LST1.TabIndex = 1
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Dokument_Anhänge)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(9, 16)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(695, 385)
        Me.Dokument_Anhänge.TabIndex = 1
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKthbank)
        Me.UltraTabPageControl3.Controls.Add(Me.txtKVKthkonto)
        Me.UltraTabPageControl3.Controls.Add(Me.LblKVKletztzahltermin)
        Me.UltraTabPageControl3.Controls.Add(Me.LblKVKkvgfnummer)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtKVKkvgfnummer)
        Me.UltraTabPageControl3.Controls.Add(Me.LblKVKkvgfnrpos)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtKVKkvgfnrpos)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtKVKletztzahltermin)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtKVKstatus)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtKVKprojektnr)
        Me.UltraTabPageControl3.Controls.Add(Me.LblKVKvvgfnummer)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtKVKvvgfnummer)
        Me.UltraTabPageControl3.Controls.Add(Me.LblKVKvvgfnrpos)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtKVKvvgfnrpos)
        Me.UltraTabPageControl3.Controls.Add(Me.LblKVKloek)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtKVKloek)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel1
        '
        Appearance143.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance143
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(25, 265)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 46
        Me.UltraLabel1.Text = "Konto / Bankleitzahl"
        Me.UltraLabel1.Visible = False
        '
        'txtKVKthbank
        '
        Appearance148.BackColor = System.Drawing.Color.White
        Me.txtKVKthbank.Appearance = Appearance148
        Me.txtKVKthbank.AutoSize = False
        Me.txtKVKthbank.BackColor = System.Drawing.Color.White
        EditorButton48.Text = ".."
        EditorButton48.Width = 14
        Me.txtKVKthbank.ButtonsRight.Add(EditorButton48)
        Me.txtKVKthbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKthbank.Location = New System.Drawing.Point(423, 265)
        Me.txtKVKthbank.MaxLength = 10
        Me.txtKVKthbank.Name = "txtKVKthbank"
        Me.txtKVKthbank.Size = New System.Drawing.Size(110, 20)
        Me.txtKVKthbank.TabIndex = 45
        Me.txtKVKthbank.Visible = False
        '
        'txtKVKthkonto
        '
        Appearance151.BackColor = System.Drawing.Color.White
        Me.txtKVKthkonto.Appearance = Appearance151
        Me.txtKVKthkonto.AutoSize = False
        Me.txtKVKthkonto.BackColor = System.Drawing.Color.White
        Me.txtKVKthkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKthkonto.Location = New System.Drawing.Point(192, 265)
        Me.txtKVKthkonto.MaxLength = 20
        Me.txtKVKthkonto.Name = "txtKVKthkonto"
        Me.txtKVKthkonto.Size = New System.Drawing.Size(211, 20)
        Me.txtKVKthkonto.TabIndex = 44
        Me.txtKVKthkonto.Visible = False
        '
        'LblKVKletztzahltermin
        '
        Appearance144.TextVAlignAsString = "Middle"
        Me.LblKVKletztzahltermin.Appearance = Appearance144
        Me.LblKVKletztzahltermin.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKletztzahltermin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKletztzahltermin.Location = New System.Drawing.Point(18, 212)
        Me.LblKVKletztzahltermin.Name = "LblKVKletztzahltermin"
        Me.LblKVKletztzahltermin.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKletztzahltermin.TabIndex = 43
        Me.LblKVKletztzahltermin.Text = "letzter abgerufener Zahlungstermin"
        Me.LblKVKletztzahltermin.Visible = False
        '
        'LblKVKkvgfnummer
        '
        Appearance145.TextVAlignAsString = "Middle"
        Me.LblKVKkvgfnummer.Appearance = Appearance145
        Me.LblKVKkvgfnummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKkvgfnummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKkvgfnummer.Location = New System.Drawing.Point(388, 51)
        Me.LblKVKkvgfnummer.Name = "LblKVKkvgfnummer"
        Me.LblKVKkvgfnummer.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKkvgfnummer.TabIndex = 42
        Me.LblKVKkvgfnummer.Text = "Geschäftsfall Kaufvertrag"
        Me.LblKVKkvgfnummer.Visible = False
        '
        'TxtKVKkvgfnummer
        '
        Me.TxtKVKkvgfnummer.AutoSize = False
        Me.TxtKVKkvgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKkvgfnummer.Location = New System.Drawing.Point(555, 51)
        Me.TxtKVKkvgfnummer.MaskInput = "nnnnnnn"
        Me.TxtKVKkvgfnummer.Name = "TxtKVKkvgfnummer"
        Me.TxtKVKkvgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVKkvgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.TxtKVKkvgfnummer.TabIndex = 40
        Me.TxtKVKkvgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtKVKkvgfnummer.Visible = False
        '
        'LblKVKkvgfnrpos
        '
        Appearance131.TextVAlignAsString = "Middle"
        Me.LblKVKkvgfnrpos.Appearance = Appearance131
        Me.LblKVKkvgfnrpos.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKkvgfnrpos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKkvgfnrpos.Location = New System.Drawing.Point(387, 81)
        Me.LblKVKkvgfnrpos.Name = "LblKVKkvgfnrpos"
        Me.LblKVKkvgfnrpos.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKkvgfnrpos.TabIndex = 39
        Me.LblKVKkvgfnrpos.Text = "Geschäftsfall-Position Kaufvertrag"
        Me.LblKVKkvgfnrpos.Visible = False
        '
        'TxtKVKkvgfnrpos
        '
        Me.TxtKVKkvgfnrpos.AutoSize = False
        Me.TxtKVKkvgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKkvgfnrpos.Location = New System.Drawing.Point(563, 81)
        Me.TxtKVKkvgfnrpos.MaskInput = "nnn"
        Me.TxtKVKkvgfnrpos.Name = "TxtKVKkvgfnrpos"
        Me.TxtKVKkvgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVKkvgfnrpos.Size = New System.Drawing.Size(31, 20)
        Me.TxtKVKkvgfnrpos.TabIndex = 41
        Me.TxtKVKkvgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtKVKkvgfnrpos.Visible = False
        '
        'TxtKVKletztzahltermin
        '
        Me.TxtKVKletztzahltermin.AutoSize = False
        Me.TxtKVKletztzahltermin.DisplayMember = "CodeText"
        Me.TxtKVKletztzahltermin.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKletztzahltermin.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.TxtKVKletztzahltermin.LimitToList = True
        Me.TxtKVKletztzahltermin.Location = New System.Drawing.Point(195, 209)
        Me.TxtKVKletztzahltermin.MaxLength = 3
        Me.TxtKVKletztzahltermin.Name = "TxtKVKletztzahltermin"
        Me.TxtKVKletztzahltermin.Size = New System.Drawing.Size(150, 20)
        Me.TxtKVKletztzahltermin.TabIndex = 38
        Me.TxtKVKletztzahltermin.ValueMember = "Code"
        Me.TxtKVKletztzahltermin.Visible = False
        '
        'TxtKVKstatus
        '
        Me.TxtKVKstatus.AutoSize = False
        Me.TxtKVKstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKstatus.Location = New System.Drawing.Point(192, 166)
        Me.TxtKVKstatus.MaxLength = 1
        Me.TxtKVKstatus.Name = "TxtKVKstatus"
        Me.TxtKVKstatus.Size = New System.Drawing.Size(18, 20)
        Me.TxtKVKstatus.TabIndex = 37
        Me.TxtKVKstatus.Visible = False
        '
        'TxtKVKprojektnr
        '
        Me.TxtKVKprojektnr.AutoSize = False
        Me.TxtKVKprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKprojektnr.Location = New System.Drawing.Point(193, 138)
        Me.TxtKVKprojektnr.MaskInput = "nnnnnn"
        Me.TxtKVKprojektnr.Name = "TxtKVKprojektnr"
        Me.TxtKVKprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVKprojektnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtKVKprojektnr.TabIndex = 36
        Me.TxtKVKprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtKVKprojektnr.Visible = False
        '
        'LblKVKvvgfnummer
        '
        Appearance128.TextVAlignAsString = "Middle"
        Me.LblKVKvvgfnummer.Appearance = Appearance128
        Me.LblKVKvvgfnummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKvvgfnummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKvvgfnummer.Location = New System.Drawing.Point(26, 78)
        Me.LblKVKvvgfnummer.Name = "LblKVKvvgfnummer"
        Me.LblKVKvvgfnummer.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKvvgfnummer.TabIndex = 33
        Me.LblKVKvvgfnummer.Text = "Geschäftsfall Vorvertrag"
        Me.LblKVKvvgfnummer.Visible = False
        '
        'TxtKVKvvgfnummer
        '
        Me.TxtKVKvvgfnummer.AutoSize = False
        Me.TxtKVKvvgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKvvgfnummer.Location = New System.Drawing.Point(193, 78)
        Me.TxtKVKvvgfnummer.MaskInput = "nnnnnnn"
        Me.TxtKVKvvgfnummer.Name = "TxtKVKvvgfnummer"
        Me.TxtKVKvvgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVKvvgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.TxtKVKvvgfnummer.TabIndex = 32
        Me.TxtKVKvvgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtKVKvvgfnummer.Visible = False
        '
        'LblKVKvvgfnrpos
        '
        Appearance130.TextVAlignAsString = "Middle"
        Me.LblKVKvvgfnrpos.Appearance = Appearance130
        Me.LblKVKvvgfnrpos.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKvvgfnrpos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKvvgfnrpos.Location = New System.Drawing.Point(26, 106)
        Me.LblKVKvvgfnrpos.Name = "LblKVKvvgfnrpos"
        Me.LblKVKvvgfnrpos.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKvvgfnrpos.TabIndex = 34
        Me.LblKVKvvgfnrpos.Text = "Geschäftsfall-Position Vorvertrag"
        Me.LblKVKvvgfnrpos.Visible = False
        '
        'TxtKVKvvgfnrpos
        '
        Me.TxtKVKvvgfnrpos.AutoSize = False
        Me.TxtKVKvvgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKvvgfnrpos.Location = New System.Drawing.Point(193, 106)
        Me.TxtKVKvvgfnrpos.MaskInput = "nnn"
        Me.TxtKVKvvgfnrpos.Name = "TxtKVKvvgfnrpos"
        Me.TxtKVKvvgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVKvvgfnrpos.Size = New System.Drawing.Size(31, 20)
        Me.TxtKVKvvgfnrpos.TabIndex = 35
        Me.TxtKVKvvgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtKVKvvgfnrpos.Visible = False
        '
        'LblKVKloek
        '
        Appearance156.TextVAlignAsString = "Middle"
        Me.LblKVKloek.Appearance = Appearance156
        Me.LblKVKloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKloek.Location = New System.Drawing.Point(37, 44)
        Me.LblKVKloek.Name = "LblKVKloek"
        Me.LblKVKloek.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKloek.TabIndex = 31
        Me.LblKVKloek.Text = "Löschkennzeichen"
        Me.LblKVKloek.Visible = False
        '
        'TxtKVKloek
        '
        Me.TxtKVKloek.AutoSize = False
        Me.TxtKVKloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKloek.Location = New System.Drawing.Point(213, 44)
        Me.TxtKVKloek.MaxLength = 1
        Me.TxtKVKloek.Name = "TxtKVKloek"
        Me.TxtKVKloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtKVKloek.TabIndex = 30
        Me.TxtKVKloek.Visible = False
        '
        'LblKVKaeda
        '
        Appearance86.ForeColor = System.Drawing.Color.Gray
        Appearance86.TextVAlignAsString = "Middle"
        Me.LblKVKaeda.Appearance = Appearance86
        Me.LblKVKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblKVKaeda.Name = "LblKVKaeda"
        Me.LblKVKaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblKVKaeda.TabIndex = 131
        Me.LblKVKaeda.Text = "am"
        '
        'lblKVKaeuser
        '
        Appearance87.ForeColor = System.Drawing.Color.Gray
        Appearance87.TextVAlignAsString = "Middle"
        Me.lblKVKaeuser.Appearance = Appearance87
        Me.lblKVKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblKVKaeuser.Name = "lblKVKaeuser"
        Me.lblKVKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblKVKaeuser.TabIndex = 130
        Me.lblKVKaeuser.Text = "geändert von"
        '
        'LblKVKerda
        '
        Appearance90.ForeColor = System.Drawing.Color.Gray
        Appearance90.TextVAlignAsString = "Middle"
        Me.LblKVKerda.Appearance = Appearance90
        Me.LblKVKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKerda.Location = New System.Drawing.Point(240, 512)
        Me.LblKVKerda.Name = "LblKVKerda"
        Me.LblKVKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblKVKerda.TabIndex = 128
        Me.LblKVKerda.Text = "am"
        '
        'LblKVKeruser
        '
        Appearance91.ForeColor = System.Drawing.Color.Gray
        Appearance91.TextVAlignAsString = "Middle"
        Me.LblKVKeruser.Appearance = Appearance91
        Me.LblKVKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblKVKeruser.Name = "LblKVKeruser"
        Me.LblKVKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblKVKeruser.TabIndex = 1000
        Me.LblKVKeruser.Text = "erstellt von"
        '
        'TxtKVKaeda
        '
        Appearance85.ForeColor = System.Drawing.Color.Gray
        Appearance85.TextVAlignAsString = "Middle"
        Me.TxtKVKaeda.Appearance = Appearance85
        Me.TxtKVKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKVKaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtKVKaeda.Name = "TxtKVKaeda"
        Me.TxtKVKaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtKVKaeda.TabIndex = 133
        Me.TxtKVKaeda.Text = "01.01.0001 00:00:00"
        '
        'txtKVKaeuser
        '
        Appearance112.ForeColor = System.Drawing.Color.Gray
        Appearance112.TextVAlignAsString = "Middle"
        Me.txtKVKaeuser.Appearance = Appearance112
        Me.txtKVKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtKVKaeuser.Name = "txtKVKaeuser"
        Me.txtKVKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtKVKaeuser.TabIndex = 132
        Me.txtKVKaeuser.Text = "Benutzer"
        '
        'TxtKVKerda
        '
        Appearance111.ForeColor = System.Drawing.Color.Gray
        Appearance111.TextVAlignAsString = "Middle"
        Me.TxtKVKerda.Appearance = Appearance111
        Me.TxtKVKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKVKerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtKVKerda.Name = "TxtKVKerda"
        Me.TxtKVKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtKVKerda.TabIndex = 129
        Me.TxtKVKerda.Text = "01.01.0001 00:00:00"
        '
        'TxtKVKeruser
        '
        Appearance117.ForeColor = System.Drawing.Color.Gray
        Appearance117.TextVAlignAsString = "Middle"
        Me.TxtKVKeruser.Appearance = Appearance117
        Me.TxtKVKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKVKeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtKVKeruser.Name = "TxtKVKeruser"
        Me.TxtKVKeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtKVKeruser.TabIndex = 128
        Me.TxtKVKeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance152.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance152.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance152.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance152
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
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
        Appearance105.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance105
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Projekt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Käufer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tops"
        Me.lblHeader.WrapText = False
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance106.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance106.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance106
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Controls.Add(Me.cmdVertragEdit)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance107.Image = CType(resources.GetObject("Appearance105.Image"), Object)
        Me.cmdWVcreate.Appearance = Appearance107
        Me.cmdWVcreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdWVcreate.Location = New System.Drawing.Point(140, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 105
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdVertragEdit
        '
        Me.cmdVertragEdit.AllowDrop = True
        Me.cmdVertragEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance108.Image = CType(resources.GetObject("Appearance106.Image"), Object)
        Me.cmdVertragEdit.Appearance = Appearance108
        Me.cmdVertragEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdVertragEdit.ContextMenu = Me.context_cmdVertragEdit
        Me.cmdVertragEdit.Location = New System.Drawing.Point(23, 8)
        Me.cmdVertragEdit.Name = "cmdVertragEdit"
        Me.cmdVertragEdit.Size = New System.Drawing.Size(101, 24)
        Me.cmdVertragEdit.TabIndex = 103
        Me.cmdVertragEdit.Text = "Kaufvertrag"
        Me.cmdVertragEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdVertragEdit
        '
        Me.context_cmdVertragEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdVertragNeu, Me.cmdVertragUpdate, Me.MenuItem2, Me.cmdVertragReplace})
        '
        'cmdVertragNeu
        '
        Me.cmdVertragNeu.Index = 0
        Me.cmdVertragNeu.Text = "Vertrag neu erstellen"
        '
        'cmdVertragUpdate
        '
        Me.cmdVertragUpdate.Index = 1
        Me.cmdVertragUpdate.Text = "Vertrag aktualisieren"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'cmdVertragReplace
        '
        Me.cmdVertragReplace.Index = 3
        Me.cmdVertragReplace.Text = "vorhandenes Dokument laden ..."
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance109.Image = CType(resources.GetObject("Appearance107.Image"), Object)
        Me.cmdExit.Appearance = Appearance109
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance110.Image = CType(resources.GetObject("Appearance108.Image"), Object)
        Me.cmdOK.Appearance = Appearance110
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance113.BackColor = System.Drawing.SystemColors.Window
        Appearance113.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance113.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance113.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance113
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Appearance114.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance114.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance114.BorderColor = System.Drawing.Color.Transparent
        Appearance114.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance114
        Appearance116.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance116.BackColor2 = System.Drawing.SystemColors.Window
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance116.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance116.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance116

    End Sub

End Class
