' Handles the invoice rows ticked in the "Auswahl" column of UltraGrid1, either mailing a payment
' advice for them or merging their stored documents into one PDF for viewing. Each row's
' "ERobjekt" cell holds a GBO.ER that is re-read with Read_ER before use, and each routine first
' calls UpdateData so the latest tick marks are seen. ER_Zahlungsavis sends one addressed mail for
' a single selection, or one summary mail with a table and an attachment per invoice for several.
' Drucken_ERZF uses Vintasoft when gCustOpt51 is not "2" and otherwise hands off to
' Drucken_ERZF_new, which builds the file through AppendPdf with PdfSharp; both write FIBprint.pdf
' in gTempPath and open it. Word_Textmarke fills a bookmark through the class's WordApp and
' WordDoc.
Partial Public Class Er_LST_FIBU
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The grid is walked twice: first to check and count the selection, then to build the mail.
    ''' After the first pass nER holds the last selected record, which is why the single-invoice
    ''' branch can use nER without reading it again.
    ''' </summary>
    Private Sub ER_Zahlungsavis()
        'ER Details lesen
        Dim nER As New GBO.ER
        Dim nItem As Long
        Dim nRow As Long
        ' Only when gSec equals "2" does anything happen; otherwise a message is shown and no
        ' record is read.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ER")
            Exit Sub
        End If
        UltraGrid1.UpdateData()
        ' Grid rows are zero-based, so the loop runs from 1 to Count and indexes with nRow - 1.
        For nRow = 1 To UltraGrid1.Rows.Count
            If UltraGrid1.Rows(nRow - 1).Cells("Auswahl").Value = True Then
                nItem += 1
                nER = UltraGrid1.Rows(nRow - 1).Cells("ERobjekt").Value
                nER = nER.Read_ER(nER.ERwvnr, nER.ERposnr)
                ' ERgfnummer must be non-zero, and ERgfnummer2 too unless gELO is True. Example:
                ' ERgfnummer 5 with ERgfnummer2 0 passes when gELO is True but fails when it is
                ' False. One failing row stops the whole routine, even if earlier rows passed, so
                ' no mail is sent.
                If nER.ERgfnummer = 0 Or (nER.ERgfnummer2 = 0 And Not VELLENIA.syKonstanten.gELO) Then 'muss Originalrechnung vorhanden sein und
                    MsgBox("Originalrechnung (PDF) und Freigabebeleg" & vbCrLf & "müssen für Zahlungsavis vorhanden sein.", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
            End If
        Next
        If nItem = 0 Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        ' If CHeckOutlook(False) returns False, the routine ends before any body or attachment is
        ' built.
        If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then Exit Sub
        If nItem = 1 Then
            ' The recipient starts as the invoice address ERadnr. If the invoice belongs to a
            ' WVERTRAG whose WVbauleiter is non-zero, that address is used instead. Only the
            ' salutation and e-mail come from nAdr; SendEmail still receives ERadnr as the address
            ' number.
            Dim nAdr As Long = nER.ERadnr
            If nER.ERwvnr <> 0 Then
                Dim nWV As New GBO.WVERTRAG
                nWV = nWV.Read_WVERTRAG(nER.ERwvnr)
                If nWV.WVbauleiter <> 0 Then nAdr = nWV.WVbauleiter
            End If
            Dim nAPR As New GBO.Adresse_aufbereitet(nAdr, "P", False, True)
            Dim nBodyMail As String 'für Email
            Dim nBodyText As String
            ' The HTML body is the payment-date sentence followed by a bordered three-row table
            ' built with HtmlTabZeile, using the configured mail font and size.
            nBodyText = "<br><nbsp>Ihre u.a. Rechnung werden wir am " & nER.ERdatbezahlt.ToShortDateString & " begleichen.<br><nbsp><br>"
            nBodyText = nBodyText & "<table cellspacing=0 border = " & VELLENIA.syKonstanten.gAZ & "1" & VELLENIA.syKonstanten.gAZ & " style=" & VELLENIA.syKonstanten.gAZ & "MARGIN-TOP: 0px; " &
             "FONT-SIZE: " & VELLENIA.syKonstanten.gMailFontSize & "pt; " &
             "MARGIN-BOTTOM: 0px; " &
             "COLOR: #000000; " &
            "FONT-FAMILY:" & VELLENIA.syKonstanten.gMailFont & VELLENIA.syKonstanten.gAZ & ">"
            nBodyText = nBodyText & HtmlTabZeile("Rechnung", nER.ERerechnungsnr)
            nBodyText = nBodyText & HtmlTabZeile("vom", nER.ERdatum.ToShortDateString)
            ' Format applies the current culture's separators; for example 1234.5 becomes 1,234.50
            ' under an English culture.
            nBodyText = nBodyText & HtmlTabZeile("Zahlungsbetrag", Format(nER.ERzahlbetrag, "#,###,##0.00"))
            nBodyText = nBodyText & "</table>"
            ' When the user's signature file exists, SigFileRead receives the salutation followed
            ' by the literal "$$$$" and BodyMerge combines the result with the table. Otherwise
            ' the table is wrapped in a minimal HTML page.
            If VELLENIA.syFunktionen.FileExists(GBO.A_BO.gUSR.USRmailsig) Then
                nBodyMail = BodyMerge(VELLENIA.syFunktionen.SigFileRead(GBO.A_BO.gUSR.USRmailsig, nAPR.aaAnrede & "$$$$"), nBodyText)
            Else
                nBodyMail = "<HTML><BODY><p style=" & VELLENIA.syKonstanten.gAZ & "margin-bottom:0pt; margin-top:0pt; " &
                    "font-size:" & VELLENIA.syKonstanten.gMailFontSize & "pt; " &
                    " FONT-FAMILY:" & VELLENIA.syKonstanten.gMailFont & VELLENIA.syKonstanten.gAZ & ">" & nBodyText & "</p></BODY></HTML>"
            End If
            Dim nPdflist As New ArrayList
            ' Both calls fill the same list, first for ERstoreid and then for ERstoreid2. Entries
            ' 0 and 1 are then read in that order and passed to ERdocs2pdf, which returns the
            ' single attachment.
            nPdflist = GBO.A_BO.GFdok2Mail(nER.ERstoreid, "PDF", nPdflist, True, "")
            nPdflist = GBO.A_BO.GFdok2Mail(nER.ERstoreid2, "PDF", nPdflist, True, "")
            Dim nPDFs As New ArrayList
            nPDFs.Add(GBO.A_BO.ERdocs2pdf(nER, nPdflist(0).STfileorig, nPdflist(1).STfileorig))
            ' The mail carries the project number and ERadnr; its subject is the project number, a
            ' hyphen, the project name and "Zahlungsavis".
            VELLENIA.syFunktionen.SendEmail(nER.ERprojektnr, 0, 0, nER.ERadnr, nAPR.aaEmail, "", "", nER.ERprojektnr & "-" & nER._PJname & " - Zahlungsavis", nBodyMail, nPDFs, "MG:0", "", "0", True, "", "0", "", "", "", "", Nothing)
        Else
            'ER Liste aufbereiten
            '********************
            Dim nPDFs As New ArrayList
            Dim nText As String
            ' In the multi-invoice branch, a header row is written first, followed by one table
            ' row per selected invoice.
            nText = "<br><nbsp>Rechnungsaufstellung:<br><nbsp><br>"
            nText = nText & "<table cellspacing=0 border = " & VELLENIA.syKonstanten.gAZ & "1" & VELLENIA.syKonstanten.gAZ & " " &
             "style= 'MARGIN-TOP: 0px; " &
             "FONT-SIZE: " & VELLENIA.syKonstanten.gMailFontSize & "pt; " &
             "MARGIN-BOTTOM: 0px; " &
             "COLOR: #000000; " &
            "FONT-FAMILY:" & VELLENIA.syKonstanten.gMailFont & "'>"
            'Überschrift
            nText = nText & HtmlTabZeile4("Empfänger", "Rechnung", "vom", "Id", "Zahlungsbetrag", "Datum")
            ' The second pass re-reads each selected invoice, adds its table row and appends its
            ' combined PDF, so attachments are in the same order as the rows.
            For nRow = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(nRow - 1).Cells("Auswahl").Value = True Then
                    nER = UltraGrid1.Rows(nRow - 1).Cells("ERobjekt").Value
                    nER = nER.Read_ER(nER.ERwvnr, nER.ERposnr)
                    ' ERprojektlfd is shown as "000-0000"; for example 1234567 becomes 123-4567
                    ' and 42 becomes 000-0042.
                    nText = nText & HtmlTabZeile4(nER._ADsube, nER.ERerechnungsnr, nER.ERdatum.ToShortDateString, Format(nER.ERprojektlfd, "000-0000"), Format(nER.ERzahlbetrag, "#,###,##0.00"), nER.ERdatbezahlt.ToShortDateString)
                    Dim nPdflist As New ArrayList
                    nPdflist = GBO.A_BO.GFdok2Mail(nER.ERstoreid, "PDF", nPdflist, True, "")
                    nPdflist = GBO.A_BO.GFdok2Mail(nER.ERstoreid2, "PDF", nPdflist, True, "")
                    nPDFs.Add(GBO.A_BO.ERdocs2pdf(nER, nPdflist(0).STfileorig, nPdflist(1).STfileorig))
                End If
            Next
            nText = nText & "</table>"
            Dim nBodyMail As String 'für Email
            If VELLENIA.syFunktionen.FileExists(GBO.A_BO.gUSR.USRmailsig) Then
                ' Because the mail has no single addressee, a generic salutation is passed to the
                ' signature instead of a personal one.
                nBodyMail = BodyMerge(VELLENIA.syFunktionen.SigFileRead(GBO.A_BO.gUSR.USRmailsig, "Sehr geehrte $$$$"), nText)
            Else
                nBodyMail = "<HTML><BODY><p style=" & VELLENIA.syKonstanten.gAZ & "margin-bottom:0pt; margin-top:0pt; " &
                    "font-size:" & VELLENIA.syKonstanten.gMailFontSize & "pt; " &
                    " FONT-FAMILY:" & VELLENIA.syKonstanten.gMailFont & VELLENIA.syKonstanten.gAZ & ">" & nText & "</p></BODY></HTML>"
            End If
            ' No project, address number or recipient e-mail is passed, only the subject, the body
            ' and the collected attachments.
            VELLENIA.syFunktionen.SendEmail(0, 0, 0, 0, "", "", "", "Zahlungsinformationen", nBodyMail, nPDFs, "MG:0", "", "0", True, "", "0", "", "", "", "", Nothing)
        End If
    End Sub
    ''' <summary>
    ''' "Print_ZF" appends the document behind ERstoreid and "Print_RE" the one behind ERstoreid2.
    ''' "Print_ALL" appends both per row, ZF first. Any other option appends nothing and ends in the
    ''' "nothing printed" message. The function returns True only after the merged file has been
    ''' opened.
    ''' </summary>
    Private Function Drucken_ERZF(ByVal nOption As String) As Boolean
        If VELLENIA.syKonstanten.gCustOpt51 = "2" Then
            Return Drucken_ERZF_new(nOption)
        End If
        Dim str As String
        Dim nERS As New GBO.ER
        Dim nSTS As New GBO.MIVILOR
        Dim nItem As Long
        Dim nAnzahl As Long = 0
        'Zusammenfassung in: $$$$pdf Dateiname\FIBprint.pdf
        Dim nPDFp As New Vintasoft.Imaging.Pdf.PdfDocument(VELLENIA.syKonstanten.gTempPath & "\FIBprint.pdf", IO.FileMode.Create,
                                                              New Vintasoft.Imaging.Pdf.PdfFormat("1.6", True, True))
        ' The output file was created with FileMode.Create before this block, so an existing
        ' FIBprint.pdf is replaced even when nothing gets appended.
        Try
            UltraGrid1.UpdateData()
            For nItem = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(nItem - 1).Cells("Auswahl").Value = True Then
                    Me.Cursor = Cursors.WaitCursor
                    nERS = UltraGrid1.Rows(nItem - 1).Cells("ERobjekt").Value
                    nERS = nERS.Read_ER(nERS.ERwvnr, nERS.ERposnr)
                    If nOption = "Print_ZF" Or nOption = "Print_ALL" Then
                        ' A store id of zero or less means there is no document; nAnzahl only
                        ' counts documents that were actually appended.
                        If nERS.ERstoreid > 0 Then
                            nSTS = nSTS.Read_MIVILOR(nERS.ERstoreid)
                            ' PDF files are read directly from gFilePath. Other types are first
                            ' converted by Doc2PdfSave into the fixed temp file FIBprintZF.pdf,
                            ' which is overwritten for each row. SaveChanges runs after every
                            ' append.
                            If nSTS.STfiletype.ToLower = "pdf" Then
                                Using nPDF As New Vintasoft.Imaging.Pdf.PdfDocument(VELLENIA.syKonstanten.gFilePath & nSTS.STfilename, True)
                                    nPDFp.Pages.AddRange(nPDF.Pages.ToArray())
                                End Using
                                nPDFp.SaveChanges()
                            Else 'Kein PDF Dokument
                                GBO.A_BO.Doc2PdfSave(VELLENIA.syKonstanten.gFilePath & nSTS.STfilename, VELLENIA.syKonstanten.gTempPath & "\FIBprintZF.pdf")
                                Using nPDF As New Vintasoft.Imaging.Pdf.PdfDocument(VELLENIA.syKonstanten.gTempPath & "\FIBprintZF.pdf", True)
                                    nPDFp.Pages.AddRange(nPDF.Pages.ToArray())
                                End Using
                                nPDFp.SaveChanges()
                            End If
                            nAnzahl = nAnzahl + 1
                        End If
                    End If
                    ' Placed after the ZF block, so with "Print_ALL" the pages of each row appear
                    ' as ZF first, then RE.
                    If nOption = "Print_RE" Or nOption = "Print_ALL" Then
                        If nERS.ERstoreid2 > 0 Then
                            nSTS = nSTS.Read_MIVILOR(nERS.ERstoreid2)
                            If nSTS.STfiletype.ToLower = "pdf" Then
                                Using nPDF As New Vintasoft.Imaging.Pdf.PdfDocument(VELLENIA.syKonstanten.gFilePath & nSTS.STfilename, True)
                                    nPDFp.Pages.AddRange(nPDF.Pages.ToArray())
                                End Using
                                nPDFp.SaveChanges()
                            Else 'Kein PDF Dokument
                                GBO.A_BO.Doc2PdfSave(VELLENIA.syKonstanten.gFilePath & nSTS.STfilename, VELLENIA.syKonstanten.gTempPath & "\FIBprintER.pdf")
                                Using nPDF As New Vintasoft.Imaging.Pdf.PdfDocument(VELLENIA.syKonstanten.gTempPath & "\FIBprintER.pdf", True)
                                    nPDFp.Pages.AddRange(nPDF.Pages.ToArray())
                                End Using
                                nPDFp.SaveChanges()
                            End If
                            nAnzahl = nAnzahl + 1
                        End If
                    End If
                End If
            Next
            Me.Cursor = Cursors.Default
            ' The merged document is disposed before the count is checked, so its file is closed
            ' before P_OpenFile opens it.
            nPDFp.Dispose()
            If nAnzahl = 0 Then
                MsgBox("Keine Belege wurden gedruckt.", vbInformation, "Drucken")
                Return False
            Else
                str = VELLENIA.syKonstanten.gTempPath & "\FIBprint.pdf"
                VELLENIA.syFunktionen.P_OpenFile(str, "VIEW")
            End If
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Errors while disposing are ignored so that the original exception is the one
            ' reported.
            Try
                nPDFp.Dispose()
            Catch
            End Try
            MsgBox("Fehler aufgetreten" & vbCrLf & ex.ToString, vbCritical, "Drucken")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Unlike Drucken_ERZF, the document is built in memory and FIBprint.pdf is written only when
    ''' at least one document was appended. With none, an existing file stays untouched.
    ''' </summary>
    Private Function Drucken_ERZF_new(ByVal nOption As String) As Boolean
        Dim nERS As New GBO.ER
        Dim nSTS As New GBO.MIVILOR
        Dim nItem As Long
        Dim nAnzahl As Long = 0
        Dim outPath As String = IO.Path.Combine(VELLENIA.syKonstanten.gTempPath, "FIBprint.pdf")
        Dim nPDFp As New PdfSharp.Pdf.PdfDocument()
        Try
            UltraGrid1.UpdateData()
            For nItem = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(nItem - 1).Cells("Auswahl").Value Then
                    Me.Cursor = Cursors.WaitCursor

                    nERS = UltraGrid1.Rows(nItem - 1).Cells("ERobjekt").Value
                    nERS = nERS.Read_ER(nERS.ERwvnr, nERS.ERposnr)

                    'ZF anhängen?
                    If nOption = "Print_ZF" OrElse nOption = "Print_ALL" Then
                        If nERS.ERstoreid > 0 Then
                            nSTS = nSTS.Read_MIVILOR(nERS.ERstoreid)
                            Dim pdfPath As String = VELLENIA.syKonstanten.gFilePath & nSTS.STfilename
                            ' pdfPath defaults to the stored file. Non-PDF files are converted
                            ' into a temp file first, so both cases go through the same AppendPdf
                            ' call.
                            If nSTS.STfiletype.ToLower <> "pdf" Then
                                pdfPath = IO.Path.Combine(VELLENIA.syKonstanten.gTempPath, "FIBprintZF.pdf")

                                GBO.A_BO.Doc2PdfSave(VELLENIA.syKonstanten.gFilePath & nSTS.STfilename, pdfPath)
                            End If
                            ' AppendPdf opens the file at pdfPath and appends every one of its
                            ' pages to the in-memory document.
                            AppendPdf(nPDFp, pdfPath)
                            nAnzahl += 1
                        End If
                    End If

                    'RE anhängen?
                    If nOption = "Print_RE" OrElse nOption = "Print_ALL" Then
                        If nERS.ERstoreid2 > 0 Then
                            nSTS = nSTS.Read_MIVILOR(nERS.ERstoreid2)
                            Dim pdfPath As String = VELLENIA.syKonstanten.gFilePath & nSTS.STfilename
                            If nSTS.STfiletype.ToLower <> "pdf" Then
                                pdfPath = IO.Path.Combine(VELLENIA.syKonstanten.gTempPath, "FIBprintER.pdf")
                                GBO.A_BO.Doc2PdfSave(VELLENIA.syKonstanten.gFilePath & nSTS.STfilename, pdfPath)
                            End If
                            AppendPdf(nPDFp, pdfPath)
                            nAnzahl += 1
                        End If
                    End If

                End If
            Next

            Me.Cursor = Cursors.Default

            ' With nothing appended, the document is closed without saving and False is returned.
            If nAnzahl = 0 Then
                nPDFp.Close()
                MsgBox("Keine Belege wurden gedruckt.", MsgBoxStyle.Information, "Drucken")
                Return False
            End If

            ' The file is saved and closed before P_OpenFile, so the viewer gets a complete file.
            nPDFp.Save(outPath)
            nPDFp.Close()

            VELLENIA.syFunktionen.P_OpenFile(outPath, "VIEW")

            Return True

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Try
                nPDFp.Close()
            Catch
            End Try
            MsgBox("Fehler aufgetreten" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Drucken")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Hängt alle Seiten einer PDF-Datei an das Zieldokument an
    ''' </summary>
    Private Sub AppendPdf(target As PdfSharp.Pdf.PdfDocument, srcPath As String)
        ' srcPath wird im Import-Modus geöffnet, alle Seiten nacheinander
        ' ans Target anhängen
        Using nDoc As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(srcPath, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
            ' Import mode is the mode PdfSharp requires for pages to be added to another document.
            ' A source with no pages adds nothing.
            For i As Integer = 0 To nDoc.PageCount - 1
                Dim nPage As PdfSharp.Pdf.PdfPage = nDoc.Pages(i)
                target.AddPage(nPage)
            Next
        End Using ' Quelle hier komplett geschlossen
    End Sub
    ''' <summary>
    ''' An existing bookmark is selected; with non-empty text its range is replaced and the bookmark
    ''' is added again under the same name, because Word removes a bookmark when its range text is
    ''' overwritten. Empty text only selects, and a missing bookmark changes nothing. The existence
    ''' check uses WordDoc while the edit goes through WordApp.ActiveDocument, so both must be the
    ''' same document.
    ''' </summary>
    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        Try
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
            End If
            ' And does not short-circuit, so Exists is evaluated again even when nText is empty.
            If WordDoc.Bookmarks.Exists(nBookmark) And nText <> "" Then
                Dim nRange As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range()
                nRange.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, nRange)
            End If
        Catch ex As Exception
            ' Any Word error is shown as an information message and swallowed, so the caller
            ' continues.
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

End Class
