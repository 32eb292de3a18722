Partial Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BENUTZER_DTL))
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab19 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab22 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel1.TabIndex = 28
        Me.UltraLabel1.Text = "Hintergrundfarben"
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(334, 57)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(227, 119)
        Me.Panel2.TabIndex = 122
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtUSRlastlogin)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel54)
        Me.UltraTabPageControl3.Controls.Add(Me.txtUSRlickey2)
        Me.UltraTabPageControl3.Controls.Add(Me.txtUSRabteilung)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel45)
        Me.UltraTabPageControl3.Controls.Add(Me.lblUSRlickey)
        Me.UltraTabPageControl3.Controls.Add(Me.txtUSRlickey)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(585, 414)
        '
        'txtUSRlastlogin
        '
        Appearance117.TextVAlignAsString = "Middle"
        Me.txtUSRlastlogin.Appearance = Appearance117
        Me.txtUSRlastlogin.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtUSRlastlogin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSRlastlogin.Location = New System.Drawing.Point(110, 139)
        Me.txtUSRlastlogin.Name = "txtUSRlastlogin"
        Me.txtUSRlastlogin.Size = New System.Drawing.Size(146, 20)
        Me.txtUSRlastlogin.TabIndex = 124
        Me.txtUSRlastlogin.Text = "00.00.0000 00:00:00"
        '
        'UltraLabel54
        '
        Appearance118.TextVAlignAsString = "Middle"
        Me.UltraLabel54.Appearance = Appearance118
        Me.UltraLabel54.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel54.Location = New System.Drawing.Point(9, 139)
        Me.UltraLabel54.Name = "UltraLabel54"
        Me.UltraLabel54.Size = New System.Drawing.Size(95, 20)
        Me.UltraLabel54.TabIndex = 123
        Me.UltraLabel54.Text = "zuletzt aktiv"
        '
        'txtUSRlickey2
        '
        Me.txtUSRlickey2.AutoSize = False
        Me.txtUSRlickey2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtUSRlickey2.Location = New System.Drawing.Point(110, 86)
        Me.txtUSRlickey2.MaxLength = 128
        Me.txtUSRlickey2.Name = "txtUSRlickey2"
        Me.txtUSRlickey2.Size = New System.Drawing.Size(454, 20)
        Me.txtUSRlickey2.TabIndex = 122
        '
        'txtUSRabteilung
        '
        Me.txtUSRabteilung.AutoSize = False
        Me.txtUSRabteilung.DisplayMember = "CodeText"
        Me.txtUSRabteilung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtUSRabteilung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtUSRabteilung.Location = New System.Drawing.Point(110, 16)
        Me.txtUSRabteilung.MaxDropDownItems = 20
        Me.txtUSRabteilung.MaxLength = 100
        Me.txtUSRabteilung.Name = "txtUSRabteilung"
        Me.txtUSRabteilung.Size = New System.Drawing.Size(197, 20)
        Me.txtUSRabteilung.TabIndex = 1
        Me.txtUSRabteilung.ValueMember = "Code"
        '
        'UltraLabel45
        '
        Appearance119.TextVAlignAsString = "Middle"
        Me.UltraLabel45.Appearance = Appearance119
        Me.UltraLabel45.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel45.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(95, 20)
        Me.UltraLabel45.TabIndex = 121
        Me.UltraLabel45.Text = "Abteilung"
        '
        'lblUSRlickey
        '
        Appearance120.TextVAlignAsString = "Middle"
        Me.lblUSRlickey.Appearance = Appearance120
        Me.lblUSRlickey.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblUSRlickey.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSRlickey.Location = New System.Drawing.Point(9, 60)
        Me.lblUSRlickey.Name = "lblUSRlickey"
        Me.lblUSRlickey.Size = New System.Drawing.Size(95, 20)
        Me.lblUSRlickey.TabIndex = 3
        Me.lblUSRlickey.Text = "Lizenzschlüssel"
        '
        'txtUSRlickey
        '
        Me.txtUSRlickey.AutoSize = False
        Me.txtUSRlickey.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtUSRlickey.Location = New System.Drawing.Point(110, 60)
        Me.txtUSRlickey.MaxLength = 128
        Me.txtUSRlickey.Name = "txtUSRlickey"
        Me.txtUSRlickey.Size = New System.Drawing.Size(454, 20)
        Me.txtUSRlickey.TabIndex = 2
        '
        'LblUSReruser
        '
        Appearance121.ForeColor = System.Drawing.Color.Gray
        Appearance121.TextVAlignAsString = "Middle"
        Me.LblUSReruser.Appearance = Appearance121
        Me.LblUSReruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSReruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSReruser.Location = New System.Drawing.Point(21, 512)
        Me.LblUSReruser.Name = "LblUSReruser"
        Me.LblUSReruser.Size = New System.Drawing.Size(72, 16)
        Me.LblUSReruser.TabIndex = 1000
        Me.LblUSReruser.Text = "erstellt von"
        '
        'LblUSRerda
        '
        Appearance122.ForeColor = System.Drawing.Color.Gray
        Appearance122.TextVAlignAsString = "Middle"
        Me.LblUSRerda.Appearance = Appearance122
        Me.LblUSRerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRerda.Location = New System.Drawing.Point(240, 512)
        Me.LblUSRerda.Name = "LblUSRerda"
        Me.LblUSRerda.Size = New System.Drawing.Size(24, 16)
        Me.LblUSRerda.TabIndex = 128
        Me.LblUSRerda.Text = "am"
        '
        'LblUSRaeuser
        '
        Appearance123.ForeColor = System.Drawing.Color.Gray
        Appearance123.TextVAlignAsString = "Middle"
        Me.LblUSRaeuser.Appearance = Appearance123
        Me.LblUSRaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblUSRaeuser.Name = "LblUSRaeuser"
        Me.LblUSRaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblUSRaeuser.TabIndex = 130
        Me.LblUSRaeuser.Text = "geändert von"
        '
        'LblUSRaeda
        '
        Appearance124.ForeColor = System.Drawing.Color.Gray
        Appearance124.TextVAlignAsString = "Middle"
        Me.LblUSRaeda.Appearance = Appearance124
        Me.LblUSRaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRaeda.Location = New System.Drawing.Point(240, 522)
        Me.LblUSRaeda.Name = "LblUSRaeda"
        Me.LblUSRaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblUSRaeda.TabIndex = 131
        Me.LblUSRaeda.Text = "am"
        '
        'TxtUSReruser
        '
        Appearance125.ForeColor = System.Drawing.Color.Gray
        Appearance125.TextVAlignAsString = "Middle"
        Me.TxtUSReruser.Appearance = Appearance125
        Me.TxtUSReruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUSReruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtUSReruser.Name = "TxtUSReruser"
        Me.TxtUSReruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtUSReruser.TabIndex = 128
        Me.TxtUSReruser.Text = "Benutzer"
        '
        'TxtUSRerda
        '
        Appearance126.ForeColor = System.Drawing.Color.Gray
        Appearance126.TextVAlignAsString = "Middle"
        Me.TxtUSRerda.Appearance = Appearance126
        Me.TxtUSRerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUSRerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtUSRerda.Name = "TxtUSRerda"
        Me.TxtUSRerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtUSRerda.TabIndex = 129
        Me.TxtUSRerda.Text = "01.01.0001 00:00:00"
        '
        'TxtUSRaeuser
        '
        Appearance127.ForeColor = System.Drawing.Color.Gray
        Appearance127.TextVAlignAsString = "Middle"
        Me.TxtUSRaeuser.Appearance = Appearance127
        Me.TxtUSRaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUSRaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtUSRaeuser.Name = "TxtUSRaeuser"
        Me.TxtUSRaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtUSRaeuser.TabIndex = 132
        Me.TxtUSRaeuser.Text = "Benutzer"
        '
        'TxtUSRaeda
        '
        Appearance128.ForeColor = System.Drawing.Color.Gray
        Appearance128.TextVAlignAsString = "Middle"
        Me.TxtUSRaeda.Appearance = Appearance128
        Me.TxtUSRaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUSRaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtUSRaeda.Name = "TxtUSRaeda"
        Me.TxtUSRaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtUSRaeda.TabIndex = 133
        Me.TxtUSRaeda.Text = "01.01.0001 00:00:00"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance129.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance129.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBottomToTop
        Me.grpHeader.Appearance = Appearance129
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedBorders
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(603, 64)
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
        Appearance84.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance84
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(404, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance85.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance85.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBottomToTop
        Me.grpBottom.Appearance = Appearance85
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedBorders
        Me.grpBottom.Controls.Add(Me.cmdAllprojects)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(603, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdAllprojects
        '
        Me.cmdAllprojects.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAllprojects.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdAllprojects.Location = New System.Drawing.Point(8, 8)
        Me.cmdAllprojects.Name = "cmdAllprojects"
        Me.cmdAllprojects.Size = New System.Drawing.Size(185, 24)
        Me.cmdAllprojects.TabIndex = 103
        Me.cmdAllprojects.Text = "Für alle Projekte berechtigen"
        Me.cmdAllprojects.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance86.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        Me.cmdExit.Appearance = Appearance86
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdExit.Location = New System.Drawing.Point(476, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance87.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Me.cmdOK.Appearance = Appearance87
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdOK.Location = New System.Drawing.Point(364, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Appearance88.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance88.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance88.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance89.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance89.BorderColor = System.Drawing.Color.Transparent
        Appearance89.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance89
        Appearance90.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance90.BackColor2 = System.Drawing.SystemColors.Window
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance90.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance90.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance90
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl6)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance91.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance91
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(587, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Flat
        Me.TabControl.TabIndex = 1
        UltraTab17.Key = "Benutzer"
        UltraTab17.TabPage = Me.TabPage1
        UltraTab17.Text = "Benutzer"
        UltraTab18.Key = "Einstellungen"
        UltraTab18.TabPage = Me.UltraTabPageControl4
        UltraTab18.Text = "Einstellungen"
        UltraTab19.Key = "Berechtigungen"
        UltraTab19.TabPage = Me.TabPage2
        UltraTab19.Text = "Berechtigungen"
        UltraTab20.Key = "Projekte"
        UltraTab20.TabPage = Me.UltraTabPageControl6
        UltraTab20.Text = "Projekte"
        UltraTab21.Key = "Darstellung"
        UltraTab21.TabPage = Me.TabPage3
        UltraTab21.Text = "Darstellung"
        UltraTab22.Key = "Lizenzschlüssel"
        UltraTab22.TabPage = Me.UltraTabPageControl3
        UltraTab22.Text = "Lizenzschlüssel"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab17, UltraTab18, UltraTab19, UltraTab20, UltraTab21, UltraTab22})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(585, 414)
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.AddExtension = False
        '
        'Toolbar
        '
        Me.Toolbar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Appearance92.FontData.Name = "Verdana"
        Me.Toolbar.Appearance = Appearance92
        Me.Toolbar.DesignerFlags = 0
        Appearance93.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance93.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance93.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBottomToTop
        Me.Toolbar.DockAreaAppearance = Appearance93
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.RuntimeCustomizationOptions = CType(1, Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions)
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.ShowQuickCustomizeButton = False
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.ShowInToolbarList = False
        UltraToolbar1.Text = "Toolbar"
        UltraToolbar1.Visible = False
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance94.Image = CType(resources.GetObject("Appearance171.Image"), Object)
        ButtonTool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance94
        Appearance95.Image = CType(resources.GetObject("Appearance172.Image"), Object)
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance95
        ButtonTool1.SharedPropsInternal.Caption = "Neu"
        Appearance96.Image = CType(resources.GetObject("Appearance173.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance96
        Appearance97.Image = CType(resources.GetObject("Appearance174.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance97
        ButtonTool2.SharedPropsInternal.Caption = "Ändern"
        Appearance98.Image = CType(resources.GetObject("Appearance175.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance98
        Appearance99.Image = CType(resources.GetObject("Appearance176.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance99
        ButtonTool3.SharedPropsInternal.Caption = "Löschen"
        Appearance100.Image = CType(resources.GetObject("Appearance177.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance100
        Appearance101.Image = CType(resources.GetObject("Appearance178.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance101
        ButtonTool4.SharedPropsInternal.Caption = "Spalten auswählen"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5})
        Appearance102.Image = CType(resources.GetObject("Appearance179.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance102
        Appearance103.Image = CType(resources.GetObject("Appearance180.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance103
        ButtonTool6.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, PopupMenuTool1, ButtonTool6})
        '
        '_Toolbars_Dock_Area_Top
        '
        Me._Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(603, 0)
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Bottom
        '
        Me._Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 584)
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(603, 0)
        Me._Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Left
        '
        Me._Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Left.Name = "_Toolbars_Dock_Area_Left"
        Me._Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 584)
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Right
        '
        Me._Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(603, 0)
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 584)
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        '
        'BENUTZER_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblUSReruser)
        Me.Controls.Add(Me.TxtUSReruser)
        Me.Controls.Add(Me.LblUSRerda)
        Me.Controls.Add(Me.TxtUSRerda)
        Me.Controls.Add(Me.LblUSRaeuser)
        Me.Controls.Add(Me.TxtUSRaeuser)
        Me.Controls.Add(Me.LblUSRaeda)
        Me.Controls.Add(Me.TxtUSRaeda)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "BENUTZER_DTL"
        Me.Size = New System.Drawing.Size(603, 584)
        CType(Me.ec_Folder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_Projekt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageAllgemein.ResumeLayout(False)
        CType(Me.groupTAPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupTAPI.ResumeLayout(False)
        CType(Me.txtUSOtap3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRtapiline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOtap1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOtap2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupVKM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupVKM.ResumeLayout(False)
        CType(Me.txtUSOvkm2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOvkm1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupCRM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupCRM.ResumeLayout(False)
        CType(Me.txtUSOcrm6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOcrm5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOcrm3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOcrm2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOcrm4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOcrm1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageOutlook.ResumeLayout(False)
        CType(Me.groupOL2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupOL2.ResumeLayout(False)
        CType(Me.txtUSOols3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRcontactFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOout3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOols2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOols1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRmailsig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRmailsubject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkUSRwvoutlook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRwvctl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOout2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.groupOL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupOL1.ResumeLayout(False)
        CType(Me.AddInConfig2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCFGout3button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCFGout3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCFGout2button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCFGout2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCFGout1button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCFGout1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddInConfig1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOout4button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOout4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOout1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.groupOL3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupOL3.ResumeLayout(False)
        CType(Me.ProjektFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageFunktionstasten.ResumeLayout(False)
        CType(Me.groupFT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupFT.ResumeLayout(False)
        CType(Me.txtUSOft12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSOft01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtUSRbereichStd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRemail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRunterschrift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRbereich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRdokklasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRkategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRland, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRpdf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUSRinaktiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRinfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRkurzz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRdrucker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRpassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRloek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.txtUSRberportal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRbererbuch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRberreport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRberdb1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRbersperrePR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRbersperreVK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRberERfrei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRberERctl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRberelba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRvertraulich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRbermietverwaltung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRbermaengel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRbersystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRberbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRberbasis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRberadresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRbercrm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRberkvertrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRberar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRberprojekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRberwvertrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRberer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grpMaskColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMaskColor.ResumeLayout(False)
        CType(Me.TxtUSRctaba2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRctaba1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRctab2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRctab1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRctabc2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRctabc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeaderColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeaderColor.ResumeLayout(False)
        CType(Me.TxtUSRcbot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRcbot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRcgridr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRcgridh2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRcgridh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRchdr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUSRchdr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColorDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VStab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VStab.ResumeLayout(False)
        CType(Me.VSbot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VSbot.ResumeLayout(False)
        CType(Me.VShdr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VShdr.ResumeLayout(False)
        CType(Me.txtListAnfang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.txtUSRlickey2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRabteilung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRlickey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
