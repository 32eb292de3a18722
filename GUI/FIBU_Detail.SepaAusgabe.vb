' Builds a SEPA credit-transfer XML file (ISO 20022 pain.001.001.03) from the selected rows of
' UltraGrid1, and prints or merges the documents stored for those rows into one PDF. Ausgabe_xml
' makes three passes: it validates the selection, sorts it into a SortedList keyed by debtor
' account and date, and then writes the XML. Only after the file is closed does it update the
' matching ER records. Drucken_ERZF merges stored PDFs with Vintasoft. When
' syKonstanten.gCustOpt51 is "2" it hands off to Drucken_ERZF_new, which reads the stored files
' through ER records and merges them with PdfSharp via AppendPdf.
Imports System
Imports System.IO
Imports System.IO.File
Imports System.Xml
Imports System.Text
Imports System.Runtime.InteropServices

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Shared

Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.Codecs
Imports Vintasoft.Imaging.Codecs.Encoders
Imports Vintasoft.Imaging.Pdf

Imports VELLENIA
Imports GBO

Partial Public Class FIBU_Detail
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Returns True only when the file has been written and the invoices updated. Every earlier
    ''' exit shows a message box and returns False without creating a file.
    ''' </summary>
    Private Function Ausgabe_xml() As Boolean
        Dim xRow As Long
        Dim nCount As Long
        Dim nSumme As Double
        ' Holds the ordering account (AGbic & AGiban) of the first selected row. Every later
        ' selected row must match it, so one file always covers a single debtor account.
        Dim nKriterium As String
        Dim xList As New SortedList
        Dim xFibu As New FIBU, xFibu2 As New FIBU
        Dim nRowCount As Long
        Dim nRow As UltraGridRow
        Dim nSepaID As Long
        Dim nBuchungsDatum As Date

        Dim nZaehler As Long = 0
        Dim nKette2 As String = Nothing
        Dim writer As XmlTextWriter = Nothing

        Try

            ' Commits pending cell edits so that a tick set in "Auswahl" just before the call is
            ' seen by the loop.
            UltraGrid1.UpdateData()
            nRowCount = UltraGrid1.Rows.Count
            For xRow = 1 To nRowCount
                nRow = UltraGrid1.Rows(xRow - 1)
                ' nKriterium starts as Nothing, and Nothing compares equal to "" in VB. The first
                ' selected row therefore sets the criterion, and the comparison below can fail
                ' only for later rows.
                If nRow.Cells("Auswahl").Value = True Then
                    ' Kontoangaben prüfen
                    If nKriterium = "" Then nKriterium = Trim(nRow.Cells("AGbic").Value) & Trim(nRow.Cells("AGiban").Value)

                    If nKriterium <> Trim(nRow.Cells("AGbic").Value) & Trim(nRow.Cells("AGiban").Value) Then
                        MsgBox("Zahlungen müssen dasselbe Konto betreffen.", MsgBoxStyle.Information, "SEPA-XML erstellen")
                        Return False
                    End If
                    ' This runs after the criterion check. An empty account on the first row sets
                    ' an empty criterion, which this check then rejects.
                    If nRow.Cells("AGbic").Value = "" Or nRow.Cells("AGiban").Value = "" Then
                        MsgBox("Kontoangaben Auftraggeber unvollständig.", MsgBoxStyle.Information, "SEPA-XML erstellen")
                        Return False
                    End If
                    If nRow.Cells("ZEbic").Value = "" Or nRow.Cells("ZEiban").Value = "" Then
                        MsgBox("Kontoangaben Zahlungsempfänger unvollständig.", MsgBoxStyle.Information, "SEPA-XML erstellen")
                        Return False
                    End If
                    ' The amount is only checked for KZEA "ER" (an incoming invoice). Other kinds
                    ' are rejected just below through FIBkzEA.
                    If nRow.Cells("KZEA").Value = "ER" And nRow.Cells("Zahlbetrag").Value <= 0 Then
                        MsgBox("Zahlungsbetrag fehlt oder negativ.", MsgBoxStyle.Information, "SEPA-XML erstellen")
                        Return False
                    End If

                    ' FIBobjekt holds the FIBU object behind the row. Only FIBkzEA "E" passes, so
                    ' every entry written later takes the "E" branch of the IIf calls.
                    xFibu = nRow.Cells("FIBobjekt").Value
                    Select Case xFibu.FIBkzEA
                        Case "E"

                        Case Else
                            MsgBox("Nur Eingangsrechnungen werden unterstützt", MsgBoxStyle.Information, "SEPA-XML erstellen")
                            Return False
                    End Select
                End If
                nRow = Nothing
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SEPA-XML erstellen")
            Return False
        End Try

        ' The second pass repeats the selection scan, summing the amounts and building a sorted
        ' list of FIBU objects.
        Try
            UltraGrid1.UpdateData()

            nRowCount = UltraGrid1.Rows.Count
            For xRow = 1 To nRowCount
                If UltraGrid1.Rows(xRow - 1).Cells("Auswahl").Value = True Then
                    nCount = nCount + 1
                    ' nSumme becomes CtrlSum in the group header and the total in the final
                    ' message, so it must add up exactly the rows that are written.
                    nSumme = nSumme + UltraGrid1.Rows(xRow - 1).Cells("Zahlbetrag").Value

                    nBuchungsDatum = UltraGrid1.Rows(xRow - 1).Cells("Datum bezahlt").Value
                    ' Past payment dates are raised to today, so overdue invoices fall into
                    ' today's group together with the ones due today.
                    If nBuchungsDatum < Now.Date Then
                        nBuchungsDatum = Now.Date
                    End If

                    ' The key is AGbic+AGiban+yyyyMMdd, then "||", then ZEbic+ZEiban, then "||"
                    ' and the row index. Because SortedList orders by key, entries sharing a
                    ' debtor account and date end up next to each other. The row index keeps keys
                    ' unique, since Add throws on a duplicate. Example: row 3 paid on the 5th of
                    ' the month gives a key ending "…05||<ZE bank>||0003".
                    xList.Add(UltraGrid1.Rows(xRow - 1).Cells("AGbic").Text & UltraGrid1.Rows(xRow - 1).Cells("AGiban").Text & nBuchungsDatum.ToString("yyyyMMdd") & "||" & UltraGrid1.Rows(xRow - 1).Cells("ZEbic").Text & UltraGrid1.Rows(xRow - 1).Cells("ZEiban").Text & "||" & xRow.ToString("0000"), UltraGrid1.Rows(xRow - 1).Cells("FIBobjekt").Value)
                End If
            Next
            nRowCount = xList.Count
            For xRow = 1 To nRowCount
                xFibu = xList.GetByIndex(xRow - 1)
                Do While xRow < xList.Count
                    xFibu2 = xList.GetByIndex(xRow)
                    If xFibu._ADbankbic = xFibu2._ADbankbic And xFibu._ADbankiban = xFibu2._ADbankiban Then
                        xRow = xRow + 1
                        nCount = nCount - 1
                    Else
                        Exit Do
                    End If
                Loop
            Next
            ' Whatever the loop above counted, NbOfTxs and the final message use the number of
            ' list entries, that is, one transaction per selected row.
            nCount = xList.Count
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Schnittstelle ausgeben")
            Return False
        End Try

        If nCount <= 0 Then
            MsgBox("Keine Überweisungen ausgewählt", MsgBoxStyle.Critical, "Schnittstelle ausgeben")
            Return False
        End If

        Try

            ' The first sorted entry supplies the debtor BIC for the suggested file name.
            xFibu = xList.GetByIndex(0)

            ' nSepaID comes from A_BO.GetNewRecordID("ELB"). It reappears in the file name, MsgId
            ' and each PmtInfId, so these identifiers stay linked to one another.
            nSepaID = A_BO.GetNewRecordID("ELB")

            SaveFileDialog1.InitialDirectory = Programmoptionen.PARELB.x1
            SaveFileDialog1.AddExtension = True
            SaveFileDialog1.DefaultExt = "xml"
            SaveFileDialog1.Filter = "XML|*.xml"
            SaveFileDialog1.FileName = Programmoptionen.PARELB.x1 & "\sepa_" & xFibu._PJbankbic & "_" & nSepaID & ".xml"


            Dim xRueck As DialogResult

            xRueck = SaveFileDialog1.ShowDialog
            If xRueck = Windows.Forms.DialogResult.OK Then
                ' If the user confirms without a name, nothing is written and no record is
                ' changed.
                If SaveFileDialog1.FileName = Nothing Then Return False

                ' UTF8Encoding(False) writes no byte-order mark, so the file starts directly with
                ' the XML declaration.
                Dim utf8WithoutBom As New System.Text.UTF8Encoding(False)
                writer = New XmlTextWriter(SaveFileDialog1.FileName, utf8WithoutBom)

                writer.Formatting = Formatting.Indented
                ' Formatting.Indented with Indentation 8 only affects layout; the element order
                ' below follows the pain.001 schema sequence.
                writer.Indentation = 8

                writer.WriteStartDocument()
                writer.WriteStartElement("Document")
                writer.WriteAttributeString("xmlns", "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")
                writer.WriteAttributeString("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")
                writer.WriteAttributeString("xsi:schemaLocation", "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03 pain.001.001.03.xsd")

                writer.WriteStartElement("CstmrCdtTrfInitn")

                writer.WriteStartElement("GrpHdr")

                ' MsgId is "<year>-<nSepaID>", e.g. year 2024 with ID 57 gives "2024-57".
                writer.WriteElementString("MsgId", Now.Date.Year & "-" & nSepaID)
                writer.WriteElementString("CreDtTm", Format(Now, "yyyy-MM-ddTHH:mm:ss"))
                writer.WriteElementString("NbOfTxs", nCount)
                ' The "F" format with InvariantCulture always gives two decimals and a point, e.g.
                ' 1234.5 becomes "1234.50", whatever the user's locale.
                writer.WriteElementString("CtrlSum", nSumme.ToString("F", System.Globalization.CultureInfo.InvariantCulture))

                writer.WriteStartElement("InitgPty")
                writer.WriteElementString("Nm", Trim(syKonstanten.gFirma1))
                writer.WriteEndElement() 'Initg Pty

                writer.WriteEndElement() 'GrpHdr

                nRowCount = xList.Count
                For xRow = 1 To nRowCount
                    xFibu = xList.GetByIndex(xRow - 1)
                    ' The execution date is clamped again on the FIBU object itself, so a past
                    ' date becomes today before it is used in ReqdExctnDt.
                    If xFibu._ERdatbezahlt < Now.Date Then
                        xFibu._ERdatbezahlt = Now.Date
                    End If
                    ' The part of the key before the separator is debtor account plus date.
                    ' Because the list is sorted, a change in that part starts a new PmtInf block.
                    ' The end of the previous block is written only from the second block on; the
                    ' last block is closed after the loop.
                    If xList.GetKey(xRow - 1).Split("||")(0) <> nKette2 Then
                        nKette2 = xList.GetKey(xRow - 1).Split("||")(0)
                        nZaehler = nZaehler + 1
                        If nZaehler > 1 Then writer.WriteEndElement()


                        writer.WriteStartElement("PmtInf")
                        ' PmtInfId adds the 1-based block number to MsgId, e.g. "2024-57-2" for
                        ' the second block.
                        writer.WriteElementString("PmtInfId", Now.Date.Year & "-" & nSepaID & "-" & nZaehler)
                        writer.WriteElementString("PmtMtd", "TRF")
                        writer.WriteStartElement("PmtTpInf")
                        writer.WriteStartElement("SvcLvl")
                        writer.WriteElementString("Cd", "SEPA")
                        writer.WriteEndElement() 'SvcLvl
                        writer.WriteEndElement() 'PmtTpInf
                        ' For "E" entries, _ERebdatum is used when it is later than 1 Jan 2000;
                        ' otherwise the clamped _ERdatbezahlt is used. Example: with _ERebdatum
                        ' unset and a payment date in the past, today's date is written. IIf
                        ' evaluates all its arguments before choosing one.
                        writer.WriteElementString("ReqdExctnDt", IIf(xFibu.FIBkzEA = "E", Format(IIf(xFibu._ERebdatum > #01/01/2000#, xFibu._ERebdatum, xFibu._ERdatbezahlt), "yyyy-MM-dd"), Now.ToString("yyyy-MM-dd")))
                        writer.WriteStartElement("Dbtr")
                        ' The debtor name falls back to syKonstanten.gFirma1 when _PJbankwortlaut
                        ' is empty.
                        writer.WriteElementString("Nm", IIf(Len(xFibu._PJbankwortlaut) > 0, xFibu._PJbankwortlaut, syKonstanten.gFirma1))
                        writer.WriteEndElement() 'Dbtr

                        writer.WriteStartElement("DbtrAcct")
                        writer.WriteStartElement("Id")
                        ' Spaces are removed from the IBAN, so grouped input such as "DE12 3456 …"
                        ' is written as one unbroken string.
                        writer.WriteElementString("IBAN", xFibu._PJbankiban.Replace(" ", ""))
                        writer.WriteEndElement()
                        writer.WriteEndElement() ' DbtrAcct

                        writer.WriteStartElement("DbtrAgt")
                        writer.WriteStartElement("FinInstnId")
                        writer.WriteElementString("BIC", xFibu._PJbankbic)
                        writer.WriteEndElement()
                        writer.WriteEndElement() ' DbtrAgt

                    End If

                    ' For "E" rows the amount is _ERzahlbetrag, the same value summed into CtrlSum
                    ' from the grid's Zahlbetrag column.
                    Dim nZahlbetrag As Double = IIf(xFibu.FIBkzEA = "E", xFibu._ERzahlbetrag, xFibu._Brutto)
                    Dim nReferenz0 As String = IIf(xFibu.FIBkzEA = "E", xFibu._ERerechnungsnr, xFibu._ARKbelegnummer)

                    writer.WriteStartElement("CdtTrfTxInf")
                    writer.WriteStartElement("PmtId")
                    ' EndToEndId is always the literal "NOTPROVIDED"; the invoice reference
                    ' travels in RmtInf/Ustrd instead.
                    writer.WriteElementString("EndToEndId", "NOTPROVIDED")
                    writer.WriteEndElement() 'PmtId
                    writer.WriteStartElement("Amt")
                    writer.WriteStartElement("InstdAmt")
                    writer.WriteAttributeString("Ccy", "EUR")
                    writer.WriteString(nZahlbetrag.ToString("F", System.Globalization.CultureInfo.InvariantCulture))
                    writer.WriteEndElement() 'InstdAmt
                    writer.WriteEndElement() 'Amt
                    writer.WriteStartElement("CdtrAgt")
                    writer.WriteStartElement("FinInstnId")
                    writer.WriteElementString("BIC", xFibu._ADbankbic)
                    writer.WriteEndElement()
                    writer.WriteEndElement() 'CdtrAgt

                    writer.WriteStartElement("Cdtr")
                    writer.WriteElementString("Nm", xFibu._ADsube)
                    writer.WriteStartElement("PstlAdr")
                    ' Ctry is the text returned by A_BO.LadeCodebezeichnung for the LAND code
                    ' _ADland with option "A".
                    writer.WriteElementString("Ctry", A_BO.LadeCodebezeichnung("LAND", xFibu._ADland, "A"))
                    ' Address lines are cut to 70 characters by StringMax, e.g. a 75-character
                    ' street keeps its first 70.
                    writer.WriteElementString("AdrLine", StringMax(70, xFibu._ADstrasse))
                    writer.WriteElementString("AdrLine", StringMax(70, xFibu._ADplz & " " & xFibu._ADort))
                    writer.WriteEndElement() 'PstlAdr
                    writer.WriteEndElement() 'Cdtr

                    writer.WriteStartElement("CdtrAcct")
                    writer.WriteStartElement("Id")
                    writer.WriteElementString("IBAN", xFibu._ADbankiban.Replace(" ", ""))
                    writer.WriteEndElement() 'Id
                    writer.WriteEndElement() 'CdtrAcct
                    writer.WriteStartElement("RmtInf")
                    writer.WriteElementString("Ustrd", nReferenz0)
                    writer.WriteEndElement()
                    writer.WriteEndElement() 'CdtTrfTxInf

                Next
                ' The three closings end the last open PmtInf, then CstmrCdtTrfInitn, then
                ' Document.
                writer.WriteEndElement() 'PmtInf
                writer.WriteEndElement()
                writer.WriteEndElement()

                writer.WriteEndDocument()

                writer.Flush()
                writer.Close()
                ' Clearing writer means that an exception while updating invoices no longer
                ' deletes the finished file in the handler below.
                writer = Nothing

                ' Each invoice is updated only after the file has been written and closed.
                For xRow = 1 To nRowCount
                    ' nRowCount still equals xList.Count from the writing loop, so every written
                    ' entry is visited.
                    xFibu = xList.GetByIndex(xRow - 1)
                    If xFibu.FIBkzEA = "E" Then
                        'Eingansrechnung als bezahlt merken
                        Dim xER As New ER
                        ' The ER record is read fresh by invoice number and position and then
                        ' written back through Update_ER_EB.
                        xER = xER.Read_ER(xFibu.FIBrechnungsnr, xFibu.FIBposnr)
                        ' Only when option PARKM2.x4 is "2" is the invoice also flagged as paid;
                        ' the transfer status and date are set in every case.
                        If Programmoptionen.PARKM2.x4 = "2" Then
                            'Bezahlt markieren
                            xER.Erbezahlt = True
                        End If
                        'Zahlungsstatus auf überwiesen setzen.
                        xER.ERebStatus = "1"
                        xER.ERebDatum = Now.Date
                        xER.Update_ER_EB(xER)
                    End If
                Next

                ' nCount equals the number of list entries, and nSumme is formatted with the
                ' current culture, unlike CtrlSum in the file.
                MsgBox(nCount & " Überweisungen mit einer Gesamtsumme von " & Format(nSumme, "###,###,##0.00") & " übergeben.", MsgBoxStyle.Information, "Schnittstelle ausgeben")

                Return True

            End If
        Catch ex As Exception
            ' writer is non-Nothing only between its creation and the close above, so a failure
            ' while writing closes and deletes the half-written file. Failures in the cleanup
            ' itself are swallowed so that the message box still appears.
            If writer IsNot Nothing Then
                Try : writer.Close() : Catch : End Try
                Try : System.IO.File.Delete(SaveFileDialog1.FileName) : Catch : End Try
            End If
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Schnittstelle ausgeben")
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Len(Nothing) is 0, so a Nothing string is returned unchanged rather than failing in
    ''' Substring.
    ''' </summary>
    Private Function StringMax(ByVal nMax As Long, ByVal nString As String) As String
        If Len(nString) > nMax Then
            Return nString.Substring(0, nMax)
        Else
            Return nString
        End If
    End Function
    ''' <summary>
    ''' nOption is "Print_ZF", "Print_RE" or "Print_ALL". Stored PDFs are appended to FIBprint.pdf
    ''' in the temp path, while stored files of other types are sent to P_OpenFile with "PRINT".
    ''' </summary>
    Private Function Drucken_ERZF(ByVal nOption As String) As Boolean
        Dim xFibu1 As New FIBU
        Dim xStore As New MIVILOR
        Dim nRowCount As Long
        Dim nRow As Long
        Dim X1 As Vintasoft.Imaging.Pdf.PdfDocument
        Dim nDruckCount As Long

        ' The switch happens before the Vintasoft document is created, so the PdfSharp path never
        ' touches FIBprint.pdf through Vintasoft.
        If syKonstanten.gCustOpt51 = "2" Then Return Drucken_ERZF_new(nOption)

        ' Opening with FileMode.Create replaces any FIBprint.pdf left over from an earlier run.
        Dim resultDocument As PdfDocument = New PdfDocument(syKonstanten.gTempPath & "\FIBprint.pdf",
                    System.IO.FileMode.Create, New Vintasoft.Imaging.Pdf.PdfFormat("1.6", True, True))

        Try
            UltraGrid1.UpdateData()
            nRowCount = UltraGrid1.Rows.Count
            For nRow = 1 To nRowCount
                If UltraGrid1.Rows(nRow - 1).Cells("Auswahl").Value = True Then
                    Me.Cursor = Cursors.WaitCursor
                    xFibu1 = UltraGrid1.Rows(nRow - 1).Cells("FIBobjekt").Value

                    'Zahlungsfreigabe drucken
                    If nOption = "Print_ZF" Or nOption = "Print_ALL" Then
                        Select Case xFibu1.FIBkzEA
                            Case "E"

                            Case Else
                                ' A row that is not "E" skips only the release print and still
                                ' reaches the invoice print below through NextRecord.
                                GoTo NextRecord
                        End Select
                        xStore = xStore.Read_MIVILOR(xFibu1._ERstoreid)
                        If xStore.STfiletype.ToLower = "pdf" Then
                            X1 = New PdfDocument(syKonstanten.gFilePath & xStore.STfilename, True)
                            ' Pages are copied out of X1 before it is disposed. SaveChanges after
                            ' each file writes the growing result to disk.
                            resultDocument.Pages.AddRange(X1.Pages.ToArray)
                            X1.Dispose()
                            resultDocument.SaveChanges()
                        Else
                            syFunktionen.P_OpenFile(syKonstanten.gFilePath & xStore.STfilename, "PRINT")
                        End If
                        nDruckCount = nDruckCount + 1
                    End If

NextRecord:
                    'Rechnung Drucken, Eingabe: AR, ARST, ER
                    If nOption = "Print_RE" Or nOption = "Print_ALL" Then

                        ' "A" rows take the document from _ARKstoreid, while "E" and "B" rows take
                        ' it from _ERstoreid2.
                        Select Case xFibu1.FIBkzEA
                            Case "A"
                                xStore = xStore.Read_MIVILOR(xFibu1._ARKstoreid)
                            Case "E", "B"
                                xStore = xStore.Read_MIVILOR(xFibu1._ERstoreid2)
                        End Select

                        If xStore.STfiletype.ToLower = "pdf" Then
                            X1 = New PdfDocument(syKonstanten.gFilePath & xStore.STfilename, True)
                            resultDocument.Pages.AddRange(X1.Pages.ToArray)
                            X1.Dispose()
                            resultDocument.SaveChanges()
                        Else
                            syFunktionen.P_OpenFile(syKonstanten.gFilePath & xStore.STfilename, "PRINT")
                        End If

                        ' nDruckCount also counts files sent to the printer, not only pages merged
                        ' into the PDF.
                        nDruckCount = nDruckCount + 1

                    End If


                End If
            Next
            Me.Cursor = Cursors.Default

            ' The result is disposed before P_OpenFile so the viewer gets a closed file.
            resultDocument.Dispose()

            If nDruckCount = 0 Then
                MsgBox("Keine Belege wurden gedruckt.", MsgBoxStyle.Information, "Drucken")
                Return False
            End If

            syFunktionen.P_OpenFile(syKonstanten.gTempPath & "\FIBprint.pdf", "VIEW")

            Return True

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Try : resultDocument.Dispose() : Catch : End Try
            ' X1 may still be open when the failure happened between opening and disposing it;
            ' errors from disposing it again are ignored.
            Try : X1.Dispose() : Catch : End Try
            MsgBox("Fehler aufgetreten" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Drucken")
            Return False
        End Try

    End Function
    Private Function Drucken_ERZF_new(ByVal nOption As String) As Boolean
        Dim xFibu1 As New FIBU
        Dim xER As New ER
        Dim xStore As New MIVILOR
        Dim nRowCount As Long
        Dim nRow As Long
        Dim nDruckCount As Long = 0

        ' Path.Combine adds the separator between the temp path and the file name.
        Dim resultPath As String = IO.Path.Combine(syKonstanten.gTempPath, "FIBprint.pdf")

        ' PdfSharp-Dokument vorbereiten
        Dim doc = New PdfSharp.Pdf.PdfDocument()

        Try
            UltraGrid1.UpdateData()
            nRowCount = UltraGrid1.Rows.Count
            For nRow = 1 To nRowCount
                If UltraGrid1.Rows(nRow - 1).Cells("Auswahl").Value Then
                    Me.Cursor = Cursors.WaitCursor
                    xFibu1 = UltraGrid1.Rows(nRow - 1).Cells("FIBobjekt").Value
                    ' Stored-file IDs come from the ER record read per row, and a value of 0 or
                    ' less means nothing is attached.
                    xER = xER.Read_ER(xFibu1.FIBrechnungsnr, xFibu1.FIBposnr)

                    If nOption = "Print_ZF" OrElse nOption = "Print_ALL" Then
                        If xER.ERstoreid > 0 Then
                            Dim xStoreFilePath As String

                            xStore = xStore.Read_MIVILOR(xER.ERstoreid)
                            xStoreFilePath = syFunktionen.xFilePath(syKonstanten.gFilePath & xStore.STfilename)
                            If xStore.STfiletype.ToLower <> "pdf" Then
                                ' Non-PDF files are converted by A_BO.Doc2PdfSave into a fixed
                                ' temp file. That file is overwritten for each row, which works
                                ' because its pages are appended right away.
                                xStoreFilePath = syKonstanten.gTempPath & "FIBprintZF.pdf"
                                A_BO.Doc2PdfSave(syKonstanten.gFilePath & xStore.STfilename, xStoreFilePath)
                            End If

                            AppendPdf(doc, xStoreFilePath)
                            nDruckCount = nDruckCount + 1
                        End If
                    End If

                    If nOption = "Print_RE" OrElse nOption = "Print_ALL" Then
                        If xER.ERstoreid2 > 0 Then
                            Dim xStoreFilePath As String

                            xStore = xStore.Read_MIVILOR(xER.ERstoreid2)
                            xStoreFilePath = syFunktionen.xFilePath(syKonstanten.gFilePath & xStore.STfilename)
                            If xStore.STfiletype.ToLower <> "pdf" Then
                                xStoreFilePath = syKonstanten.gTempPath & "FIBprintER.pdf"
                                A_BO.Doc2PdfSave(syKonstanten.gFilePath & xStore.STfilename, xStoreFilePath)
                            End If

                            AppendPdf(doc, xStoreFilePath)
                            nDruckCount = nDruckCount + 1

                        End If

                    End If
                End If

            Next
            Me.Cursor = Cursors.Default

            ' With nothing appended, the document is closed without being saved, so no empty PDF
            ' is written or opened.
            If (nDruckCount = 0) Then
                doc.Close()
                MsgBox("Keine Belege wurden gedruckt.", MsgBoxStyle.Information, "Drucken")
                Return False
            End If

            ' --- PdfSharp: Dokument speichern & öffnen ---
            doc.Save(resultPath)
            doc.Close()
            syFunktionen.P_OpenFile(resultPath, "VIEW")

            Return True

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Try : doc.Close() : Catch : End Try
            MsgBox("Fehler aufgetreten" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Drucken")
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Copies every page of the PDF at srcPath onto the end of target.
    ''' </summary>
    Private Sub AppendPdf(ByVal target As PdfSharp.Pdf.PdfDocument, ByVal srcPath As String)
        ' Import mode is the PdfSharp open mode that lets pages be added to another document. The
        ' Using block disposes the source after its pages have been added.
        Using src = PdfSharp.Pdf.IO.PdfReader.Open(srcPath, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
            For i As Integer = 0 To src.PageCount - 1
                Dim p As PdfSharp.Pdf.PdfPage = src.Pages(i)
                target.AddPage(p)
            Next

        End Using
    End Sub

End Class
