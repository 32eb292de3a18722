' Fills bookmarks in the open Word document (WordDoc/WordApp) with text, pictures, inserted files
' and QR code fields, and closes Word down afterwards. Every filler first checks that the bookmark
' exists, so a template without it is simply skipped. The helpers that re-create their bookmark
' after writing leave it in place for later passes. Insert_KopfFuss chooses header and footer
' files, preferring project-specific documents over program-option defaults, and hands them to
' Word_Baustein. Word_Cleanup must run last because it releases WordApp.
Partial Public Class Maengel_LST_MNGprojektnr
	Inherits System.Windows.Forms.UserControl

#Region "Vererbte Deklarationen"

#End Region

#Region "Word"

    Private Sub FreimeldungPdfFoto(ByVal nBookmark As String, ByVal nFile As String)
        ' Fügt die übergebene Grafik in die angegebene Textmarke ein.
        ' Hochformatige Grafiken werden gedreht.

        If WordDoc.Bookmarks.Exists(nBookmark) Then
            ' Unlike the other fillers this has no Try, so a Word error reaches the caller.
            Dim wTextmarke = WordApp.ActiveDocument.Bookmarks(nBookmark)

            Dim wBereich = wTextmarke.Range
            ' Re-adding the bookmark over its own range before selecting makes the picture go in
            ' at the bookmark position.
            WordApp.ActiveDocument.Bookmarks.Add(nBookmark, wBereich)

            WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()

            ' The arguments are LinkToFile False and SaveWithDocument True, so the image is
            ' embedded in the document.
            With WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                .LockAspectRatio = True
                ' Portrait images get width 156 and are turned -90 degrees into landscape; with
                ' the aspect ratio locked, the height follows. Landscape images instead get height
                ' 156.
                If .Height > .Width Then
                    .Width = 156
                    ' The inline picture is converted to a floating shape first so that it can be
                    ' rotated.
                    With .ConvertToShape
                        .WrapFormat.Type = 4
                        .Rotation = -90.0F
                    End With
                Else
                    .Height = 156
                End If
            End With
        End If
	End Sub
	Private Sub Word_Cleanup()
		' When IstGeladen is set, Word stays open and visible for the user; otherwise the instance
		' is quit.
		If IstGeladen Then
			WordApp.Visible = True
		Else
			WordApp.Quit()
		End If
		WordApp = Nothing
		Cursor = Windows.Forms.Cursors.Default
	End Sub
	Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
		Dim wBereich As Object
		Try
			If WordDoc.Bookmarks.Exists(nBookmark) Then
				' A failed select is ignored so that the text can still be written below.
				Try  ' Fehler-Abfang wenn die Textmarke in einer Grafik, also einem Kasten, liegt
					WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
				Catch
				End Try
			End If

			If WordDoc.Bookmarks.Exists(nBookmark) Then
				Dim wTextmarke = WordApp.ActiveDocument.Bookmarks(nBookmark)
				wBereich = wTextmarke.Range
				' Assigning Range.Text replaces the bookmarked content, which can drop the
				' bookmark. The next line re-creates it over the new text.
				wBereich.Text = nText
				WordApp.ActiveDocument.Bookmarks.Add(nBookmark, wBereich)
			End If
		Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" + nBookmark + "«" + vbCrLf + vbCrLf + ex.ToString, vbInformation, "Microsoft Word")
		End Try
	End Sub
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        ' Fügt die übergebene Grafik in die angegebene Textmarke ein.
        ' Bei vorhandener Textmarke wird auf nicht vorhandene Grafik geprüft.
        ' Dann wird die die angegebene Grafik eingetragen, und die Textmarke wieder vollständig gesetzt.
        Try
            ' An empty file name does nothing.
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    Dim wTextmarke = WordApp.ActiveDocument.Bookmarks(nBookmark)

                    Dim wBereich = wTextmarke.Range
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, wBereich)

                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()

                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" + nBookmark + "«" + vbCrLf + vbCrLf + ex.ToString, vbInformation, "Microsoft Word")
        End Try
    End Sub
	Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
		Try
			If nFile <> "" Then
				If WordDoc.Bookmarks.Exists(nBookmark) Then
					Dim wTextmarke = WordApp.ActiveDocument.Bookmarks(nBookmark)
					Dim wBereich = wTextmarke.Range
					' Inserts the file's content at the bookmark; ConfirmConversions is False, so
					' no conversion dialog appears.
					wBereich.InsertFile(nFile, , False)
				End If
			End If
		Catch ex As Exception
			MsgBox("Fehler bei Verarbeitung der Textmarke »" + nBookmark + "«" + vbCrLf + vbCrLf + ex.ToString, vbInformation, "Microsoft Word")
		End Try
	End Sub
	Private Sub Word_QRcode(ByVal nBookmark As String, ByVal nQRcode As String)
		Try
			If nQRcode <> "" Then
				If WordDoc.Bookmarks.Exists(nBookmark) Then
					Dim wTextmarke = WordApp.ActiveDocument.Bookmarks(nBookmark)
					Dim wBereich = wTextmarke.Range
					' The QR content is wrapped in gAZ on both sides inside the DISPLAYBARCODE
					' field code; Update then renders the code.
					Dim wFeld = wBereich.Fields.Add(wBereich, -1, "DISPLAYBARCODE " + VELLENIA.syKonstanten.gAZ + "" + nQRcode + "" + VELLENIA.syKonstanten.gAZ + " QR \q 3", False)
					wFeld.update()
				End If
			End If
		Catch ex As Exception
			MsgBox("Fehler bei Verarbeitung der Textmarke »" + nBookmark + "«" + vbCrLf + vbCrLf + ex.ToString, vbInformation, "Microsoft Word")
		End Try
	End Sub
	Private Sub Insert_KopfFuss()
		Dim wDat As String
		Dim DOKVLdat As New GBO.DOKVL

		' Word_Baustein skips a missing bookmark itself, so one check covers both parts.
		If WordDoc.Bookmarks.Exists("Kopfzeilen") Or WordDoc.Bookmarks.Exists("Fusszeilen") Then

			' KopfFuss Projekt aus der Datenbank Tabelle Dokument (DMSdoks) entnehmen.
			If Not rPJ.PJprojektnr = 0 Then
				Try
					wDat = DOKVLdat.Read_DOKVL_Bereich(rPJ.PJprojektnr, "998").DVLfile

					If Len(wDat) > 0 Then
						Word_Baustein("Kopfzeilen", VELLENIA.syKonstanten.gDokPath & "\" & wDat)
						' A project header was found, so the default header from PARSY5.x1 is
						' skipped.
						GoTo Fuss
					End If
				Catch ex As Exception
					' Datei nicht vorhanden
					Diagnostics.Trace.WriteLine("Vorlage Kopfzeilen " & wDat & vbCrLf & ex.ToString)
				End Try
			End If

			' Kopfzeile aus den Programmoptionen (PARSY5, x1)
			If Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then
				Word_Baustein("Kopfzeilen", VELLENIA.syKonstanten.gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1)
			End If
' Word_Baustein catches its own errors, so these Catch blocks mainly see failures of the DOKVL
' lookup. Those are traced, and the default is used.
Fuss:
			If Not rPJ.PJprojektnr = 0 Then
				Try
					wDat = DOKVLdat.Read_DOKVL_Bereich(rPJ.PJprojektnr, "999").DVLfile
					If Len(wDat) > 0 Then
						Word_Baustein("Fusszeilen", VELLENIA.syKonstanten.gDokPath & "\" & wDat)
						' Ends early so the project footer is not followed by the default from
						' PARSY5.x2.
						Exit Sub
					End If
				Catch ex As Exception
					' Datei nicht vorhanden
					Diagnostics.Trace.WriteLine("Vorlage Fusszeilen " & wDat & vbCrLf & ex.ToString)
				End Try
			End If

			If Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then
				Word_Baustein("Fusszeilen", VELLENIA.syKonstanten.gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2)
			End If
		End If
    End Sub

#End Region


End Class
