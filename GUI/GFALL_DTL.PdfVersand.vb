' Handles the PDF send button of the business-case detail control. It loads the case and collects
' recipient address numbers from its distribution list. Where needed it turns the case's stored
' document into a PDF attachment, then adds the case's other stored documents and opens the mail
' window with all of them. The extension and the gUSRpdf mode pick the conversion path:
' .doc/.docx/.xls/.xlsx go through Doc2PdfSave, .msg is printed to a PDF printer chosen by the
' mode, and any other extension is attached unchanged. Printer-based paths switch the Windows
' default printer through a WScript.Network object and hand lDefaultPrinter back to
' SetDefaultPrinter on success and on most aborts.
Imports VELLENIA

Partial Public Class GFALL_DTL

    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The GBO objects created here are mostly placeholders; xGFALL and xSTORE are replaced by the
    ''' results of their Read calls. arAdr collects recipient address numbers and arSTOR the
    ''' attachments, and both go to the mail window at the end.
    ''' </summary>
    Private Sub cmdPDFsend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPDFsend.Click
        Dim xGFALL As New GBO.GFALL
        Dim xGFALLvtl As New GBO.GFALL_VTL
        Dim xGFALLvtlListe As New GBO.GFALL_VTLListe
        Dim xSTORE As New GBO.MIVILOR
        Dim xADRESSE As New GBO.ADRESSE

        ' x and xpos are the shared counters for every polling loop below. x counts 100 ms sleeps
        ' and xpos counts how often the user chose Retry.
        Dim xpos, x, xp, xlen, i As Long
        Dim FilenameXLS As String
        Dim PDFfile As String
        Dim xWSH ' As Object
        Dim arAdr As New ArrayList
        Dim arSTOR As New ArrayList

        ' A False result from CHeckOutlook ends the handler before any state is touched, so gOK
        ' keeps its previous value.
        If CHeckOutlook(False) = False Then Exit Sub

        ' gOK is cleared first and set True only after the mail dialog has closed. Every Exit Sub
        ' and the outer Catch therefore leave it False.
        gOK = False
        Cursor = Cursors.WaitCursor

        Try '///////////////////////////////////////////////////////////////////////////////////////////////////////////////
            ' Read_GFALL returns Nothing for an unknown case number, which is reported and ends
            ' the handler.
            xGFALL = xGFALL.Read_GFALL(TxtGFgfnummer.Value)
            If xGFALL Is Nothing Then
                Cursor = Cursors.Default
                MessageBox.Show("Geschäftsfall » " & TxtGFgfnummer.Value & " « nicht gefunden ",
                                "PDF-Versand",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The WHERE text goes through the global gSQLwhere. CLng forces the case number to a
            ' number in the SQL text, and a non-numeric value throws into the outer Catch.
            gSQLlimit = "" : gSQLwhere = "WHERE GFVgfnummer = " & CLng(TxtGFgfnummer.Value) & " ORDER BY GFVsort"

            xGFALLvtlListe.Load_GFALL_VTL_Liste_kurz(gSQLlimit, gSQLwhere, False)
            If xGFALLvtlListe.Count_GFALL_VTL = 0 Then
            End If

            ' The list is 1-based. Address numbers are added in GFVsort order, so arAdr keeps the
            ' distribution-list order, and an empty list just leaves arAdr empty.
            For i = 1 To xGFALLvtlListe.Count_GFALL_VTL
                arAdr.Add(xGFALLvtlListe.Get_GFALL_VTL(i).GFVadnr)
            Next

            ' The send is refused when the case has type "N" or a negative template number. This
            ' check is skipped when kzMail is set or the control's Tag is "NEU".
            If (Not kzMail) And (xGFALL.GFAart = "N" Or xGFALL.GFgfvorlagenr < 0) And Tag <> "NEU" Then
                Cursor = Cursors.Default
                MessageBox.Show("Geschäftsfall besitzt keine Aktivitäten/Dokumente",
                                "PDF-Versand",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The late-bound WScript.Network object provides SetDefaultPrinter, which the
            ' printer-based branches use to redirect printing.
            xWSH = CreateObject("WScript.Network")
            ' lDefaultPrinter is the value every later SetDefaultPrinter(lDefaultPrinter) call
            ' hands back after the PDF printer was made default.
            GetPrinters(lDefaultPrinter)

            ' Without the case's stored document record there is nothing to convert, so the
            ' handler stops silently.
            xSTORE = xSTORE.Read_MIVILOR(xGFALL.GFAstoreid)
            If xSTORE Is Nothing Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' EndsWith here is case-sensitive, so "X.DOCX" counts as an unknown type. Any name not
            ' ending in one of these five extensions is attached as it is, and GoTo ex skips every
            ' conversion branch.
            If xSTORE.STfilename.EndsWith(".doc") Or xSTORE.STfilename.EndsWith(".docx") Or
                xSTORE.STfilename.EndsWith(".xls") Or xSTORE.STfilename.EndsWith(".xlsx") Or
                xSTORE.STfilename.EndsWith(".msg") Then
            Else
                Dim xSTOR As New GBO.MIVILOR
                With xSTOR
                    .STstoreid = -1
                    .STtitel = TxtGFbezeichnung.Text
                    .STdescription = TxtGFbemerkung.Text
                    .STfileorig = xFilePath(gFilePath & xSTORE.STfilename)
                    .STfilename = xFilePath(gFilePath & xSTORE.STfilename)
                End With
                arSTOR.Add(xSTOR)
                GoTo ex
            End If

            ' Office documents are converted directly by Doc2PdfSave, without any printer switch.
            If xSTORE.STfilename.EndsWith(".doc") Or xSTORE.STfilename.EndsWith(".docx") Or
               xSTORE.STfilename.EndsWith(".xls") Or xSTORE.STfilename.EndsWith(".xlsx") Then

                ' The base name is cut out between the last backslash and the extension, keeping
                ' the dot. Example: "sub\Angebot.docx" (length 16) gives xp=12, xlen=4 and last
                ' backslash 3, so Substring(4, 16-3-4-1=8) = "Angebot.". With no backslash the
                ' start becomes 0.
                xp = xSTORE.STfilename.LastIndexOf(".") + 1
                xlen = xSTORE.STfilename.Substring(xp).Length
                FilenameXLS = xSTORE.STfilename.Substring(xSTORE.STfilename.LastIndexOf("\") + 1, CInt(xSTORE.STfilename.Length - xSTORE.STfilename.LastIndexOf("\") - xlen - 1))

                ' Trailing dots are stripped, so "Angebot." becomes "Angebot" and the ".pdf" added
                ' next does not double the dot.
                While FilenameXLS.EndsWith(".")
                    FilenameXLS = FilenameXLS.Substring(0, FilenameXLS.Length - 1)
                End While

                PDFfile = gUserApplPath & "\temp\" & FilenameXLS & ".pdf"
                Dim lv2 As Boolean = PDFfile.ToLower.EndsWith("..pdf")

                If lv2 Then PDFfile = PDFfile.ToLower.Replace("..pdf", ".pdf")

                ' Any earlier PDF of the same name is removed first, so a stale file is never
                ' attached if the conversion fails to write a new one.
                System.IO.File.Delete(PDFfile)

                ' A False result means no PDF was produced. The handler ends without opening the
                ' mail window.
                If Not GBO.A_BO.Doc2PdfSave(gFilePath & xSTORE.STfilename, PDFfile) Then
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                Dim xSTOR As New GBO.MIVILOR
                With xSTOR
                    .STstoreid = -1
                    .STtitel = TxtGFbezeichnung.Text
                    .STdescription = TxtGFbemerkung.Text
                    .STfileorig = PDFfile
                    .STfilename = PDFfile
                End With
                arSTOR.Add(xSTOR)

            Else

                ' Given the extension checks above, only names ending ".msg" reach this block.
                ' Each gUSRpdf mode ("pd2", "pdf", "bio"/"bull") below adds at most one
                ' attachment.
                If gUSRpdf = "pd2" Then
                    Dim PDFC As Object = Nothing

                    Try
                        If xSTORE.STfilename.EndsWith(".doc") Or xSTORE.STfilename.EndsWith(".docx") Or xSTORE.STfilename.EndsWith(".msg") Then ' nicht für rem. verschickte Mails

                            Try
                                ' A failure to create the job-queue COM object is reported and
                                ' ends the handler. Nothing has been switched yet, so there is
                                ' nothing to restore.
                                PDFC = CreateObject("PDFcreator.JobQueue")
                            Catch ex As Exception
                                Cursor = Cursors.Default
                                MsgBox(
                                   "Fehler beim Laden von PDFCreator 2.x - wurde der Druckertreiber installiert?",
                                   MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel,
                                   "PDF-Versand")
                                Exit Sub
                            End Try

                            ' The default printer is switched before printing, because Doc2Pdf
                            ' prints the file to the named PDF printer, whose job is then picked
                            ' up from the queue.
                            xWSH.SetDefaultPrinter("PDFCreator")

                            PDFC.Initialize()

                            xp = xSTORE.STfilename.LastIndexOf(".") + 1
                            xlen = xSTORE.STfilename.Substring(xp).Length
                            ' Same base-name cut as above, but the kept dot is reused:
                            ' "sub\Mail.msg" becomes "<gUserApplPath>\temp\Mail.pdf".
                            PDFfile = gUserApplPath & "\temp\" & xSTORE.STfilename.Substring(xSTORE.STfilename.LastIndexOf("\") + 1, CInt(xSTORE.STfilename.Length - xSTORE.STfilename.LastIndexOf("\") - xlen - 1)) & "pdf"

                            System.IO.File.Delete(PDFfile)

                            If Not Doc2Pdf(gFilePath & xSTORE.STfilename, "PDFCreator") Then
                                PDFC.ReleaseCom()
                                xWSH.SetDefaultPrinter(lDefaultPrinter)
                                Cursor = Cursors.Default
                                Exit Sub
                            End If

                            ' WaitForJob(20) waits for the printed job to appear. On timeout the
                            ' queue is released and the previous default printer is restored
                            ' before leaving.
                            If Not PDFC.WaitForJob(20) Then
                                MsgBox(
                                   "Abbruch: PDF-Konvertierung nach 20 Sekunden noch nicht abgeschlossen.",
                                   MsgBoxStyle.OkOnly)
                                PDFC.ReleaseCom()
                                xWSH.SetDefaultPrinter(lDefaultPrinter)
                                Cursor = Cursors.Default
                                Exit Sub

                            End If

                            ' The next queued job is assumed to be the one just printed. It gets
                            ' the default profile and is written to PDFfile.
                            Dim PDFJob = PDFC.NextJob
                            PDFJob.SetProfileByGuid("DefaultGuid")
                            PDFJob.ConvertTo(PDFfile)

                            ' A job that is unfinished or unsuccessful aborts the whole send.
                            ' Cleanup is the same as on a timeout.
                            If Not PDFJob.IsFinished Or Not PDFJob.IsSuccessful Then
                                MsgBox(
                                   "Abbruch: PDF-Konvertierung fehlgeschlagen.",
                                   MsgBoxStyle.OkOnly)
                                PDFC.ReleaseCom()
                                xWSH.SetDefaultPrinter(lDefaultPrinter)
                                Cursor = Cursors.Default
                                Exit Sub
                            End If
                            PDFC.ReleaseCom()
                            PDFC = Nothing
                        Else
                            PDFfile = xFilePath(gFilePath & xSTORE.STfilename)
                        End If
                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "PDF-Versand")
                        xWSH.SetDefaultPrinter(lDefaultPrinter)
                        Cursor = Cursors.Default
                        If PDFC IsNot Nothing Then PDFC.ReleaseCom()
                        Exit Sub
                    End Try
                    ' Runs after a successful conversion, so the default printer is restored.
                    xWSH.SetDefaultPrinter(lDefaultPrinter)

                    Dim xSTOR As New GBO.MIVILOR
                    With xSTOR
                        .STstoreid = -1
                        .STtitel = TxtGFbezeichnung.Text
                        .STdescription = TxtGFbemerkung.Text
                        .STfileorig = PDFfile
                        .STfilename = PDFfile
                    End With
                    arSTOR.Add(xSTOR)

                End If

                '///////////////////////////////////////////////////////////////
                If gUSRpdf = "pdf" Then
                    ' Creating the converter object only when PDFC is Nothing lets an existing
                    ' instance be reused. It is closed and released after the mail dialog.
                    If PDFC Is Nothing Then
                        Try
                            PDFC = CreateObject("PDFCreator.clsPDFCreator")
                        Catch ex As Exception
                            Cursor = Cursors.Default
                            MsgBox(
                               "Fehler beim Erstellen von PDFCreator - wurde der Druckertreiber installiert?",
                               MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel,
                               "PDF-Versand")
                            Exit Sub
                        End Try
                    End If

                    If xSTORE.STfilename.EndsWith(".doc") Or xSTORE.STfilename.EndsWith(".docx") Or xSTORE.STfilename.EndsWith(".msg") Then ' nicht für rem. verschickte Mails

                        xWSH.SetDefaultPrinter("PDFCreator")

                        ' The conversion settings are set before printing: autosave into
                        ' gUserApplPath\temp under the document's base name, with no pause in the
                        ' printer.
                        PDFC.cStart("/NoProcessingAtStartup", True)
                        PDFC.cClearCache()

                        ' Stop pausing while creating PDF
                        PDFC.cPrinterStop = False ' True = wait on creating PDF

                        ' Shows progress while converting in Windows as printer
                        PDFC.cOption("UseAutosave") = 1 ' = True
                        xp = xSTORE.STfilename.LastIndexOf(".") + 1
                        xlen = xSTORE.STfilename.Substring(xp).Length
                        ' The autosave name is the base name with its trailing dot, e.g. "Mail."
                        ' for "sub\Mail.msg". PDFfile below adds "pdf" to that same text, so both
                        ' point to Mail.pdf.
                        PDFC.cOption("AutosaveFilename") = xSTORE.STfilename.Substring(xSTORE.STfilename.LastIndexOf("\") + 1, CInt(xSTORE.STfilename.Length - xSTORE.STfilename.LastIndexOf("\") - xlen - 1))
                        PDFC.cOption("UseAutosaveDirectory") = 1 ' = True
                        PDFC.cOption("AutosaveDirectory") = gUserApplPath & "\temp"

                        ' These class-level flags drive the wait loops. They must be reset here,
                        ' because the cleanup after the mail dialog leaves PDFdone True, and that
                        ' would end the first loop at once on the next send.
                        PDFready = False
                        PDFdone = False
                        PDFcancel = False

                        PDFC.cIsConverted = False

                        Application.DoEvents() : Threading.Thread.Sleep(100)

                        xp = xSTORE.STfilename.LastIndexOf(".") + 1
                        xlen = xSTORE.STfilename.Substring(xp).Length
                        PDFfile = gUserApplPath & "\temp\" & xSTORE.STfilename.Substring(xSTORE.STfilename.LastIndexOf("\") + 1, CInt(xSTORE.STfilename.Length - xSTORE.STfilename.LastIndexOf("\") - xlen - 1)) & "pdf"

                        System.IO.File.Delete(PDFfile)

                        ' If printing fails, the converter is closed and released, PDFdone is set
                        ' and the default printer restored before leaving.
                        If Not Doc2Pdf(gFilePath & xSTORE.STfilename, "PDFCreator") Then
                            PDFC.cClose()
                            ' When the object's reference count reaches zero,
                            ' the object is destroyed.
                            '
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(PDFC)
                            PDFdone = True
                            PDFC = Nothing
                            GC.Collect()
                            xWSH.SetDefaultPrinter(lDefaultPrinter)
                            Cursor = Cursors.Default
                            Exit Sub
                        End If

                        ' Pausing until file is finished
                        While (PDFC.cOutputFilename = "" And PDFC.cIsConverted = False) And Not PDFdone
                            Application.DoEvents() : Threading.Thread.Sleep(100) 'do nothing
                            x = x + 1
                            If x = 100 Then
                                rC = MessageBox.Show(
                                  "PDF-Konvertierung nach " & CStr((xpos + 1) * x / 10) & " Sekunden noch nicht abgeschlossen ...",
                                  "Warten auf PDFCreator (isCreated)",
                                  MessageBoxButtons.RetryCancel,
                                  MessageBoxIcon.Question)
                                If rC = vbCancel Then
                                    PDFdone = True
                                    PDFcancel = True
                                Else
                                    x = 0 : xpos = xpos + 1
                                End If
                            End If
                        End While
                        If PDFC.cOutputFilename <> "" And PDFC.cIsConverted = True Then PDFready = True

                        ' The second loop waits for PDFready. x is not reset between the loops, so
                        ' if the first loop exited at x=40, the next prompt comes after 60 more
                        ' polls.
                        While Not PDFdone
                            If PDFready Then
                                PDFdone = True
                            End If

                            If Not PDFready Then
                                Application.DoEvents() : Threading.Thread.Sleep(100) 'do nothing
                                If PDFC.cOutputFilename <> "" And PDFC.cIsConverted = True Then PDFready = True
                                x = x + 1
                                If x = 100 Then
                                    rC = MessageBox.Show(
                                       "PDF-Konvertierung nach " & CStr((xpos + 1) * x / 10) & " Sekunden noch nicht abgeschlossen ...",
                                       "Warten auf PDFCreator (eReady)",
                                       MessageBoxButtons.RetryCancel,
                                       MessageBoxIcon.Question)
                                    If rC = vbCancel Then
                                        PDFdone = True
                                        PDFcancel = True
                                    Else
                                        x = 0 : xpos = xpos + 1
                                    End If
                                End If
                            End If
                        End While

                        ' A cancel from either prompt releases the converter, restores the default
                        ' printer and ends the handler without mailing.
                        If PDFcancel Then
                            PDFC.cClose()
                            ' When the object's reference count reaches zero,
                            ' the object is destroyed.
                            '
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(PDFC)
                            PDFdone = True
                            PDFC = Nothing
                            GC.Collect()
                            xWSH.SetDefaultPrinter(lDefaultPrinter)
                            Cursor = Cursors.Default
                            Exit Sub
                        End If

                    Else
                        PDFfile = xFilePath(gFilePath & xSTORE.STfilename)
                    End If

                    ' The previous default printer is restored before the PDF is added to the
                    ' attachments.
                    xWSH.SetDefaultPrinter(lDefaultPrinter)
                    Dim xSTOR As New GBO.MIVILOR
                    With xSTOR
                        .STstoreid = -1
                        .STtitel = TxtGFbezeichnung.Text
                        .STdescription = TxtGFbemerkung.Text
                        .STfileorig = PDFfile
                        .STfilename = PDFfile
                    End With
                    arSTOR.Add(xSTOR)
                End If

                '///////////////////////////////////////////////////////////////
                If gUSRpdf = "bio" Or gUSRpdf = "bull" Then

                    Try
                        xp = xSTORE.STfilename.LastIndexOf(".") + 1
                        xlen = xSTORE.STfilename.Substring(xp).Length
                        ' The output path is built the same way as in the other modes; the Output
                        ' setting below repeats this expression, so the two stay equal.
                        PDFfile = gUserApplPath & "\temp\" & xSTORE.STfilename.Substring(xSTORE.STfilename.LastIndexOf("\") + 1, CInt(xSTORE.STfilename.Length - xSTORE.STfilename.LastIndexOf("\") - xlen - 1)) & "pdf"

                        System.IO.File.Delete(PDFfile)

                        Dim objPrtSettings As Object

                        ' The ProgID depends on the mode. Both objects are used through the same
                        ' late-bound SetValue/WriteSettings/GetPrinterName calls.
                        If gUSRpdf = "bio" Then
                            objPrtSettings = CreateObject("bioPDF.PDFPrinterSettings")
                        End If

                        If gUSRpdf = "bull" Then
                            objPrtSettings = CreateObject("Bullzip.PDFPrinterSettings")
                        End If

                        objPrtSettings.SetValue("Output", gUserApplPath & "\temp\" & xSTORE.STfilename.Substring(xSTORE.STfilename.LastIndexOf("\") + 1, CInt(xSTORE.STfilename.Length - xSTORE.STfilename.LastIndexOf("\") - xlen - 1)) & "pdf")
                        ' These settings make the printer write straight to the given path with no
                        ' dialogs, and keep it from remembering the name for later jobs.
                        objPrtSettings.SetValue("ConfirmOverwrite", "no")
                        objPrtSettings.SetValue("ShowSaveAS", "never")
                        objPrtSettings.SetValue("ShowSettings", "never")
                        objPrtSettings.SetValue("ShowPDF", "no")
                        objPrtSettings.SetValue("RememberLastFileName", "no")
                        objPrtSettings.SetValue("RememberLastFolderName", "no")
                        objPrtSettings.WriteSettings(True)

#Region "bioPDF Set Programm-Aufrufe-Drucker änderung"
                        ' The loop sets the PDF printer as default, then checks the change through
                        ' a new PrinterSettings, whose PrinterName starts as the current default.
                        ' Retry repeats the attempt and Cancel leaves the handler.
                        Do
                            xWSH.SetDefaultPrinter(objPrtSettings.GetPrinterName)

                            Application.DoEvents() : Threading.Thread.Sleep(300)

                            Dim objPrinterSettings As New System.Drawing.Printing.PrinterSettings()
                            Trace.WriteLine(objPrinterSettings.PrinterName & ", isDefault=" & objPrinterSettings.IsDefaultPrinter)

                            If objPrinterSettings.PrinterName <> objPrtSettings.GetPrinterName Then
                                Cursor = Cursors.Default
                                If MsgBox("Standarddrucker konnte nicht gesetzt werden", MsgBoxStyle.RetryCancel, "cmdPDFsend") = MsgBoxResult.Retry Then
                                    Continue Do
                                Else
                                    Exit Sub
                                End If
                            End If
                            Exit Do
                        Loop
#End Region

                        Cursor = Cursors.WaitCursor

                        If Not Doc2Pdf(gFilePath & xSTORE.STfilename, objPrtSettings.GetPrinterName) Then
                            xWSH.SetDefaultPrinter(lDefaultPrinter)
                            Cursor = Cursors.Default
                            Exit Sub
                        End If

                        Application.DoEvents() : Threading.Thread.Sleep(200)
                        Dim RunOnce As String
                        ' GetSettingsFileName(True) returns the path of the settings file written
                        ' above. The loop below polls until Dir no longer finds that file.
                        RunOnce = objPrtSettings.GetSettingsFileName(True)
                        Trace.WriteLine("RunOnce = " & RunOnce)

                        ' Each poll sleeps 100 ms. After 100 polls the user chooses Retry (counter
                        ' reset, xpos raised) or Cancel (default printer restored, handler ends).
                        While Dir(RunOnce) <> ""
                            Trace.WriteLine("RunOnce - warten ")
                            Application.DoEvents() : Threading.Thread.Sleep(100) 'do nothing
                            x = x + 1
                            If x = 100 Then
                                Cursor = Cursors.Default
                                rC = MessageBox.Show(
                                    "PDF-Konvertierung nach " & CStr((xpos + 1) * x / 10) & " Sekunden noch nicht abgeschlossen ...",
                                    "Warten auf bioPDF",
                                    MessageBoxButtons.RetryCancel,
                                    MessageBoxIcon.Question)
                                If rC = vbCancel Then
                                    xWSH.SetDefaultPrinter(lDefaultPrinter)
                                    Exit Sub
                                Else
                                    Cursor = Cursors.WaitCursor
                                    x = 0 : xpos = xpos + 1
                                End If
                            End If
                        End While

                        Application.DoEvents() : Threading.Thread.Sleep(200)

                        ' A second wait runs until FileExistsExclusive returns True for the output
                        ' PDF. It shares x with the previous loop, so its first prompt may come
                        ' sooner than 10 s.
                        While Not FileExistsExclusive(PDFfile)
                            Trace.WriteLine("FileExist - warten ")
                            Application.DoEvents() : Threading.Thread.Sleep(100) 'do nothing
                            x = x + 1
                            If x = 100 Then
                                Cursor = Cursors.Default
                                rC = MessageBox.Show(
                                    "PDF-Konvertierung nach " & CStr((xpos + 1) * x / 10) & " Sekunden noch nicht abgeschlossen ...",
                                    "Warten auf bioPDF",
                                    MessageBoxButtons.RetryCancel,
                                    MessageBoxIcon.Question)
                                If rC = vbCancel Then
                                    xWSH.SetDefaultPrinter(lDefaultPrinter)
                                    Exit Sub
                                Else
                                    Cursor = Cursors.WaitCursor
                                    x = 0 : xpos = xpos + 1
                                End If
                            End If
                        End While

                        xWSH.SetDefaultPrinter(lDefaultPrinter)
                        Dim xSTOR As New GBO.MIVILOR
                        With xSTOR
                            .STstoreid = -1
                            .STtitel = TxtGFbezeichnung.Text
                            .STdescription = TxtGFbemerkung.Text
                            .STfileorig = PDFfile
                            .STfilename = PDFfile
                        End With
                        arSTOR.Add(xSTOR)


                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: bioPDF")
                        xWSH.SetDefaultPrinter(lDefaultPrinter)
                        Cursor = Cursors.Default
                        Exit Sub
                    End Try

                End If

            End If

' The label is reached both after conversion and directly from the unknown-extension GoTo. Either
' way, the case's other stored documents are appended after any entry added above.
ex:         '///////////////////////////////////////////////////////////////

            Dim xSTORE_Liste As New GBO.MIVILORListe
            ' Documents are loaded from the "GF" store in DGFstoreid order for this case. The
            ' 1-based loop appends each one to arSTOR.
            xSTORE_Liste.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & CLng(TxtGFgfnummer.Value) & " ORDER BY DGFstoreid")
            If xSTORE_Liste.Count_MIVILOR > 0 Then
                For i = 1 To xSTORE_Liste.Count_MIVILOR
                    Dim fx As New GBO.MIVILOR
                    fx = xSTORE_Liste.Get_MIVILOR(i)
                    arSTOR.Add(fx)
                Next
            End If

            Cursor = Cursors.Default

            Dim FW As New FormWindow
            Dim ms As eMailversand

            ' eMailversand_show receives the project number, the recipient address list, the
            ' attachments, the case title and "MG:" plus the defect id. It also gets the unit
            ' number; the other arguments are left empty.
            ms = New eMailversand
            ms.eMailversand_show(Me, Nothing, TxtGFprojektnr.Value, arAdr, Nothing, arSTOR, TxtGFbezeichnung.Value, "MG:" & txtGFmangelId.Value, "", Nothing, 0, TxtGFeinheitennr.Value, Nothing)
            FW.ShowInTaskbar = True
            FW.Controls.Add(ms)
            FW.TopMost = True
            FW.Text = "   Mailversand"
            FW.StartPosition = FormStartPosition.CenterScreen
            FW.BringToFront()
            ' ShowDialog blocks until the mail window closes. Only then is the converter in "pdf"
            ' mode closed and released, so it stays alive while the user writes the mail.
            FW.ShowDialog()
            FW.Dispose()
            If gUSRpdf = "pdf" Then
                ' Errors here are ignored, for example when PDFC was never created because GoTo ex
                ' skipped conversion. This way cleanup cannot keep gOK from being set.
                Try
                    PDFdone = True
                    PDFC.cClose()
                    ' When the object's reference count reaches zero,
                    ' the object is destroyed.
                    '
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(PDFC)
                    PDFC = Nothing
                    GC.Collect()
                Catch ex As Exception
                End Try
            End If
            gOK = True
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in PDF-Versand")
        End Try '/////////////////////////////////////////////////////////////////////////////////////////////////////////////

    End Sub

End Class
