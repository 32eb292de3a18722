<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SQLconsole
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents txtSQL As System.Windows.Forms.TextBox
    Friend WithEvents grdErgebnis As System.Windows.Forms.DataGridView
    Friend WithEvents cmdAusführen As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtSQL = New System.Windows.Forms.TextBox()
        Me.grdErgebnis = New System.Windows.Forms.DataGridView()
        Me.cmdAusführen = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        CType(Me.grdErgebnis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSQL
        '
        Me.txtSQL.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtSQL.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.txtSQL.Location = New System.Drawing.Point(12, 12)
        Me.txtSQL.Multiline = True
        Me.txtSQL.Name = "txtSQL"
        Me.txtSQL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSQL.Size = New System.Drawing.Size(676, 100)
        Me.txtSQL.TabIndex = 0
        '
        'grdErgebnis
        '
        Me.grdErgebnis.AllowUserToAddRows = False
        Me.grdErgebnis.AllowUserToDeleteRows = False
        Me.grdErgebnis.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdErgebnis.Location = New System.Drawing.Point(12, 150)
        Me.grdErgebnis.Name = "grdErgebnis"
        Me.grdErgebnis.ReadOnly = True
        Me.grdErgebnis.Size = New System.Drawing.Size(676, 300)
        Me.grdErgebnis.TabIndex = 3
        '
        'cmdAusführen
        '
        Me.cmdAusführen.Location = New System.Drawing.Point(12, 118)
        Me.cmdAusführen.Name = "cmdAusführen"
        Me.cmdAusführen.Size = New System.Drawing.Size(100, 25)
        Me.cmdAusführen.TabIndex = 1
        Me.cmdAusführen.Text = "Ausführen"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(588, 118)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(100, 25)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "Schließen"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(120, 122)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(460, 20)
        Me.lblStatus.TabIndex = 4
        '
        'SQLconsole
        '
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(700, 462)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdAusführen)
        Me.Controls.Add(Me.grdErgebnis)
        Me.Controls.Add(Me.txtSQL)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "SQLconsole"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SQL-Konsole"
        CType(Me.grdErgebnis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
