Imports Microsoft.Win32

Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Read Registry Keys from current user
        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
            ' A missing key or value gives Nothing, so ToString throws and the catch shows the
            ' not-found text. Separate Try blocks let the other fields still load.
            Active.Text = key.GetValue("Active").ToString
        Catch ex As Exception
            Active.Text = "Schlüssel ...\OutlookAddIn\Active nicht gefunden"
        End Try

        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
            PathDB.Text = key.GetValue("PathDB").ToString
        Catch ex As Exception
            PathDB.Text = "Schlüssel ...\OutlookAddIn\PathDB nicht gefunden"
        End Try

        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
            PathPGM.Text = key.GetValue("PathPGM").ToString
        Catch ex As Exception
            PathPGM.Text = "Schlüssel ...\OutlookAddIn\PathPGM nicht gefunden"
        End Try

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Ends the process at once, so nothing typed is saved. The form goes first: Mono finalizes
        ' what is left after Exit, and the message box it owns then laid it out with fonts already freed.
        Me.Dispose()
        Environment.Exit(0)
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Write Registry Keys to current user
        Try
            Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Pelvetor\OutlookAddIn")
            ' The text is stored as a string value, whatever it holds.
            key.SetValue("Active", Active.Text)
            ' Close writes the key at once; Mono would write it seconds later, after an Abbrechen.
            key.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Error: Write registry ...")
            ' Stops at the first failed write. Values written before it stay changed, and later
            ' ones are not written.
            Exit Sub
        End Try

        Try
            Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Pelvetor\OutlookAddIn")
            key.SetValue("PathDB", PathDB.Text)
            key.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Error: Write registry ...")
            Exit Sub
        End Try

        Try
            Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Pelvetor\OutlookAddIn")
            key.SetValue("PathPGM", PathPGM.Text)
            key.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Error: Write registry ...")
            Exit Sub
        End Try

        ' Reached only when all three writes succeeded.
        MsgBox("Registry-Werte erfolgreich geändert")

    End Sub

End Class
