Partial Public Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        'Appearance for lblWWindiv3
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for lblWWindiv2
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for UltraLabel17
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for lblWWindiv1
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for boxIndiv2
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for UltraLabel3
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for UltraLabel1
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for UltraLabel21
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for cmdWWtext2a
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for UltraLabel20
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for UltraLabel25
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for lblTOPaeda
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for lblTOPaeuser
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for lblTOPerda
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for lblTOPeruser
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for txtTOPaeda
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for txtTOPaeuser
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for txtTOPerda
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for txtTOPeruser
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for grpHeader
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOP_DTL))
        'Appearance for lblHeader
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for grpBottom
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        'Appearance for TabControl
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblWWindiv3.Appearance = Appearance41
        Me.lblWWindiv3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv3.Location = New System.Drawing.Point(0, 69)
        Me.lblWWindiv3.Name = "lblWWindiv3"
        Me.lblWWindiv3.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv3.TabIndex = 52
        Me.lblWWindiv3.Text = "Individueller Text-3"
        Me.chkWWindiv3.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv3.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkWWindiv3.Location = New System.Drawing.Point(167, 69)
        Me.chkWWindiv3.Name = "chkWWindiv3"
        Me.chkWWindiv3.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv3.TabIndex = 51
        Me.chkWWindiv3.TabStop = False
        Me.txtWWsorta.AutoSize = False
        Me.txtWWsorta.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWsorta.Location = New System.Drawing.Point(275, 134)
        Me.txtWWsorta.MaskInput = "nnnn"
        Me.txtWWsorta.Name = "txtWWsorta"
        Me.txtWWsorta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWsorta.Size = New System.Drawing.Size(40, 20)
        Me.txtWWsorta.TabIndex = 11
        Me.txtWWsorta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtWWsorta.Visible = False
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblWWindiv2.Appearance = Appearance42
        Me.lblWWindiv2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv2.Location = New System.Drawing.Point(0, 46)
        Me.lblWWindiv2.Name = "lblWWindiv2"
        Me.lblWWindiv2.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv2.TabIndex = 50
        Me.lblWWindiv2.Text = "Individueller Text-2"
        Appearance43.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance43
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(193, 135)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(78, 20)
        Me.UltraLabel17.TabIndex = 284
        Me.UltraLabel17.Text = "Reihenfolge"
        Me.UltraLabel17.Visible = False
        Me.chkWWindiv2.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv2.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkWWindiv2.Location = New System.Drawing.Point(167, 46)
        Me.chkWWindiv2.Name = "chkWWindiv2"
        Me.chkWWindiv2.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv2.TabIndex = 49
        Me.chkWWindiv2.TabStop = False
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblWWindiv1.Appearance = Appearance44
        Me.lblWWindiv1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv1.Location = New System.Drawing.Point(0, 23)
        Me.lblWWindiv1.Name = "lblWWindiv1"
        Me.lblWWindiv1.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv1.TabIndex = 48
        Me.lblWWindiv1.Text = "Individueller Text-1"
        Me.chkWWindiv1.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv1.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkWWindiv1.Location = New System.Drawing.Point(167, 23)
        Me.chkWWindiv1.Name = "chkWWindiv1"
        Me.chkWWindiv1.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv1.TabIndex = 47
        Me.chkWWindiv1.TabStop = False
        Me.txtWWvktopz.AutoSize = False
        Me.txtWWvktopz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWvktopz.FormatString = ""
        Me.txtWWvktopz.Location = New System.Drawing.Point(415, 43)
        Me.txtWWvktopz.MaskInput = "nn,nnn,nnn.nn"
        Me.txtWWvktopz.Name = "txtWWvktopz"
        Me.txtWWvktopz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWWvktopz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWvktopz.Size = New System.Drawing.Size(95, 20)
        Me.txtWWvktopz.TabIndex = 2
        Me.txtWWvktopz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.boxIndiv2.Appearance = Appearance3
        Me.boxIndiv2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.boxIndiv2.Controls.Add(Me.UltraLabel3)
        Me.boxIndiv2.Controls.Add(Me.txtWWbes)
        Me.boxIndiv2.Controls.Add(Me.txtWWlink2)
        Me.boxIndiv2.Controls.Add(Me.txtWWlink1)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel1)
        Me.boxIndiv2.Controls.Add(Me.txtWWtext3a)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel21)
        Me.boxIndiv2.Controls.Add(Me.cmdWWtext2a)
        Me.boxIndiv2.Controls.Add(Me.txtWWtext2a)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel20)
        Me.boxIndiv2.Controls.Add(Me.UltraLabel25)
        Me.boxIndiv2.Controls.Add(Me.chkWWindivPicture)
        Me.boxIndiv2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.boxIndiv2.Location = New System.Drawing.Point(9, 43)
        Me.boxIndiv2.Name = "boxIndiv2"
        Me.boxIndiv2.Size = New System.Drawing.Size(687, 225)
        Me.boxIndiv2.TabIndex = 293
        Me.boxIndiv2.Visible = False
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance45
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 149)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel3.TabIndex = 302
        Me.UltraLabel3.Text = "Besonderes"
        Me.txtWWbes.AutoSize = False
        Me.txtWWbes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWbes.Location = New System.Drawing.Point(167, 149)
        Me.txtWWbes.MaxLength = 50
        Me.txtWWbes.Name = "txtWWbes"
        Me.txtWWbes.Size = New System.Drawing.Size(518, 20)
        Me.txtWWbes.TabIndex = 301
        Me.txtWWlink2.AutoSize = False
        Me.txtWWlink2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWlink2.Location = New System.Drawing.Point(435, 174)
        Me.txtWWlink2.MaxLength = 50
        Me.txtWWlink2.Name = "txtWWlink2"
        Me.txtWWlink2.Size = New System.Drawing.Size(250, 20)
        Me.txtWWlink2.TabIndex = 299
        Me.txtWWlink1.AutoSize = False
        Me.txtWWlink1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWlink1.Location = New System.Drawing.Point(167, 174)
        Me.txtWWlink1.MaxLength = 50
        Me.txtWWlink1.Name = "txtWWlink1"
        Me.txtWWlink1.Size = New System.Drawing.Size(250, 20)
        Me.txtWWlink1.TabIndex = 298
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance46
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 174)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel1.TabIndex = 300
        Me.UltraLabel1.Text = "URL (Video, ...)"
        Me.txtWWtext3a.AlwaysInEditMode = True
        Me.txtWWtext3a.AutoSize = False
        Me.txtWWtext3a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWtext3a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext3a.Location = New System.Drawing.Point(167, 0)
        Me.txtWWtext3a.Name = "txtWWtext3a"
        Me.txtWWtext3a.Size = New System.Drawing.Size(382, 20)
        Me.txtWWtext3a.TabIndex = 50
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance47
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel21.TabIndex = 297
        Me.UltraLabel21.Text = "Bezeichnung individuell"
        Me.cmdWWtext2a.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance48.TextHAlignAsString = "Center"
        Appearance48.TextVAlignAsString = "Middle"
        Me.cmdWWtext2a.Appearance = Appearance48
        Me.cmdWWtext2a.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdWWtext2a.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWWtext2a.Location = New System.Drawing.Point(140, 29)
        Me.cmdWWtext2a.Name = "cmdWWtext2a"
        Me.cmdWWtext2a.Size = New System.Drawing.Size(16, 16)
        Me.cmdWWtext2a.TabIndex = 295
        Me.cmdWWtext2a.TabStop = False
        Me.cmdWWtext2a.Text = "+"
        Me.cmdWWtext2a.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdWWtext2a.Visible = False
        Me.txtWWtext2a.AcceptsReturn = True
        Me.txtWWtext2a.AlwaysInEditMode = True
        Me.txtWWtext2a.AutoSize = False
        Me.txtWWtext2a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtWWtext2a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext2a.Location = New System.Drawing.Point(167, 27)
        Me.txtWWtext2a.Multiline = True
        Me.txtWWtext2a.Name = "txtWWtext2a"
        Me.txtWWtext2a.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext2a.ShowOverflowIndicator = True
        Me.txtWWtext2a.Size = New System.Drawing.Size(519, 116)
        Me.txtWWtext2a.TabIndex = 51
        Me.txtWWtext2a.TabStop = False
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance49
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(0, 27)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel20.TabIndex = 54
        Me.UltraLabel20.Text = "Projektbeschreibung"
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance50
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(0, 197)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel25.TabIndex = 48
        Me.UltraLabel25.Text = "Anhänge individuell"
        Me.chkWWindivPicture.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindivPicture.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindivPicture.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkWWindivPicture.Location = New System.Drawing.Point(167, 197)
        Me.chkWWindivPicture.Name = "chkWWindivPicture"
        Me.chkWWindivPicture.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindivPicture.TabIndex = 52
        Me.chkWWindivPicture.TabStop = False
        Appearance51.ForeColor = System.Drawing.Color.Gray
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblTOPaeda.Appearance = Appearance51
        Me.lblTOPaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblTOPaeda.Name = "lblTOPaeda"
        Me.lblTOPaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblTOPaeda.TabIndex = 131
        Me.lblTOPaeda.Text = "am"
        Appearance52.ForeColor = System.Drawing.Color.Gray
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblTOPaeuser.Appearance = Appearance52
        Me.lblTOPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblTOPaeuser.Name = "lblTOPaeuser"
        Me.lblTOPaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblTOPaeuser.TabIndex = 130
        Me.lblTOPaeuser.Text = "geändert von"
        Appearance53.ForeColor = System.Drawing.Color.Gray
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblTOPerda.Appearance = Appearance53
        Me.lblTOPerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPerda.Location = New System.Drawing.Point(240, 512)
        Me.lblTOPerda.Name = "lblTOPerda"
        Me.lblTOPerda.Size = New System.Drawing.Size(24, 16)
        Me.lblTOPerda.TabIndex = 128
        Me.lblTOPerda.Text = "am"
        Appearance54.ForeColor = System.Drawing.Color.Gray
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblTOPeruser.Appearance = Appearance54
        Me.lblTOPeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblTOPeruser.Name = "lblTOPeruser"
        Me.lblTOPeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblTOPeruser.TabIndex = 1000
        Me.lblTOPeruser.Text = "erstellt von"
        Appearance55.ForeColor = System.Drawing.Color.Gray
        Appearance55.TextVAlignAsString = "Middle"
        Me.txtTOPaeda.Appearance = Appearance55
        Me.txtTOPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOPaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtTOPaeda.Name = "txtTOPaeda"
        Me.txtTOPaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtTOPaeda.TabIndex = 133
        Me.txtTOPaeda.Text = "01.01.0001 00:00:00"
        Appearance56.ForeColor = System.Drawing.Color.Gray
        Appearance56.TextVAlignAsString = "Middle"
        Me.txtTOPaeuser.Appearance = Appearance56
        Me.txtTOPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOPaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtTOPaeuser.Name = "txtTOPaeuser"
        Me.txtTOPaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtTOPaeuser.TabIndex = 132
        Me.txtTOPaeuser.Text = "Benutzer"
        Appearance57.ForeColor = System.Drawing.Color.Gray
        Appearance57.TextVAlignAsString = "Middle"
        Me.txtTOPerda.Appearance = Appearance57
        Me.txtTOPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOPerda.Location = New System.Drawing.Point(267, 512)
        Me.txtTOPerda.Name = "txtTOPerda"
        Me.txtTOPerda.Size = New System.Drawing.Size(128, 16)
        Me.txtTOPerda.TabIndex = 129
        Me.txtTOPerda.Text = "01.01.0001 00:00:00"
        Appearance58.ForeColor = System.Drawing.Color.Gray
        Appearance58.TextVAlignAsString = "Middle"
        Me.txtTOPeruser.Appearance = Appearance58
        Me.txtTOPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTOPeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtTOPeruser.Name = "txtTOPeruser"
        Me.txtTOPeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtTOPeruser.TabIndex = 128
        Me.txtTOPeruser.Text = "Benutzer"
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance59.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance59
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 1
        Me.picHeader.BackColor = System.Drawing.Color.Transparent
        Me.picHeader.Image = CType(resources.GetObject("picHeader.Image"), System.Drawing.Image)
        Me.picHeader.Location = New System.Drawing.Point(16, 8)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(48, 48)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader.TabIndex = 115
        Me.picHeader.TabStop = False
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance60
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Einheit"
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance61.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance61
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance62.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance62.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance62
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance63.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance63.BorderColor = System.Drawing.Color.Transparent
        Appearance63.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance63
        Appearance64.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance64.BackColor2 = System.Drawing.SystemColors.Window
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance64.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance64.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance64
        Me.TabControl.Controls.Add(Me.TabPagePortal)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl6)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance65.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance65
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "Einheit"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Einheit"
        UltraTab2.Key = "Beschreibung"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Beschreibung"
        UltraTab3.Key = "Dokumente"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Dokumente"
        UltraTab4.Key = "Mängel"
        UltraTab4.TabPage = Me.UltraTabPageControl6
        UltraTab4.Text = "Mängel"
        UltraTab5.Key = "Miete"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Miete"
        UltraTab6.Key = "Internet"
        UltraTab6.TabPage = Me.UltraTabPageControl4
        UltraTab6.Text = "Internet"
        UltraTab7.Key = "Portal"
        UltraTab7.TabPage = Me.TabPagePortal
        UltraTab7.Text = "Portal"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        Me.tBilder.AllowDrop = True
        Me.tBilder.BackColor = System.Drawing.Color.Transparent
        Me.tBilder.Location = New System.Drawing.Point(0, 0)
        Me.tBilder.Margin = New System.Windows.Forms.Padding(0)
        Me.tBilder.Name = "tBilder"
        Me.tBilder.Size = New System.Drawing.Size(666, 138)
        Me.tBilder.TabIndex = 0
        Me.tDokumente.AllowDrop = True
        Me.tDokumente.BackColor = System.Drawing.Color.Transparent
        Me.tDokumente.Location = New System.Drawing.Point(0, 0)
        Me.tDokumente.Margin = New System.Windows.Forms.Padding(0)
        Me.tDokumente.Name = "tDokumente"
        Me.tDokumente.Size = New System.Drawing.Size(666, 138)
        Me.tDokumente.TabIndex = 1
        Me.Dok_top_LST_DTOprojektnr2.AllowDrop = True
        Me.Dok_top_LST_DTOprojektnr2.AutoScroll = True
        Me.Dok_top_LST_DTOprojektnr2.BackColor = System.Drawing.Color.White
        Me.Dok_top_LST_DTOprojektnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dok_top_LST_DTOprojektnr2.Location = New System.Drawing.Point(9, 16)
        Me.Dok_top_LST_DTOprojektnr2.Name = "Dok_top_LST_DTOprojektnr2"
        Me.Dok_top_LST_DTOprojektnr2.Size = New System.Drawing.Size(695, 390)
        Me.Dok_top_LST_DTOprojektnr2.TabIndex = 0
        Me.Maengel_LST_MNGeinheitennr2.AutoScroll = True
        Me.Maengel_LST_MNGeinheitennr2.BackColor = System.Drawing.Color.White
        Me.Maengel_LST_MNGeinheitennr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Maengel_LST_MNGeinheitennr2.Location = New System.Drawing.Point(9, 16)
        Me.Maengel_LST_MNGeinheitennr2.Name = "Maengel_LST_MNGeinheitennr2"
        Me.Maengel_LST_MNGeinheitennr2.Size = New System.Drawing.Size(695, 390)
        Me.Maengel_LST_MNGeinheitennr2.TabIndex = 0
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
        Me.Name = "TOP_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtTOPbaueinheit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkSOLnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkSOLbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkZUBnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkZUBbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkMODnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkMODbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPwbfB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTOPmiete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTOPweb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkbemnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkISTnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPparifizierung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPeinheitenart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPgeschoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkpreisbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPvkpreisnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTOPwbf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPehstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPzimmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPeinheitennrKE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPeinheitennrTG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPnutzwert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPgrundbuchsanteil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPwbfauto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.boxKonfigurator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxKonfigurator.ResumeLayout(False)
        CType(Me.txtTOPduschen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPwcraum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPwc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPwannen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPbäder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPtüren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPfliesenw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPfliesenb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPparkett, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.boxDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxDetail.ResumeLayout(False)
        CType(Me.txtTOPausführung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPsonstflaeche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPsonstige, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPkellerabteil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPgarten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPloggia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPbalkon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPausrichtung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPterasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPterrbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPtgsuv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPuegabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPwohnflaeche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPnutzflaeche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.txtTOPausstattung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPschluessel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPehstatus2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.txtWWsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPagePortal.ResumeLayout(False)
        CType(Me.txtWWhaus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTOPrzrate, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.dspTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.boxIndiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxIndiv.ResumeLayout(False)
        CType(Me.chkWWindiv6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindiv5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindiv4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext5a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindiv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWsorta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindiv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindiv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWvktopz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.boxIndiv2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxIndiv2.ResumeLayout(False)
        CType(Me.txtWWbes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWlink2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWlink1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext3a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWtext2a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWWindivPicture, System.ComponentModel.ISupportInitialize).EndInit()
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
