Imports VELLENIA.syKonstanten

''' <summary>
''' Pflege der Vorlage der Dokumentordner (Projekt 0), nach der die Ordner neuer Projekte angelegt
''' werden; der Baum wird in einem eigenen Fenster gezeigt.
''' </summary>
Public Class OrdnerTree_show

    Public Sub New()
        Dim frm As New FormWindow
        Dim tree As New OrdnerTree
        frm.FormBorderStyle = FormBorderStyle.Sizable
        frm.Controls.Add(tree)
        tree.Dock = DockStyle.Fill
        tree.ListTree(0, 0, 0, Nothing)
        tree.ExpandAll()
        frm.Width = 420
        frm.Height = 560
        VELLENIA.syFunktionen.CalcWindowPos(frm.Height, frm.Width)
        If gMousePosX <> 0 Or gMousePosY <> 0 Then
            frm.StartPosition = FormStartPosition.Manual
            frm.Top = gMousePosY
            frm.Left = gMousePosX
        End If
        frm.Text = "  Dokumentordner"
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
