Partial Class FormWindow
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Die Masken schließen ihr Fenster mit Dispose. Unter Mono gibt ShowDialog die Fenster, die es gesperrt hat,
            ' erst in OnFormClosed wieder frei, das es für einen verworfenen Dialog nicht aufruft; und ein verworfener Dialog
            ' beendet seine Schleife nicht und bleibt Hauptfenster des Threads (Aufklappmenüs und das WM_QUIT von Programm
            ' beenden gehen an ihn). Er wird daher nur verborgen und verworfen, wenn ShowDialog danach sein Fenster zerstört.
            If Me.Modal Then
                Me.OnFormClosed(New FormClosedEventArgs(CloseReason.None))
                Me.Hide()
                bVerwerfen = True
                Exit Sub
            End If
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private bVerwerfen As Boolean
    Protected Overrides Sub DestroyHandle()
        MyBase.DestroyHandle()
        If bVerwerfen Then bVerwerfen = False : Me.Dispose()
    End Sub
    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public WithEvents cmdExit As System.Windows.Forms.Button
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(-100, -100)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(120, 32)
        Me.cmdExit.TabIndex = 999
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "cmdExit"
        '
        'FormWindow
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(208, 78)
        Me.Controls.Add(Me.cmdExit)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormWindow"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormWindow"
        Me.ResumeLayout(False)

    End Sub
End Class
