<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackGroundPicture
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Picture As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Picture = New System.Windows.Forms.PictureBox()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture
        '
        Me.Picture.BackColor = System.Drawing.Color.White
        Me.Picture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Picture.Location = New System.Drawing.Point(0, 0)
        Me.Picture.Name = "Picture"
        Me.Picture.Size = New System.Drawing.Size(886, 480)
        Me.Picture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Picture.TabIndex = 0
        Me.Picture.TabStop = False
        '
        'BackGroundPicture
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Picture)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "BackGroundPicture"
        Me.Size = New System.Drawing.Size(886, 480)
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
