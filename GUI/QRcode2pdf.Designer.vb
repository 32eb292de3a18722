<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class QRcode2pdf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QRcode2pdf))
        Me.QR = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.PicBox = New System.Windows.Forms.PictureBox()
        CType(Me.PicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QR
        '
        Me.QR.BorderShadowColor = System.Drawing.Color.Empty
        Me.QR.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.QR.Image = CType(resources.GetObject("QR.Image"), Object)
        Me.QR.Location = New System.Drawing.Point(694, 397)
        Me.QR.Name = "QR"
        Me.QR.Size = New System.Drawing.Size(40, 40)
        Me.QR.TabIndex = 1
        '
        'PicBox
        '
        Me.PicBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicBox.Location = New System.Drawing.Point(0, 0)
        Me.PicBox.Name = "PicBox"
        Me.PicBox.Size = New System.Drawing.Size(776, 446)
        Me.PicBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBox.TabIndex = 2
        Me.PicBox.TabStop = False
        '
        'QRcode2pdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(776, 446)
        Me.Controls.Add(Me.QR)
        Me.Controls.Add(Me.PicBox)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "QRcode2pdf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "QR-Code positionieren und mit Doppelklick abschliessen"
        CType(Me.PicBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents QR As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents PicBox As PictureBox
End Class
