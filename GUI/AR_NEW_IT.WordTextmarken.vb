' Fills bookmarks in the Word document held by WordApp and WordDoc: it replaces bookmark text,
' inserts a picture at a bookmark, or inserts a file's contents at a bookmark, and shows any error
' in a message box instead of throwing. Word_Cleanup ends the session by quitting Word or leaving
' it visible.
Partial Public Class AR_NEW_IT
	Inherits System.Windows.Forms.UserControl

#Region "Member"

#End Region

#Region "Methods"
	Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
		Try

			If WordDoc.Bookmarks.Exists(nBookmark) Then

				' If the selection fails, the error is ignored so the text replacement below still
				' runs.
				Try
					WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
				Catch
				End Try

			End If

			' An empty nText leaves the bookmark's existing contents unchanged.
			If WordDoc.Bookmarks.Exists(nBookmark) And nText <> "" Then
				Dim BookRange = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
				BookRange.Text = nText
				' Assigning Range.Text deletes the bookmark, so it is added again over the new
				' text.
				WordApp.ActiveDocument.Bookmarks.Add(nBookmark, BookRange)
			End If

		Catch e As Exception
			MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & e.ToString, MsgBoxStyle.Information, "Microsoft Word")
		End Try

	End Sub

	Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
		Try

			If nFile <> "" Then
				If WordDoc.Bookmarks.Exists(nBookmark) Then
					Dim BookRange = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
					WordApp.ActiveDocument.Bookmarks.Add(nBookmark, BookRange)
					WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()

					' The picture is embedded in the document (LinkToFile False, SaveWithDocument
					' True) at the selected bookmark.
					WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
				End If
			End If

		Catch e As Exception
			MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & e.ToString, MsgBoxStyle.Information, "Microsoft Word")
		End Try
	End Sub

	Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
		Try
			If nFile <> "" Then
				If WordDoc.Bookmarks.Exists(nBookmark) Then
					Dim RngRange = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
					' ConfirmConversions False inserts the file without Word asking how to convert
					' it.
					RngRange.InsertFile(nFile, , False)
				End If
			End If
		Catch e As Exception
			MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & e.ToString, MsgBoxStyle.Information, "Microsoft Word")
		End Try
	End Sub

	Private Sub Word_Cleanup()

		' When IstGeladen is true, Word stays open and is shown to the user rather than closed.
		If Not IstGeladen Then
			WordApp.Quit()
		Else
			WordApp.Visible = True
		End If
		WordApp = Nothing
		Me.Cursor = Cursors.Default

	End Sub


#End Region

End Class
