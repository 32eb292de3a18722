' Attaches a pre-calculation document to the current project when files are dropped on cmdKALK. A
' drop is either a list of file paths or an Outlook attachment; the attachment is first written to
' a temp file. New_Record stores each file through A_BO and writes the new record ID into
' rPJ.PJvorkalk, replacing an existing document only after the user confirms. The rest of the file
' adds a cost group's detail rows in dT into its footer row, refreshes the booked and paid columns
' per trade from the MELLATRA web service and A_BO, and gives helpers that write into named cells
' of ExcelApp and then release it. The code shares rPJ, lGEWprojektnr, dT, ExcelApp and
' IstGeladen.
Imports GBO.myEnums
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

Imports Infragistics.Win.UltraWinEditors
Imports System.Text

Imports GBO
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports OutlookMSGreader
Imports System.IO

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Decides the drag cursor. A FileGroupDescriptor alone is offered Copy as well, but
    ''' cmdKALK_DragDrop acts on it only when FileContents is also present, so such a drop has no
    ''' effect.
    ''' </summary>
    Private Sub cmdKALK_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdKALK.DragEnter
        'erlaubte Dragging-Objekt-Typen festlegen
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
            'eMail
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            'NeueBeta, übernahme aus Outlook
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    ''' <summary>
    ''' Handles the two drop formats in the same order as cmdKALK_DragEnter, so file paths win when
    ''' both formats are present.
    ''' </summary>
    Private Sub cmdKALK_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdKALK.DragDrop
        Dim files() As String = Nothing

        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
                files = CType(e.Data.GetData(DataFormats.FileDrop), String())
                ' Files are stored in the order received; the first one New_Record rejects stops
                ' all files after it.
                For Each file As String In files
                    If New_Record(file) = False Then
                        Exit For
                    End If
                Next

            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
                'Outlook-Attachment Mail
                Dim Descriptor As IO.Stream = CType(e.Data.GetData("FileGroupDescriptor"), IO.Stream)
                ' Reads a 512-byte header from the descriptor. The name is taken from byte 76
                ' onward, one character per byte, up to the first zero byte. A name with no zero
                ' byte before index 511 runs off the array and ends in the Catch below.
                Dim nameBytes(511) As Byte
                Descriptor.Read(nameBytes, 0, 512)
                Dim fileName As New StringBuilder("")
                Dim fI As Integer = 76
                While nameBytes(fI) <> 0
                    fileName.Append(Convert.ToChar(nameBytes(fI)))
                    fI = fI + 1
                End While
                Descriptor.Close()

                ' FileMode.Create below overwrites any earlier temp file of the same name.
                Dim path As String = VELLENIA.syKonstanten.gUserApplPath & "\temp\" & fileName.ToString
                Dim content As MemoryStream = e.Data.GetData("FileContents", True)
                ' Without content the drop ends silently, and no temp file has been written yet.
                If content Is Nothing Then
                    Exit Sub
                End If
                ' The buffer holds the whole stream, read from position 0 regardless of where the
                ' stream was left.
                Dim fileBytes(CType(content.Length - 1, Integer)) As Byte
                content.Position = 0
                content.Read(fileBytes, 0, CType(content.Length, Integer))

                Using targetStream As FileStream = New FileStream(path, FileMode.Create)
                    targetStream.Write(fileBytes, 0, fileBytes.Length)
                End Using

                'wenn eine temp. Datei existiert
                Dim fInfo As FileInfo = New FileInfo(path)
                ' FileInfo is checked after the write; a failed write normally throws into the
                ' Catch instead.
                If (fInfo.Exists = True) Then
                    ' When New_Record fails, the temp file stays in the temp folder.
                    If New_Record(path) = False Then
                        Exit Sub
                    End If
                    'Löschen der temp. Datei
                    fInfo.Delete()
                Else
                    MsgBox("Fehler beim Erstellen der temp. Datei", MsgBoxStyle.OkOnly, "DragDrop")
                End If

            End If

        Catch ex As Exception
            ' Reports any failure of the mail branch, including reading or writing the streams,
            ' with the full exception text.
            MsgBox("Fehler beim Erstellen der temp. Datei: " & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
        End Try

    End Sub


    '  Eintrag IMMER in DB, datum, createuser wird BO_MIVILOR zugewiesen !
    Private Function New_Record(ByVal nFile As String) As Boolean
        ' Works in at most two passes. With no document (PJvorkalk = 0), it takes a new ID, loads
        ' the file under it and saves the ID on the project. With a document, it asks first; on
        ' Yes it deletes that record, saves 0 and loops back to the first branch. Example:
        ' PJvorkalk = 42, answer Yes, record 42 is deleted, then a new ID such as 57 is loaded and
        ' saved.
        Try

            Dim rST As New GBO.MIVILOR
            Dim lID As Long
            ' Document name built from project number and name, e.g. project 806 named "Halle"
            ' gives "Vorkalkulation_806_Halle".
            Dim lDRZ As String = "Vorkalkulation_" & rPJ.PJprojektnr & "_" & rPJ.PJname

            Do
                If rPJ.PJvorkalk = 0 Then
                    ' The ID is fetched before loading, so a failed load leaves that ID unused.
                    lID = A_BO.GetNewRecordID("ST")
                    If A_BO.Datei_laden(lGEWprojektnr, "PJ", lID, "", lDRZ, nFile) Then
                        rPJ.PJvorkalk = lID
                        rPJ.Update_PROJEKT_vorkalk(rPJ)
                        Exit Do
                    End If
                    ' A failed load returns False, so PJvorkalk stays 0 and the temp file is kept.
                    Return False
                Else
                    'Frage, wenn es bereits ein Dokument gibt
                    VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Vorkalkulation bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    'Nein - Abbruch
                    If VELLENIA.syKonstanten.rC <> vbYes Then Return False
                    'Ja - bestehendes Dokumentenspeicher wird überschrieben
                    rST = rST.Read_MIVILOR(rPJ.PJvorkalk)
                    ' If the old record can't be read, only the project's reference to it is
                    ' cleared.
                    If Not (rST Is Nothing) Then
                        rST.Delete_MIVILOR(rST)
                    End If
                    ' Saving 0 before the reload means a failing reload leaves the project with no
                    ' document at all.
                    rPJ.PJvorkalk = 0
                    rPJ.Update_PROJEKT_vorkalk(rPJ)
                End If
            Loop

            'keine Fehlermeldung ausgeben, wenn einer exisitert
            Return (True)

        Catch ex As Exception
            ' Any exception, including from the database calls, reports the error and counts as a
            ' failure for the caller.
            MsgBox("Fehler bei Drag&Drop" & vbNewLine & ex.ToString, vbCritical, "New_Record")
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Resets lWCD to empty and lKurs to 1; nAnfang is not used.
    ''' </summary>
    Public Sub Gewerke_LST_GEWprojektnr_init(ByVal nAnfang As Long)
        lWCD = ""
        lKurs = 1
    End Sub


    ''' <summary>
    ''' Adds the detail rows (Art "2") of one Baulos / trade group / cost group into that group's
    ''' footer row. It needs at least three matching rows, with a header (Art "1") first and a
    ''' footer (Art "3") last, in the order dT.Select returns them. Otherwise it changes nothing.
    ''' </summary>
    Private Sub Kostengruppe_summieren(ByVal nBaulos As String, ByVal nGewgruppe As String, ByVal nKoGr As String)

        Dim rFilter As String = "Baulos = '" & nBaulos & "' and [Gew.Grp.] = '" & nGewgruppe & "' and [KoGr] = '" & nKoGr & "'"
        ' Values are put into the filter text unescaped.
        Dim rRows() As DataRow = dT.Select(rFilter)
        If rRows.Length < 3 Then Exit Sub

        'nur wenn Kopfzeile und Fusszeile vorhanden sind
        If rRows(0).Item("Art") <> "1" Then Exit Sub
        ' Zeile_init is called with the footer row and its Index before the sums are built.
        If rRows(rRows.Length - 1).Item("Art") <> "3" Then Exit Sub

        'Summenzeile initialisieren
        Zeile_init(rRows(rRows.Length - 1), rRows(rRows.Length - 1).Item("Index"))

        ' SZ always points at the footer row. The loop starts at 1, so the header is never added,
        ' and the footer itself has Art "3", so it is skipped too. Example: detail rows with
        ' Vorkalkulation netto 100 and 50 add 150 to the footer's initialised value.
        Dim SZ As Long = rRows.Length - 1
        For i As Long = 1 To rRows.Length - 1
            If rRows(i).Item("Art") = "2" Then
                'Summen
                SZ = rRows.Length - 1

                rRows(SZ)("Vorkalkulation netto") = rRows(SZ)("Vorkalkulation netto") + rRows(i)("Vorkalkulation netto")
                rRows(SZ)("Vorkalkulation USt") = rRows(SZ)("Vorkalkulation USt") + rRows(i)("Vorkalkulation USt")
                rRows(SZ)("Vorkalkulation brutto") = rRows(SZ)("Vorkalkulation brutto") + rRows(i)("Vorkalkulation brutto")

                rRows(SZ)("Preis netto") = rRows(SZ)("Preis netto") + rRows(i)("Preis netto")
                rRows(SZ)("Preis USt") = rRows(SZ)("Preis USt") + rRows(i)("Preis USt")
                rRows(SZ)("Preis brutto") = rRows(SZ)("Preis brutto") + rRows(i)("Preis brutto")

                rRows(SZ)("Kostenschätzung netto") = rRows(SZ)("Kostenschätzung netto") + rRows(i)("Kostenschätzung netto")
                rRows(SZ)("Kostenschätzung USt") = rRows(SZ)("Kostenschätzung USt") + rRows(i)("Kostenschätzung USt")
                rRows(SZ)("Kostenschätzung brutto") = rRows(SZ)("Kostenschätzung brutto") + rRows(i)("Kostenschätzung brutto")

                rRows(SZ)("Vergabe netto") = rRows(SZ)("Vergabe netto") + rRows(i)("Vergabe netto")
                rRows(SZ)("Vergabe USt") = rRows(SZ)("Vergabe USt") + rRows(i)("Vergabe USt")
                rRows(SZ)("Vergabe brutto") = rRows(SZ)("Vergabe brutto") + rRows(i)("Vergabe brutto")

                rRows(SZ)("Nachträge netto") = rRows(SZ)("Nachträge netto") + rRows(i)("Nachträge netto")
                rRows(SZ)("Nachträge USt") = rRows(SZ)("Nachträge USt") + rRows(i)("Nachträge USt")
                rRows(SZ)("Nachträge brutto") = rRows(SZ)("Nachträge brutto") + rRows(i)("Nachträge brutto")

                rRows(SZ)("Vergabesumme netto") = rRows(SZ)("Vergabesumme netto") + rRows(i)("Vergabesumme netto")
                rRows(SZ)("Vergabesumme USt") = rRows(SZ)("Vergabesumme USt") + rRows(i)("Vergabesumme USt")
                rRows(SZ)("Vergabesumme brutto") = rRows(SZ)("Vergabesumme brutto") + rRows(i)("Vergabesumme brutto")

                rRows(SZ)("Prognose netto") = rRows(SZ)("Prognose netto") + rRows(i)("Prognose netto")
                rRows(SZ)("Prognose USt") = rRows(SZ)("Prognose USt") + rRows(i)("Prognose USt")
                rRows(SZ)("Prognose brutto") = rRows(SZ)("Prognose brutto") + rRows(i)("Prognose brutto")
                rRows(SZ)("Prognose abzf") = rRows(SZ)("Prognose abzf") + rRows(i)("Prognose abzf")

                rRows(SZ)("Rechnungssumme netto") = rRows(SZ)("Rechnungssumme netto") + rRows(i)("Rechnungssumme netto")
                rRows(SZ)("Rechnungssumme USt") = rRows(SZ)("Rechnungssumme USt") + rRows(i)("Rechnungssumme USt")
                rRows(SZ)("Rechnungssumme brutto") = rRows(SZ)("Rechnungssumme brutto") + rRows(i)("Rechnungssumme brutto")
                rRows(SZ)("Rechnungssumme abzf") = rRows(SZ)("Rechnungssumme abzf") + rRows(i)("Rechnungssumme abzf")

                rRows(SZ)("bezahlt netto") = rRows(SZ)("bezahlt netto") + rRows(i)("bezahlt netto")
                rRows(SZ)("bezahlt USt") = rRows(SZ)("bezahlt USt") + rRows(i)("bezahlt USt")
                rRows(SZ)("bezahlt brutto") = rRows(SZ)("bezahlt brutto") + rRows(i)("bezahlt brutto")

            End If
        Next

        ' Marks the footer as an empty line only when all five netto totals checked here are 0;
        ' Vergabe, Nachträge, Prognose and bezahlt are not tested.
        If rRows(SZ)("Vorkalkulation netto") = 0 And rRows(SZ)("Preis netto") = 0 And rRows(SZ)("Kostenschätzung netto") = 0 _
        And rRows(SZ)("Vergabesumme netto") = 0 And rRows(SZ)("Rechnungssumme netto") = 0 Then
            rRows(SZ)("NullZeile") = "JA"
        Else
            rRows(SZ)("NullZeile") = "NEIN"
        End If

    End Sub


    ''' <summary>
    ''' After confirmation, queries MELLATRA for each trade of the project with GEWart "2" and a
    ''' cost bearer other than empty or "0". Each result is written into the trade's booked fields
    ''' (GEWfb_*) and saved through both update calls; the list is reloaded at the end.
    ''' </summary>
    Private Sub SynchMELLATRA()

        If MsgBox("Spalte 'gebucht' aus MELLATRA aktualsieren?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "") = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim mellatraService As New MELLATRA.CrmService
        Dim query As New MELLATRA.QueryResultInParameter
        ' The service endpoint comes from the program options rather than the service proxy's
        ' default.
        mellatraService.Url = Programmoptionen.PARFB2.x6

        Dim Result As MELLATRA.AbfrageIstwerteOutParameter
        Dim Firma As New System.Text.StringBuilder
        ' Company number is the digits of PJmandant in order, e.g. "M12a" gives "12".
        Dim chars As Char() = rPJ.PJmandant.ToCharArray
        Dim rGEW As GBO.GEWERKE
        Dim rGEWListe As GBO.GEWERKEListe
        For Each c As Char In chars
            If Char.IsDigit(c) Then Firma.Append(c)
        Next

        rGEWListe = New GBO.GEWERKEListe
        rGEWListe.Load_GEWERKE_Liste("", "WHERE GEWprojektnr = " & lGEWprojektnr)

        ' GEWERKEListe is read with 1-based indexes.
        For iGew As Long = 1 To rGEWListe.Count_GEWERKE
            rGEW = New GBO.GEWERKE
            rGEW = rGEWListe.Get_GEWERKE(iGew)

            'kostentraeger finden, art 2 (Gewerk)
            If rGEW.GEWart = "2" And Len(rGEW.GEWkostTr) > 0 And rGEW.GEWkostTr <> "0" Then

                Dim Params As New MELLATRA.AbfrageIstwerteInParameter
                With Params
                    .Guid = System.Guid.NewGuid.ToString
                    ' The company and project number are the same for every trade; only the cost
                    ' fields below differ.
                    .Firma = VELLENIA.syFunktionen.CheckDBNull(Firma.ToString, VELLENIA.syKonstanten.enumObjectType.objNUM)
                    .Projekt = rPJ.PJprojektnr
                End With
                Try
                    ' Exactly one of the two fields is set: trades in group "VVK" query by
                    ' Kostenart, all others by BkpMellatra.
                    If rGEW.GEWgewgruppe <> "VVK" Then Params.BkpMellatra = rGEW.GEWkostTr
                    If rGEW.GEWgewgruppe = "VVK" Then Params.Kostenart = rGEW.GEWkostTr
                    Result = mellatraService.AbfrageIstwerte(Params)

                    ' When the first query returns Nothing, the trade's stored values are not
                    ' touched.
                    If Not Result Is Nothing Then

                        rGEW.GEWfb_netto = Result.Netto
                        rGEW.GEWfb_ust = Result.Mwst
                        rGEW.GEWfb_brutto = Result.Brutto
                        rGEW.Update_GEWERKE_FB(rGEW)
                        rGEW.Update_GEWERKE_PRA(rGEW)
                        ' Only non-zero results are written to the debug log.
                        If Result.Netto <> 0 Or Result.Mwst <> 0 Or Result.Brutto <> 0 Then
                            Debug.WriteLine("MELLATRA-AbfrageIstWerte | " & Params.Firma & " | " & Params.Projekt & " | " & rGEW.GEWnummer & " (" & rGEW.GEWkostTr & ") Netto: " & Format(Result.Netto, "###,###,###.##") & " Mwst: " & Format(Result.Mwst, "###,###,###.##") & " Brutto: " & Format(Result.Brutto, "###,###,###.##"))
                        End If
                    End If

                    'Summe 03-806.00 Bauausführung muss sachlich Bauvorbereitung 03-856 und Abwicklung 03-857 enthalten
                    If rPJ.PJprojektnr = 806 Then
                        ' Params is reused, so Firma and the cost field stay as they are; only
                        ' Guid and Projekt change. The sums accumulate: 1000 netto for 806, 200
                        ' for 856 and 50 for 857 give GEWfb_netto 1250. If the 806 query returned
                        ' Nothing, the additions go onto the trade's previous values.
                        With Params
                            .Guid = System.Guid.NewGuid.ToString
                            .Projekt = 856
                        End With
                        ' Each partial sum is saved straight away, so an exception in the next
                        ' query leaves the earlier part stored.
                        Result = mellatraService.AbfrageIstwerte(Params)
                        If Not Result Is Nothing Then

                            rGEW.GEWfb_netto = rGEW.GEWfb_netto + Result.Netto
                            rGEW.GEWfb_ust = rGEW.GEWfb_ust + Result.Mwst
                            rGEW.GEWfb_brutto = rGEW.GEWfb_brutto + Result.Brutto

                            rGEW.Update_GEWERKE_FB(rGEW)
                            rGEW.Update_GEWERKE_PRA(rGEW)
                            If Result.Netto <> 0 Or Result.Mwst <> 0 Or Result.Brutto <> 0 Then
                                Debug.WriteLine("MELLATRA-AbfrageIstWerte | " & Params.Firma & " | " & Params.Projekt & " | " & rGEW.GEWnummer & " (" & rGEW.GEWkostTr & ") Netto: " & Format(Result.Netto, "###,###,###.##") & " Mwst: " & Format(Result.Mwst, "###,###,###.##") & " Brutto: " & Format(Result.Brutto, "###,###,###.##"))
                            End If
                        End If

                        With Params
                            .Guid = System.Guid.NewGuid.ToString
                            .Projekt = 857
                        End With
                        Result = mellatraService.AbfrageIstwerte(Params)
                        If Not Result Is Nothing Then


                            ' Adds project 857 onto the running sum that already holds 806 and
                            ' 856.
                            rGEW.GEWfb_netto = rGEW.GEWfb_netto + Result.Netto
                            rGEW.GEWfb_ust = rGEW.GEWfb_ust + Result.Mwst
                            rGEW.GEWfb_brutto = rGEW.GEWfb_brutto + Result.Brutto

                            rGEW.Update_GEWERKE_FB(rGEW)
                            rGEW.Update_GEWERKE_PRA(rGEW)
                            If Result.Netto <> 0 Or Result.Mwst <> 0 Or Result.Brutto <> 0 Then
                                Debug.WriteLine("MELLATRA-AbfrageIstWerte | " & Params.Firma & " | " & Params.Projekt & " | " & rGEW.GEWnummer & " (" & rGEW.GEWkostTr & ") Netto: " & Format(Result.Netto, "###,###,###.##") & " Mwst: " & Format(Result.Mwst, "###,###,###.##") & " Brutto: " & Format(Result.Brutto, "###,###,###.##"))
                            End If

                        End If

                    End If

                Catch ex As System.Web.Services.Protocols.SoapException
                    ' A fault on any trade stops the whole run without the closing message or
                    ' reload; trades already processed keep their new values.
                    Me.Cursor = Cursors.Default
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Aktualisieren FIBU-Daten")
                    Exit Sub
                Catch ex As System.Exception
                    ' Same handling for any other exception, such as a network error.
                    Me.Cursor = Cursors.Default
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Aktualisieren FIBU-Daten")
                    Exit Sub
                End Try

            End If

        Next

        Me.Cursor = Cursors.Default
        MsgBox("Spalte 'gebucht' wurde aktualsiert", MsgBoxStyle.OkOnly)
        ' Reloads the list so the refreshed booked values are shown.
        Gewerke_LST_GEWprojektnr_show(lGEWprojektnr)
    End Sub

    ''' <summary>
    ''' After confirmation, recomputes the paid values of every trade with GEWart '2' through
    ''' A_BO.Gewerk_FB_neu_berechnen, then reloads the list.
    ''' </summary>
    Private Sub SynchBMD()

        If MsgBox("Spalte 'bezahlt' aktualsieren?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "") = MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Dim rGewListe As New GBO.GEWERKEListe
        rGewListe.Load_GEWERKE_Liste("", "WHERE GEWprojektnr = " & lGEWprojektnr & " AND GEWart='2'")
        For iINDEX As Long = 1 To rGewListe.Count_GEWERKE
            A_BO.Gewerk_FB_neu_berechnen(Me.rPJ, rGewListe.Get_GEWERKE(iINDEX))
        Next

        Me.Cursor = Cursors.Default
        MsgBox("Spalte 'bezahlt' wurde aktualsiert", MsgBoxStyle.OkOnly)
        Gewerke_LST_GEWprojektnr_show(lGEWprojektnr)

    End Sub


    ''' <summary>
    ''' Jumps to the named reference in ExcelApp and either replaces the active cell's value or
    ''' appends the text after a space, e.g. "Los A" plus "Nord" gives "Los A Nord". Returns False
    ''' on any error, such as an unknown name or no Excel instance.
    ''' </summary>
    Private Function Excel_Textmarke(ByVal nBookmark As String, ByVal nText As String, Optional ByVal nReplace As Boolean = False) As Boolean
        Try
            ExcelApp.goto(nBookmark)
            If nReplace = True Then
                ExcelApp.ActiveCell.Value = nText
            Else
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value & " " & nText
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Same as Excel_Textmarke for numbers: replace, or add to the cell's value, e.g. 10 plus 2.5
    ''' gives 12.5.
    ''' </summary>
    Private Function Excel_Zahlmarke(ByVal nBookmark As String, ByVal nZahl As Decimal, Optional ByVal nReplace As Boolean = False) As Boolean
        Try
            ExcelApp.goto(nBookmark)
            If nReplace = True Then
                ExcelApp.ActiveCell.Value = nZahl
            Else
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value + nZahl
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the cell at the named reference as an untyped Object so the caller can format it, or
    ''' Nothing on error.
    ''' </summary>
    Private Function Excel_Formatierung(ByVal nBookmark As String)
        Try
            ExcelApp.Goto(nBookmark)
            Return ExcelApp.ActiveCell
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Closes an Excel instance that IstGeladen marks as not loaded; otherwise leaves it visible to
    ''' the user. After the reference is cleared, the helpers above return False or Nothing until
    ''' ExcelApp is set again. Errors here are ignored.
    ''' </summary>
    Private Sub Excel_Cleanup()
        Try
            If IstGeladen = False Then
                ExcelApp.Quit()
            Else
                ExcelApp.Visible = True
            End If

            ExcelApp = Nothing

            Cursor = Cursors.Default
        Catch
        End Try
    End Sub

End Class
