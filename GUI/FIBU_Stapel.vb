' The form lets the user pick a company entry and, on a background worker, takes each FIBU record
' with FIBgebucht '1' for that choice, merges its stored documents into one PDF and marks the
' record as transferred. cmdOK_Click stores the selection in xMandant/xMandantText, which Übergabe
' reads to pick the filter. Each status line goes through ReportProgress to BW_ProgressChanged and
' ListText, which show and log it. Buchen_AR_bmd, Buchen_ER_bmd and Buchen_BMD_CSV each start the
' shared WordApp when it is Nothing and quit it in Finally, and Docs2pdf uses it in between. A
' status text starting with "   * " stops the batch; other texts are only reported.
Imports System
Imports System.ComponentModel
Imports System.IO
Imports OleDb
Imports System.Globalization
Imports GBO
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.Programmoptionen
Imports System.Text
Imports System.Threading

Public Class FIBU_Stapel
    ''' <summary>
    ''' Set in cmdOK_Click before the worker starts and only read by Übergabe; the value "---"
    ''' selects records of all companies.
    ''' </summary>
    Private xMandant As String, xMandantText As String
    ''' <summary>
    ''' Shared by all calls: each Buchen_* function creates WordApp when it is Nothing and quits it
    ''' in its Finally, so Docs2pdf may only convert Word files between those two points; WordDoc
    ''' holds only the document being exported.
    ''' </summary>
    Private Shared WordApp As Object
    Private Shared WordDoc As Object

    Private Sub Übergabe_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' Each item of xxxFirma supplies the DataValue and DisplayText that cmdOK_Click copies
        ' into xMandant and xMandantText.
        xxxFirma.DataSource = LadeMandanten()

        ListBox.Items.Clear()
        ' Seven blank lines push the prompt text down the list before the first run.
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add("                                  Firma auswählen und START drücken")

    End Sub

    ''' <summary>
    ''' Runs on the worker thread through BW_DoWork: loads the records, reports a header line per
    ''' record, skips records that fail the checks, books the rest and finally deletes FIBU rows of
    ''' projects with mandant '*NO'.
    ''' </summary>
    Private Function Übergabe(ByVal xBW As BackgroundWorker, ByVal xSleepTime As Integer) As Integer
        Dim objCodePos As New CODE_POS
        Dim xProgress As String, x_cad_obj_id As String
        Dim i As Long, iProgress As Long
        Dim sql As String, cmd As OleDbCommand, rdr As OleDbDataReader
        Dim iBelegnr As Long
        Dim xStatus As String

        BW.ReportProgress(1, "STAPELÜBERGABE START - Firma " & xMandantText)
        BW.ReportProgress(1, "=======================================================================")

        Dim objFIBUListe As New FIBUListe
        ' With "---" all records for "*ALL" are loaded. Otherwise the display text decides:
        ' "Ausgangsrechnungen" loads kind A, "Eingangsrechnungen" with "ER-Buch" loads kind B
        ' sorted by contract number, and without it kind E. A text containing neither word loads
        ' nothing, so the loop does not run.
        If xMandant = "---" Then
            objFIBUListe.Load_FIBU_Liste("", "WHERE FIBgebucht = '1' ORDER BY FIBkzEA, FIBprojektnr", "*ALL", PARFB2)
        Else
            If xMandantText.Contains("Ausgangsrechnungen") Then
                objFIBUListe.Load_FIBU_Liste("", "WHERE FIBgebucht = '1' and FIBkzEA = 'A' ORDER BY FIBprojektnr", xMandant, PARFB2)
            End If
            If xMandantText.Contains("Eingangsrechnungen") Then
                If xMandantText.Contains("ER-Buch") Then
                    objFIBUListe.Load_FIBU_Liste("", "WHERE FIBgebucht = '1' and FIBkzEA = 'B' ORDER BY FIBvertragsnr", xMandant, PARFB2)
                Else
                    objFIBUListe.Load_FIBU_Liste("", "WHERE FIBgebucht = '1' and FIBkzEA = 'E' ORDER BY FIBprojektnr", xMandant, PARFB2)
                End If
            End If
        End If

        ' Percent of the list done, e.g. record 3 of 7 gives 3/7*100 = 42.86, rounded to 43; the
        ' list index is 1-based.
        For i = 1 To objFIBUListe.Count_FIBU
            iProgress = MathRound(CDbl(CDbl(i) / CDbl(objFIBUListe.Count_FIBU) * 100), 0)
            Dim objFIBU As New FIBU
            objFIBU = objFIBUListe.Get_FIBU(i)

            ' The code table entry is looked up for each entry's own company, and the CTPtxt5
            ' check below uses it. A later entry without a company keeps the previous entry; it is
            ' reported as missing its company below and not transferred.
            If i = 1 Or objFIBU._PJmandant <> "" Then objCodePos = GBO.A_BO.CODE_POS_GetObjectByText("MANDANT", objFIBU._PJmandant)
            ' A missing code table entry ends the whole loop, not only this record; the remaining
            ' records keep FIBgebucht '1', and the end lines and the DELETE below still run.
            If objCodePos Is Nothing Then
                xProgress = String.Format("   > Mandant {0} in Codetabelle MANDANT fehlt", objFIBU._PJmandant)
                BW.ReportProgress(iProgress, xProgress)
                Exit For
            End If
            ' Header line for the list: kind A shows project, invoice number and date, kind E the
            ' ER number, and kind B shows "0" for the project and the contract number.
            Select Case objFIBU.FIBkzEA
                Case "A"
                    xProgress = "AR | " & objFIBU.FIBprojektnr & " | " & objFIBU._ARKbelegnummer & " | " & Format(objFIBU._ARKdatum, gDatfmt) & " | " & objFIBU._ADsube
                Case "E"
                    xProgress = "ER | " & objFIBU.FIBprojektnr & " | " & objFIBU._ERerechnungsnr & " | " & Format(objFIBU._ERdatum, gDatfmt) & " | " & objFIBU._ADsube
                Case "B"
                    xProgress = "EB | 0 | " & objFIBU.FIBvertragsnr & " | " & Format(objFIBU._ERdatum, gDatfmt) & " | " & objFIBU._ADsube
            End Select
            BW.ReportProgress(iProgress, xProgress)

            With objFIBU
                ' Each failing check overwrites the message of the one before, so only the last
                ' one is shown; e.g. a kind E record with both store ids 0 reports
                ' "Originalrechnung fehlt". Any message means the record is not booked and stays
                ' at '1'.
                xProgress = ""
                If .FIBprojektnr > 0 And ._PJmandant = "" Then xProgress = "   > Mandant in Projekt " & .FIBprojektnr & " fehlt"
                If .FIBprojektnr = 0 And ._PJmandant = "" Then
                    xProgress = "   > Mandant in Dokumentvorlage (Codetabelle) fehlt"
                End If

                If .FIBkzEA = "A" Then
                    ' Kind A records with _ARKvertragsart "1" skip the document check.
                    If ._ARKvertragsart = "1" Then
                    Else
                        If ._ARKstoreid = 0 Then xProgress = "   > Rechnungsdokument wurde noch nicht erstellt"
                    End If
                End If
                If .FIBkzEA = "E" Then
                    If ._ERstoreid = 0 Then xProgress = "   > Zahlungsfreigabebeleg fehlt"
                    If ._ERstoreid2 = 0 Then xProgress = "   > Originalrechnung fehlt"
                End If

                If xProgress <> "" Then
                    BW.ReportProgress(iProgress, xProgress)
                Else
                    With objFIBU
                        xStatus = ""
                        ' Records are booked only when the code table entry has CTPtxt5 "PDF";
                        ' otherwise xStatus stays "" and an empty line is reported. Kind B uses
                        ' the same routine as kind E.
                        If objCodePos.CTPtxt5 = "PDF" Then
                            If objFIBU.FIBkzEA = "A" Then xStatus = Buchen_AR_bmd(objFIBU)
                            If objFIBU.FIBkzEA = "E" Then xStatus = Buchen_ER_bmd(objFIBU)
                            If objFIBU.FIBkzEA = "B" Then xStatus = Buchen_ER_bmd(objFIBU)
                        Else
                        End If
                        ' The Buchen_* functions return Nothing when Word cannot be started,
                        ' because they jump to EndLabel before setting their status.
                        If xStatus Is Nothing Then xStatus = ""

                        BW.ReportProgress(iProgress, xStatus)
                        ' The "   * " prefix comes from the Catch blocks of the Buchen_*
                        ' functions; requesting cancellation here lets the check just below end
                        ' the loop, the same path the Cancel button takes. The check runs only
                        ' after a record has been booked.
                        If xStatus.StartsWith("   * ") Then BW.CancelAsync()

                        If BW.CancellationPending Then
                            BW.ReportProgress(100, "Verarbeitung abgebrochen")
                            Exit For
                        End If
                    End With
                End If
            End With

        Next

        BW.ReportProgress(100, "=======================================================================")
        BW.ReportProgress(100, "STAPELÜBERGABE ENDE")
        ' Runs after the loop however it ended, including cancellation or a missing code table
        ' entry.
        sql = "DELETE FROM FIBU FROM FIBU JOIN PROJEKT on FIBU.FIBprojektnr = PROJEKT.PJprojektnr WHERE PJmandant = '*NO'"
        cmd = New OleDbCommand(sql, gCnn)
        OleCommand(cmd, "FIBU")

    End Function

    ''' <summary>
    ''' Rechnungsdatei aufmachen, kopieren, daten befüllen
    ''' </summary>
    Public Shared Function Buchen_AR_bmd(ByVal nFIB As FIBU) As String
        ' Books one kind A record: starts Word if needed, puts the PDF into a folder named after
        ' the digits of the company, applies AR2zugferd, marks the record with FIBgebucht "2" and
        ' returns the status line for the list.
        Dim xProgress As String, dt As New DataTable
        Dim rInfo As String, aMand As String, sPath As String
        Try
            ' When Word cannot be started a message box is shown and EndLabel is reached with
            ' xProgress unset, so Nothing is returned and Finally is never entered.
            If WordApp Is Nothing Then
                WordApp = CreateObject("Word.Application")
                Thread.Sleep(100)
            End If
        Catch ex As Exception
            MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Rechnungen an FIBU übergeben")
            GoTo EndLabel
        End Try

        ' Only the digits of _PJmandant are kept, e.g. "M12-A" becomes "12".
        Dim digitsBuilder As New Text.StringBuilder()
        For Each c As Char In nFIB._PJmandant.ToCharArray()
            If Char.IsDigit(c) Then digitsBuilder.Append(c)
        Next
        aMand = digitsBuilder.ToString()
        aMand = CType(CheckDBNull(aMand, enumObjectType.StrType), String)

        ' The digits are appended to PARFB2.x4 without a separator, and the folder is created
        ' before the file name is built.
        CreateDirectory(PARFB2.x4 & aMand) : sPath = PARFB2.x4 & aMand & "\"
        Try
            ' Name is "AR_", the invoice number, "_" and FIBid padded to seven digits, e.g. FIBid
            ' 42 gives "..._0000042.pdf"; CleanFileName is applied to the name only, not to the
            ' folder.
            rInfo = sPath & CleanFileName("AR_" & nFIB._ARKbelegnummer & "_" & nFIB.FIBid.ToString("0000000") & ".pdf")
            xProgress = Docs2pdf("AR", nFIB.FIBid, rInfo, nFIB._ARKstoreid, nFIB._ARKstoreid2)
            ' Docs2pdf returns "" on success; any other text becomes this generic message, which
            ' Übergabe reports without stopping the batch. Leaving the Try by GoTo still runs
            ' Finally.
            If xProgress <> "" Then
                xProgress = "   > Fehler bei PDF-Konvertierung"
                GoTo EndLabel
            End If

            ' When the AR record exists and AR2zugferd returns False, the status is "" and the
            ' record is left unmarked; when there is no AR record the step is skipped and the
            ' record is marked.
            Dim objAR As New GBO.AR : objAR = objAR.Read_AR(nFIB.FIBarechnungsnr)
            If objAR IsNot Nothing Then
                If Not AR2zugferd(objAR, rInfo) Then
                    xProgress = ""
                    GoTo EndLabel
                End If
            End If

            ' FIBgebucht "2" takes the record out of the '1' filter used by Übergabe; date and
            ' user are stamped and Update_FIBU_gebucht stores them.
            nFIB.FIBdatum = Today
            nFIB.FIBuser = gWinUser
            nFIB.FIBgebucht = "2"
            nFIB.FIBguid = ""
            nFIB.Update_FIBU_gebucht(nFIB)
            xProgress = "     Beleg wurde übergeben. (" & rInfo & ")"
        Catch ex As Exception
            PelvetorLog(ex.ToString, "FIBU")
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Buchen_AR_BMD")
            xProgress = "   * Verarbeitung aufgrund eines schweren Fehlers abgebrochen "
        Finally
            ' Word is quit after every record that reached this Try, so the next record starts a
            ' new instance.
            WordApp.Quit() : WordApp = Nothing : GC.Collect()
        End Try
EndLabel:

        Return xProgress
    End Function


    Public Shared Function Buchen_ER_bmd(ByVal nFIB As FIBU) As String
        ' Books one kind E or B record like Buchen_AR_bmd, but names the PDF after _RENRint,
        ' appends a line to index.csv in the company folder, and with PARKM2.x4 "2" marks kind E
        ' invoices as paid.
        Dim xProgress As String
        Dim rInfo As String, aMand As String, sPath As String
        Try
            If WordApp Is Nothing Then
                WordApp = CreateObject("Word.Application")
                Thread.Sleep(100)
            End If
        Catch ex As Exception
            MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Rechnungen an FIBU übergeben")
            GoTo EndLabel
        End Try


        Dim digitsBuilder As New Text.StringBuilder()
        For Each c As Char In nFIB._PJmandant.ToCharArray()
            If Char.IsDigit(c) Then digitsBuilder.Append(c)
        Next
        aMand = digitsBuilder.ToString()
        aMand = CType(CheckDBNull(aMand, enumObjectType.StrType), String)

        Try
            CreateDirectory(PARFB2.x4 & aMand) : sPath = PARFB2.x4 & aMand & "\"
            ' _RENRint is converted to Int32 and formatted "000-0000", e.g. 123456 gives
            ' "012-3456"; a value outside the Int32 range throws and ends in the Catch below.
            rInfo = sPath & CleanFileName("ER_" & Convert.ToInt32(nFIB._RENRint).ToString("000-0000") & "_" & nFIB.FIBid.ToString("0000000") & ".pdf")
            xProgress = Docs2pdf("ER", nFIB.FIBid, rInfo, nFIB._ERstoreid, nFIB._ERstoreid2)
            If xProgress <> "" Then
                xProgress = "   > Fehler bei PDF-Konvertierung"
                GoTo EndLabel
            End If

            ' The ER2zugferd result is ignored. A missing ER record stops this record only when
            ' gCustOpt40 is "2", because that branch reads objER fields.
            Dim objER As New GBO.ER : objER = objER.Read_ER(nFIB._ERwvnr, nFIB._ERposnr)
            If objER IsNot Nothing Then ER2zugferd(objER, rInfo)
            If objER Is Nothing And gCustOpt40 = "2" Then
                xProgress = "   > Eingangsrechnung nicht gefunden"
                GoTo EndLabel
            End If

            Dim objgewerke As New GBO.GEWERKE
            Dim Adresse As New ADRESSE

            ' Existence is checked before opening, since the StreamWriter in append mode creates
            ' the file; the header is written only for a new file, and its layout depends on
            ' gCustOpt40 at that moment.
            Dim indexDatei As String = IO.Path.Combine(sPath, "index.csv")
            Dim indexDateiExistiert As Boolean = IO.File.Exists(indexDatei)
            Using Datei As New System.IO.StreamWriter(indexDatei, True)
                If gCustOpt40 <> "2" Then
                    If Not indexDateiExistiert Then
                        Datei.WriteLine("satzart;konto;gkonto;prozent;steuercode;belegnr;belegdatum;betrag;text;buchsymbol;buchcode;extbelegnr;dokument;valutadatum;freifeld07;zvsperre")
                    End If
                    ' The first five fields are the fixed text "0;30003321;1415000;20;2", and
                    ' "ER;2" fills two more. The amount is negated, e.g. 120 becomes -120, and
                    ' dates use the current culture's short format.
                    Datei.WriteLine(String.Format("{0};{1};{2};{3};{4};{5};{6};{7};{8}", "0;30003321;1415000;20;2", nFIB._RENRint, nFIB._ERdatum.ToShortDateString(), nFIB._ERzahlbetrag * -1, nFIB._ADsube, "ER;2", nFIB._ERerechnungsnr, rInfo, nFIB._ERdatbezahlt.ToShortDateString))
                Else
                    ' Account comes from the address of objER.ERadnr, and the contra account and
                    ' cost centre from GEWERKE by project, lot, group and work number; a missing
                    ' address or GEWERKE record is replaced by a new default object.
                    Adresse = Adresse.Read_ADRESSE(objER.ERadnr, False)
                    If Adresse Is Nothing Then Adresse = New ADRESSE

                    objgewerke = objgewerke.Read_GEWERKE(objER.ERprojektnr, objER.ERbaulos, objER.ERgewgruppe, objER.ERgewerknr)
                    If objgewerke Is Nothing Then objgewerke = New GEWERKE

                    If Not indexDateiExistiert Then
                        Datei.WriteLine("satzart;konto;gkonto;belegnr;belegdatum;buchsymbol;buchcode;prozent;steuercode;betrag;steuer;text;kost;extbelegnr;buchdatum;dokument")
                    End If
                    ' Tax is derived from the gross amount: _ERzahlbetrag / (100 + ERustproz) *
                    ' ERustproz, e.g. 120 at 20 % gives 120/120*20 = 20.00, written with a dot and
                    ' two decimals. The amount column is written negated, the tax column positive.
                    Datei.WriteLine(String.Format("{0}{1};{2};{3};{4};CA;2;{5};2;{6};{7};{8};{9};{10};{11};{12}", "0;", Adresse.ADkonto, objgewerke.GEWkonto, nFIB._ERerechnungsnr, nFIB._ERdatum.ToShortDateString, objER.ERustproz, nFIB._ERzahlbetrag * -1, (nFIB._ERzahlbetrag / (100 + objER.ERustproz) * objER.ERustproz).ToString("F2", CultureInfo.InvariantCulture), nFIB._ADsube, objgewerke.GEWkostSt, nFIB._ERerechnungsnr, nFIB._ERdatum.ToShortDateString, rInfo))
                End If
            End Using

            nFIB.FIBdatum = Today
            nFIB.FIBuser = gWinUser
            nFIB.FIBgebucht = "2"
            nFIB.FIBguid = ""
            nFIB.Update_FIBU_gebucht(nFIB)

            ' Only kind E, not B: the ER entry addressed by FIBrechnungsnr and FIBposnr gets
            ' Erbezahlt -1 through Update_ER_bezahlt.
            If PARKM2.x4 = "2" And nFIB.FIBkzEA = "E" Then
                Dim obj As New GBO.ER
                obj.ERwvnr = nFIB.FIBrechnungsnr
                obj.ERposnr = nFIB.FIBposnr
                obj.Erbezahlt = -1
                obj.Update_ER_bezahlt(obj)
            End If

            xProgress = "     Beleg wurde übergeben. (" & rInfo & ")"
        Catch ex As Exception
            PelvetorLog(ex.ToString, "FIBU")
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Buchen_ER_BMD")
            xProgress = "   * Verarbeitung aufgrund eines schweren Fehlers abgebrochen "
        Finally
            WordApp.Quit() : WordApp = Nothing : GC.Collect()
        End Try
EndLabel:

        Return xProgress
    End Function

    ''' <summary>
    ''' Handles a list of records in two passes: the first converts each record's documents and
    ''' builds one DataTable row per record, CSV_Ausgabe writes them to a single file, and the
    ''' second pass marks every record not flagged "*". Mandant is reduced to its digits as in the
    ''' other Buchen_* functions. The result text carries the count of marked records.
    ''' </summary>
    Public Shared Function Buchen_BMD_CSV(ByVal Mandant As String, ByVal KZEA As String, ByVal nFIBlist As SortedList) As String
        Dim iBelegnr As Long
        Dim objFIBU As New FIBU
        Dim xProgress As String, dt As New DataTable
        Dim i As Long, rInfo As String, aMand As String, sPath As String
        Try
            If WordApp Is Nothing Then
                WordApp = CreateObject("Word.Application")
                Thread.Sleep(100)
            End If
        Catch ex As Exception
            MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Rechnungen an FIBU übergeben")
            GoTo EndLabel
        End Try

        Dim digitsBuilder As New Text.StringBuilder()
        For Each c As Char In Mandant.ToCharArray()
            If Char.IsDigit(c) Then digitsBuilder.Append(c)
        Next
        Mandant = digitsBuilder.ToString()
        Mandant = CType(CheckDBNull(Mandant, enumObjectType.StrType), String)

        Try
            ' The columns come from the first record's kind, and CSV_Spalten adds columns only for
            ' "E", so the list must start with a kind E record.
            Dim fcount As Long = nFIBlist.Count
            For i = 1 To fcount
                objFIBU = nFIBlist.GetByIndex(i - 1)

                If dt.Columns.Count = 0 Then CSV_Spalten(objFIBU.FIBkzEA, dt)

                CreateDirectory(PARFB2.x4 & Mandant) : sPath = PARFB2.x4 & Mandant & "\"

                Dim drow As DataRow = dt.NewRow

                ' With KZEA "AR" no PDF and no row is produced, and the second pass still marks
                ' each record.
                If KZEA <> "AR" Then
                    ' Name is "ER", _RENRint, "_" and the bracketed contract and position, e.g. 5,
                    ' 17 and 2 give "ER5_[17-2].pdf", or "ER5_[2].pdf" without a contract.
                    rInfo = sPath & "ER" & objFIBU._RENRint & "_"
                    If objFIBU._ERwvnr <> 0 Then
                        rInfo &= "[" & objFIBU._ERwvnr & "-" & objFIBU._ERposnr & "].pdf"
                    Else
                        rInfo &= "[" & objFIBU._ERposnr & "].pdf"
                    End If
                    xProgress = Docs2pdf("ER", objFIBU.FIBid, rInfo, objFIBU._ERstoreid, objFIBU._ERstoreid2)
                    ' The "*" flag lives only in the in-memory object; it is not stored, and it
                    ' makes the second pass skip the record, which keeps its stored state.
                    If xProgress <> "" Then
                        PelvetorLog(objFIBU._ADsube & " " & objFIBU._ERerechnungsnr & ": " & xProgress, "FIBU")
                        objFIBU.FIBgebucht = "*" 'Fehler bei PDF-Konvertierung
                        Continue For
                    End If

                    ' Without a contract number the new empty WVERTRAG is used, so its default
                    ' WVreermittlung decides ts-ablaufart below.
                    Dim objWV As New WVERTRAG
                    If objFIBU._ERwvnr > 0 Then
                        objWV = objWV.Read_WVERTRAG(objFIBU._ERwvnr)
                    End If


                    drow("satzart") = "0"
                    drow("konto") = ""
                    drow("gkonto") = objFIBU._GEWkonto
                    drow("belegnr") = objFIBU._RENRint
                    drow("extbelegnr") = objFIBU._ERerechnungsnr
                    drow("belegdatum") = objFIBU._ERdatum.ToShortDateString()
                    ' Invoice kind HR gives buchsymbol "HRL" and zvsperre "1"; every other kind
                    ' gives "ER" and "0".
                    drow("buchsymbol") = IIf(objFIBU._ERrechnungsart = "HR", "HRL", "ER")
                    drow("buchcode") = "2"
                    drow("prozent") = ""
                    drow("steuercode") = ""
                    ' "#########.##" drops trailing zeros and the point, e.g. 1234.50 gives
                    ' "1234.5" and 100 gives "100", using the current culture's decimal sign.
                    drow("betrag") = objFIBU._ERrrBrutto.ToString("#########.##")
                    drow("steuer") = ""
                    ' Semicolons and commas become spaces and "&" becomes "+", so the text cannot
                    ' break the ";" separated row.
                    drow("text") = objFIBU._ADsube.Replace(",", " ").Replace("&", "+").Replace(";", " ") & ": " & objFIBU._ERrechnungsart
                    drow("kost") = objFIBU._GEWkostst
                    drow("kotraeger") = objFIBU.FIBprojektnr
                    drow("Projektnr") = objFIBU.FIBprojektnr
                    drow("kokonto") = objFIBU._GEWkosttr

                    ' TR gives ts-ablauftyp "1" and SR gives "2"; for both, ts-ablaufnr is "WV"
                    ' and the contract number, and WVreermittlung "A" or "E" gives ts-ablaufart
                    ' "0" or "1".
                    drow("ts-ablauftyp") = ""
                    If objFIBU._ERrechnungsart = "TR" Then drow("ts-ablauftyp") = "1"
                    If objFIBU._ERrechnungsart = "SR" Then drow("ts-ablauftyp") = "2"
                    drow("ts-ablaufnr") = ""
                    drow("ts-ablaufart") = ""
                    If objFIBU._ERrechnungsart = "TR" Or objFIBU._ERrechnungsart = "SR" Then
                        drow("ts-ablaufnr") = "WV" & objFIBU._ERwvnr
                        If objWV.WVreermittlung = "A" Then drow("ts-ablaufart") = "0"
                        If objWV.WVreermittlung = "E" Then drow("ts-ablaufart") = "1"
                    End If

                    drow("ts-versteuerungsart") = IIf(objFIBU._ERrechnungsart = "TR", "1", "")

                    drow("valutadat") = objFIBU._ERdatbezahlt.ToShortDateString()
                    drow("Zziel") = "0"
                    drow("zvsperre") = IIf(objFIBU._ERrechnungsart = "HR", "1", "0")
                    drow("skontopz") = ""
                    drow("skontotage") = ""
                    drow("manuellerskonto") = ""

                    drow("raten-betrag") = ""
                    drow("ts-ablauftyp") = ""
                    If objFIBU._ERrechnungsart = "TR" Then drow("ts-ablauftyp") = "1"
                    If objFIBU._ERrechnungsart = "SR" Then drow("ts-ablauftyp") = "2"
                    drow("raten-betrag") = ""
                    drow("raten-zziel") = ""
                    drow("raten-text") = ""
                    drow("raten-typ") = ""
                    ' The second check wins when both retentions are set, e.g. _ERrlBrutto 500 and
                    ' _ERhrBrutto 300 give raten-betrag "300", raten-zziel "1095" and raten-typ
                    ' "HRL".
                    If objFIBU._ERrlBrutto <> 0 Then
                        drow("raten-betrag") = objFIBU._ERrlBrutto.ToString("#########.##")
                        drow("raten-zziel") = "2000"
                        drow("raten-text") = "Deckungsrücklass"
                        drow("raten-typ") = "DRL"
                    End If
                    If objFIBU._ERhrBrutto <> 0 Then
                        drow("raten-betrag") = objFIBU._ERhrBrutto.ToString("#########.##")
                        drow("raten-zziel") = "1095"
                        drow("raten-text") = "Haftrücklass"
                        drow("raten-typ") = "HRL"
                    End If
                    ' Payment block for instalments is set for TR and SR invoices only.
                    drow("raten-zvsperre") = IIf(objFIBU._ERrechnungsart = "TR" Or objFIBU._ERrechnungsart = "SR", "1", "")

                    drow("Dokument") = rInfo
                    drow("Archivnr") = Mandant
                    drow("kategorie") = "ER"
                    drow("Buchart") = "1001"

                    ' Projects with _PJsteuertyp "E" replace the amount with _ERzahlbetrag and
                    ' clear every ts- and raten- column filled above.
                    If objFIBU._PJsteuertyp = "E" Then
                        drow("betrag") = objFIBU._ERzahlbetrag.ToString("#########.##")
                        drow("ts-ablaufnr") = ""
                        drow("ts-ablauftyp") = ""
                        drow("ts-ablaufart") = ""
                        drow("ts-versteuerungsart") = ""
                        drow("raten-betrag") = ""
                        drow("raten-zziel") = ""
                        drow("raten-text") = ""
                        drow("raten-typ") = ""
                        drow("raten-zvsperre") = ""
                    End If
                    dt.Rows.Add(drow)

                Else

                End If

            Next

            ' File name joins the company digits, KZEA, month and day, then hour, minute and
            ' second, all without zero padding, and the milliseconds formatted "##", which gives
            ' "" for 0.
            CSV_Ausgabe(dt, sPath & "\" & Mandant & "_" & KZEA & "_" & Now.Month & Now.Day & "_" & Now.Hour & Now.Minute & Now.Second & Now.Millisecond.ToString("##") & ".csv")

            Dim xcount As Long
            ' Second pass: only records converted in the first pass are marked and counted, each
            ' with the same stamping and paid flag as Buchen_ER_bmd.
            fcount = nFIBlist.Count
            For i = 1 To fcount
                objFIBU = nFIBlist.GetByIndex(i - 1)
                If objFIBU.FIBgebucht = "*" Then
                    Continue For
                End If
                xcount += 1
                With objFIBU
                    .FIBdatum = Today
                    .FIBuser = gWinUser
                    .FIBgebucht = "2"
                    .FIBguid = ""
                    .Update_FIBU_gebucht(objFIBU)

                    If PARKM2.x4 = "2" And objFIBU.FIBkzEA = "E" Then
                        'Bezahlung setzen
                        Dim obj As New GBO.ER
                        obj.ERwvnr = objFIBU.FIBrechnungsnr
                        obj.ERposnr = objFIBU.FIBposnr
                        obj.Erbezahlt = -1
                        obj.Update_ER_bezahlt(obj)
                    End If
                End With
            Next
            xProgress = xcount & " Rechnungen an BMD übergeben"
        Catch ex As Exception
            PelvetorLog(ex.ToString, "FIBU")
            ' The "   > " prefix, unlike "   * ", does not make Übergabe cancel the batch.
            xProgress = "   > Fehler bei der Übergabe an BMD aufgetreten: " & ex.Message
        Finally
            ' Word is quit once for the whole list, not per record.
            WordApp.Quit() : WordApp = Nothing : GC.Collect()
        End Try
EndLabel:
        Return xProgress
    End Function

    ''' <summary>
    ''' Column order here is the column order of the CSV, and the names must match the keys set on
    ''' each DataRow in Buchen_BMD_CSV; kinds other than "E" get no columns.
    ''' </summary>
    Private Shared Sub CSV_Spalten(ByVal nEA As String, ByRef CSV As DataTable)
        If nEA = "E" Then
            CSV.Columns.Add("satzart", GetType(String))
            CSV.Columns.Add("konto", GetType(String))
            CSV.Columns.Add("gkonto", GetType(String))
            CSV.Columns.Add("belegnr", GetType(String))
            CSV.Columns.Add("extbelegnr", GetType(String))
            CSV.Columns.Add("belegdatum", GetType(String))
            CSV.Columns.Add("buchsymbol", GetType(String))
            CSV.Columns.Add("buchcode", GetType(String))
            CSV.Columns.Add("prozent", GetType(String))
            CSV.Columns.Add("steuercode", GetType(String))
            CSV.Columns.Add("betrag", GetType(String))
            CSV.Columns.Add("steuer", GetType(String))
            CSV.Columns.Add("text", GetType(String))
            CSV.Columns.Add("kost", GetType(String))
            CSV.Columns.Add("kotraeger", GetType(String))
            CSV.Columns.Add("Projektnr", GetType(String))
            CSV.Columns.Add("kokonto", GetType(String))
            CSV.Columns.Add("ts-ablauftyp", GetType(String))
            CSV.Columns.Add("ts-ablaufnr", GetType(String))
            CSV.Columns.Add("ts-ablaufart", GetType(String))
            CSV.Columns.Add("ts-versteuerungsart", GetType(String))
            CSV.Columns.Add("valutadat", GetType(String))
            CSV.Columns.Add("Zziel", GetType(String))
            CSV.Columns.Add("zvsperre", GetType(String))
            CSV.Columns.Add("skontopz", GetType(String))
            CSV.Columns.Add("skontotage", GetType(String))
            CSV.Columns.Add("manuellerskonto", GetType(String))
            CSV.Columns.Add("raten-betrag", GetType(String))
            CSV.Columns.Add("raten-zziel", GetType(String))
            CSV.Columns.Add("raten-text", GetType(String))
            CSV.Columns.Add("raten-typ", GetType(String))
            CSV.Columns.Add("raten-zvsperre", GetType(String))
            CSV.Columns.Add("Dokument", GetType(String))
            CSV.Columns.Add("Archivnr", GetType(String))
            CSV.Columns.Add("kategorie", GetType(String))
            CSV.Columns.Add("Buchart", GetType(String))
        Else
        End If

    End Sub

    ''' <summary>
    ''' Writes a header of column names and then one line per row, fields joined with ";" without
    ''' quoting and lines ended with a carriage return only; Encoding.UTF8 writes a byte order mark,
    ''' and an existing file is overwritten.
    ''' </summary>
    Private Shared Sub CSV_Ausgabe(ByRef CSV As DataTable, ByVal nCSVfile As String)
        Dim zeile As String = "", inhalt As String = ""

        For Each column As System.Data.DataColumn In CSV.Columns
            inhalt &= IIf(inhalt <> "", ";", "").ToString & column.ColumnName
        Next
        zeile &= inhalt & vbCr

        For Each row As System.Data.DataRow In CSV.Rows
            inhalt = ""
            For Each column As System.Data.DataColumn In CSV.Columns
                inhalt &= IIf(inhalt <> "", ";", "").ToString & row(column.ColumnName).ToString
            Next
            zeile &= inhalt & vbCr
        Next

        System.IO.File.WriteAllText(nCSVfile, zeile, System.Text.Encoding.UTF8)
    End Sub


    ''' <summary>
    ''' Merges up to two stored documents into nOutfile: the first (nStoreId1) may be Word or PDF,
    ''' the second (nStoreId2) must be PDF. It returns "" when nOutfile exists at the end, otherwise
    ''' a message starting with " &gt; " or "   &gt; ". Word files are converted through the shared
    ''' WordApp, which the caller must have started.
    ''' </summary>
    Private Shared Function Docs2pdf(ByVal nBelegart As String, ByVal nId As Long, ByVal nOutfile As String, ByVal nStoreId1 As Long, ByVal nStoreId2 As Long) As String
        Dim xProgress As String, rInfo As String
        Dim objSST1 As New MIVILOR, objSST2 As New MIVILOR
        Try
            objSST1 = objSST1.Read_MIVILOR(nStoreId1)
            ' A stored id above 0 without a record is a broken link. With no first document the
            ' second one alone must exist and be a PDF, and objSST1 stays Nothing so the merge
            ' skips it.
            If objSST1 Is Nothing Then
                If nStoreId1 > 0 Then
                    xProgress = "   > Achtung: Defekter Dateilink " & nId.ToString("0000000")
                    GoTo EndLabel
                Else
                    objSST2 = objSST2.Read_MIVILOR(nStoreId2)
                    If objSST2 Is Nothing Then
                        xProgress = "   > Dokument fehlt"
                        GoTo EndLabel
                    End If

                    If Not objSST2.STfilename.ToLower.EndsWith(".pdf") Then
                        xProgress = " > Für Originalrechnungen bzw. Anhänge ist nur PDF unterstützt"
                        GoTo EndLabel
                    End If

                End If
            Else
                If Not objSST1.STfilename.ToLower.EndsWith(".doc") And Not objSST1.STfilename.ToLower.EndsWith(".docx") And Not objSST1.STfilename.ToLower.EndsWith(".pdf") Then
                    xProgress = "   > Nur Dokumente im Word- oder PDF-Format sind unterstützt"
                    GoTo EndLabel
                End If
                ' A second document with id 0 or less is optional and replaced by an empty
                ' MIVILOR, whose filename length of 0 skips it during the merge.
                objSST2 = objSST2.Read_MIVILOR(nStoreId2)
                If objSST2 Is Nothing Then
                    If nStoreId2 > 0 Then
                        xProgress = "   > Achtung: Defekter Dateilink " & nId.ToString("0000000")
                        GoTo EndLabel
                    Else
                        objSST2 = New MIVILOR
                    End If
                Else
                    If Not objSST2.STfilename.ToLower.EndsWith(".pdf") Then
                        xProgress = "   > Für Originalrechnungen bzw. Anhänge ist nur PDF unterstützt"
                        GoTo EndLabel
                    End If
                End If

                ' A PDF is used where it is stored; a Word file is exported to gUserApplPath\temp
                ' as "TMP_" with the id padded to eight digits, e.g. 42 gives "TMP_00000042.PDF",
                ' deleted first so an older export for the same id is not merged.
                If objSST1.STfiletype.ToLower = "pdf" Then
                    rInfo = xFilePath(gFilePath & objSST1.STfilename)
                Else
                    'Generieren des pdf für input file objSST1.STfilename 
                    rInfo = gUserApplPath & "\temp\TMP_" & Format(nId, "00000000") & ".PDF"
                    File.Delete(rInfo)

                    WordDoc = WordApp.Documents.Open(xFilePath(gFilePath & objSST1.STfilename))
                    Try
                        ' The view change has its own Try so a failure there does not stop the
                        ' export.
                        WordDoc.ActiveWindow.View.Type = 3 '3 = Seiten dargestellt
                    Catch ex As Exception
                    End Try
                    ' Exports to rInfo, then closes the document without saving its changes.
                    WordDoc.ExportAsFixedFormat(rInfo, 17, False, , , , , , , , , , , True)
                    WordDoc.Close(False)
                    WordDoc = Nothing
                End If
            End If

            ' Pages are appended in order, first document then second, into a new file created
            ' with FileMode.Create. Both branches below do the same steps. With PARSY4.x6 "GS" no
            ' file is written here.
            If PARSY4.x6 <> "GS" Then
                Dim pdocCommon As New Vintasoft.Imaging.Pdf.PdfDocument(nOutfile, IO.FileMode.Create, New Vintasoft.Imaging.Pdf.PdfFormat("1.6", True, True))
                Dim doc As Vintasoft.Imaging.Pdf.PdfDocument = Nothing
                Try

                'Ausgangsrechnung
                If nBelegart = "AR" Then

                    If objSST1 IsNot Nothing Then
                        doc = New Vintasoft.Imaging.Pdf.PdfDocument(rInfo, True)
                        pdocCommon.Pages.AddRange(doc.Pages.ToArray())
                        doc.Dispose()
                    End If

                    If Len(objSST2.STfilename) > 0 Then
                        doc = New Vintasoft.Imaging.Pdf.PdfDocument(gFilePath & objSST2.STfilename, True)
                        pdocCommon.Pages.AddRange(doc.Pages.ToArray())
                        doc.Dispose()
                    End If

                    'Eingangsrechnung
                Else
                    If objSST1 IsNot Nothing Then
                        doc = New Vintasoft.Imaging.Pdf.PdfDocument(rInfo, True)
                        pdocCommon.Pages.AddRange(doc.Pages.ToArray())
                        doc.Dispose()
                    End If

                    If Len(objSST2.STfilename) > 0 Then
                        doc = New Vintasoft.Imaging.Pdf.PdfDocument(gFilePath & objSST2.STfilename, True)
                        pdocCommon.Pages.AddRange(doc.Pages.ToArray())
                        doc.Dispose()
                    End If
                End If

                pdocCommon.SaveChanges()
                pdocCommon.Dispose()
                Finally
                    If doc IsNot Nothing Then doc.Dispose()
                    pdocCommon.Dispose()
                End Try
            End If

            If PARSY4.x6 = "GS" Then

            End If

            ' Success is judged only by the output file existing on disk.
            If IO.File.Exists(nOutfile) Then
                xProgress = ""
                GoTo EndLabel
            End If
        Catch ex As Exception
            ' The error is logged and shown, and the "   > " text makes the caller report a
            ' conversion error.
            PelvetorLog(ex.ToString, "FIBU")
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Dokumentbereitstellung")
            xProgress = "   > Fehler in Dokumentbereitstellung"
        End Try
EndLabel:

        Return xProgress

    End Function


    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        ' Nothing selected means no run. The value 100 reaches Übergabe as xSleepTime, and the
        ' Cancel button is moved on top of OK while the worker runs.
        If xxxFirma.SelectedItem Is Nothing Then Exit Sub
        ListBox.Items.Clear()
        Progress.Maximum = 100 : Progress.Visible = True
        xMandant = xxxFirma.SelectedItem.DataValue
        xMandantText = xxxFirma.SelectedItem.DisplayText
        BW.RunWorkerAsync(100)
        cmdOK.SendToBack()
        cmdCancel.BringToFront()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        ' Cancellation is only requested; Übergabe looks at it after each booked record, so the
        ' record in progress is completed first.
        If MsgBox("Verarbeitung abbrechen?", MsgBoxStyle.OkCancel, "Stapelübergabe") = MsgBoxResult.Ok Then BW.CancelAsync()
    End Sub

    Private Sub BW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW.DoWork
        Dim aBW As BackgroundWorker = CType(sender, BackgroundWorker)
        ' e.Cancel is set after Übergabe returns, so RunWorkerCompleted sees e.Cancelled for a run
        ' that ended by cancellation.
        Dim arg As Integer = Fix(e.Argument)

        ' Return the result through the Result property.
        e.Result = Übergabe(aBW, arg)

        If aBW.CancellationPending Then e.Cancel = True
    End Sub

    Private Sub BW_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BW.ProgressChanged
        ' Runs on the UI thread for every ReportProgress call; the wait cursor stays until a
        ' report with 100 arrives.
        ListText(e.UserState.ToString)
        Progress.Value = e.ProgressPercentage
        Progress.Refresh()
        Cursor = Cursors.WaitCursor
        If e.ProgressPercentage = 100 Then Cursor = Cursors.Default
    End Sub

    Private Sub BW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BW.RunWorkerCompleted

        ' Exit is moved on top of Cancel; a message is shown only when Übergabe ended with an
        ' exception.
        cmdCancel.SendToBack() : cmdExit.BringToFront()

        If e.Cancelled = True Then
        ElseIf e.Error IsNot Nothing Then
            Dim msg As String = String.Format("An error occurred: {0}", e.Error.Message)
            MessageBox.Show(msg)
        Else
        End If
    End Sub

    Private Sub ListText(ByVal nText As String)
        ' Selecting the last item scrolls the list to the newest line, and the same text is logged
        ' under "FIBU".
        ListBox.Items.Add(nText)
        ListBox.SelectedIndex = ListBox.Items.Count - 1
        PelvetorLog(nText, "FIBU")
    End Sub

End Class
