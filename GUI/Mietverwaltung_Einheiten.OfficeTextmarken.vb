' Fills named places in an open Word document or Excel workbook with text, numbers or pictures
' through late-bound automation objects, then releases the application. The Word helpers check for
' the bookmark in WordDoc but write through WordApp.ActiveDocument, so both must point at the same
' document. Cleanup quits the application when IstGeladen is False and otherwise shows it, then
' clears the reference, so every fill call must come before cleanup.
Partial Public Class Mietverwaltung_Einheiten
    Inherits System.Windows.Forms.UserControl

    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        Try
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Dim TM As Object = WordApp.ActiveDocument.Bookmarks(nBookmark)
                Dim tRange As Object = TM.Range
                ' Setting a bookmark range's text deletes the bookmark, so it is added again over
                ' the new range to keep it findable for later calls.
                tRange.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, tRange)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        Try
            If nFile = "" Then Exit Sub
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Dim TM As Object = WordApp.ActiveDocument.Bookmarks(nBookmark)
                Dim tRange As Object = TM.Range
                ' An empty file name skips all of this. The bookmark is re-added over its range
                ' and then selected, so the picture lands at that spot.
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, tRange)

                WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                ' The picture is embedded in the document rather than linked to the file.
                WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub Word_Cleanup()
        Try
            If Not IstGeladen Then WordApp.Quit() Else WordApp.Visible = True
            WordApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Excel_Textmarke(ByVal nBookmark As String, ByVal nText As String, Optional ByVal nReplace As Boolean = False)
        Try
            ' Goto activates the named cell. Any failure is swallowed, so an unknown name changes
            ' nothing.
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value = nText
            Else
                ' Text is appended after a space, so "A" then "B" gives "A B".
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value & " " & nText
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function Excel_Zahlmarke(ByVal nBookmark As String, ByVal nZahl As Decimal, Optional ByVal nReplace As Boolean = False) As Boolean
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value = nZahl
            Else
                ' The number is added to the cell's value, so 10 plus 2.5 gives 12.5. The function
                ' returns False on any error.
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value + nZahl
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub Excel_Cleanup()
        Try
            If Not IstGeladen Then ExcelApp.Quit() Else ExcelApp.Visible = True
            ExcelApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception

        End Try
    End Sub

End Class
