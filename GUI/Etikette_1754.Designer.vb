<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Etikette_1754
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Der Dialog schließt sich mit Dispose; unter Mono gibt ShowDialog die gesperrten Fenster erst in OnFormClosed frei.
            If disposing AndAlso Me.Modal Then Me.OnFormClosed(New FormClosedEventArgs(CloseReason.None))
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Etikette_1754))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.txtEtikette = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.txtStandort = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Trennlinie = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        CType(Me.txtEtikette, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStandort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtEtikette
        '
        Me.txtEtikette.AcceptsReturn = True
        Me.txtEtikette.AlwaysInEditMode = True
        Appearance1.BorderColor = System.Drawing.Color.Black
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtEtikette.Appearance = Appearance1
        Me.txtEtikette.AutoSize = False
        Me.txtEtikette.Location = New System.Drawing.Point(9, 62)
        Me.txtEtikette.Multiline = True
        Me.txtEtikette.Name = "txtEtikette"
        Me.txtEtikette.Size = New System.Drawing.Size(266, 50)
        Me.txtEtikette.TabIndex = 1
        Me.txtEtikette.Text = "123456789012345678901234567890"
        '
        'cmdOK
        '
        Appearance7.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.cmdOK.Appearance = Appearance7
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdOK.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdOK.Location = New System.Drawing.Point(284, 62)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Padding = New System.Drawing.Size(5, 0)
        Me.cmdOK.Size = New System.Drawing.Size(50, 50)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtStandort
        '
        Me.txtStandort.AutoSize = False
        Me.txtStandort.DisplayMember = "CodeText"
        Me.txtStandort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtStandort.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtStandort.LimitToList = True
        Me.txtStandort.Location = New System.Drawing.Point(9, 29)
        Me.txtStandort.MaxLength = 3
        Me.txtStandort.Name = "txtStandort"
        Me.txtStandort.Size = New System.Drawing.Size(325, 20)
        Me.txtStandort.TabIndex = 0
        Me.txtStandort.TabStop = False
        Me.txtStandort.ValueMember = "Code"
        '
        'Trennlinie
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.Trennlinie.Appearance = Appearance2
        Me.Trennlinie.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Trennlinie.Location = New System.Drawing.Point(183, 62)
        Me.Trennlinie.Name = "Trennlinie"
        Me.Trennlinie.Size = New System.Drawing.Size(1, 50)
        Me.Trennlinie.TabIndex = 103
        Me.Trennlinie.Text = "UltraLabel1"
        '
        'UltraLabel3
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance9
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 8)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(140, 20)
        Me.UltraLabel3.TabIndex = 104
        Me.UltraLabel3.Text = "Standort / Drucker"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.cmdExit.Appearance = Appearance10
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(159, 73)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 105
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Etikette_1754
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(344, 122)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.Trennlinie)
        Me.Controls.Add(Me.txtStandort)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtEtikette)
        Me.Controls.Add(Me.cmdExit)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Etikette_1754"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Etikette drucken"
        CType(Me.txtEtikette, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStandort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtEtikette As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtStandort As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Trennlinie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
End Class
