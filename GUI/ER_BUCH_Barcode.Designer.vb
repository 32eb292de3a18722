<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ER_BUCH_Barcode
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ER_BUCH_Barcode))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.NachdruckModus = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtDatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.lblDatum = New Infragistics.Win.Misc.UltraLabel
        Me.cmdChange = New Infragistics.Win.Misc.UltraButton
        Me.txtAnzahl = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblAnzahl = New Infragistics.Win.Misc.UltraLabel
        Me.txtStandort = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblStandort = New Infragistics.Win.Misc.UltraLabel
        Me.txtLastnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblNextnr = New Infragistics.Win.Misc.UltraLabel
        Me.cmdPrint = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdReprint = New Infragistics.Win.Misc.UltraButton
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPage1.SuspendLayout()
        CType(Me.NachdruckModus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.txtAnzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStandort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.NachdruckModus)
        Me.TabPage1.Controls.Add(Me.txtDatum)
        Me.TabPage1.Controls.Add(Me.UltraPanel1)
        Me.TabPage1.Controls.Add(Me.lblDatum)
        Me.TabPage1.Controls.Add(Me.cmdChange)
        Me.TabPage1.Controls.Add(Me.txtAnzahl)
        Me.TabPage1.Controls.Add(Me.lblAnzahl)
        Me.TabPage1.Controls.Add(Me.txtStandort)
        Me.TabPage1.Controls.Add(Me.lblStandort)
        Me.TabPage1.Controls.Add(Me.txtLastnr)
        Me.TabPage1.Controls.Add(Me.lblNextnr)
        Me.TabPage1.Controls.Add(Me.cmdPrint)
        Me.TabPage1.Controls.Add(Me.cmdOK)
        Me.TabPage1.Controls.Add(Me.cmdExit)
        Me.TabPage1.Controls.Add(Me.cmdReprint)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(494, 163)
        '
        'NachdruckModus
        '
        Me.NachdruckModus.Location = New System.Drawing.Point(334, 48)
        Me.NachdruckModus.Name = "NachdruckModus"
        Me.NachdruckModus.Size = New System.Drawing.Size(29, 22)
        Me.NachdruckModus.TabIndex = 1020
        Me.NachdruckModus.Visible = False
        '
        'txtDatum
        '
        Me.txtDatum.AlwaysInEditMode = True
        Me.txtDatum.AutoSize = False
        Me.txtDatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtDatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtDatum.Location = New System.Drawing.Point(142, 97)
        Me.txtDatum.MaskInput = "{date}"
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.NullText = "01.01.2000"
        Me.txtDatum.Size = New System.Drawing.Size(94, 20)
        Me.txtDatum.TabIndex = 2
        Me.txtDatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtDatum.Value = Nothing
        '
        'UltraPanel1
        '
        Me.UltraPanel1.Location = New System.Drawing.Point(11, 83)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(466, 1)
        Me.UltraPanel1.TabIndex = 1017
        '
        'lblDatum
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblDatum.Appearance = Appearance1
        Me.lblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatum.Location = New System.Drawing.Point(10, 97)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(130, 20)
        Me.lblDatum.TabIndex = 1016
        Me.lblDatum.Text = "Eingangsdatum"
        '
        'cmdChange
        '
        Me.cmdChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChange.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.cmdChange.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChange.Location = New System.Drawing.Point(381, 19)
        Me.cmdChange.Name = "cmdChange"
        Me.cmdChange.Size = New System.Drawing.Size(96, 20)
        Me.cmdChange.TabIndex = 1000
        Me.cmdChange.TabStop = False
        Me.cmdChange.Text = "ändern"
        Me.cmdChange.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtAnzahl
        '
        Me.txtAnzahl.AutoSize = False
        Me.txtAnzahl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtAnzahl.Location = New System.Drawing.Point(142, 127)
        Me.txtAnzahl.MaskInput = "nn"
        Me.txtAnzahl.Name = "txtAnzahl"
        Me.txtAnzahl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtAnzahl.Size = New System.Drawing.Size(29, 20)
        Me.txtAnzahl.TabIndex = 3
        Me.txtAnzahl.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtAnzahl.Visible = False
        '
        'lblAnzahl
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblAnzahl.Appearance = Appearance2
        Me.lblAnzahl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblAnzahl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzahl.Location = New System.Drawing.Point(10, 127)
        Me.lblAnzahl.Name = "lblAnzahl"
        Me.lblAnzahl.Size = New System.Drawing.Size(122, 20)
        Me.lblAnzahl.TabIndex = 1014
        Me.lblAnzahl.Text = "Anzahl Etiketten"
        Me.lblAnzahl.Visible = False
        '
        'txtStandort
        '
        Me.txtStandort.AutoSize = False
        Me.txtStandort.DisplayMember = "CodeText"
        Me.txtStandort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtStandort.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtStandort.LimitToList = True
        Me.txtStandort.Location = New System.Drawing.Point(142, 19)
        Me.txtStandort.MaxDropDownItems = 20
        Me.txtStandort.MaxLength = 3
        Me.txtStandort.Name = "txtStandort"
        Me.txtStandort.Size = New System.Drawing.Size(229, 20)
        Me.txtStandort.TabIndex = 0
        Me.txtStandort.ValueMember = "Code"
        '
        'lblStandort
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblStandort.Appearance = Appearance15
        Me.lblStandort.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStandort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStandort.Location = New System.Drawing.Point(10, 19)
        Me.lblStandort.Name = "lblStandort"
        Me.lblStandort.Size = New System.Drawing.Size(130, 20)
        Me.lblStandort.TabIndex = 1005
        Me.lblStandort.Text = "Standort / Drucker"
        '
        'txtLastnr
        '
        Me.txtLastnr.AutoSize = False
        Me.txtLastnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtLastnr.Location = New System.Drawing.Point(142, 50)
        Me.txtLastnr.MaskInput = "nnnnnnnn"
        Me.txtLastnr.Name = "txtLastnr"
        Me.txtLastnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLastnr.Size = New System.Drawing.Size(94, 20)
        Me.txtLastnr.TabIndex = 1
        Me.txtLastnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblNextnr
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblNextnr.Appearance = Appearance3
        Me.lblNextnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNextnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextnr.Location = New System.Drawing.Point(10, 50)
        Me.lblNextnr.Name = "lblNextnr"
        Me.lblNextnr.Size = New System.Drawing.Size(130, 20)
        Me.lblNextnr.TabIndex = 1003
        Me.lblNextnr.Text = "letzte interne RENR"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.cmdPrint.Appearance = Appearance4
        Me.cmdPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.cmdPrint.Location = New System.Drawing.Point(381, 127)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(96, 24)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "Drucken"
        Me.cmdPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdPrint.Visible = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.cmdOK.Appearance = Appearance5
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.cmdOK.Location = New System.Drawing.Point(381, 127)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(394, 127)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(62, 24)
        Me.cmdExit.TabIndex = 1018
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "cmdExit"
        '
        'cmdReprint
        '
        Me.cmdReprint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdReprint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.cmdReprint.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReprint.Location = New System.Drawing.Point(381, 50)
        Me.cmdReprint.Name = "cmdReprint"
        Me.cmdReprint.Size = New System.Drawing.Size(96, 20)
        Me.cmdReprint.TabIndex = 1019
        Me.cmdReprint.TabStop = False
        Me.cmdReprint.Text = "nachdrucken"
        Me.cmdReprint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdReprint.Visible = False
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.Color.Transparent
        Me.picHeader.Image = CType(resources.GetObject("picHeader.Image"), System.Drawing.Image)
        Me.picHeader.Location = New System.Drawing.Point(19, 8)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(56, 48)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader.TabIndex = 115
        Me.picHeader.TabStop = False
        '
        'lblHeader
        '
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance8
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(142, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(322, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "ER - Barcodedruck"
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(494, 163)
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance10.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpHeader.Appearance = Appearance10
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(512, 64)
        Me.grpHeader.TabIndex = 115
        '
        'TabControl
        '
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance11.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance11
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance12.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance13.BackColor2 = System.Drawing.SystemColors.Window
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance13.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance13
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance14.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance14
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(496, 184)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandButton
        Me.TabControl.TabIndex = 116
        UltraTab1.Key = "Auswahl"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Auswahl"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'ER_BUCH_Barcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(512, 264)
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.TabControl)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ER_BUCH_Barcode"
        Me.Text = "Barcode drucken"
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.NachdruckModus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.txtAnzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStandort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents txtLastnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblNextnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtStandort As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblStandort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtAnzahl As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblAnzahl As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdChange As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblDatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdReprint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents NachdruckModus As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
