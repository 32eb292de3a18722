' Fills a Word reservation template for the current project and the selected units, then exports
' it to a PDF in the user's temp folder and returns that path. The steps run in a fixed order. A
' business case is linked through the "RES" registry entry. Word is started or reused, and header
' and footer blocks are inserted. Bookmarks are filled from two addresses, and two tables are
' built row by row through the Word selection. The document is then saved, exported, closed and
' cleaned up. The steps share the WordApp, WordDoc and IstGeladen fields with the rest of the
' class, and they read colTops, lTSTprojektnr and rPJ.
Imports System.Threading
Imports System.Runtime.InteropServices.Marshal
Imports System.IO
Imports GBO.Dokument_Aktionen
Imports GBO.Telefon
Imports GCON.WordInterop

Partial Public Class TOP_STATUS_RES : Inherits System.Windows.Forms.UserControl

#Region " Windows Form-Designer generierter Code "

#End Region

#Region " Funktionen und Prozeduren "

    ''' <summary>
    ''' Returns an empty string if there is no "RES" registry entry, if no case number is obtained,
    ''' if Word cannot be started or if the document cannot be opened. Errors inside the two table
    ''' sections only show a message, and the run goes on.
    ''' </summary>
    Private Function Reservierung_erstellen() As String


        Dim rDVL As New GBO.DOKVL
        Dim rAdr As GBO.Adresse_aufbereitet
        Dim rAdr2 As GBO.Adresse_aufbereitet
        Dim i As Long
        Dim dSumPreis As Double
        Dim dSumkp As Double
        Dim sDatei As String

        ' The registry entry must exist first, because its DVLlfdnr is passed when the business
        ' case is linked below.
        rDVL = rDVL.Read_DOKVL_Bereich(lTSTprojektnr, "RES")
        If rDVL Is Nothing Then Return ""

        ' A case number of 0 means the link failed. Otherwise aaDocument is the file opened below
        ' and aaVorlage names the PDF.
        Dim rGFall As New GBO.GFALL_verlinken("RES", lTSTprojektnr, txtTSTadnr.Value, txtTSTadnr2.Value, 0, rDVL.DVLlfdnr)
        If rGFall.aaGfnummer = 0 Then Return ""

        Try
            ' IstGeladen records whether a Word instance already existed before this call (True)
            ' or was created here (False).
            If WordApp Is Nothing Then
                WordApp = CreateObject("Word.Application")
                IstGeladen = False
            Else
                IstGeladen = True
            End If
        Catch ex As Exception
            MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Kaufvertrag erstellen")
            Return ""
        End Try

        Thread.Sleep(300)
        ' Word is made visible only for one specific Windows user name and stays hidden for
        ' everyone else.
        If VELLENIA.syKonstanten.gWinUser.ToLower = "pelvetor" Then
            WordApp.Visible = True
        End If

        Try
            ' If opening fails, Word_Cleanup runs before returning empty. A failure to set the
            ' view type is ignored.
            Me.WordDoc = WordApp.Documents.Open(rGFall.aaDocument)
            Try
                WordDoc.ActiveWindow.View.Type = 3
            Catch
            End Try
        Catch ex As Exception
            MsgBox("Dokument konnte nicht geladen werden (RPC-Server nicht verfügbar)." & vbCrLf & "Evtl. muss Pelvetor beendet und neu gestartet werden.", MsgBoxStyle.Critical, "Kaufvertrag erstellen")
            Word_Cleanup()
            Return ""
        End Try

        ' The project-specific entry "998" wins when it carries a file name. If the entry is
        ' missing or its file name is empty, the option x1 is used, and if both are empty no
        ' header is inserted. File names are relative to gDokPath.
        Dim rDVLBaustein As New GBO.DOKVL
        rDVLBaustein = rDVLBaustein.Read_DOKVL_Bereich(rPJ.PJprojektnr, "998")
        If rDVLBaustein IsNot Nothing Then
            If Len(rDVLBaustein.DVLfile) > 0 Then
                Word_Baustein("Kopfzeilen", VELLENIA.syKonstanten.gDokPath & "\" & rDVLBaustein.DVLfile)
            Else
                If Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then
                    Word_Baustein("Kopfzeilen", VELLENIA.syKonstanten.gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1)
                End If
            End If
        Else
            If Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then
                Word_Baustein("Kopfzeilen", VELLENIA.syKonstanten.gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1)
            End If
        End If

        ' A fresh instance is needed because rDVLBaustein may be Nothing after the first read, and
        ' calling Read_DOKVL_Bereich on it would throw. The footer follows the same rules with
        ' "999" and x2.
        rDVLBaustein = New GBO.DOKVL
        rDVLBaustein = rDVLBaustein.Read_DOKVL_Bereich(rPJ.PJprojektnr, "999")
        If rDVLBaustein IsNot Nothing Then
            If Len(rDVLBaustein.DVLfile) > 0 Then
                Word_Baustein("Fusszeilen", VELLENIA.syKonstanten.gDokPath & "\" & rDVLBaustein.DVLfile)
            Else
                If Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then
                    Word_Baustein("Fusszeilen", VELLENIA.syKonstanten.gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2)
                End If
            End If
        Else
            If Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then
                Word_Baustein("Fusszeilen", VELLENIA.syKonstanten.gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2)
            End If
        End If

        rAdr = New GBO.Adresse_aufbereitet(CLng(txtTSTadnr.Value), "*", False, True)
        rAdr2 = New GBO.Adresse_aufbereitet(CLng(txtTSTadnr2.Value), "*", False, True)
        Word_Textmarke("Name1", rAdr.aaNameoA)
        Word_Textmarke("Name2", rAdr2.aaNameoA)
        Word_Textmarke("Anschrift1", rAdr.aaStrasseOrt)
        Word_Textmarke("Anschrift2", rAdr2.aaStrasseOrt)
        ' Birth dates on or before 1 Jan 1900 count as unset, so that bookmark is left untouched.
        If rAdr.aaGeburtsdatum > #1/1/1900# Then
            Word_Textmarke("Geburtsdatum1", CStr(rAdr.aaGeburtsdatum))
        End If
        If rAdr2.aaGeburtsdatum > #1/1/1900# Then
            Word_Textmarke("Geburtsdatum2", CStr(rAdr2.aaGeburtsdatum))
        End If
        Word_Textmarke("Telefon1", rAdr.aaTelefon)
        Word_Textmarke("Telefon2", rAdr2.aaTelefon)
        Word_Textmarke("Staatsb1", rAdr.aaStaatsb)
        Word_Textmarke("Staatsb2", rAdr2.aaStaatsb)
        Word_Textmarke("Email1", rAdr.aaEmail)
        Word_Textmarke("Email2", rAdr2.aaEmail)

        ' Each table is built only when its bookmark exists in the template.
        If CBool(WordDoc.Bookmarks.Exists("TopListe")) Then
            Try
                ' The typing that follows works on WordApp.Selection, so it relies on the
                ' selection sitting in the first cell of the table row at the bookmark after this
                ' call.
                Word_Textmarke("TopListe", "")
                Dim lZeile As Long = 0
                ' colTops is indexed from zero, and each unit is re-read from TOPS by its
                ' "Einheit" cell. The first unit fills the existing row, and each later unit
                ' inserts a row below it; three units give the template row plus two inserted
                ' rows.
                For i = 1 To colTops.Count
                    Dim rTop As New GBO.TOPS
                    rTop = rTop.Read_TOPS(lTSTprojektnr, CStr(colTops(i - 1).Cells("Einheit").Value), "")
                    lZeile = lZeile + 1
                    If lZeile > 1 Then
                        WordApp.Selection.InsertRowsBelow(1)
                        WordApp.Selection.MoveStart(10)
                    End If
                    ' The cells are typed in this order: unit type description, Parifizierung, and
                    ' usable area. The area is written only if it is above 0; 72.5 becomes "72.50
                    ' m²".
                    WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rTop.TOPeinheitenart, "A"))
                    WordApp.Selection.MoveRight(12)
                    WordApp.Selection.TypeText(rTop.TOPparifizierung)
                    WordApp.Selection.MoveRight(12)
                    If rTop.TOPnutzflaeche > 0 Then
                        WordApp.Selection.TypeText(Format(rTop.TOPnutzflaeche, "###,##0.00 m²"))
                    End If
                Next
            Catch ex As Exception
                MsgBox("Fehler bei Verarbeitung der Textmarke »TopListe« " & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
            End Try
        End If

        If CBool(WordDoc.Bookmarks.Exists("Kaufpreise")) Then
            Try
                Word_Textmarke("Kaufpreise", "")
                Dim lZeile As Long = 0
                ' Columns are Parifizierung, gross and net. A price that is not above 0 leaves its
                ' cell blank but is still added to the sums.
                For j As Long = 1 To colTops.Count
                    Dim rTop As New GBO.TOPS
                    rTop = rTop.Read_TOPS(lTSTprojektnr, CStr(colTops(j - 1).Cells("Einheit").Value), "")
                    lZeile = lZeile + 1
                    If lZeile > 1 Then
                        WordApp.Selection.InsertRowsBelow(1)
                        WordApp.Selection.MoveStart(10)
                    End If
                    WordApp.Selection.TypeText(rTop.TOPparifizierung)
                    WordApp.Selection.MoveRight(12)
                    If rTop.TOPvkSOLbrutto > 0 Then
                        WordApp.Selection.TypeText(Format(rTop.TOPvkSOLbrutto, "###,##0.00 EUR"))
                    End If
                    WordApp.Selection.MoveRight(12)
                    If rTop.TOPvkSOLnetto > 0 Then
                        WordApp.Selection.TypeText(Format(rTop.TOPvkSOLnetto, "###,##0.00 EUR"))
                    End If
                    ' The sums take in every unit. Gross prices of 200000 and 150000 give
                    ' 350,000.00 EUR in the total row.
                    dSumPreis = dSumPreis + Convert.ToDouble(rTop.TOPvkSOLbrutto)
                    dSumkp = dSumkp + Convert.ToDouble(rTop.TOPvkSOLnetto)
                Next
                ' A total row is added after the last unit. Its three cells get borders before the
                ' text is typed, and the first cell gets only a space.
                WordApp.Selection.InsertRowsBelow(1)
                WordApp.Selection.MoveStart(10)
                WordApp.Selection.Borders(-1).LineStyle = 1
                WordApp.Selection.Borders(-3).LineStyle = 7
                WordApp.Selection.TypeText(" ")
                WordApp.Selection.MoveRight(12)
                WordApp.Selection.Borders(-1).LineStyle = 1
                WordApp.Selection.Borders(-3).LineStyle = 7
                WordApp.Selection.TypeText(Format(dSumPreis, "###,##0.00 EUR"))
                WordApp.Selection.MoveRight(12)
                WordApp.Selection.Borders(-1).LineStyle = 1
                WordApp.Selection.Borders(-3).LineStyle = 7
                WordApp.Selection.TypeText(Format(dSumkp, "###,##0.00 EUR"))
            Catch ex As Exception
                MsgBox("Fehler bei Verarbeitung der Textmarke »Kaufpreise« " & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
            End Try
        End If

        ' The name combines the template name without extension with the "Art" and "Einheit" of
        ' the first unit. colTops therefore needs at least one row here, even when neither
        ' bookmark existed.
        sDatei = String.Format("{0}\temp\{1} {2} {3}.pdf", VELLENIA.syKonstanten.gUserApplPath, Path.GetFileNameWithoutExtension(rGFall.aaVorlage), colTops(0).Cells("Art").Value, colTops(0).Cells("Einheit").Value)
        ' Whether deleting, saving or exporting succeeds or throws, the document is closed and
        ' Word_Cleanup runs. An exception still reaches the caller after that, and then no path is
        ' returned.
        Try
            ' Any PDF left over with the same name is removed first. Saving before the export
            ' keeps the filled document at its own path as well.
            File.Delete(sDatei)
            WordDoc.save()
            WordDoc.ExportAsFixedFormat(sDatei, 17, False, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, True)
        Finally
            ' False closes without a save prompt.
            WordDoc.Close(False)
            WordDoc = Nothing
            Word_Cleanup()
        End Try
        Return sDatei

    End Function

#End Region

End Class
