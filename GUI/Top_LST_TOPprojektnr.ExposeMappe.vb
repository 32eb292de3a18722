' Builds exposé PDFs by merging source PDFs listed in a DataTable and optionally stamping a cover
' text on the first page. MischdokumentExpose handles one unit and, unless the mode is
' "Verzeichnis", files the result in document storage with a link to the unit and an optional
' portal attachment. MischdokumentMappe merges the files of every unit that passes the selection
' filters into one booklet that is only written to the folder. GetVarTopFileName and FirstTopMatch
' find the per-unit file in a folder. The Word helpers fill bookmarks and release Word, relying on
' the shared WordApp/WordDoc fields. Both merge routines also read the shared xDB cover settings
' and lTOPprojektnr.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Shared
Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.Pdf
Imports Vintasoft.Imaging.Pdf.Drawing
Imports Vintasoft.Imaging.Drawing
Imports Vintasoft.Imaging.Drawing.Gdi

Imports VELLENIA


Partial Public Class Top_LST_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

#Region " Vars & Data "

#End Region

#Region " Mischdokumente "

    ''' <summary>
    ''' Returns True only if every listed file was found and no exception occurred. A missing file
    ''' gives False, but the PDF is still written and stored. The placeholders &amp;P, &amp;B,
    ''' &amp;T, &amp;G and &amp;Z in nEXPname and nDeckblatt become project number, lot, "Top " plus
    ''' unit number, floor name and room title.
    ''' </summary>
    Private Function MischdokumentExpose(ByVal nTOP As GBO.TOPS,
                                         ByVal nDatei As String,
                                         ByVal nTitel As String,
                                         ByVal nEinzel As Boolean,
                                         ByVal nPelvetor As String,
                                         ByVal nPrint As String,
                                         ByVal nPrinter As String,
                                         ByVal nCopies As Long,
                                         ByVal nEXPdoc As DataTable,
                                         ByVal nEXPdir As String,
                                         ByVal nEXPname As String,
                                         ByVal nPortalDoc As Boolean,
                                         ByVal nDeckblatt As String) As Boolean

        Dim pTOP, rTOP As New GBO.TOPS
        Dim pProjekt As New GBO.PROJEKT
        Dim pBaulos As New GBO.BAULOS
        Dim pMivilor As New GBO.MIVILOR
        Dim pDoktop As New GBO.DOK_TOP
        Dim pDoktopL As New GBO.DOK_TOPListe

        Me.Cursor = Cursors.WaitCursor

        Try
            Trace.WriteLine("Mischdokument " & nTOP.TOPeinheitennr & " Exposé")

            '------------------------- Temp Ordner & Dateineame  -------------------------------
            If nEXPdir = "" Then nEXPdir = gUserApplPath & "\temp\Expose"
            ' The folder must exist before the PdfDocument below is created in it with
            ' FileMode.Create.
            CreateDirectory(nEXPdir)

            Dim nLogKz As Boolean

            Dim xZimmer As Decimal
            Dim xTitel As String
            Dim xFilePfadName As String
            Dim xFileName As String
            Dim xZielName As String
            Dim xFile As String
            Dim xTitelKurz As String

            ' Ceiling equals Floor only for whole numbers, so 3 rooms gives "3-Zi" and 2.5 gives
            ' "2.5-Zi" with the culture's decimal separator. With 0 rooms, "#" formats to an empty
            ' string, giving "-Zi".
            If Math.Ceiling(nTOP.TOPzimmer) = Math.Floor(nTOP.TOPzimmer) Then
                xZimmer = nTOP.TOPzimmer
                xTitel = CStr(Format(xZimmer, "#") & "-Zi")
            Else
                xZimmer = nTOP.TOPzimmer
                xTitel = CStr(Format(xZimmer, "#.0") & "-Zi")
            End If
            ' The short title is the export name with all placeholders removed. It goes into the
            ' stored file name and into the LIKE search for older documents, so both places must
            ' build it the same way.
            xTitelKurz = CleanFileName(nEXPname.Replace("&P", "").Replace("&B", "").Replace("&T", "").Replace("&G", "").Replace("&Z", "")).Replace(" ", "_")
            ' Example: the name "&P &T Expose" for project 123, unit "5" becomes "123 Top 5
            ' Expose", then "123_Top_5_Expose.pdf" in the export folder.
            xFileName = nEXPdir & "\" & nEXPname.Replace("&P", CStr(nTOP.TOPprojektnr)).Replace("&B", nTOP.TOPbaulos).Replace("&T", "Top " & nTOP.TOPeinheitennr).Replace("&G", GBO.A_BO.LadeCodebezeichnung("GESCHOSS", nTOP.TOPgeschoss, "A")).Replace("&Z", xTitel).Replace(" ", "_") & ".pdf"

            ' The storage title keeps its spaces, unlike the file names.
            xFilePfadName = Trim(nEXPname.Replace("&P", "").Replace("&B", "").Replace("&T", "").Replace("&G", "").Replace("&Z", "")) & " Top " & nTOP.TOPeinheitennr

            ' FileMode.Create overwrites an existing exposé of the same name, so each run starts
            ' from an empty document.
            Dim xPdfDoc As New PdfDocument(xFileName, IO.FileMode.Create, New PdfFormat("1.6", True, True))
            Dim i As Integer
            For i = 0 To nEXPdoc.Rows.Count - 1
                ' Rows with Art set are resolved per unit from folder and file pattern. Other rows
                ' hold one fixed full path that is used unchanged for every unit.
                If nEXPdoc.Rows(i).Item("Art") = True Then
                    xFile = GetVarTopFileName(nEXPdoc.Rows(i).Item("Pfad"), nEXPdoc.Rows(i).Item("Datei"), nTOP.TOPeinheitennr)
                Else
                    xFile = CStr(nEXPdoc.Rows(i).Item("PfadDatei"))
                End If
                ' A missing file is reported and flagged, and the loop goes on with the remaining
                ' rows.
                If Not FileExists(xFile) Then
                    MsgBox("Top " & nTOP.TOPeinheitennr & ": Datei " & xFile & " nicht gefunden.", MsgBoxStyle.Critical, "Exposé erstellen")
                    nLogKz = True
                Else
                    ' Each source is opened, its pages are appended, and it is disposed before
                    ' SaveChanges writes the growing target file.
                    Dim xPdfDoc1 As New PdfDocument(xFile, True)
                    xPdfDoc.Pages.AddRange(xPdfDoc1.Pages.ToArray())
                    xPdfDoc1.Dispose()
                    xPdfDoc.SaveChanges()
                End If
            Next

            ' The cover text goes on page 0. If no file was merged, there is no page 0, and the
            ' Catch returns False.
            If nDeckblatt <> "" Then
                Using g2 As PdfGraphics = PdfGraphics.FromPage(xPdfDoc.Pages(0))
                    Dim font As IDrawingFont = New GdiFont(xDB.FontName, xDB.FontSize, False, True)
                    Dim brush As PdfBrush = New PdfBrush(Color.FromArgb(xDB.ColorRed, xDB.ColorGreen, xDB.ColorBlue))
                    Dim layoutProperties As TextLayoutProperties = New TextLayoutProperties()
                    Dim xposition As PointF = New PointF()
                    ' With "L" the text is anchored at the left media edge plus the border; with
                    ' "R" at the right edge minus the border. Any other value leaves X at 0 with
                    ' the default alignment. Y is always taken from PosBottom.
                    If xDB.Alignment = "L" Then layoutProperties.TextAlignment = AnchorType.Left
                    If xDB.Alignment = "L" Then xposition.X = xPdfDoc.Pages(0).MediaBox.Left + xDB.PosBorder
                    If xDB.Alignment = "R" Then layoutProperties.TextAlignment = AnchorType.Right
                    If xDB.Alignment = "R" Then xposition.X = xPdfDoc.Pages(0).MediaBox.Right - xDB.PosBorder
                    xposition.Y = xDB.PosBottom
                    ' Same substitution as the file name, but spaces are kept for display.
                    Dim xTxt As String = nDeckblatt.Replace("&P", CStr(nTOP.TOPprojektnr)).Replace("&B", nTOP.TOPbaulos).Replace("&T", "Top " & nTOP.TOPeinheitennr).Replace("&G", GBO.A_BO.LadeCodebezeichnung("GESCHOSS", nTOP.TOPgeschoss, "A")).Replace("&Z", xTitel)
                    g2.DrawString(xTxt, font, brush, xposition, layoutProperties)
                End Using
                xPdfDoc.SaveChanges()
            End If

            ' The target must be closed before FileCopy reads it below.
            xPdfDoc.Dispose()
            '------------------------- Speichern -------------------------------
            If nPelvetor <> "Verzeichnis" Then
                ' A name of placeholders only leaves the title "_", and "%__%" would match every
                ' document of the unit.
                If nPelvetor = "Ersetzen" And xTitelKurz.Trim("_"c) <> "" Then
                    '-------------- alte Dokumente löschenals Datei am Server oder FTP
                    pDoktopL.Load_DOK_TOP_Liste("", "WHERE DTOprojektnr = " & lTOPprojektnr & " AND DTOeinheitennr = '" & nTOP.TOPeinheitennr.Replace("'", "''") & "' AND STfilename like '%_" & xTitelKurz.Replace("'", "''") & "%'", False)
                    ' Each existing document of this unit whose stored name contains the short
                    ' title is removed from both the link table and storage.
                    If pDoktopL.Count_DOK_TOP > 0 Then
                        ' The list is 1-based, so items run from 1 to Count_DOK_TOP.
                        For j As Long = 1 To pDoktopL.Count_DOK_TOP
                            pDoktop = New GBO.DOK_TOP
                            pDoktop = pDoktopL.Get_DOK_TOP(j)
                            pDoktop.Delete_DOK_TOP(pDoktop)
                            GBO.A_BO.miviLor_löschen(pDoktop.DTOstoreid)
                            '-------------- alte Dokumente in Kopie löschen als Datei am Server oder FTP
                            If gPgmIP > 0 And pDoktop._STweb = True Then
                                ' Portal copies exist only when gPgmIP is positive and the old
                                ' document was flagged for the web, so only those are deleted.
                                Dim pWebAnh As New GBO.WWW_ANHANG
                                With pWebAnh
                                    .WAbereich = "D"
                                    .WAprojektnr = pDoktop.DTOprojektnr
                                    .WAeinheitennr = pDoktop.DTOeinheitennr
                                    .WAstoreid = pDoktop.DTOstoreid
                                    .Delete_WWW_ANHANG(pWebAnh)
                                End With
                            End If
                        Next
                    End If
                End If

                '-------------- Datei in Doklink aufnehmen
                pMivilor = New GBO.MIVILOR
                ' The storage ID is fetched first because CreateFileName embeds it in the stored
                ' name.
                pMivilor.STstoreid = GBO.A_BO.GetNewRecordID("ST")

                ' Unit number and short title are part of the name, which is what the "Ersetzen"
                ' LIKE search matches on later runs.
                pMivilor.STfilename = CreateFileName(nTOP.TOPprojektnr, 0, pMivilor.STstoreid, "TO", nTOP.TOPeinheitennr & "_" & xTitelKurz)
                pMivilor.STfileorig = xFileName
                pMivilor.STfiletype = "pdf"

                pMivilor.STfilename = pMivilor.STfilename & ".pdf"
                xZielName = gFilePath & pMivilor.STfilename
                ' The file is copied into the storage folder before any database record is
                ' written.
                FileCopy(xFileName, xZielName)

                pMivilor.SThnr = 1
                pMivilor.STtitel = xFilePfadName
                pMivilor.STdescription = ""
                pMivilor.STdatum = Today
                pMivilor.STweb = nPortalDoc
                ' Exit Function returns the default False when an insert fails.
                If Not pMivilor.Insert_MIVILOR(pMivilor) Then Exit Function
                pDoktop = New GBO.DOK_TOP
                pDoktop.DTOstoreid = pMivilor.STstoreid
                pDoktop.DTOprojektnr = nTOP.TOPprojektnr
                pDoktop.DTOeinheitennr = nTOP.TOPeinheitennr
                ' This link record is what ties the stored file to the unit; the "Ersetzen" search
                ' uses it on later runs.
                If Not pDoktop.Insert_DOK_TOP(pDoktop) Then Exit Function
                ' The portal attachment reuses the storage ID and title, with sort 0.
                If nPortalDoc Then
                    'Ablage eine Anhangliste für Website
                    Dim pWebAnh As New GBO.WWW_ANHANG
                    With pWebAnh
                        .WAbereich = "D"
                        .WAprojektnr = nTOP.TOPprojektnr
                        .WAeinheitennr = nTOP.TOPeinheitennr
                        .WAstoreid = pMivilor.STstoreid
                        .WAsort = 0
                        .WAtext = pMivilor.STtitel
                        If Not .Insert_WWW_ANHANG(pWebAnh) Then Exit Function
                    End With
                End If

            End If
            Trace.WriteLine("Mischdokument " & nTOP.TOPeinheitennr & " Exposé Ende " & nLogKz)
            ' A missing source file yields False even though the document was stored.
            If nLogKz = True Then Return False
            Return True

        Catch ex As Exception
            ' The error is shown, then the shared Excel and Word objects are released. Any error
            ' during this cleanup is ignored, so the method still returns False.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
            Try
                ExcelSheet = Nothing
                ExcelBook = Nothing
                Excel_Cleanup()
                WordDoc = Nothing
                Word_Cleanup()
                GC.Collect()
            Catch ex1 As Exception
            End Try
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Merges into one file named from nEXPname, where only &amp;P is filled, using lTOPprojektnr.
    ''' For each Art row, every unit in lTOPS that passes all four SEL filters contributes its file,
    ''' in list order. Fixed rows are appended once. Nothing is stored in the database.
    ''' </summary>
    Private Function MischdokumentMappe(ByVal lTOPS As GBO.TOPSListe,
                                        ByRef SEL As DOKVL_select_show,
                                         ByVal nDatei As String,
                                         ByVal nTitel As String,
                                         ByVal nEinzel As Boolean,
                                         ByVal nPelvetor As String,
                                         ByVal nPrint As String,
                                         ByVal nPrinter As String,
                                         ByVal nCopies As Long,
                                         ByVal nEXPdoc As DataTable,
                                         ByVal nEXPdir As String,
                                         ByVal nEXPname As String,
                                         ByVal nPortalDoc As Boolean,
                                         ByVal nDeckblatt As String) As Boolean

        Dim pTOP, rTOP As New GBO.TOPS
        Dim pProjekt As New GBO.PROJEKT
        Dim pBaulos As New GBO.BAULOS
        Dim pMivilor As New GBO.MIVILOR
        Dim pDoktop As New GBO.DOK_TOP
        Dim pDoktopL As New GBO.DOK_TOPListe

        Me.Cursor = Cursors.WaitCursor

        Dim xPdfDoc As PdfDocument = Nothing
        Dim xPdfDoc1 As PdfDocument = Nothing
        Try
            '------------------------- Temp Ordner & Dateineame  -------------------------------
            If nEXPdir = "" Then nEXPdir = gUserApplPath & "\temp\Expose"
            ' After the default above, this is always true, so the block always runs.
            If nEXPdir <> "" Then
                CreateDirectory(nEXPdir)

                Dim nLogKz As Boolean

                Dim xFileName As String
                Dim xFile As String

                xFileName = nEXPdir & "\" & nEXPname.Replace("&P", CStr(lTOPprojektnr)).Replace("&B", "").Replace("&T", "").Replace("&G", "").Replace("&Z", "").Replace(" ", "_") & ".pdf"

                xPdfDoc = New PdfDocument(xFileName, IO.FileMode.Create, New PdfFormat("1.6", True, True))
                Dim i As Integer
                Dim x As Long
                For i = 0 To nEXPdoc.Rows.Count - 1
                    If nEXPdoc.Rows(i).Item("Art") = True Then
                        For x = 1 To lTOPS.Count_TOPS
                            ' Lot filter: a blank filter takes all units. Otherwise the unit's
                            ' non-empty lot must occur as a substring of SEL.xBaulos, so "A,B"
                            ' takes lots "A" and "B". Units with an empty lot are skipped.
                            If SEL.xBaulos = " " Or SEL.xBaulos = "" Or (lTOPS.Get_TOPS(x).TOPbaulos <> "" And SEL.xBaulos.Contains(lTOPS.Get_TOPS(x).TOPbaulos)) Then
                                ' With no unit selected, the unit type must equal SEL.xArt; with a
                                ' unit selected, any type passes.
                                If (SEL.xEinheit = "" And SEL.xArt = lTOPS.Get_TOPS(x).TOPeinheitenart) Or SEL.xEinheit <> "" Then
                                    ' "alle" includes every status; otherwise units with status
                                    ' "4" are left out.
                                    If SEL.xSelect = "alle" Or lTOPS.Get_TOPS(x).TOPehstatus <> "4" Then
                                        ' A room filter of 0 means any room count; otherwise an
                                        ' exact match is required.
                                        If SEL.xZimmer = 0 Or SEL.xZimmer = lTOPS.Get_TOPS(x).TOPzimmer Then
                                            xFile = GetVarTopFileName(nEXPdoc.Rows(i).Item("Pfad"), nEXPdoc.Rows(i).Item("Datei"), lTOPS.Get_TOPS(x).TOPeinheitennr)
                                            ' A missing unit file is reported and flagged, and the
                                            ' remaining units and rows are still merged.
                                            If Not FileExists(xFile) Then
                                                MsgBox("Top " & lTOPS.Get_TOPS(x).TOPeinheitennr & ": Datei " & xFile & " nicht gefunden.", MsgBoxStyle.Critical, "Exposé erstellen")
                                                nLogKz = True
                                            Else
                                                xPdfDoc1 = New PdfDocument(xFile, True)
                                                xPdfDoc.Pages.AddRange(xPdfDoc1.Pages.ToArray())
                                                xPdfDoc1.Dispose()
                                                xPdfDoc.SaveChanges()
                                            End If

                                        End If
                                    End If
                                End If
                            End If
                        Next

                    Else
                        ' Fixed files are not checked for existence; a missing one raises and ends
                        ' the whole booklet in the Catch.
                        xFile = CStr(nEXPdoc.Rows(i).Item("PfadDatei"))
                        xPdfDoc1 = New PdfDocument(xFile, True)
                        xPdfDoc.Pages.AddRange(xPdfDoc1.Pages.ToArray())
                        xPdfDoc1.Dispose()
                        xPdfDoc.SaveChanges()
                    End If
                Next

                If nDeckblatt <> "" Then
                    Dim xTitel As String
                    ' The cover title comes from the room filter, so 3 gives "3-Zi-Wohnungen" and
                    ' 0 gives "-Zi-Wohnungen".
                    If Math.Ceiling(SEL.xZimmer) = Math.Floor(SEL.xZimmer) Then
                        xTitel = CStr(Format(SEL.xZimmer, "#") & "-Zi-Wohnungen")
                    Else
                        xTitel = CStr(Format(SEL.xZimmer, "#.0") & "-Zi-Wohnungen")
                    End If
                    Using g2 As PdfGraphics = PdfGraphics.FromPage(xPdfDoc.Pages(0))
                        Dim font As IDrawingFont = New GdiFont(xDB.FontName, xDB.FontSize, False, True)
                        Dim brush As PdfBrush = New PdfBrush(Color.FromArgb(xDB.ColorRed, xDB.ColorGreen, xDB.ColorBlue))
                        Dim layoutProperties As TextLayoutProperties = New TextLayoutProperties()
                        Dim xposition As PointF = New PointF()
                        If xDB.Alignment = "L" Then layoutProperties.TextAlignment = AnchorType.Left
                        If xDB.Alignment = "L" Then xposition.X = xPdfDoc.Pages(0).MediaBox.Left + xDB.PosBorder
                        If xDB.Alignment = "R" Then layoutProperties.TextAlignment = AnchorType.Right
                        If xDB.Alignment = "R" Then xposition.X = xPdfDoc.Pages(0).MediaBox.Right - xDB.PosBorder
                        xposition.Y = xDB.PosBottom
                        ' Only &P and &Z get values here; the unit-specific placeholders are
                        ' cleared.
                        Dim xTxt As String = nDeckblatt.Replace("&P", CStr(lTOPprojektnr)).Replace("&B", "").Replace("&T", "").Replace("&G", "").Replace("&Z", xTitel)
                        g2.DrawString(xTxt, font, brush, xposition, layoutProperties)
                    End Using
                    xPdfDoc.SaveChanges()
                End If
                xPdfDoc.Dispose()
                ' The booklet file stays on disk even when False is returned.
                If nLogKz = True Then Return False

            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
            ' Whatever document is still open is disposed so the file is not left locked.
            If xPdfDoc1 IsNot Nothing Then xPdfDoc1.Dispose()
            If xPdfDoc IsNot Nothing Then xPdfDoc.Dispose()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Two naming schemes are supported. A Datei beginning with "top " or "top_" (any case) keeps
    ''' those four characters and appends the unit, so "Top_12_Plan.pdf" for unit "7" searches
    ''' "Top_7". Otherwise the first space or underscore after the first character is the separator,
    ''' so "3_Plan.pdf" for unit "12" searches "12_*" and takes the first match. When nothing is
    ''' found, a text ending in "..." is returned, which the callers' FileExists check rejects and
    ''' reports.
    ''' </summary>
    Private Function GetVarTopFileName(ByVal nPfad As String,
                                       ByVal nFile As String,
                                       ByVal nEinheitennr As String) As String

        Dim xFile As String
        Dim xPos As Long
        If nFile.ToLower.StartsWith("top ") Or nFile.ToLower.StartsWith("top_") Then
            Try
                xFile = FirstTopMatch(nPfad, nFile.Substring(0, 4) & nEinheitennr)
            Catch ex As Exception
                xFile = nFile.Substring(0, 4) & nEinheitennr & "..."
            End Try

        Else
            xPos = nFile.IndexOfAny({" "c, "_"c}, 1)
            Try
                xFile = Directory.GetFiles(nPfad, nEinheitennr & nFile.Substring(xPos, 1) & "*")(0)
            Catch ex As Exception
                xFile = nEinheitennr & nFile.Substring(xPos, 1) & "..."
            End Try

        End If

        Return xFile

    End Function

    ''' <summary>
    ''' Without the digit check, the prefix "Top_1" would also match "Top_12.pdf". A name counts
    ''' only if it ends right after the prefix or continues with a non-digit: "Top_12.pdf" is
    ''' rejected and "Top_1_Plan.pdf" is accepted. The exception makes the caller build its
    ''' placeholder name.
    ''' </summary>
    Private Function FirstTopMatch(ByVal nPfad As String, ByVal nPrefix As String) As String
        For Each f As String In Directory.GetFiles(nPfad, nPrefix & "*")
            Dim xName As String = IO.Path.GetFileName(f)
            If xName.Length = nPrefix.Length OrElse Not Char.IsDigit(xName(nPrefix.Length)) Then Return f
        Next
        Throw New FileNotFoundException(nPrefix)
    End Function

#End Region

#Region " Word "

    ''' <summary>
    ''' Setting a range's Text removes the bookmark covering it, so the bookmark is added again
    ''' around the new text and can be filled again later. Existence is checked on WordDoc but the
    ''' range is taken from the active document, so both must be the same document.
    ''' </summary>
    Private Sub Word_Textmarke(ByVal nBookmark As String,
                               ByVal nText As String)

        Dim RangeExists As Object
        Dim RangeObject As Object

        Try
            RangeExists = WordDoc.Bookmarks.Exists(nBookmark)
            If RangeExists Then
                RangeObject = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                RangeObject.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, RangeObject)
            End If

        Catch ex As Exception
            ' Errors are only shown, so a fill run continues with its other bookmarks.
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

    End Sub

    ''' <summary>
    ''' An empty file name skips the bookmark. Otherwise the bookmark is selected and the picture is
    ''' inserted there unlinked, saved with the document.
    ''' </summary>
    Private Sub Word_Graphik(ByVal nBookmark As String,
                             ByVal nFile As String)

        Dim RangeExists As Object
        Dim RangeObject As Object

        Try
            If nFile <> "" Then
                RangeExists = WordDoc.Bookmarks.Exists(nBookmark)
                If RangeExists Then
                    RangeObject = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, RangeObject)
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If
            End If

        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

    End Sub

    ''' <summary>
    ''' Word is quit when IstGeladen is False, otherwise it is left visible. The reference is
    ''' cleared, and the cursor set to wait by the merge routines is reset. If Quit throws, the
    ''' remaining steps are skipped silently.
    ''' </summary>
    Private Sub Word_Cleanup()

        Try
            If IstGeladen = False Then
                WordApp.Quit()
            Else
                WordApp.Visible = True
            End If

            WordApp = Nothing

            Me.Cursor = Cursors.Default

        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
