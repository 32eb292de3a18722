' The exit button stores "exit" in the shared gCmdRC, then disposes the window.
Imports VELLENIA

Partial Public Class FormWindow
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        syKonstanten.gCmdRC = "exit"
        Dispose()
    End Sub
End Class
