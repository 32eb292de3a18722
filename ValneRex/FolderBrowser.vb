' Shows a folder dialog for the program directory and leaves the result in ErgPath: the lowercased
' selection passed through GetUNCPath.
Imports VELLENIA

Partial Public Class FolderBrowser
    Public ErgPath As String

    Public Sub FolderBrowser_show()
        FolderBrowserDialog.Description = "Pelvetor-Initialisierung:" & vbCrLf & vbCrLf & "Bitte Pelvetor-Programmverzeichnis angeben"
        FolderBrowserDialog.ShowNewFolderButton = False
        FolderBrowserDialog.ShowDialog()

        ' An empty selection sets ErgPath to "", so callers can test for "" to mean no folder was
        ' chosen.
        If FolderBrowserDialog.SelectedPath <> "" Then
            ErgPath = Systemfunktionen.GetUNCPath(FolderBrowserDialog.SelectedPath.ToString().ToLower())
        Else
            ErgPath = ""
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ErgPath = ""
        Parent.Dispose()
    End Sub
End Class
