''' <summary>
''' Its constructor puts a FolderBrowser inside a FormWindow, runs the folder dialog, disposes the
''' window, then copies the chosen path, or "" if none, into ErgPath.
''' </summary>
Public Class FolderBrowser_show
    Public ErgPath As String

    Public Sub New()
        Dim frm As New FormWindow()
        Dim usr As New FolderBrowser()
        frm.Controls.Add(usr)
        frm.cmdExit.SendToBack()
        frm.cmdExit.TabStop = False
        frm.Height = usr.Height
        frm.Width = usr.Width
        frm.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        frm.Text = "  Pelvetor: Programmpfad angeben"

        usr.FolderBrowser_show()
        frm.Dispose()

        ErgPath = usr.ErgPath
    End Sub
End Class
