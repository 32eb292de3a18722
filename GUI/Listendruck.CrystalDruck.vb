' Builds a SQL filter, a heading and a selection caption from the selection controls. It then
' picks the final report layout and sends the report through ReportViewer to the screen, to a
' chosen printer, or to a PDF printer whose file is attached to an e-mail case. The filter,
' caption and title fields (xWhere, xSelect, xTitel, xBauherr, xDatVon, xSeldatum) are class-level
' state shared with ReportViewer and with any report-specific method that CallByName invokes
' before output. In the e-mail paths the Windows default printer is switched to the PDF printer,
' the report is printed and converted, and the file is added to lstMIVILOR. Then either the e-mail
' case is created or one follow-up report from the REPORT2 code table is printed first; the user's
' default printer is restored in Finally.
Imports GCON.Main
Imports GCON.clsFunktionen
Imports System.Globalization
Imports System.IO

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Turns the current selection into a WHERE clause and captions, then prints xReportname in the
    ''' output mode chosen in txtAusgabe. The sender argument is not used in the shown code; e is
    ''' passed on to ReportViewer.ReportShow.
    ''' </summary>
    Private Sub Print_Crystal(ByVal sender As System.Object, ByVal e As System.EventArgs,
                              ByVal xReportTitel As String, ByVal xReportname As String, ByVal xLogo As String)

        ' Counts 100 ms polling ticks while waiting for a PDF; a prompt appears when it reaches
        ' 100.
        Dim myTime As Long
        ' Counts how many times the user chose Retry, so the prompt can show the total waiting
        ' time.
        Dim mySecs As Long
        ' Report title turned into a file name base by Gen_Reporttitel; the characters that are
        ' not allowed in file names are replaced later.
        Dim myPDFreports As String
        ' Starts as an empty project, so the later checks on PJland and PJbasvst never see
        ' Nothing, even without a project filter.
        Dim y_pj As New GBO.PROJEKT
        ' Name of the bioPDF or Bullzip printer that is made the default printer for the PDF run.
        Dim xPDFaus As String

        '-----Daten aus der Auswahlmaske übernehmen ---------------------------------------------------------------------
        If SelProjektnr > 0 And txtSelProjektnr.Value <> 0 Then

            ' Read_PROJEKT returns a new object, so y_pj is replaced by the project that was read.
            y_pj = y_pj.Read_PROJEKT(txtSelProjektnr.Value)

            ' Falls back to an empty project when the number is not found, keeping later member
            ' access valid.
            If y_pj Is Nothing Then y_pj = New GBO.PROJEKT

            ' This assigns rather than appends, so the project condition always opens the clause
            ' and replaces any earlier content of xWhere.
            xWhere = "WHERE PJprojektnr = " & txtSelProjektnr.Value
            ' Heading such as "<number>  |  <project name>".
            xTitel = txtSelProjektnr.Value & "  |  " & GBO.PROJEKT.GetF_PJname(txtSelProjektnr.Value)
            ' Address text of the project's builder, passed to the report header.
            xBauherr = GBO.ADRESSE.GetF_ADsube(y_pj.PJadbauherr, False)

        End If

        ' The area filter exists only in project modes 2 and 3; "0" in the combo means no area was
        ' chosen.
        If (SelProjektnr = 2 Or SelProjektnr = 3) And txtSelBereich.Value <> "0" Then
            If xWhere = "" Then
                ' Single quotes are doubled so the value stays inside the SQL string literal.
                xWhere = "WHERE PJbereich = '" & Replace(CStr(txtSelBereich.SelectedItem.DataValue), "'", "''") & "'"
            Else : xWhere = xWhere & " AND PJbereich = '" & Replace(CStr(txtSelBereich.SelectedItem.DataValue), "'", "''") & "'"
            End If
        End If

        ' The unit number is a string column, so it is quoted with doubled quotes; an empty text
        ' adds no filter.
        If (SelEinheitennr And Len(txtSelEinheitennr.Value) > 0) Then
            If xWhere = "" Then
                xWhere = "WHERE TOPeinheitennr = '" & Replace(CStr(txtSelEinheitennr.Value), "'", "''") & "'"
            Else
                xWhere = xWhere & " AND TOPeinheitennr = '" & Replace(CStr(txtSelEinheitennr.Value), "'", "''") & "'"
            End If
        End If

        ' The address number is numeric and goes into the clause unquoted; 0 means no address was
        ' chosen.
        If SelAdressnr And txtSelAdressnr.Value <> 0 Then
            If xWhere = "" Then
                xWhere = "WHERE ADadnr = " & txtSelAdressnr.Value
            Else
                xWhere = xWhere & " AND ADadnr = " & txtSelAdressnr.Value
            End If
        End If

        ' Mode 1 filters KVKvertragsnr using txtSelKvertragsnr; mode 2 below filters MVKvertragsnr
        ' using txtSelMvertragsnr, so only one contract filter can apply.
        If SelKVertragsnr = 1 And txtSelKvertragsnr.Value <> 0 Then
            If xWhere = "" Then
                xWhere = "WHERE KVKvertragsnr = " & txtSelKvertragsnr.Value
            Else
                xWhere = xWhere & " AND KVKvertragsnr = " & txtSelKvertragsnr.Value
            End If
        End If

        If SelKVertragsnr = 2 And txtSelMvertragsnr.Value <> 0 Then
            If xWhere = "" Then
                xWhere = "WHERE MVKvertragsnr = " & txtSelMvertragsnr.Value
            Else
                xWhere = xWhere & " AND MVKvertragsnr = " & txtSelMvertragsnr.Value
            End If
        End If

        ' The month filter is a half-open range from the first day of the chosen month to the
        ' first day of the next month.
        If SelMonat Then
            If txtSelMonat.DateTime.Day > 1 Then
                ' Moves the control back to day 1 of its month: day 17 becomes day 17 − 16 = 1.
                ' The control itself is changed, not a copy.
                txtSelMonat.Value = DateAdd(DateInterval.Day, (txtSelMonat.DateTime.Day - 1) * -1, txtSelMonat.Value)
            End If
            ' The exclusive upper bound, so the whole last day of the month is included without a
            ' time part.
            Dim ende As Date = DateAdd(DateInterval.Month, 1, txtSelMonat.Value)
            ' "S" selects string date literals; the other branch writes #M/D/YYYY# literals.
            If VELLENIA.syKonstanten.gDBsql = "S" Then
                ' ToShortDateString uses the current culture's short date format.
                Dim datvon As String = txtSelMonat.DateTime.ToShortDateString()
                Dim datbis As String = ende.ToShortDateString()
                If xWhere = "" Then
                    xWhere = "WHERE Selmonat >= '" & datvon & "' AND Selmonat < '" & datbis & "'"
                Else
                    xWhere &= " AND Selmonat >= '" & datvon & "' AND Selmonat < '" & datbis & "'"
                End If
            Else
                ' Month comes first in the # literal: month 3, day 1 gives #3/1/yyyy#.
                Dim datvon As String = "#" &
                        CStr(txtSelMonat.DateTime.Month) & "/" &
                        CStr(txtSelMonat.DateTime.Day) & "/" &
                        CStr(txtSelMonat.DateTime.Year) & "#"
                Dim datbis As String = "#" &
                        CStr(ende.Month) & "/" &
                        CStr(ende.Day) & "/" &
                        CStr(ende.Year) & "#"
                If xWhere = "" Then
                    xWhere = "WHERE Selmonat >= " & datvon & " AND Selmonat < " & datbis
                Else
                    xWhere &= " AND Selmonat >= " & datvon & " AND Selmonat < " & datbis
                End If
            End If
            ' Replaces any earlier caption with "Monat: YYYY-MM"; month 3 is padded to "03".
            xSelect = "Monat: " & txtSelMonat.DateTime.Year & "-" & Format(txtSelMonat.DateTime.Month, "00")
        End If

        ' The gross or net choice is appended to whatever caption exists at this point.
        If SelBrutto Then
            xSelect = xSelect & "       " & txtSelBrutto.Text
        End If

        ' The date range is inclusive: the upper bound is set to 23:59:59 of the end day so rows
        ' from that day are kept.
        If SelDatum > 0 Then
            If VELLENIA.syKonstanten.gDBsql = "S" Then
                ' InvariantInfo fixes the text to dd.MM.yyyy regardless of the user's regional
                ' settings.
                xDatVon = txtSelDatVon.DateTime.ToString("dd.MM.yyyy", DateTimeFormatInfo.InvariantInfo)
                xDatBis = txtSelDatBis.DateTime.ToString("dd.MM.yyyy 23:59:59", DateTimeFormatInfo.InvariantInfo)
                If xWhere = "" Then
                    xWhere = "WHERE Seldatum >= '" & xDatVon & "' AND Seldatum <= '" & xDatBis & "'"
                Else
                    xWhere = xWhere & " AND Seldatum >= '" & xDatVon & "' AND Seldatum <= '" & xDatBis & "'"
                End If
                ' xSeldatum holds the same range without WHERE or AND, so it can be combined into
                ' other clauses.
                xSeldatum = "Seldatum >= '" & xDatVon & "' AND Seldatum <= '" & xDatBis & "'"
            Else
                ' The # characters are copied into the result, giving a #MM/dd/yyyy# literal with
                ' month first.
                xDatVon = txtSelDatVon.DateTime.ToString("#MM/dd/yyyy#", DateTimeFormatInfo.InvariantInfo)
                xDatBis = txtSelDatBis.DateTime.ToString("#MM/dd/yyyy 23:59:59#", DateTimeFormatInfo.InvariantInfo)
                If xWhere = "" Then
                    xWhere = "WHERE Seldatum >= " & xDatVon & " AND Seldatum <= " & xDatBis
                Else
                    xWhere = xWhere & " AND Seldatum >= " & xDatVon & " AND Seldatum <= " & xDatBis
                End If
                xSeldatum = "Seldatum >= " & xDatVon & " AND Seldatum <= " & xDatBis
            End If
            ' The date range replaces the month caption when both are selected.
            xSelect = txtSelDatVon.DateTime.ToShortDateString & " bis " & txtSelDatBis.DateTime.ToShortDateString
        End If

        ' Mode 4 is shown as a single reference date; the WHERE clause still uses the full range
        ' built above.
        If SelDatum = 4 Then
            xSelect = "per " & txtSelDatVon.DateTime.ToShortDateString()
        End If

        ' Filters on the responsible person; an empty text adds no condition.
        If SelZuständig And txtSELzustaendig.Value <> "" Then
            If xWhere = "" Then
                xWhere = "WHERE Zustaendig = '" & Replace(CStr(txtSELzustaendig.Value), "'", "''") & "'"
            Else
                xWhere = xWhere & " AND Zustaendig = '" & Replace(CStr(txtSELzustaendig.Value), "'", "''") & "'"
            End If
        End If

        ' The year text is appended to the caption, not put in the filter.
        If SelJahr Then
            xSelect = xSelect & " " & txtSelJahr.Text
        End If

        ' Projects with country "I" or "IT" use the Italian layout: "Käuferliste_X" becomes
        ' "Käuferliste_XIT".
        If xReportname.StartsWith("Käuferliste_") Then
            If y_pj.PJland = "I" Or y_pj.PJland = "IT" Then
                xReportname = xReportname & "IT"
            End If
        End If

        'Selektion für offene Mängel
        If xReportname.StartsWith("Mängelliste_") And Not xReportname.StartsWith("Mängelliste_DE") Then
            ' "offene" keeps rows without an acceptance date after 01.01.1900 and "erledigte"
            ' keeps those with one. Like the other filters, the clause begins with WHERE when
            ' xWhere is still empty and with AND otherwise.
            If txtSELnuroffen.Text = "offene" Then
                xWhere = xWhere & If(xWhere = "", "WHERE", " AND") & " Not MNGabnahmedatum > '01.01.1900' "
                xReportTitel = xReportTitel & " (offen)"
            End If
            If txtSELnuroffen.Text = "erledigte" Then
                xWhere = xWhere & If(xWhere = "", "WHERE", " AND") & " MNGabnahmedatum > '01.01.1900' "
                xReportTitel = xReportTitel & " (erledigt)"
            End If
        End If

        ' For this list the title shows the from-date in the SQL format chosen above, or the value
        ' xDatVon already holds if no date was selected.
        If xReportname = "Interessentenliste_LetztKontakt" Then
            xReportTitel = xDatVon
        End If
        Try
            ' Calls a method of this control named exactly like the report, so it can adjust the
            ' filter or captions first; a report without such a method raises
            ' MissingMemberException, which is ignored. The method can set gCmdRC to "exit" to
            ' stop printing.
            CallByName(Me, xReportname, CallType.Method)
            If VELLENIA.syKonstanten.gCmdRC = "exit" Then Exit Sub
        Catch mnm As MissingMemberException
        Catch ex As Exception
            ' Other errors from the report method are shown, but printing continues.
            MsgBox(ex.ToString())
        End Try

        ' The three German defect-list variants share the Mängelliste_DE layout; they are renamed
        ' only after CallByName so the variant-specific method still runs.
        If xReportname = "Mängelliste_DE_Einheit" Then
            xReportname = "Mängelliste_DE"
        End If

        If xReportname = "Mängelliste_DE_Frist" Then
            xReportname = "Mängelliste_DE"
        End If

        If xReportname = "Mängelliste_DE_Gewerk" Then
            xReportname = "Mängelliste_DE"
        End If

        ' Projects with PJbasvst "4" use the "_tsd" layout of the gross-profit lists.
        If xReportname = "Rohertragsliste" Or xReportname = "Rohertragsliste_db2" Then
            If y_pj.PJbasvst = "4" Then
                xReportname = xReportname & "_tsd"
            End If
        End If

        ' The "alle" variant prints with the base layout; only its CallByName method differs.
        If xReportname = "Anteil_Eigennutzer_alle" Then
            xReportname = "Anteil_Eigennutzer"
        End If

        ' On SQL Server this report uses its "_sql" layout.
        If VELLENIA.syKonstanten.gDBsql = "S" Then
            Select Case xReportname
                Case "Adressherkunft_Projekt"
                    xReportname = xReportname & "_sql"
            End Select
        End If

        ' The output mode decides whether the report becomes a PDF e-mail attachment, a viewer
        ' window or a printout.
        Select Case txtAusgabe.SelectedItem.DataValue
            Case "eMail"
                ' WScript.Network switches the Windows default printer; every PDF path restores
                ' UserDefaultPrinter in its Finally block.
                Dim WshNetwork = CreateObject("WScript.Network")
                'Wenn pdf - dann neuen PDF-Creator aufrufen
                If VELLENIA.syKonstanten.gUSRpdf = "pd2" Then
                    Dim objJob As Object = Nothing
                    Dim aktJOB As Object
                    Dim xCodePos As GBO.CODE_POS

                    ' The loop normally runs once because of the Exit Do at its end; Continue Do
                    ' repeats it for a follow-up report read from REPORT2.
                    Do
                        myPDFreports = Gen_Reporttitel(xReportTitel)
                        Try
                            Try
                                ' If the COM object cannot be created, the method ends; the outer
                                ' Finally still restores the default printer.
                                objJob = CreateObject("PDFcreator.JobQueue")
                            Catch ex As Exception
                                MsgBox("Fehler beim Laden von PDFCreator 2.x - wurde der Druckertreiber installiert?", vbOKCancel + MsgBoxStyle.Critical, "PDF-Versand")
                                Exit Sub
                            End Try

                            ' Sets the default printer, lets Windows process messages, waits 300
                            ' ms, then reads the new default through PrinterSettings. On a
                            ' mismatch the user can retry or cancel the whole print.
                            Do
                                WshNetwork.SetDefaultPrinter("PDFCreator")
                                System.Windows.Forms.Application.DoEvents()
                                Threading.Thread.Sleep(300)
                                Dim v_Drucker As New System.Drawing.Printing.PrinterSettings
                                Trace.WriteLine(String.Concat(v_Drucker.PrinterName, ", isDefault=", v_Drucker.IsDefaultPrinter))
                                If v_Drucker.PrinterName <> "PDFCreator" Then
                                    Me.Cursor = Cursors.Default
                                    If MsgBox("Standarddrucker konnte nicht gesetzt werden", vbRetryCancel, "cmdPDFsend") = MsgBoxResult.Retry Then
                                        Continue Do
                                    Else : Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop
                            Me.Cursor = Cursors.WaitCursor

                            ' The queue is initialised before printing so the job the report is
                            ' about to send can be caught.
                            objJob.Initialize()
                            ' Removes / \ * < > and turns | : and spaces into underscores: "Liste
                            ' A: 1/2" becomes "Liste_A__12".
                            Dim strPDFoutput = String.Concat(VELLENIA.syKonstanten.gUserApplPath, "\temp\",
                                 myPDFreports.Replace("/", "").Replace("\", "").Replace("|", "_").Replace("*", "").Replace(":", "_").Replace("<", "").Replace(">", "").Replace(" ", "_"),
                                 ".pdf")
                            ' A title ending in a period would give "..pdf"; in that case the
                            ' whole path is lowercased and collapsed to ".pdf".
                            If strPDFoutput.ToLower.EndsWith("..pdf") Then
                                strPDFoutput = strPDFoutput.ToLower.Replace("..pdf", ".pdf")
                            End If
                            ' Removes an old file of the same name, so an earlier PDF is never
                            ' attached in its place.
                            File.Delete(strPDFoutput)
                            '----------------- Drucken ----------------------------------------------
                            Dim Reportview As New ReportViewer
                            Reportview.ReportShow(xBauherr, e, xReportname, xReportTitel, xTitel, xSelect, xWhere, SelectSubreports, "Drucker", "PDFCreator", xLogo, "", xFoto)
                            Reportview.Dispose()

                            ' Gives the driver 20 seconds to deliver the job to the queue; on
                            ' timeout the COM object and printer setting are released here before
                            ' leaving.
                            If Not objJob.WaitForJob(20) Then
                                MsgBox("Abbruch: PDF-Konvertierung nach 20 Sekunden noch nicht abgeschlossen.")
                                objJob.ReleaseCom()
                                objJob = Nothing
                                WshNetwork.SetDefaultPrinter(UserDefaultPrinter)
                                Me.Cursor = Cursors.Default
                                Exit Sub
                            End If

                            ' Takes the job just printed and converts it to the exact path that is
                            ' later attached.
                            aktJOB = objJob.NextJob()
                            aktJOB.SetProfileByGuid("DefaultGuid")
                            aktJOB.ConvertTo(strPDFoutput)

                            ' Both flags must be true; a finished but failed job also cancels.
                            If Not aktJOB.IsFinished Or Not aktJOB.IsSuccessful Then
                                MsgBox("Abbruch: PDF-Konvertierung fehlgeschlagen.")
                                objJob.ReleaseCom()
                                objJob = Nothing
                                WshNetwork.SetDefaultPrinter(UserDefaultPrinter)
                                Me.Cursor = Cursors.Default
                                Exit Sub
                            End If
                            ' lstMIVILOR collects the files attached to the e-mail case.
                            lstMIVILOR.Add(strPDFoutput)
                            ' An empty Tag means no follow-up report, so the e-mail case is
                            ' created with the files collected so far.
                            If txtListe.Tag = "" Then
                                GFALL_eMail_erstellen()
                            Else
                                xCodePos = New GBO.CODE_POS
                                ' Tag is a key into the REPORT2 code table; CTPtxt1 gives the next
                                ' title and CTPtxt2 the next report name.
                                xCodePos = xCodePos.Read_CODE_POS("REPORT2", CStr(txtListe.Tag))
                                ' Tag is cleared before continuing, so at most one follow-up
                                ' report is printed and the next pass creates the e-mail.
                                txtListe.Tag = ""
                                If Not xCodePos Is Nothing Then
                                    xReportTitel = xCodePos.CTPtxt1
                                    xReportname = xCodePos.CTPtxt2
                                    ' Reruns the loop with the same filter; Finally releases the
                                    ' job queue first and the next pass creates a new one.
                                    Continue Do
                                End If
                                ' If the code entry is missing, the e-mail is created with only
                                ' the current file.
                                GFALL_eMail_erstellen()
                            End If
                        Catch ex As Exception
                            MsgBox(ex.ToString(), 48, "Error: PDFCreator")
                            PDFcancel = True
                            ' On any error the pending business case lGFVgfnummer is deleted, so
                            ' no e-mail case without its attachment remains.
                            GBO.A_BO.Geschäftsfall_löschen(lGFVgfnummer, 0)
                        Finally
                            WshNetwork.SetDefaultPrinter(UserDefaultPrinter)
                            Me.Cursor = Cursors.Default
                            ' The COM queue is released on every exit path, including errors and
                            ' Continue Do.
                            If objJob IsNot Nothing Then objJob.ReleaseCom()
                            objJob = Nothing
                        End Try
                        Exit Do
                    Loop
                End If
                '----------------- PDF über alten PDFCreator (nur bis W10) -------------------------------------------------------------------------------------------------
                If VELLENIA.syKonstanten.gUSRpdf = "pdf" Then
                    Dim xCodePos As GBO.CODE_POS

                    Do
                        myPDFreports = Gen_Reporttitel(xReportTitel)
                        Try
                            ' PDFC is created when it is not present yet.
                            If PDFC Is Nothing Then PDFC = CreateObject("PDFCreator.clsPDFCreator")

                            ' Starts PDFCreator without processing queued jobs and empties its
                            ' cache, so only this report is converted.
                            PDFC.cStart("/NoProcessingAtStartup", True)
                            PDFC.cClearCache()
                            PDFC.cPrinterStop = False
                            ' Autosave with the same file name and the temp folder means no save
                            ' dialog appears. The path must match the one added to lstMIVILOR.
                            PDFC.cOption("UseAutosave") = 1
                            ' Must use the same name rules as the path added to lstMIVILOR, or the
                            ' attached path would not exist.
                            PDFC.cOption("AutosaveFilename") = myPDFreports.Replace("/", "").Replace("\", "").Replace("|", "_").Replace("*", "").Replace(":", "_").Replace("<", "").Replace(">", "").Replace(" ", "_")
                            PDFC.cOption("UseAutosaveDirectory") = 1
                            PDFC.cOption("AutosaveDirectory") = VELLENIA.syKonstanten.gUserApplPath & "\temp"

                            ' Copies 0 and txtDrucker "PDFCreator" change the visible print
                            ' settings; PDFready and PDFdone start false for this report.
                            txtCopies.Value = 0
                            txtDrucker.Text = "PDFCreator"
                            PDFready = False
                            PDFdone = False

                            PDFC.cIsConverted = False '# Sonst wird die vorherige PDF weitergegeben

                            Application.DoEvents()
                            Threading.Thread.Sleep(100)

                            Do
                                WshNetwork.SetDefaultPrinter("PDFCreator")
                                System.Windows.Forms.Application.DoEvents()
                                Threading.Thread.Sleep(300)
                                Dim v_Drucker As New System.Drawing.Printing.PrinterSettings
                                Trace.WriteLine(String.Concat(v_Drucker.PrinterName, ", isDefault=", v_Drucker.IsDefaultPrinter))
                                If v_Drucker.PrinterName <> "PDFCreator" Then
                                    Me.Cursor = Cursors.Default
                                    If MsgBox("Standarddrucker konnte nicht gesetzt werden", vbRetryCancel, "cmdPDFsend") = MsgBoxResult.Retry Then
                                        Continue Do
                                    Else : Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop

                            Me.Cursor = Cursors.WaitCursor
                            Dim Reportview As New ReportViewer
                            Reportview.ReportShow(xBauherr, e, xReportname, xReportTitel, xTitel, xSelect, xWhere, SelectSubreports, "Drucker", "PDFCreator", xLogo, "", xFoto)
                            Reportview.Dispose()

                            ' First wait: polls every 100 ms until PDFCreator reports an output
                            ' name or conversion, or the user cancels. After 100 ticks the prompt
                            ' shows (mySecs + 1) × 100 / 10 seconds, so 10, then 20 after one
                            ' Retry.
                            While PDFC.cOutputFilename = "" And PDFC.cIsConverted = False And Not PDFdone
                                System.Windows.Forms.Application.DoEvents()
                                Threading.Thread.Sleep(100)
                                myTime = myTime + 1
                                If myTime = 100 Then
                                    VELLENIA.syKonstanten.rC = CStr(MessageBox.Show("PDF-Konvertierung nach " & CType(((mySecs + 1) * myTime), Double) / 10 & " Sekunden noch nicht abgeschlossen ...",
                                            "Warten auf PDFCreator (isCreated)", MessageBoxButtons.RetryCancel, MessageBoxIcon.Question))
                                    If VELLENIA.syKonstanten.rC = DialogResult.Cancel Then
                                        PDFdone = True
                                        PDFcancel = True
                                    Else
                                        myTime = 0
                                        mySecs += 1
                                    End If
                                End If
                            End While
                            ' Ready only when both a file name and the converted flag are present.
                            If PDFC.cOutputFilename <> "" And PDFC.cIsConverted = True Then PDFready = True

                            ' Second wait: once ready, PDFCreator is closed and released. The loop
                            ' also keeps polling and prompting until the file is ready or the user
                            ' cancels.
                            While Not PDFdone
                                If PDFready Then
                                    PDFC.cClose()
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(PDFC)
                                    ' Set to Nothing so the next run creates a fresh PDFCreator
                                    ' object.
                                    PDFC = Nothing
                                    PDFdone = True
                                    System.GC.Collect()

                                    ' The attachment path is rebuilt with the same name rules as
                                    ' AutosaveFilename, in the temp folder.
                                    lstMIVILOR.Add(String.Concat(VELLENIA.syKonstanten.gUserApplPath, "\temp\", myPDFreports.Replace("/", "").Replace("\", "").Replace("|", "_").Replace("*", "").Replace(":", "_").Replace("<", "").Replace(">", "").Replace(" ", "_"), ".pdf"))
                                    If txtListe.Tag = "" Then
                                        GFALL_eMail_erstellen()
                                    Else
                                        xCodePos = New GBO.CODE_POS
                                        xCodePos = xCodePos.Read_CODE_POS("REPORT2", CStr(txtListe.Tag))
                                        txtListe.Tag = ""
                                        If Not xCodePos Is Nothing Then
                                            xReportTitel = xCodePos.CTPtxt1
                                            xReportname = xCodePos.CTPtxt2
                                            ' Continue Do leaves both inner loops and restarts the
                                            ' outer loop for the follow-up report.
                                            Continue Do
                                        End If
                                        GFALL_eMail_erstellen()

                                    End If
                                Else
                                    System.Windows.Forms.Application.DoEvents()
                                    Threading.Thread.Sleep(100)
                                    If PDFC.cOutputFilename <> "" And PDFC.cIsConverted = True Then PDFready = True
                                    myTime = myTime + 1
                                    If myTime = 100 Then
                                        VELLENIA.syKonstanten.rC = CStr(MessageBox.Show("PDF-Konvertierung nach " & CType(((mySecs + 1) * myTime), Double) / 10 & " Sekunden noch nicht abgeschlossen ...",
                                                "Warten auf PDFCreator (eReady)", MessageBoxButtons.RetryCancel, MessageBoxIcon.Question))
                                        If VELLENIA.syKonstanten.rC = DialogResult.Cancel Then
                                            PDFdone = True
                                            PDFcancel = True
                                        Else
                                            myTime = 0
                                            mySecs += 1
                                        End If
                                    End If
                                End If
                            End While
                            ' A cancelled wait deletes the pending business case.
                            If PDFcancel Then
                                GBO.A_BO.Geschäftsfall_löschen(lGFVgfnummer, 0)
                            End If
                        Catch ex As Exception
                            MsgBox(ex.ToString(), 48, "Error: PDFCreator")
                            PDFcancel = True
                            GBO.A_BO.Geschäftsfall_löschen(lGFVgfnummer, 0)
                        Finally
                            WshNetwork.SetDefaultPrinter(UserDefaultPrinter)
                            Me.Cursor = Cursors.Default
                        End Try
                        Exit Do
                    Loop
                End If
                '----------------- bioPDF PDFCreator (nur bei Windows XP) -------------------------------------------------------------------------------------------------
                If VELLENIA.syKonstanten.gUSRpdf = "bio" Or VELLENIA.syKonstanten.gUSRpdf = "bull" Then
                    Dim xCodePos As GBO.CODE_POS

                    Do
                        myPDFreports = Gen_Reporttitel(xReportTitel)
                        Try
                            ' BIO is created only when it is missing; the type depends on gUSRpdf.
                            If BIO Is Nothing Then
                                If VELLENIA.syKonstanten.gUSRpdf = "bio" Then BIO = CreateObject("bioPDF.PDFPrinterSettings")
                                If VELLENIA.syKonstanten.gUSRpdf = "bull" Then BIO = CreateObject("Bullzip.PDFSettings")
                            End If
                            If VELLENIA.syKonstanten.gUSRpdf = "bio" Then
                                ' bioPDF reports its own printer name; Bullzip uses a fixed name.
                                xPDFaus = BIO.GetPrinterName
                            Else
                                xPDFaus = "Bullzip PDF Printer"
                            End If

                            ' Output path, no overwrite question, no dialogs and no viewer, so the
                            ' PDF is written without user input.
                            BIO.SetValue("Output", String.Concat(VELLENIA.syKonstanten.gUserApplPath, "\temp\",
                                                               myPDFreports.Replace("/", "").Replace("\", "").Replace("|", "_").Replace("*", "").Replace(":", "_").Replace("<", "").Replace(">", "").Replace(" ", "_"),
                                                               ".pdf"))
                            BIO.SetValue("ConfirmOverwrite", "no")
                            BIO.SetValue("ShowSaveAS", "never")
                            BIO.SetValue("ShowSettings", "never")
                            BIO.SetValue("ShowPDF", "no")
                            BIO.SetValue("RememberLastFileName", "no")
                            BIO.SetValue("RememberLastFolderName", "no")
                            ' With True, settings are written to the file that GetSettingsFileName
                            ' or GetSettingsFilePath(True) returns; the wait below watches that
                            ' file.
                            BIO.WriteSettings(True)

                            Do
                                WshNetwork.SetDefaultPrinter(xPDFaus)
                                System.Windows.Forms.Application.DoEvents()
                                Threading.Thread.Sleep(300)
                                Dim v_Drucker As New System.Drawing.Printing.PrinterSettings
                                Trace.WriteLine(String.Concat(v_Drucker.PrinterName, ", isDefault=", v_Drucker.IsDefaultPrinter))
                                If v_Drucker.PrinterName <> xPDFaus Then
                                    Me.Cursor = Cursors.Default
                                    If MsgBox("Standarddrucker konnte nicht gesetzt werden", vbRetryCancel, "cmdPDFsend") = MsgBoxResult.Retry Then
                                        Continue Do
                                    Else
                                        Exit Sub
                                    End If
                                End If
                                Exit Do
                            Loop

                            Me.Cursor = Cursors.WaitCursor
                            Dim Reportview As New ReportViewer
                            Reportview.ReportShow(xBauherr, e, xReportname, xReportTitel, xTitel, xSelect, xWhere, SelectSubreports, "Drucker", xPDFaus, xLogo, "", xFoto)
                            Reportview.Dispose()
                            ' A short pause so the printer can start before the settings file is
                            ' checked.
                            System.Windows.Forms.Application.DoEvents()
                            Threading.Thread.Sleep(300)

                            Dim x_ini As String
                            If VELLENIA.syKonstanten.gUSRpdf = "bio" Then
                                x_ini = BIO.GetSettingsFileName(True)
                            Else
                                x_ini = BIO.GetSettingsFilePath(True)
                            End If
                            Trace.WriteLine(String.Concat("RunOnce = ", x_ini))

                            ' Waits while the settings file still exists, taking its disappearance
                            ' as the end of the job; prompts every 100 ticks like the PDFCreator
                            ' path.
                            Do While Dir(x_ini) <> ""
                                Trace.WriteLine("RunOnce - warten ")
                                System.Windows.Forms.Application.DoEvents()
                                Threading.Thread.Sleep(100)
                                myTime = myTime + 1
                                If myTime = 100 Then
                                    VELLENIA.syKonstanten.rC = CStr(MessageBox.Show("PDF-Konvertierung nach " & CType(((mySecs + 1) * myTime), Double) / 10 & " Sekunden noch nicht abgeschlossen ...",
                                            "Warten auf bioPDF", MessageBoxButtons.RetryCancel, MessageBoxIcon.Question))
                                    If VELLENIA.syKonstanten.rC = DialogResult.Cancel Then
                                        PDFdone = True
                                        PDFcancel = True
                                        ' Cancel sets both flags and stops waiting at once.
                                        Exit Do
                                    Else
                                        myTime = 0
                                        mySecs += 1
                                    End If
                                End If
                            Loop
                            System.Windows.Forms.Application.DoEvents()
                            ' An extra 500 ms before the file is attached.
                            Threading.Thread.Sleep(500)
                            ' The path is rebuilt with the same name rules as the Output setting.
                            lstMIVILOR.Add(String.Concat(VELLENIA.syKonstanten.gUserApplPath, "\temp\", myPDFreports.Replace("/", "").Replace("\", "").Replace("|", "_").Replace("*", "").Replace(":", "_").Replace("<", "").Replace(">", "").Replace(" ", "_"), ".pdf"))
                            If txtListe.Tag = "" Then
                                GFALL_eMail_erstellen()
                            Else
                                xCodePos = New GBO.CODE_POS
                                xCodePos = xCodePos.Read_CODE_POS("REPORT2", CStr(txtListe.Tag))
                                txtListe.Tag = ""
                                If Not xCodePos Is Nothing Then
                                    xReportTitel = xCodePos.CTPtxt1
                                    xReportname = xCodePos.CTPtxt2
                                    Continue Do
                                End If
                                GFALL_eMail_erstellen()
                            End If
                            ' After the attachment step, a cancelled wait deletes the pending
                            ' business case.
                            If PDFcancel Then
                                GBO.A_BO.Geschäftsfall_löschen(lGFVgfnummer, 0)
                            End If
                        Catch ex As Exception
                            MsgBox(ex.ToString(), 48, "Error: bioPDF")
                            ' In this path an error sets PDFcancel but does not delete the
                            ' business case.
                            PDFcancel = True
                        Finally
                            WshNetwork.SetDefaultPrinter(UserDefaultPrinter)
                            Me.Cursor = Cursors.Default
                            ' BIO is dropped so the next call creates it again for the current
                            ' gUSRpdf.
                            BIO = Nothing
                        End Try
                        Exit Do
                    Loop
                End If

                '----------------BildschirmAusgabe----------------------------------------------------------
            Case "Bildschirm"

                '----------------neue RportView-Eigenentwicklung --------------------------------
                Dim Reportview As New ReportViewer
                ' The viewer window is titled with the final report name, after all renaming
                ' above.
                Reportview.Text = xReportname
                Reportview.ReportShow(xBauherr, e, xReportname, xReportTitel, xTitel, xSelect,
                                           xWhere, SelectSubreports, "Bildschirm", "", xLogo, "", xFoto)
                Reportview.ShowInTaskbar = True
                ' Shown without blocking and not disposed here, so several reports can stay open
                ' at once.
                Reportview.Show()

                '----------------DruckerAusgabe----------------------------------------------------------
            Case "Drucker"
                Me.Cursor = Cursors.WaitCursor

                ' UserDefaultPrinter is passed here and is the value restored as default after
                ' printing.
                VELLENIA.syFunktionen.GetPrinters(UserDefaultPrinter)
                ' If the chosen printer cannot be made the default, the report still prints, on
                ' the current default printer.
                Dim x_Aktiv As Boolean = VELLENIA.syFunktionen.SetDefaultPrinter(txtDrucker.Text)
                If Not x_Aktiv Then MsgBox("Drucker konnte nicht gesetzt werden." & vbNewLine & "Druck erfolgt auf Standarddrucker", MsgBoxStyle.Information, "Report drucken")

                Dim Reportview As New ReportViewer
                Reportview.ReportShow(xBauherr, e, xReportname, xReportTitel, xTitel, xSelect,
                                           xWhere, SelectSubreports, "Drucker", txtDrucker.Text, xLogo, "", xFoto)
                Reportview.Dispose()
                ' Puts the user's default printer back after the print job is handed over.
                VELLENIA.syFunktionen.SetDefaultPrinter(UserDefaultPrinter)

                Me.Cursor = Cursors.Default
        End Select
    End Sub

End Class
