Partial Public Class KVERTRAG_SWK_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Leert die Tabelle, in der die Auswahl steht (oder die der Textmarke nBookmark), bis auf die
    ''' Zeile der Auswahl, damit sie beim Aktualisieren neu gefüllt werden kann.
    ''' </summary>
    Private Sub Word_DeleteTable(ByVal nBookmark As String)
        Try
            Dim tbl As Object
            If nBookmark <> "" AndAlso WordDoc.Bookmarks.Exists(nBookmark) Then
                tbl = WordDoc.Bookmarks(nBookmark).Range.Tables(1)
            Else
                tbl = WordApp.Selection.Tables(1)
            End If
            ' 13 = wdStartOfRangeRowNumber: die Zeile, in der die Auswahl beginnt
            Dim zeile As Integer = WordApp.Selection.Information(13)
            Do While tbl.Rows.Count > zeile
                tbl.Rows(zeile + 1).Delete()
            Loop
        Catch ex As Exception
            ' Keine Tabelle an der Auswahl: es gibt nichts zu leeren.
        End Try
    End Sub

    Private Sub Word_Cleanup()
        ' Word wird nur beendet, wenn es hier gestartet wurde; ein schon laufendes wird gezeigt.
        Try
            If IstGeladen = False Then
                WordApp.Quit()
            Else
                WordApp.Visible = True
            End If
        Catch ex As Exception
        End Try
        WordApp = Nothing
        Me.Cursor = Cursors.Default
    End Sub
End Class
