Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Partial Public Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Me.Gfall_LST_GFmngid2.Location = New System.Drawing.Point(8, 13)
        Me.Gfall_LST_GFmngid2.Name = "Gfall_LST_GFmngid2"
        Me.Gfall_LST_GFmngid2.Size = New System.Drawing.Size(695, 538)
        Me.Gfall_LST_GFmngid2.TabIndex = 101
        Me.Gfall_LST_GFmngid2.TabStop = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Dokument_Anhänge)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 564)
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(9, 16)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(695, 535)
        Me.Dokument_Anhänge.TabIndex = 1
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl4.Controls.Add(Me.xxxErstfähig)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl4.Controls.Add(Me.xxxVStabzf)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel44)
        Me.UltraTabPageControl4.Controls.Add(Me.txtMNGvstext)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel42)
        Me.UltraTabPageControl4.Controls.Add(Me.txtMNGvserstam)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel41)
        Me.UltraTabPageControl4.Controls.Add(Me.txtMNGvserst)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel40)
        Me.UltraTabPageControl4.Controls.Add(Me.txtMNGvssbh)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel39)
        Me.UltraTabPageControl4.Controls.Add(Me.txtMNGversnr)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel37)
        Me.UltraTabPageControl4.Controls.Add(Me.txtMNGvsfreivon)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel38)
        Me.UltraTabPageControl4.Controls.Add(Me.txtMNGvsfreidat)
        Me.UltraTabPageControl4.Controls.Add(Me.txtMNGvszust)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel35)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel34)
        Me.UltraTabPageControl4.Controls.Add(Me.txtMNGvsdat)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel33)
        Me.UltraTabPageControl4.Controls.Add(Me.xxxSchadenBrutto)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(713, 564)
        '
        'UltraLabel17
        '
        Appearance105.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance105
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(9, 196)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel17.TabIndex = 231
        Me.UltraLabel17.Text = "Erstattungsfähig abzgl. SB"
        '
        'xxxErstfähig
        '
        Me.xxxErstfähig.AutoSize = False
        Me.xxxErstfähig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.xxxErstfähig.Location = New System.Drawing.Point(175, 196)
        Me.xxxErstfähig.MaskInput = "n,nnn,nnn.nn"
        Me.xxxErstfähig.Name = "xxxErstfähig"
        Me.xxxErstfähig.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xxxErstfähig.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxErstfähig.Size = New System.Drawing.Size(95, 20)
        Me.xxxErstfähig.TabIndex = 8
        Me.xxxErstfähig.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel16
        '
        Appearance106.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance106
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(278, 166)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(39, 20)
        Me.UltraLabel16.TabIndex = 229
        Me.UltraLabel16.Text = "%"
        '
        'xxxVStabzf
        '
        Me.xxxVStabzf.AutoSize = False
        Me.xxxVStabzf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.xxxVStabzf.Location = New System.Drawing.Point(176, 166)
        Me.xxxVStabzf.MaskInput = "n,nnn,nnn.nn"
        Me.xxxVStabzf.Name = "xxxVStabzf"
        Me.xxxVStabzf.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xxxVStabzf.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxVStabzf.Size = New System.Drawing.Size(95, 20)
        Me.xxxVStabzf.TabIndex = 7
        Me.xxxVStabzf.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel15
        '
        Appearance107.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance107
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(9, 166)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel15.TabIndex = 227
        Me.UltraLabel15.Text = "Vorsteuer abzugsfähig"
        '
        'UltraLabel44
        '
        Appearance108.TextHAlignAsString = "Left"
        Appearance108.TextVAlignAsString = "Middle"
        Me.UltraLabel44.Appearance = Appearance108
        Me.UltraLabel44.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel44.Location = New System.Drawing.Point(10, 266)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel44.TabIndex = 226
        Me.UltraLabel44.Text = "Abwicklung /Bemerkungen"
        '
        'txtMNGvstext
        '
        Me.txtMNGvstext.AcceptsReturn = True
        Me.txtMNGvstext.AcceptsTab = True
        Me.txtMNGvstext.AlwaysInEditMode = True
        Me.txtMNGvstext.AutoSize = False
        Me.txtMNGvstext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGvstext.Location = New System.Drawing.Point(176, 266)
        Me.txtMNGvstext.Multiline = True
        Me.txtMNGvstext.Name = "txtMNGvstext"
        Me.txtMNGvstext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMNGvstext.ShowOverflowIndicator = True
        Me.txtMNGvstext.Size = New System.Drawing.Size(510, 200)
        Me.txtMNGvstext.TabIndex = 11
        '
        'UltraLabel42
        '
        Appearance109.TextVAlignAsString = "Middle"
        Me.UltraLabel42.Appearance = Appearance109
        Me.UltraLabel42.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel42.Location = New System.Drawing.Point(331, 226)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Size = New System.Drawing.Size(39, 20)
        Me.UltraLabel42.TabIndex = 222
        Me.UltraLabel42.Text = "am"
        '
        'txtMNGvserstam
        '
        Me.txtMNGvserstam.AutoSize = False
        Me.txtMNGvserstam.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGvserstam.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGvserstam.Location = New System.Drawing.Point(374, 226)
        Me.txtMNGvserstam.MaskInput = "{date}"
        Me.txtMNGvserstam.Name = "txtMNGvserstam"
        Me.txtMNGvserstam.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGvserstam.TabIndex = 10
        Me.txtMNGvserstam.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMNGvserstam.Value = Nothing
        '
        'UltraLabel41
        '
        Appearance110.TextVAlignAsString = "Middle"
        Me.UltraLabel41.Appearance = Appearance110
        Me.UltraLabel41.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel41.Location = New System.Drawing.Point(10, 226)
        Me.UltraLabel41.Name = "UltraLabel41"
        Me.UltraLabel41.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel41.TabIndex = 220
        Me.UltraLabel41.Text = "Erstattung Versicherung"
        '
        'txtMNGvserst
        '
        Me.txtMNGvserst.AutoSize = False
        Me.txtMNGvserst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGvserst.Location = New System.Drawing.Point(176, 226)
        Me.txtMNGvserst.MaskInput = "n,nnn,nnn.nn"
        Me.txtMNGvserst.Name = "txtMNGvserst"
        Me.txtMNGvserst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMNGvserst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGvserst.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGvserst.TabIndex = 9
        Me.txtMNGvserst.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel40
        '
        Appearance111.TextVAlignAsString = "Middle"
        Me.UltraLabel40.Appearance = Appearance111
        Me.UltraLabel40.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel40.Location = New System.Drawing.Point(9, 136)
        Me.UltraLabel40.Name = "UltraLabel40"
        Me.UltraLabel40.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel40.TabIndex = 218
        Me.UltraLabel40.Text = "Selbsbehalt brutto"
        '
        'txtMNGvssbh
        '
        Me.txtMNGvssbh.AutoSize = False
        Me.txtMNGvssbh.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGvssbh.Location = New System.Drawing.Point(175, 136)
        Me.txtMNGvssbh.MaskInput = "n,nnn,nnn.nn"
        Me.txtMNGvssbh.Name = "txtMNGvssbh"
        Me.txtMNGvssbh.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMNGvssbh.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGvssbh.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGvssbh.TabIndex = 6
        Me.txtMNGvssbh.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel39
        '
        Appearance112.TextVAlignAsString = "Middle"
        Me.UltraLabel39.Appearance = Appearance112
        Me.UltraLabel39.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel39.Location = New System.Drawing.Point(9, 76)
        Me.UltraLabel39.Name = "UltraLabel39"
        Me.UltraLabel39.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel39.TabIndex = 216
        Me.UltraLabel39.Text = "Schadennummer"
        '
        'txtMNGversnr
        '
        Me.txtMNGversnr.AutoSize = False
        Me.txtMNGversnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGversnr.Location = New System.Drawing.Point(176, 76)
        Me.txtMNGversnr.MaxLength = 50
        Me.txtMNGversnr.Name = "txtMNGversnr"
        Me.txtMNGversnr.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGversnr.TabIndex = 4
        '
        'UltraLabel37
        '
        Appearance113.TextVAlignAsString = "Middle"
        Me.UltraLabel37.Appearance = Appearance113
        Me.UltraLabel37.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel37.Location = New System.Drawing.Point(330, 46)
        Me.UltraLabel37.Name = "UltraLabel37"
        Me.UltraLabel37.Size = New System.Drawing.Size(39, 20)
        Me.UltraLabel37.TabIndex = 214
        Me.UltraLabel37.Text = "von"
        Me.UltraLabel37.Visible = False
        '
        'txtMNGvsfreivon
        '
        Me.txtMNGvsfreivon.AutoSize = False
        Me.txtMNGvsfreivon.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGvsfreivon.Location = New System.Drawing.Point(373, 46)
        Me.txtMNGvsfreivon.MaxLength = 50
        Me.txtMNGvsfreivon.Name = "txtMNGvsfreivon"
        Me.txtMNGvsfreivon.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGvsfreivon.TabIndex = 3
        Me.txtMNGvsfreivon.Visible = False
        '
        'UltraLabel38
        '
        Appearance114.TextVAlignAsString = "Middle"
        Me.UltraLabel38.Appearance = Appearance114
        Me.UltraLabel38.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel38.Location = New System.Drawing.Point(9, 46)
        Me.UltraLabel38.Name = "UltraLabel38"
        Me.UltraLabel38.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel38.TabIndex = 211
        Me.UltraLabel38.Text = "Zusage Versicherung am"
        '
        'txtMNGvsfreidat
        '
        Me.txtMNGvsfreidat.AutoSize = False
        Me.txtMNGvsfreidat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGvsfreidat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGvsfreidat.Location = New System.Drawing.Point(176, 46)
        Me.txtMNGvsfreidat.MaskInput = "{date}"
        Me.txtMNGvsfreidat.Name = "txtMNGvsfreidat"
        Me.txtMNGvsfreidat.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGvsfreidat.TabIndex = 2
        Me.txtMNGvsfreidat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMNGvsfreidat.Value = Nothing
        '
        'txtMNGvszust
        '
        Me.txtMNGvszust.AutoSize = False
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.txtMNGvszust.ButtonsRight.Add(EditorButton6)
        Me.txtMNGvszust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGvszust.Location = New System.Drawing.Point(373, 16)
        Me.txtMNGvszust.MaxLength = 25
        Me.txtMNGvszust.Name = "txtMNGvszust"
        Me.txtMNGvszust.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGvszust.TabIndex = 1
        '
        'UltraLabel35
        '
        Appearance115.TextVAlignAsString = "Middle"
        Me.UltraLabel35.Appearance = Appearance115
        Me.UltraLabel35.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel35.Location = New System.Drawing.Point(330, 16)
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.Size = New System.Drawing.Size(39, 20)
        Me.UltraLabel35.TabIndex = 208
        Me.UltraLabel35.Text = "von"
        '
        'UltraLabel34
        '
        Appearance116.TextVAlignAsString = "Middle"
        Me.UltraLabel34.Appearance = Appearance116
        Me.UltraLabel34.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel34.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel34.TabIndex = 158
        Me.UltraLabel34.Text = "Versicherungsmeldung am"
        '
        'txtMNGvsdat
        '
        Me.txtMNGvsdat.AutoSize = False
        Me.txtMNGvsdat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGvsdat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGvsdat.Location = New System.Drawing.Point(176, 16)
        Me.txtMNGvsdat.MaskInput = "{date}"
        Me.txtMNGvsdat.Name = "txtMNGvsdat"
        Me.txtMNGvsdat.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGvsdat.TabIndex = 0
        Me.txtMNGvsdat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMNGvsdat.Value = Nothing
        '
        'UltraLabel33
        '
        Appearance117.TextVAlignAsString = "Middle"
        Me.UltraLabel33.Appearance = Appearance117
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel33.Location = New System.Drawing.Point(9, 106)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel33.TabIndex = 157
        Me.UltraLabel33.Text = "Gesamtkosten brutto"
        '
        'xxxSchadenBrutto
        '
        Me.xxxSchadenBrutto.AutoSize = False
        Me.xxxSchadenBrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.xxxSchadenBrutto.Location = New System.Drawing.Point(176, 106)
        Me.xxxSchadenBrutto.MaskInput = "n,nnn,nnn.nn"
        Me.xxxSchadenBrutto.Name = "xxxSchadenBrutto"
        Me.xxxSchadenBrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xxxSchadenBrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxSchadenBrutto.Size = New System.Drawing.Size(95, 20)
        Me.xxxSchadenBrutto.TabIndex = 5
        Me.xxxSchadenBrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtMNGabrechnung)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl3.Controls.Add(Me.ER_VERR_LST1)
        Me.UltraTabPageControl3.Controls.Add(Me.lblER_VERR_LST)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 564)
        '
        'txtMNGabrechnung
        '
        Me.txtMNGabrechnung.AcceptsReturn = True
        Me.txtMNGabrechnung.AcceptsTab = True
        Me.txtMNGabrechnung.AlwaysInEditMode = True
        Me.txtMNGabrechnung.AutoSize = False
        Me.txtMNGabrechnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGabrechnung.Location = New System.Drawing.Point(9, 376)
        Me.txtMNGabrechnung.Multiline = True
        Me.txtMNGabrechnung.Name = "txtMNGabrechnung"
        Me.txtMNGabrechnung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMNGabrechnung.ShowOverflowIndicator = True
        Me.txtMNGabrechnung.Size = New System.Drawing.Size(695, 169)
        Me.txtMNGabrechnung.TabIndex = 196
        '
        'UltraLabel4
        '
        Appearance118.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance118
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 350)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 197
        Me.UltraLabel4.Text = "Anmerkungen"
        '
        'ER_VERR_LST1
        '
        Me.ER_VERR_LST1.AutoScroll = True
        Me.ER_VERR_LST1.BackColor = System.Drawing.Color.White
        Me.ER_VERR_LST1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ER_VERR_LST1.Location = New System.Drawing.Point(9, 44)
        Me.ER_VERR_LST1.Name = "ER_VERR_LST1"
        Me.ER_VERR_LST1.Size = New System.Drawing.Size(695, 274)
        Me.ER_VERR_LST1.TabIndex = 195
        '
        'lblER_VERR_LST
        '
        Appearance119.TextVAlignAsString = "Middle"
        Me.lblER_VERR_LST.Appearance = Appearance119
        Me.lblER_VERR_LST.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblER_VERR_LST.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblER_VERR_LST.Location = New System.Drawing.Point(9, 16)
        Me.lblER_VERR_LST.Name = "lblER_VERR_LST"
        Me.lblER_VERR_LST.Size = New System.Drawing.Size(144, 20)
        Me.lblER_VERR_LST.TabIndex = 193
        Me.lblER_VERR_LST.Text = "Eingangsrechnungen"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtMNGvsabger)
        Me.TabPage2.Controls.Add(Me.UltraLabel43)
        Me.TabPage2.Controls.Add(Me.txtMNGvsan)
        Me.TabPage2.Controls.Add(Me.txtMNGweiterv)
        Me.TabPage2.Controls.Add(Me.lblMNGfaellig)
        Me.TabPage2.Controls.Add(Me.txtMNGfaellig)
        Me.TabPage2.Controls.Add(Me.lblMNGabnahme_von)
        Me.TabPage2.Controls.Add(Me.txtMNGabnahme_von)
        Me.TabPage2.Controls.Add(Me.LblMNGabnahmedatum)
        Me.TabPage2.Controls.Add(Me.TxtMNGabnahmedatum)
        Me.TabPage2.Controls.Add(Me.lblMNGweiterl_an)
        Me.TabPage2.Controls.Add(Me.txtMNGweiterl_an)
        Me.TabPage2.Controls.Add(Me.lblMNGweiterl_am)
        Me.TabPage2.Controls.Add(Me.txtMNGweiterl_am)
        Me.TabPage2.Controls.Add(Me.UltraLabel2)
        Me.TabPage2.Controls.Add(Me.LblMNGfestgest_am)
        Me.TabPage2.Controls.Add(Me.TxtMNGfestgest_am)
        Me.TabPage2.Controls.Add(Me.TxtMNGfestgest_von)
        Me.TabPage2.Controls.Add(Me.chkMNGkdbrief)
        Me.TabPage2.Controls.Add(Me.UltraLabel10)
        Me.TabPage2.Controls.Add(Me.txtMNGformblatt)
        Me.TabPage2.Controls.Add(Me.LblMNGwvnr)
        Me.TabPage2.Controls.Add(Me.TxtMNGwvnr)
        Me.TabPage2.Controls.Add(Me.lblMNGweitere)
        Me.TabPage2.Controls.Add(Me.txtMNGweitere)
        Me.TabPage2.Controls.Add(Me.TxtMNGadnrWV)
        Me.TabPage2.Controls.Add(Me.txtLIEF)
        Me.TabPage2.Controls.Add(Me.RTFbeschreibung)
        Me.TabPage2.Controls.Add(Me.txtMNGmailto)
        Me.TabPage2.Controls.Add(Me.txtMNGgfnrpos)
        Me.TabPage2.Controls.Add(Me.txtMNGgfnummer)
        Me.TabPage2.Controls.Add(Me.LblMNGloek)
        Me.TabPage2.Controls.Add(Me.TxtMNGloek)
        Me.TabPage2.Controls.Add(Me.LblMNGadnrEH)
        Me.TabPage2.Controls.Add(Me.TxtMNGadnrEH)
        Me.TabPage2.Controls.Add(Me.LblMNGadnr2EH)
        Me.TabPage2.Controls.Add(Me.TxtMNGadnr2EH)
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(713, 564)
        '
        'txtMNGvsabger
        '
        Me.txtMNGvsabger.BackColor = System.Drawing.Color.Transparent
        Me.txtMNGvsabger.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtMNGvsabger.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.txtMNGvsabger.Location = New System.Drawing.Point(636, 271)
        Me.txtMNGvsabger.Name = "txtMNGvsabger"
        Me.txtMNGvsabger.Size = New System.Drawing.Size(29, 20)
        Me.txtMNGvsabger.TabIndex = 225
        Me.txtMNGvsabger.TabStop = False
        '
        'UltraLabel43
        '
        Appearance120.TextHAlignAsString = "Left"
        Appearance120.TextVAlignAsString = "Middle"
        Me.UltraLabel43.Appearance = Appearance120
        Me.UltraLabel43.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel43.Location = New System.Drawing.Point(488, 271)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel43.TabIndex = 226
        Me.UltraLabel43.Text = "abgerechnet"
        '
        'txtMNGvsan
        '
        Me.txtMNGvsan.AutoSize = False
        Me.txtMNGvsan.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGvsan.Location = New System.Drawing.Point(61, 269)
        Me.txtMNGvsan.MaxLength = 50
        Me.txtMNGvsan.Name = "txtMNGvsan"
        Me.txtMNGvsan.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGvsan.TabIndex = 189
        '
        'txtMNGweiterv
        '
        Me.txtMNGweiterv.AutoSize = False
        Me.txtMNGweiterv.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGweiterv.Location = New System.Drawing.Point(61, 298)
        Me.txtMNGweiterv.MaxLength = 200
        Me.txtMNGweiterv.Multiline = True
        Me.txtMNGweiterv.Name = "txtMNGweiterv"
        Me.txtMNGweiterv.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMNGweiterv.ShowOverflowIndicator = True
        Me.txtMNGweiterv.Size = New System.Drawing.Size(500, 20)
        Me.txtMNGweiterv.TabIndex = 188
        '
        'lblMNGfaellig
        '
        Appearance121.TextVAlignAsString = "Middle"
        Me.lblMNGfaellig.Appearance = Appearance121
        Me.lblMNGfaellig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGfaellig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGfaellig.Location = New System.Drawing.Point(23, 460)
        Me.lblMNGfaellig.Name = "lblMNGfaellig"
        Me.lblMNGfaellig.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGfaellig.TabIndex = 187
        Me.lblMNGfaellig.Text = "zu erledigen bis"
        '
        'txtMNGfaellig
        '
        Me.txtMNGfaellig.AutoSize = False
        Me.txtMNGfaellig.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfaellig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGfaellig.Location = New System.Drawing.Point(190, 460)
        Me.txtMNGfaellig.MaskInput = "{date}"
        Me.txtMNGfaellig.Name = "txtMNGfaellig"
        Me.txtMNGfaellig.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfaellig.TabIndex = 183
        Me.txtMNGfaellig.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMNGfaellig.Value = Nothing
        '
        'lblMNGabnahme_von
        '
        Appearance122.TextVAlignAsString = "Middle"
        Me.lblMNGabnahme_von.Appearance = Appearance122
        Me.lblMNGabnahme_von.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGabnahme_von.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGabnahme_von.Location = New System.Drawing.Point(302, 485)
        Me.lblMNGabnahme_von.Name = "lblMNGabnahme_von"
        Me.lblMNGabnahme_von.Size = New System.Drawing.Size(15, 20)
        Me.lblMNGabnahme_von.TabIndex = 186
        Me.lblMNGabnahme_von.Text = "/"
        '
        'txtMNGabnahme_von
        '
        Me.txtMNGabnahme_von.AutoSize = False
        Me.txtMNGabnahme_von.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGabnahme_von.Location = New System.Drawing.Point(330, 485)
        Me.txtMNGabnahme_von.MaxLength = 50
        Me.txtMNGabnahme_von.Name = "txtMNGabnahme_von"
        Me.txtMNGabnahme_von.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGabnahme_von.TabIndex = 185
        '
        'LblMNGabnahmedatum
        '
        Appearance123.TextVAlignAsString = "Middle"
        Me.LblMNGabnahmedatum.Appearance = Appearance123
        Me.LblMNGabnahmedatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGabnahmedatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGabnahmedatum.Location = New System.Drawing.Point(23, 485)
        Me.LblMNGabnahmedatum.Name = "LblMNGabnahmedatum"
        Me.LblMNGabnahmedatum.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGabnahmedatum.TabIndex = 182
        Me.LblMNGabnahmedatum.Text = "abgenommen am / von"
        '
        'TxtMNGabnahmedatum
        '
        Me.TxtMNGabnahmedatum.AutoSize = False
        Me.TxtMNGabnahmedatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtMNGabnahmedatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtMNGabnahmedatum.Location = New System.Drawing.Point(190, 485)
        Me.TxtMNGabnahmedatum.MaskInput = "{date}"
        Me.TxtMNGabnahmedatum.Name = "TxtMNGabnahmedatum"
        Me.TxtMNGabnahmedatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtMNGabnahmedatum.TabIndex = 184
        Me.TxtMNGabnahmedatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtMNGabnahmedatum.Value = Nothing
        '
        'lblMNGweiterl_an
        '
        Appearance124.TextVAlignAsString = "Middle"
        Me.lblMNGweiterl_an.Appearance = Appearance124
        Me.lblMNGweiterl_an.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGweiterl_an.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGweiterl_an.Location = New System.Drawing.Point(302, 434)
        Me.lblMNGweiterl_an.Name = "lblMNGweiterl_an"
        Me.lblMNGweiterl_an.Size = New System.Drawing.Size(15, 20)
        Me.lblMNGweiterl_an.TabIndex = 181
        Me.lblMNGweiterl_an.Text = "/"
        '
        'txtMNGweiterl_an
        '
        Me.txtMNGweiterl_an.AutoSize = False
        Me.txtMNGweiterl_an.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGweiterl_an.Location = New System.Drawing.Point(330, 434)
        Me.txtMNGweiterl_an.MaxLength = 50
        Me.txtMNGweiterl_an.Name = "txtMNGweiterl_an"
        Me.txtMNGweiterl_an.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGweiterl_an.TabIndex = 179
        '
        'lblMNGweiterl_am
        '
        Appearance125.TextVAlignAsString = "Middle"
        Me.lblMNGweiterl_am.Appearance = Appearance125
        Me.lblMNGweiterl_am.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGweiterl_am.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGweiterl_am.Location = New System.Drawing.Point(23, 434)
        Me.lblMNGweiterl_am.Name = "lblMNGweiterl_am"
        Me.lblMNGweiterl_am.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGweiterl_am.TabIndex = 180
        Me.lblMNGweiterl_am.Text = "weitergeleitet am / an"
        '
        'txtMNGweiterl_am
        '
        Me.txtMNGweiterl_am.AutoSize = False
        Me.txtMNGweiterl_am.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGweiterl_am.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtMNGweiterl_am.Location = New System.Drawing.Point(190, 434)
        Me.txtMNGweiterl_am.MaskInput = "{date}"
        Me.txtMNGweiterl_am.Name = "txtMNGweiterl_am"
        Me.txtMNGweiterl_am.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGweiterl_am.TabIndex = 178
        Me.txtMNGweiterl_am.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMNGweiterl_am.Value = Nothing
        '
        'UltraLabel2
        '
        Appearance126.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance126
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(302, 408)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(15, 20)
        Me.UltraLabel2.TabIndex = 177
        Me.UltraLabel2.Text = "/"
        '
        'LblMNGfestgest_am
        '
        Appearance127.TextVAlignAsString = "Middle"
        Me.LblMNGfestgest_am.Appearance = Appearance127
        Me.LblMNGfestgest_am.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGfestgest_am.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGfestgest_am.Location = New System.Drawing.Point(23, 408)
        Me.LblMNGfestgest_am.Name = "LblMNGfestgest_am"
        Me.LblMNGfestgest_am.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGfestgest_am.TabIndex = 174
        Me.LblMNGfestgest_am.Text = "festgestellt am / von"
        '
        'TxtMNGfestgest_am
        '
        Me.TxtMNGfestgest_am.AutoSize = False
        Me.TxtMNGfestgest_am.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtMNGfestgest_am.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtMNGfestgest_am.Location = New System.Drawing.Point(190, 408)
        Me.TxtMNGfestgest_am.MaskInput = "{date}"
        Me.TxtMNGfestgest_am.Name = "TxtMNGfestgest_am"
        Me.TxtMNGfestgest_am.Size = New System.Drawing.Size(95, 20)
        Me.TxtMNGfestgest_am.TabIndex = 175
        Me.TxtMNGfestgest_am.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtMNGfestgest_am.Value = Nothing
        '
        'TxtMNGfestgest_von
        '
        Me.TxtMNGfestgest_von.AutoSize = False
        Me.TxtMNGfestgest_von.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtMNGfestgest_von.Location = New System.Drawing.Point(330, 408)
        Me.TxtMNGfestgest_von.MaxLength = 50
        Me.TxtMNGfestgest_von.Name = "TxtMNGfestgest_von"
        Me.TxtMNGfestgest_von.Size = New System.Drawing.Size(200, 20)
        Me.TxtMNGfestgest_von.TabIndex = 176
        '
        'chkMNGkdbrief
        '
        Me.chkMNGkdbrief.BackColor = System.Drawing.Color.Transparent
        Me.chkMNGkdbrief.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkMNGkdbrief.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.chkMNGkdbrief.Location = New System.Drawing.Point(129, 173)
        Me.chkMNGkdbrief.Name = "chkMNGkdbrief"
        Me.chkMNGkdbrief.Size = New System.Drawing.Size(29, 20)
        Me.chkMNGkdbrief.TabIndex = 172
        Me.chkMNGkdbrief.TabStop = False
        Me.chkMNGkdbrief.Visible = False
        '
        'UltraLabel10
        '
        Appearance128.TextHAlignAsString = "Left"
        Appearance128.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance128
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(32, 173)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(89, 20)
        Me.UltraLabel10.TabIndex = 173
        Me.UltraLabel10.Text = "Kundenbrief ?"
        Me.UltraLabel10.Visible = False
        '
        'txtMNGformblatt
        '
        Me.txtMNGformblatt.AutoSize = False
        EditorButton7.Text = ".."
        EditorButton7.Width = 14
        Me.txtMNGformblatt.ButtonsRight.Add(EditorButton7)
        Me.txtMNGformblatt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
    End Sub


End Class
