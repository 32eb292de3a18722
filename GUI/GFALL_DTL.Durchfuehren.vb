Imports GBO
Imports System.IO

Partial Public Class GFALL_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Führt die Aktivität des Geschäftsfalls aus (GFAart, Vorlage GFAvorlage unter gDokPath):
    ''' "E.." Brief aus einer Word- oder Excel-Vorlage an den ersten Empfänger, "S" Serienbrief an
    ''' alle Empfänger (Mischdaten), "M.." E-Mail an alle Empfänger aus einer .msg-Vorlage; ohne
    ''' Vorlage oder bei anderen Arten gibt es nichts zu erzeugen. Das erzeugte Dokument kommt in die
    ''' Ablage (GFAstoreid, DOK_GF) und steht in GFdokument. gOK meldet den Erfolg, gEXIT einen
    ''' Abbruch, GFemail den Versand per E-Mail.
    ''' </summary>
    Public Sub GFALL_durchführen(ByVal nGFgfnummer As Long)
        Dim rGF As New GFALL
        ' All four result fields are reset before anything else, so the caller never sees values
        ' from an earlier run. After an early exit or an exception, gOK stays False.
        gOK = False
        gEXIT = False
        GFemail = False
        GFdokument = ""
        Try
            rGF = rGF.Read_GFALL(nGFgfnummer)
            If rGF Is Nothing Then
                MsgBox("Geschäftsfall " & nGFgfnummer & " nicht gefunden", MsgBoxStyle.Critical, "Geschäftsfall ausführen")
                ' A missing case ends the run as a cancel, with gEXIT set and gOK left False.
                gEXIT = True
                Exit Sub
            End If
            ' The kind is trimmed and upper-cased, so " e1 " is treated as "E1".
            Dim xArt As String = UCase(Trim(rGF.GFAart))
            Dim xVorlage As String = Trim(rGF.GFAvorlage)
            ' An empty template, or a kind that is not E-something, "S" or M-something, counts as
            ' success with nothing produced. For example, kind "X" sets gOK and returns without
            ' touching storage.
            If xVorlage = "" Or Not (xArt.StartsWith("E") Or xArt = "S" Or xArt.StartsWith("M")) Then
                gOK = True
                Exit Sub
            End If
            ' A template path containing ":" or starting with a slash is used as given. Any other
            ' path is taken relative to gDokPath, so "brief.docx" becomes gDokPath &
            ' "\brief.docx".
            Dim xVorlageDatei As String = If(xVorlage.Contains(":") Or xVorlage.StartsWith("\") Or xVorlage.StartsWith("/"), xVorlage, gDokPath & "\" & xVorlage)
            If Not syFunktionen.FileExists(xVorlageDatei) Then
                MsgBox("Vorlage » " & xVorlageDatei & " « nicht gefunden", MsgBoxStyle.Critical, "Geschäftsfall ausführen")
                gEXIT = True
                Exit Sub
            End If

            ' Empfänger (ohne Kopien) mit Anschrift und Briefanrede
            Dim lVTL As New GFALL_VTLListe
            ' Participants are sorted by GFVsort. That order decides who counts as the first
            ' recipient in the single-letter branches below.
            lVTL.Load_GFALL_VTL_Liste("", "WHERE GFVgfnummer = " & nGFgfnummer & " ORDER BY GFVsort", False)
            Dim dVTL As New DataTable
            dVTL.Columns.Add("Adnr", GetType(Long))
            dVTL.Columns.Add("Suchbegriff", GetType(String))
            dVTL.Columns.Add("eMail", GetType(String))
            dVTL.Columns.Add("Briefanrede", GetType(String))
            ' The table gets one row per participant in list order, so row 0 and list item 1 are
            ' the same participant. The Suchbegriff column holds GFVsort.
            For i As Long = 1 To lVTL.Count_GFALL_VTL
                Dim v As GFALL_VTL = lVTL.Get_GFALL_VTL(i)
                Dim a As New Adresse_aufbereitet(v.GFVadnr, v.GFVzuskennz, False, True)
                dVTL.Rows.Add(v.GFVadnr, v.GFVsort, a.aaEmail, a.aaAnrede)
            Next

            ' Mail kinds return before a store id is taken, so no document is linked and
            ' GFdokument stays "".
            If xArt.StartsWith("M") Then
                Me.Cursor = Cursors.Default
                Serienmail(dVTL, xVorlageDatei)
                GFemail = True
                gOK = True
                Exit Sub
            End If

            ' Das Dokument entsteht als Kopie der Vorlage in der Ablage und wird dort befüllt.
            Me.Cursor = Cursors.WaitCursor
            ' The new store id is reserved before Datei_laden copies the template. If the copy
            ' fails, the run ends with gEXIT and nothing is linked.
            Dim xStoreid As Long = A_BO.GetNewRecordID("ST")
            If Not A_BO.Datei_laden(rGF.GFprojektnr, "GF", xStoreid, rGF.GFbezeichnung, rGF.GFbezeichnung, xVorlageDatei) Then
                gEXIT = True
                Exit Sub
            End If
            ' The store record is read back for its file name, and the working file is gFilePath
            ' plus that name. Backslashes are swapped for "/" and the extension is lower-cased, so
            ' "A\B.XLSX" gives ".xlsx", which picks the Excel branch.
            Dim rST As MIVILOR = New MIVILOR().Read_MIVILOR(xStoreid)
            Dim xDatei As String = gFilePath & rST.STfilename
            Dim xEndung As String = LCase(Path.GetExtension(rST.STfilename.Replace("\", "/")))

            Dim rPJ As New PROJEKT
            ' The project is read only for a positive number. A failed read falls back to an empty
            ' PROJEKT, like the user below, so the later PJname and USRname reads do not hit
            ' Nothing.
            If rGF.GFprojektnr > 0 Then rPJ = rPJ.Read_PROJEKT(rGF.GFprojektnr)
            If rPJ Is Nothing Then rPJ = New PROJEKT
            Dim aBenutzer As BENUTZER = New BENUTZER().Read_BENUTZER(gWinUser)
            If aBenutzer Is Nothing Then aBenutzer = New BENUTZER

            If xArt = "S" Then
                ' Serienbrief: je Empfänger ein Mischsatz, die Kopie der Vorlage liest sie als Datenquelle
                Dim aMisc As New MISCHEN
                ' Delete_MISCHEN runs before any row of this run is inserted. After that, one row
                ' per participant is added in list order, and SetDataSource then points the copied
                ' document at that data.
                aMisc.Delete_MISCHEN()
                For i As Long = 1 To lVTL.Count_GFALL_VTL
                    Dim v As GFALL_VTL = lVTL.Get_GFALL_VTL(i)
                    Dim a As New Adresse_aufbereitet(v.GFVadnr, v.GFVzuskennz, False, True)
                    aMisc = New MISCHEN
                    aMisc.miUSER = gWinUser
                    aMisc.ADadnr = v.GFVadnr
                    aMisc.ADsube = v.GFVsort
                    aMisc.ADzuskennz = v.GFVzuskennz
                    aMisc._Adresse = a.aaAnschrift
                    aMisc._NameFirma = a.aaNameFirma
                    aMisc._Faxnr = a.aaFax
                    aMisc._Anrede = a.aaAnrede
                    aMisc._Benutzer = aBenutzer.USRname
                    aMisc._BenutzerKurz = aBenutzer.USRkurzz
                    aMisc._GFnummer = rGF.GFgfnummer
                    aMisc._GFdatum = Format(rGF.GFdatum, gDatfmt)
                    aMisc._GFbezeichnung = rGF.GFbezeichnung
                    aMisc._GFsort = v.GFVsort
                    aMisc._GFprojektnummer = rGF.GFprojektnr
                    aMisc._GFprojektcode = rPJ.PJkurzzeichen
                    aMisc._GFprojekt = rPJ.PJname
                    aMisc.Insert_MISCHEN(aMisc)
                Next
                syFunktionen.SetDataSource(xDatei, "", "", "", PARSY5.x3, PARSY5.x1, PARSY5.x2, rGF.GFbezeichnung)
            ElseIf xEndung.StartsWith(".xl") Then
                ' Excel is chosen by extension alone. The named fields get the first recipient's
                ' address, or address number 0 when there are no recipients.
                ExcelApp = CreateObject("Excel.Application")
                IstGeladen = False
                ExcelBook = ExcelApp.Workbooks.Open(xDatei)
                Dim a As New Adresse_aufbereitet(If(dVTL.Rows.Count > 0, CLng(dVTL.Rows(0)("Adnr")), 0), "", False, True)
                Excel_Textmarke("Projekt", rPJ.PJname, True)
                Excel_Textmarke("Projektnummer", CStr(rGF.GFprojektnr), True)
                Excel_Textmarke("Anschrift", a.aaAnschrift, True)
                Excel_Textmarke("Datum", Format(Now, gDatfmt), True)
                Excel_Textmarke("GFnummer", CStr(rGF.GFgfnummer), True)
                Excel_Textmarke("Betreff", rGF.GFbezeichnung, True)
                Excel_Textmarke("Benutzer", aBenutzer.USRname, True)
                ExcelBook.Save()
                ExcelBook.Close()
                ExcelBook = Nothing
                Excel_Cleanup()
            Else
                ' Every extension other than the Excel ones goes to Word. Address number and
                ' suffix both come from the first participant, falling back to 0 and "" when the
                ' list is empty.
                WordApp = CreateObject("Word.Application")
                IstGeladen = False
                WordDoc = WordApp.Documents.Open(xDatei)
                Dim adnr As Long = If(dVTL.Rows.Count > 0, CLng(dVTL.Rows(0)("Adnr")), 0)
                Dim zus As String = If(lVTL.Count_GFALL_VTL > 0, lVTL.Get_GFALL_VTL(1).GFVzuskennz, "")
                Dim a As New Adresse_aufbereitet(adnr, zus, False, True)
                Word_Textmarke("Projektnummer", CStr(rGF.GFprojektnr))
                Word_Textmarke("Projektcode", rPJ.PJkurzzeichen)
                Word_Textmarke("Projekt", rPJ.PJname)
                Word_Textmarke("Name", a.aaName)
                Word_Textmarke("NameKurz", a.aaNameoA)
                Word_Textmarke("NameFirma", a.aaNameFirma)
                Word_Textmarke("Anschrift", a.aaAnschrift)
                Word_Textmarke("AnschriftFax", a.aaAnschriftSolo)
                Word_Textmarke("Faxnummer", a.aaFax)
                Word_Textmarke("Datum", Format(Now, gDatfmt))
                Word_Textmarke("GFnummer", CStr(rGF.GFgfnummer))
                Word_Textmarke("Betreff", rGF.GFbezeichnung)
                Word_Textmarke("Briefanrede", a.aaAnrede)
                Word_Textmarke("BenutzerKurz", aBenutzer.USRkurzz)
                Word_Textmarke("Benutzer", aBenutzer.USRname)
                Word_Graphik("BenutzerUnterschrift", aBenutzer.USRunterschrift)
                Insert_KopfFuss(rGF)
                ' A failing field update is ignored so the filled document is still saved and
                ' closed.
                Try
                    WordDoc.Fields.Update()
                Catch
                End Try
                WordDoc.Save()
                WordDoc.Close()
                WordDoc = Nothing
                Word_Cleanup()
            End If

            ' Dokument mit dem Geschäftsfall verknüpfen
            Dim rDOK As New DOK_GF With {.DGFgfnummer = rGF.GFgfnummer, .DGFstoreid = xStoreid}
            ' The link row is written before the case is updated. GFAstoreid is then overwritten
            ' with the new store id, so the case points at the latest document.
            rDOK.Insert_DOK_GF(rDOK)
            rGF.GFAstoreid = xStoreid
            rGF.GFfiletype = rST.STfiletype
            rGF.Update_GFALL(rGF)
            GFdokument = xDatei
            ' gOK is set last, so any exception before this line leaves it False. The catch only
            ' shows the message and sets neither gOK nor gEXIT.
            gOK = True
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in GFALL_durchführen")
        Finally
            ' Runs on every exit, including the early Exit Sub calls inside the Try, so the wait
            ' cursor never stays on.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
