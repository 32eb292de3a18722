' Builds a filled-in Word document for one rental contract. Mischdokument first gets a filing
' record from GFALL_verlinken_MV. The file path in its aaDocument is the document that is opened,
' filled and saved in place. Project, contract, address, unit and payment data are all loaded
' before any Word work starts. The method then reuses the class-level WordApp and WordDoc objects,
' inserts header and footer blocks through Word_Baustein and passes each value with a bookmark
' name to Word_Textmarke. It builds table rows by moving the Word selection from given bookmarks,
' then saves, closes, calls Word_Cleanup and opens the saved file for viewing, resetting the wait
' cursor on every exit path.
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports Infragistics.Documents.Excel
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports MsgKit
Imports MsgReader.Outlook
Imports System.Web

Partial Public Class Mvertrag_LST_MVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' nIndex selects the filing kind ("MV" &amp; nIndex) and, when it is "2", also supplies the
    ''' third and fourth address numbers. nValue goes to the _Jahr list loaders and the Jahr
    ''' bookmarks and must convert with CDbl; a non-numeric value raises there and ends in the outer
    ''' Catch, which shows the exception text.
    ''' </summary>
    Private Sub Mischdokument(ByVal rMVK As GBO.MVERTRAG, ByVal nIndex As String, ByVal nText As String, ByVal nVorlage As String, ByVal nControl As String, ByVal nValue As String)
        '--- Beginn 
        Me.Cursor = Cursors.WaitCursor
        ' The outer Try spans the whole run, so a failure after Word is opened still reaches the
        ' Catch below, which closes WordDoc without saving and calls Word_Cleanup.
        Try

            ' 3. Dokumentdefinition
            Dim newDokFile As String = ""
            ' nAdnr3 and nAdnr4 stay 0 unless nIndex is "2"; for any other index the filing record
            ' is built without these address numbers.
            Dim nAdnr3 As Long
            Dim nAdnr4 As Long

            Select Case nIndex
                Case "2"
                    nAdnr3 = rMVK.MVKadnr3
                    nAdnr4 = rMVK.MVKadnr4
            End Select

            ' Ablageort festlegen
            Dim rGFv As GBO.GFALL_verlinken_MV
            ' newDokFile is still empty here and DateTime.MinValue is passed as the date. The
            ' object supplies aaGfnummer and aaDocument, and aaDocument is the path that Word
            ' later opens, fills and saves.
            rGFv = New GBO.GFALL_verlinken_MV("MV" & nIndex, rMVK.MVKprojektnr, nAdnr3, nAdnr4, rMVK.MVKvertragsnr, newDokFile, DateTime.MinValue)
            ' A GF number of 0 counts as no filing record: the jump to raus skips all loading and
            ' Word work, so only the cursor is reset.
            If rGFv.aaGfnummer = 0 Then
                GoTo raus
            End If

            ' Lade Projekt
            Dim rPRJ As New GBO.PROJEKT
            ' Read_PROJEKT returns a new object that replaces the empty instance. Its fields feed
            ' the Projekt bookmarks, and its project number selects the header and footer
            ' definitions.
            rPRJ = rPRJ.Read_PROJEKT(rMVK.MVKprojektnr)

            ' Lade Mietvertrag als Basis
            Dim rMVA As New GBO.Mietvertrag_aufbereitet(rMVK.MVKvertragsnr)

            ' Lade Mietvertrag raw
            rMVK = rMVK.Read_MVERTRAG(rMVK.MVKvertragsnr)

            ' Adressen
            Dim rADP As New GBO.Adresse_aufbereitet(rMVK.MVKadnr, "P", False, True)
            ' The three address views come from the contract's first, second and third address
            ' numbers. rADP and rADN supply only the tenants' Firmenbuch bookmarks; rADI supplies
            ' the landlord's name, phone, e-mail and Firmenbuch.
            Dim rADN As New GBO.Adresse_aufbereitet(rMVK.MVKadnr2, "P", False, True)
            Dim rADI As New GBO.Adresse_aufbereitet(rMVK.MVKadnr3, "H", False, True)

            ' Lade TOPs
            Dim lstTOP As New GBO.MVERTRAG_TOPListe
            ' The TOP list holds every unit line of the contract and drives both TopListeMiete
            ' tables in load order.
            lstTOP.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & CStr(rMVK.MVKvertragsnr))

            ' Lade VS
            Dim lstVS As New GBO.MVERTRAG_VSListe
            ' Only open items are loaded, meaning entries whose gross amount exceeds the paid
            ' amount. They are sorted by month, so the ListeVSoffen table runs chronologically and
            ' its total is the sum of the remainders.
            lstVS.Load_MVERTRAG_VS_Liste("", "WHERE MVVvertragsnr = " & CStr(rMVK.MVKvertragsnr) & " AND MVVbruttoG - MVVbezahlt > 0 ORDER BY MVVmonat")

            ' Lade VST
            Dim lstTWPVST As New GBO.MVERTRAG_VSTListe
            ' The yearly lists are filled only for a positive nValue. Otherwise they stay empty:
            ' the TopListeJahresDetail loop writes no rows, and the honorar and yearly totals come
            ' out as 0.00.
            If CDbl(nValue) > 0 Then
                lstTWPVST.Load_MVERTRAG_VST_Liste_Jahr(rMVK, CLng(nValue))
            End If

            ' Lade VS der angegebenen Jahr
            Dim lstVSjy As New GBO.MVERTRAG_VSListe
            ' lstVSjy is read only in the honorar step of the TopListeJahresDetail section.
            If CDbl(nValue) > 0 Then
                lstVSjy.Load_MVERTRAG_VS_Liste_Jahr(rMVK.MVKvertragsnr, CLng(nValue))
            End If

            Try

            Catch ex As Exception

            End Try

            ' WordApp is created through late-bound COM only when no instance exists yet.
            ' IstGeladen records whether an existing instance was reused (True) or a new one was
            ' started (False).
            Try
                ' Öffne Word 
                If WordApp Is Nothing Then
                    WordApp = CreateObject("Word.Application")
                    IstGeladen = False
                Else
                    IstGeladen = True
                End If

            Catch ex As Exception
                ' Exit Sub here skips the raus label, so the cursor has to be reset before the
                ' message is shown.
                Me.Cursor = Cursors.Default
                MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End Try

            Try
                With WordApp

                    ' Lade Vorlage
                    .Visible = False
                    Thread.Sleep(300)
                    ' The document is opened directly from aaDocument, so the later Save writes
                    ' the filled content back to that same file rather than to a new one.
                    WordDoc = .Documents.Open(rGFv.aaDocument)

                    Try
                        ' Changing the window view is optional; the empty Catch keeps a failure
                        ' here from aborting the open.
                        WordDoc.ActiveWindow.View.Type = 3
                    Catch
                    End Try

                End With
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                ' Word_Cleanup runs in its own Try so that a failure while tidying up still lets
                ' the error message with the file path appear.
                Try
                    Word_Cleanup()
                Catch
                End Try
                MsgBox("Fehler beim Laden von Datei " & rGFv.aaDocument & "!" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End Try


            ' Kopf und Fusszeile
            ' =================================================================================
            Dim docDoc As GBO.DOKVL

            ' Header: the project's DOKVL entry for area "998" wins when it names a file. If the
            ' entry is missing or its DVLfile is empty, PARSY5.x1 is used instead. If x1 is empty
            ' as well, no header block is inserted. Example: with DVLfile empty and x1 set to
            ' "k.docx", the block comes from gDokPath & "\k.docx".
            docDoc = New GBO.DOKVL
            docDoc = docDoc.Read_DOKVL_Bereich(rPRJ.PJprojektnr, "998")
            If Not docDoc Is Nothing Then
                If Len(docDoc.DVLfile) > 0 Then
                    Word_Baustein("Kopfzeilen", VELLENIA.syKonstanten.gDokPath & "\" & docDoc.DVLfile)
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

            ' The footer uses the same fallback with area "999" and PARSY5.x2. docDoc is recreated
            ' first because Read_DOKVL_Bereich is called on an instance.
            docDoc = New GBO.DOKVL
            docDoc = docDoc.Read_DOKVL_Bereich(rPRJ.PJprojektnr, "999")
            If Not docDoc Is Nothing Then
                If Len(docDoc.DVLfile) > 0 Then
                    Word_Baustein("Fusszeilen", VELLENIA.syKonstanten.gDokPath & "\" & docDoc.DVLfile)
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

            ' Unterzeichner
            Dim rGBN As New GBO.BENUTZER
            rGBN = rGBN.Read_BENUTZER(VELLENIA.syKonstanten.gWinUser, False)                   ' VELLENIA.syKonstanten.gWinUser soll den Unterzeichner vorgeben
            ' === ENDE Kopf und Fusszeile

            ' Füllen Vorlage 
            ' =================================================================================
            ' Kopfadresse des Schreiben

            Word_Textmarke("Projektnummer", rPRJ.PJprojektnr)
            ' Word bookmark names must be unique within a document, so a value shown in several
            ' places needs distinctly named copies such as Projektnummer2 and Projektnummer3.
            Word_Textmarke("Projektnummer2", rPRJ.PJprojektnr)

            Word_Textmarke("Projektcode", rPRJ.PJkurzzeichen)
            Word_Textmarke("Projektcode2", rPRJ.PJkurzzeichen)

            Word_Textmarke("Projekt", rPRJ.PJname)
            Word_Textmarke("Projekt2", rPRJ.PJname)

            Word_Textmarke("ProjektStrasse", rPRJ.PJstrasse)
            Word_Textmarke("ProjektStrasse2", rPRJ.PJstrasse)
            Word_Textmarke("ProjektStrasse3", rPRJ.PJstrasse)

            ' The outer Trim drops the joining space when either part is empty, so an empty PJplz
            ' yields just PJort without a leading blank.
            Word_Textmarke("ProjektOrt", Trim(Trim(rPRJ.PJplz) & " " & rPRJ.PJort))
            Word_Textmarke("ProjektOrt2", Trim(Trim(rPRJ.PJplz) & " " & rPRJ.PJort))
            Word_Textmarke("ProjektOrt3", Trim(Trim(rPRJ.PJplz) & " " & rPRJ.PJort))

            ' The street and a comma are put in front only when PJstrasse is not empty, which
            ' avoids a leading ", " in the one-line address.
            If rPRJ.PJstrasse <> "" Then
                Word_Textmarke("ProjektAnschrift", rPRJ.PJstrasse & ", " & Trim(Trim(rPRJ.PJplz) & " " & rPRJ.PJort))
                Word_Textmarke("ProjektAnschrift2", rPRJ.PJstrasse & ", " & Trim(Trim(rPRJ.PJplz) & " " & rPRJ.PJort))
                Word_Textmarke("ProjektAnschrift3", rPRJ.PJstrasse & ", " & Trim(Trim(rPRJ.PJplz) & " " & rPRJ.PJort))
            Else
                Word_Textmarke("ProjektAnschrift", Trim(Trim(rPRJ.PJplz) & " " & rPRJ.PJort))
                Word_Textmarke("ProjektAnschrift2", Trim(Trim(rPRJ.PJplz) & " " & rPRJ.PJort))
                Word_Textmarke("ProjektAnschrift3", Trim(Trim(rPRJ.PJplz) & " " & rPRJ.PJort))
            End If

            ' The current user's name and short sign and today's date, in the current culture's
            ' short date format, are written to two bookmark sets.
            Word_Textmarke("Benutzer", GBO.A_BO.gUSR.USRname)
            Word_Textmarke("BenutzerKurz", GBO.A_BO.gUSR.USRkurzz)
            Word_Textmarke("Datum", Now().Date.ToShortDateString)

            Word_Textmarke("Benutzer2", GBO.A_BO.gUSR.USRname)
            Word_Textmarke("BenutzerKurz2", GBO.A_BO.gUSR.USRkurzz)
            Word_Textmarke("Datum2", Now().Date.ToShortDateString)

            ' aaGfnummer comes from the filing record, so the document shows the same GF number
            ' under which it is filed.
            Word_Textmarke("GFnummer", rGFv.aaGfnummer)
            Word_Textmarke("Mietvertrag", rMVA.kaVertragsnr)
            Word_Textmarke("Mietvertragsdatum", rMVA.kaDatum.ToShortDateString)

            Word_Textmarke("Anschrift", rMVA.kaMieterAnschrift)
            Word_Textmarke("Briefanrede", rMVA.raBanrede)

            Word_Textmarke("Anschrift2", rMVA.kaMieterAnschrift)
            Word_Textmarke("Briefanrede2", rMVA.raBanrede)

            ' The Jahr bookmarks are written only when nValue is not empty.
            If nValue <> "" Then
                Word_Textmarke("Jahr", nValue)
                Word_Textmarke("Jahr2", nValue)
            End If
            ' =================================================================================
            ' Angebotsbereich
            ' =================================================================================
            Word_Textmarke("ListeTops", rMVA.kaTopsListe)
            Word_Textmarke("ListeTops1", rMVA.kaTopsListe)

            Word_Textmarke("ListeTopsP", rMVA.kaTopsListeP)
            Word_Textmarke("ListeTopsP1", rMVA.kaTopsListeP)

            Word_Textmarke("ListeTopsAP", rMVA.kaTopsListeAP)
            Word_Textmarke("ListeTopsAP1", rMVA.kaTopsListeAP)

            Word_Textmarke("ListeTG", rMVA.kaTGListe)
            Word_Textmarke("ListeTG1", rMVA.kaTGListe)

            Word_Textmarke("ListeTGP", rMVA.kaTGListeP)
            Word_Textmarke("ListeTGP1", rMVA.kaTGListeP)

            Word_Textmarke("ListeTGAP", rMVA.kaTGListeAP)
            Word_Textmarke("ListeTGAP1", rMVA.kaTGListeAP)

            ' "#,###,##0.00" always gives two decimals and at least one integer digit, with
            ' separators from the current culture. For example, 1234.5 becomes 1,234.50 and 0
            ' becomes 0.00.
            Word_Textmarke("NettoMiete", Format(rMVA.kaTopnetto, "#,###,##0.00"))
            Word_Textmarke("MwstMiete", Format(rMVA.kaTopmwst, "#,###,##0.00"))
            Word_Textmarke("BruttoMiete", Format(rMVA.kaTopbrutto, "#,###,##0.00"))

            Word_Textmarke("NettoBK", Format(rMVA.kaTopnettoBK, "#,###,##0.00"))
            Word_Textmarke("MwstBK", Format(rMVA.kaTopmwstBK, "#,###,##0.00"))
            Word_Textmarke("BruttoBK", Format(rMVA.kaTopbruttoBK, "#,###,##0.00"))

            ' Each Gesamt value adds the rent part and the operating-cost part of the same kind;
            ' for example, net 500.00 plus BK net 120.00 gives NettoGesamt 620.00.
            Word_Textmarke("NettoGesamt", Format(rMVA.kaTopnetto + rMVA.kaTopnettoBK, "#,###,##0.00"))
            Word_Textmarke("MwstGesamt", Format(rMVA.kaTopmwst + rMVA.kaTopmwstBK, "#,###,##0.00"))
            Word_Textmarke("BruttoGesamt", Format(rMVA.kaTopbrutto + rMVA.kaTopbruttoBK, "#,###,##0.00"))

            Word_Textmarke("NettoMieteTG", Format(rMVA.kaTopnettoTG, "#,###,##0.00"))
            Word_Textmarke("MwstMieteTG", Format(rMVA.kaTopmwstTG, "#,###,##0.00"))
            Word_Textmarke("BruttoMieteTG", Format(rMVA.kaTopbruttoTG, "#,###,##0.00"))

            ' The indexed totals combine the kx rent amounts with the unindexed ka operating-cost
            ' amounts, so only the rent share reflects indexing.
            Word_Textmarke("NettoGesamtIndexiert", Format(rMVA.kxTopnetto + rMVA.kaTopnettoBK, "#,###,##0.00"))
            Word_Textmarke("MwstGesamtIndexiert", Format(rMVA.kxTopmwst + rMVA.kaTopmwstBK, "#,###,##0.00"))
            Word_Textmarke("BruttoGesamtIndexiert", Format(rMVA.kxTopbrutto + rMVA.kaTopbruttoBK, "#,###,##0.00"))

            Word_Textmarke("NettoGesamtIndexiert2", Format(rMVA.kxTopnetto + rMVA.kaTopnettoBK, "#,###,##0.00"))
            Word_Textmarke("MwstGesamtIndexiert2", Format(rMVA.kxTopmwst + rMVA.kaTopmwstBK, "#,###,##0.00"))
            Word_Textmarke("BruttoGesamtIndexiert2", Format(rMVA.kxTopbrutto + rMVA.kaTopbruttoBK, "#,###,##0.00"))

            Word_Textmarke("NettoMieteIndexiert", Format(rMVA.kxTopnetto, "#,###,##0.00"))
            Word_Textmarke("MwstMieteIndexiert", Format(rMVA.kxTopmwst, "#,###,##0.00"))
            Word_Textmarke("BruttoMieteIndexiert", Format(rMVA.kxTopbrutto, "#,###,##0.00"))

            Word_Textmarke("HonorarNetto", Format(rMVA.kaHonorarNetto, "#,###,##0.00"))
            ' Percentages use "#0.00" without grouping, so a rate of 20 is written as 20.00.
            Word_Textmarke("HonorarMwstProzent", Format(rMVA.kaHonorarMwStp, "#0.00"))
            Word_Textmarke("HonorarMwSt", Format(rMVA.kaHonorarMwSt, "#,###,##0.00"))
            Word_Textmarke("HonorarBrutto", Format(rMVA.kaHonorarBrutto, "#,###,##0.00"))

            Word_Textmarke("HonorarNeuNetto", Format(rMVA.kxHonorarNetto, "#,###,##0.00"))
            Word_Textmarke("HonorarNeuMwstProzent", Format(rMVA.kxHonorarMwStp, "#0.00"))
            Word_Textmarke("HonorarNeuMwSt", Format(rMVA.kxHonorarMwSt, "#,###,##0.00"))
            Word_Textmarke("HonorarNeuBrutto", Format(rMVA.kxHonorarBrutto, "#,###,##0.00"))

            Word_Textmarke("Vertragsgebühr", Format(rMVA.kaVertragsgebühr, "#,###,##0.00"))
            ' Contract dates use the application format in gDatfmt rather than the culture short
            ' date used for Datum.
            Word_Textmarke("Vertragsbeginn", Format(rMVA.MVKbeginn, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("Vertragsbeginn2", Format(rMVA.MVKbeginn, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("Vertragsende", Format(rMVA.MVKende, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("Vertragsende2", Format(rMVA.MVKende, VELLENIA.syKonstanten.gDatfmt))


            ' "##" prints whole numbers without padding and gives an empty string for 0, so a zero
            ' term, notice period or due day leaves its bookmark blank.
            Word_Textmarke("Laufzeit", Format(rMVA.MVKlaufzeit, "##"))
            Word_Textmarke("KündigungMonate", Format(rMVA.MVKkuendigung, "##"))
            Word_Textmarke("KündigungErste", Format(rMVA.MVKkuendigung1, VELLENIA.syKonstanten.gDatfmt))

            Word_Textmarke("Kaution", Format(rMVA.MVKkaution, "#,###,##0.00"))
            Word_Textmarke("Kautionlaufzeit", Format(rMVA.MVKkautionlfz, VELLENIA.syKonstanten.gDatfmt))


            Word_Textmarke("Mietfälligkeit", Format(rMVA.MVKmietfaelligkeit, "##"))

            ' The base-index text is looked up in the MVINDEX code table using the freshly read
            ' contract's MVKvpi. The same lookup is repeated for each of the three bookmarks.
            Word_Textmarke("Basisindex", GBO.A_BO.LadeCodebezeichnung("MVINDEX", rMVK.MVKvpi, "A"))

            Word_Textmarke("Basisindex2", GBO.A_BO.LadeCodebezeichnung("MVINDEX", rMVK.MVKvpi, "A"))
            Word_Textmarke("Basisindex3", GBO.A_BO.LadeCodebezeichnung("MVINDEX", rMVK.MVKvpi, "A"))


            Word_Textmarke("Konto3z", rMVA.raKonto3z)       ' Dritte von Zähler
            Word_Textmarke("Konto1z", rMVA.raKonto1z)       ' Erste von Zähler
            Word_Textmarke("Bankverbindung", rMVA.raBank)
            Word_Textmarke("Konto", rMVA.raKontoIBAN)
            Word_Textmarke("KontoWortlaut", rMVA.raKontoWortlaut)

            Word_Textmarke("Bemerkungen", rMVA.MVKbemerkungen)

            ' Vermieter
            Word_Textmarke("VermieterAnschrift", rMVA.kaVermieterAnschrift)
            Word_Textmarke("VermieterBriefanrede", rMVA.kaVermieterBriefanrede)

            Word_Textmarke("Vermieter", rMVA.kaVermieterName)
            Word_Textmarke("Vermieter2", rMVA.kaVermieterName)

            ' The landlord's name, phone, e-mail and Firmenbuch come from rADI, the contract's
            ' third address. The landlord's address line and salutation come from the prepared
            ' contract object.
            Word_Textmarke("VermieterName", rADI.aaNameoA)
            Word_Textmarke("VermieterName1zeilig", rADI.aaNameKomplett)
            Word_Textmarke("VermieterAdresse", rMVA.kaVermieterStrasseOrt)
            Word_Textmarke("VermieterStrasseOrt", rMVA.kaVermieterStrasseOrt)
            Word_Textmarke("VermieterTelefon", rADI.aaTelefonFirma)
            Word_Textmarke("VermieterEmail", rADI.aaEmail)
            Word_Textmarke("VermieterFirmenbuch", rADI.aaFNR)

            Word_Textmarke("vKonto3z", rMVA.vKonto3z)       ' Dritte von Zähler
            Word_Textmarke("vKonto1z", rMVA.vKonto1z)       ' Erste von Zähler
            Word_Textmarke("vBankverbindung", rMVA.vBank)
            Word_Textmarke("vKonto", rMVA.vKontoIBAN)
            Word_Textmarke("vKontowortlaut", rMVA.vKontoWortlaut)

            ' The house-management address is taken from the project, not the contract, and
            ' supplies the Hv account bookmarks.
            Dim rADHV As New GBO.Adresse_aufbereitet(rPRJ.PJadhausverwaltung, "H", False, True)
            Word_Textmarke("HvName", rADHV.aaNameoA)
            Word_Textmarke("HvKonto3z", rADHV.aaKonto3z)       ' Dritte von Zähler
            Word_Textmarke("HvKonto1z", rADHV.aaKonto1z)       ' Erste von Zähler
            Word_Textmarke("HvBankverbindung", rADHV.aaBank)
            Word_Textmarke("HvKonto", rADHV.aaKontoIBAN)

            ' These working variables are shared by the table sections below. rte and gesb are set
            ' to 0 again before the yearly detail table because both serve there as running sums.
            ' The cHN values start at 0.
            Dim rte As Double
            Dim mwst As Double
            Dim gesb As Double
            Dim cHNnetto As Double
            Dim cHNmwst As Double
            Dim cHNbrutto As Double

            ' Full Array
            ' =================================================================================
            ' Mieterdaten
            Word_Textmarke("Anrede1", rMVA.kaAnrede1)
            ' The numbered tenant bookmarks map the tenant 1 and tenant 2 fields of the prepared
            ' contract one to one.
            Word_Textmarke("Anrede2", rMVA.kaAnrede2)
            Word_Textmarke("Vorname1", rMVA.kaVname1)
            Word_Textmarke("Vorname2", rMVA.kaVname2)
            Word_Textmarke("Familienname1", rMVA.kaFname1)
            Word_Textmarke("Familienname2", rMVA.kaFname2)
            Word_Textmarke("Geburtsname1", rMVA.kaMname1)
            Word_Textmarke("Geburtsname2", rMVA.kaMname2)
            Word_Textmarke("Titel1", rMVA.kaTitel1)
            Word_Textmarke("Titel2", rMVA.kaTitel2)
            Word_Textmarke("Geburtsdatum1", rMVA.kaGebdat1)
            Word_Textmarke("Geburtsdatum2", rMVA.kaGebdat2)
            Word_Textmarke("Geburtsort1", rMVA.kaGebort1)
            Word_Textmarke("Geburtsort2", rMVA.kaGebort2)
            Word_Textmarke("SVNR1", rMVA.kaSvnr1)
            Word_Textmarke("SVNR2", rMVA.kaSvnr2)
            Word_Textmarke("Beruf1", rMVA.kaBeruf1)
            Word_Textmarke("Beruf2", rMVA.kaBeruf2)
            Word_Textmarke("Staatsb1", rMVA.kaStaatsb1)
            Word_Textmarke("Staatsb2", rMVA.kaStaatsb2)
            Word_Textmarke("Anschrift1", rMVA.kaAnschrift1)
            Word_Textmarke("Anschrift2", rMVA.kaAnschrift2)
            Word_Textmarke("Land1", rMVA.kaLandBez1)
            Word_Textmarke("Land2", rMVA.kaLandBez2)
            Word_Textmarke("Telefon1", rMVA.kaTelefon1)
            Word_Textmarke("Telefon2", rMVA.kaTelefon2)
            Word_Textmarke("TelefonFirma1", rMVA.kaTelefonFirma1)
            Word_Textmarke("TelefonFirma2", rMVA.kaTelefonFirma2)
            Word_Textmarke("Tel1", rMVA.kaTel1)
            Word_Textmarke("Tel2", rMVA.kaTel2)
            Word_Textmarke("Mobil1", rMVA.kaMobil1)
            Word_Textmarke("Mobil2", rMVA.kaMobil2)
            Word_Textmarke("TelFirma1", rMVA.kaTel1Firma)
            Word_Textmarke("TelFirma2", rMVA.kaTel2Firma)
            Word_Textmarke("MobilFirma1", rMVA.kaMobil1Firma)
            Word_Textmarke("MobilFirma2", rMVA.kaMobil2Firma)
            Word_Textmarke("Fax1", rMVA.kaFax1)
            Word_Textmarke("Fax2", rMVA.kaFax2)
            Word_Textmarke("eMail1", rMVA.kaEmail1)
            Word_Textmarke("eMail2", rMVA.kaEmail2)
            Word_Textmarke("Familienstand1", rMVA.kaFamstand1)
            Word_Textmarke("Familienstand2", rMVA.kafamstand2)
            Word_Textmarke("MieterUID1", rMVA.raUid1)
            Word_Textmarke("MieterUID2", rMVA.raUid2)

            Word_Textmarke("Name1vollständig", rMVA.kaName1Komplett)
            Word_Textmarke("Name2vollständig", rMVA.kaName2Komplett)

            Word_Textmarke("MieterName1", rMVA.kaMieter1)
            Word_Textmarke("MieterName2", rMVA.kaMieter2)
            Word_Textmarke("Name1", rMVA.raName1)
            Word_Textmarke("Name2", rMVA.raName2)
            Word_Textmarke("Name1oA", rMVA.raName1oA)
            Word_Textmarke("Name2oA", rMVA.raName2oA)
            Word_Textmarke("Anschrift1einz", rMVA.kaAnschrift1einz)
            Word_Textmarke("Anschrift2einz", rMVA.kaAnschrift2einz)

            ' The Firmenbuch entries come from the tenant address objects rather than from the
            ' prepared contract.
            Word_Textmarke("Firmenbuch1", rADP.aaFNR)
            Word_Textmarke("Firmenbuch2", rADN.aaFNR)

            ' Zusätzliche Mieter
            Word_Textmarke("Anrede1a", rMVA.kaAnrede1)
            ' The "a" set repeats the same tenant values under a second set of bookmark names, so
            ' a template can show them in two places.
            Word_Textmarke("Anrede2a", rMVA.kaAnrede2)
            Word_Textmarke("Vorname1a", rMVA.kaVname1)
            Word_Textmarke("Vorname2a", rMVA.kaVname2)
            Word_Textmarke("Familienname1a", rMVA.kaFname1)
            Word_Textmarke("Familienname2a", rMVA.kaFname2)
            Word_Textmarke("Geburtsname1a", rMVA.kaMname1)
            Word_Textmarke("Geburtsname2a", rMVA.kaMname2)
            Word_Textmarke("Titel1a", rMVA.kaTitel1)
            Word_Textmarke("Titel2a", rMVA.kaTitel2)
            Word_Textmarke("Geburtsdatum1a", rMVA.kaGebdat1)
            Word_Textmarke("Geburtsdatum2a", rMVA.kaGebdat2)
            Word_Textmarke("Geburtsort1a", rMVA.kaGebort1)
            Word_Textmarke("Geburtsort2a", rMVA.kaGebort2)
            Word_Textmarke("SVNR1a", rMVA.kaSvnr1)
            Word_Textmarke("SVNR2a", rMVA.kaSvnr2)
            Word_Textmarke("Beruf1a", rMVA.kaBeruf1)
            Word_Textmarke("Beruf2a", rMVA.kaBeruf2)
            Word_Textmarke("Staatsb1a", rMVA.kaStaatsb1)
            Word_Textmarke("Staatsb2a", rMVA.kaStaatsb2)
            Word_Textmarke("Anschrift1a", rMVA.kaAnschrift1)
            Word_Textmarke("Anschrift2a", rMVA.kaAnschrift2)
            Word_Textmarke("Land1a", rMVA.kaLandBez1)
            Word_Textmarke("Land2a", rMVA.kaLandBez2)
            Word_Textmarke("Telefon1a", rMVA.kaTelefon1)
            Word_Textmarke("Telefon2a", rMVA.kaTelefon2)
            Word_Textmarke("TelefonFirma1a", rMVA.kaTelefonFirma1)
            Word_Textmarke("TelefonFirma2a", rMVA.kaTelefonFirma2)
            Word_Textmarke("Tel1a", rMVA.kaTel1)
            Word_Textmarke("Tel2a", rMVA.kaTel2)
            Word_Textmarke("Mobil1a", rMVA.kaMobil1)
            Word_Textmarke("Mobil2a", rMVA.kaMobil2)
            Word_Textmarke("TelFirma1a", rMVA.kaTel1Firma)
            Word_Textmarke("TelFirma2a", rMVA.kaTel2Firma)
            Word_Textmarke("MobilFirma1a", rMVA.kaMobil1Firma)
            Word_Textmarke("MobilFirma2a", rMVA.kaMobil2Firma)
            Word_Textmarke("Fax1a", rMVA.kaFax1)
            Word_Textmarke("Fax2a", rMVA.kaFax2)
            Word_Textmarke("eMail1a", rMVA.kaEmail1)
            Word_Textmarke("eMail2a", rMVA.kaEmail2)
            Word_Textmarke("Familienstand1a", rMVA.kaFamstand1)
            Word_Textmarke("Familienstand2a", rMVA.kafamstand2)
            Word_Textmarke("MieterUID1a", rMVA.raUid1)
            Word_Textmarke("MieterUID2a", rMVA.raUid2)

            Word_Textmarke("Name1vollständiga", rMVA.kaName1Komplett)
            Word_Textmarke("Name2vollständiga", rMVA.kaName2Komplett)

            Word_Textmarke("MieterName1a", rMVA.kaMieter1)
            Word_Textmarke("MieterName2a", rMVA.kaMieter2)
            Word_Textmarke("Name1a", rMVA.raName1)
            Word_Textmarke("Name2a", rMVA.raName2)
            Word_Textmarke("Name1oAa", rMVA.raName1oA)
            Word_Textmarke("Name2oAa", rMVA.raName2oA)
            Word_Textmarke("Anschrift1einza", rMVA.kaAnschrift1einz)
            Word_Textmarke("Anschrift2einza", rMVA.kaAnschrift2einz)

            ' Mieter and Mieter1 both carry the bank-style tenant names and the complete tenant
            ' block.
            Word_Textmarke("Mieter", rMVA.baBankNamenMieter)
            Word_Textmarke("MieteroA", rMVA.baBankNamenMieteroA)
            Word_Textmarke("MieterMitAnschrift", rMVA.kaMieterKomplett)

            Word_Textmarke("Mieter1", rMVA.baBankNamenMieter)
            Word_Textmarke("MieteroA1", rMVA.baBankNamenMieteroA)
            Word_Textmarke("MieterMitAnschrift1", rMVA.kaMieterKomplett)

            ' Tops als Liste
            ' ===================================================================================
            If WordDoc.Bookmarks.Exists("TopListeMiete") = True Then
                ' Rows are built by selecting the bookmark, which has to sit in the first cell of
                ' a table row. The first line writes into that row; each later line inserts a row
                ' below and moves to its start. An error ends only this table: the message is
                ' shown and the run continues with the next section.
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item("TopListeMiete").Select()
                    Dim cnt01 As Long = 0

                    For f1 As Long = 1 To lstTOP.Count_MVERTRAG_TOP

                        ' Get_MVERTRAG_TOP is indexed from 1 up to Count_MVERTRAG_TOP inclusive.
                        Dim rTOP As GBO.MVERTRAG_TOP = lstTOP.Get_MVERTRAG_TOP(f1)

                        ' => Nettomiete ohne IST >>
                        rte = rTOP.MVTnetto

                        ' => wenn vorhanden, Akontomiete >>
                        If rTOP.MVTnettoA <> 0 Then
                            ' A nonzero advance rent in MVTnettoA replaces MVTnetto as the base.
                            ' VAT is then rounded to two places; for example, rte 500.00 at 20 %
                            ' gives mwst 100.00 and gesb 600.00.
                            rte = rTOP.MVTnettoA
                        End If

                        ' => Mehrwertsteuer >>
                        mwst = VELLENIA.syFunktionen.MathRound((rte * rTOP.MVTmwstproz / 100), 2)

                        ' => Gesamtbetrag >>
                        gesb = rte + mwst

                        ' ==================================================================
                        ' => TOP-Nutzwert
                        ' >> NUTZWERT
                        Dim rTOPD As New GBO.TOPS
                        ' A missing unit record is replaced by an empty TOPS, so the label cell is
                        ' still written for that line.
                        rTOPD = rTOPD.Read_TOPS(rTOP.MVTprojektnr, rTOP.MVTeinheitennr, "")
                        If rTOPD Is Nothing Then
                            rTOPD = New GBO.TOPS
                        End If

                        cnt01 = cnt01 + 1
                        If cnt01 > 1 Then
                            WordApp.Selection.InsertRowsBelow(1)
                            WordApp.Selection.MoveStart(10)
                        End If

                        ' When the unit type's code field read by LadeCodebezeichnung_3 is "1" and
                        ' the unit number does not start with "TOP" (in any letter case), " Top "
                        ' goes between the type text and TOPparifizierung. Otherwise only a space
                        ' separates them.
                        If GBO.A_BO.LadeCodebezeichnung_3("EINHEITENART", rTOPD.TOPeinheitenart, "A") = "1" And Not rTOPD.TOPeinheitennr.ToUpper.StartsWith("TOP") Then
                            WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rTOPD.TOPeinheitenart, "A") & " Top " & rTOPD.TOPparifizierung)
                        Else
                            WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rTOPD.TOPeinheitenart, "A") & " " & rTOPD.TOPparifizierung)
                        End If

                        ' Each MoveRight(12) advances one cell, so the columns are label, net, VAT
                        ' rate, VAT and gross, in that order.
                        WordApp.Selection.MoveRight(12)

                        ' Net, rate and VAT are typed only for a positive rate, but their cells
                        ' are still passed over, so a VAT-free unit shows only its gross amount.
                        If rTOP.MVTmwstproz > 0 Then
                            WordApp.Selection.TypeText(Format(rte, "#,###,##0.00"))
                        End If

                        WordApp.Selection.MoveRight(12)
                        If rTOP.MVTmwstproz > 0 Then
                            WordApp.Selection.TypeText(Format(rTOP.MVTmwstproz, "#0.00"))
                        End If

                        WordApp.Selection.MoveRight(12)
                        If rTOP.MVTmwstproz > 0 Then
                            WordApp.Selection.TypeText(Format(mwst, "#,###,##0.00"))
                        End If

                        WordApp.Selection.MoveRight(12)
                        WordApp.Selection.TypeText(Format(gesb, "#,###,##0.00"))


                        ' A positive MVTnetto2 adds a second row for the operating-cost advance
                        ' with its own rate MVTmwstproz2; for example, 80.00 at 10 % gives 8.00
                        ' VAT and 88.00 gross.
                        If rTOP.MVTnetto2 > 0 Then
                            ' cnt01 is already at least 1 here, so this step always inserts a new
                            ' row below the unit's rent row.
                            cnt01 = cnt01 + 1
                            If cnt01 > 1 Then
                                WordApp.Selection.InsertRowsBelow(1)
                                WordApp.Selection.MoveStart(10)

                            End If
                            rte = rTOP.MVTnetto2
                            mwst = VELLENIA.syFunktionen.MathRound((rTOP.MVTnetto2 * rTOP.MVTmwstproz2 / 100), 2)
                            gesb = rte + mwst


                            WordApp.Selection.TypeText("Betriebskosten Akonto " & GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rTOPD.TOPeinheitenart, "A"))

                            WordApp.Selection.MoveRight(12)

                            If rTOP.MVTmwstproz2 > 0 Then
                                WordApp.Selection.TypeText(Format(rte, "#,###,##0.00"))
                            End If

                            WordApp.Selection.MoveRight(12)
                            If rTOP.MVTmwstproz2 > 0 Then
                                WordApp.Selection.TypeText(Format(rTOP.MVTmwstproz2, "#0.00"))
                            End If

                            WordApp.Selection.MoveRight(12)
                            If rTOP.MVTmwstproz2 > 0 Then
                                WordApp.Selection.TypeText(Format(mwst, "#,###,##0.00"))
                            End If

                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.TypeText(Format(gesb, "#,###,##0.00"))

                        End If

                        ' >>>
                        rTOP = Nothing
                    Next
                Catch ex As Exception
                    MsgBox("Fehler bei Verarbeitung der Textmarke »TopListeMiete«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                End Try
            End If

            ' Tops als Liste OHNE BK
            ' ===================================================================================
            If WordDoc.Bookmarks.Exists("TopListeMieteOhneBK") = True Then
                ' The table without operating costs repeats the rent-row logic of TopListeMiete
                ' but never adds the MVTnetto2 row.
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item("TopListeMieteOhneBK").Select()
                    Dim cnt01 As Long = 0

                    For f1 As Long = 1 To lstTOP.Count_MVERTRAG_TOP

                        Dim rTOP As GBO.MVERTRAG_TOP = lstTOP.Get_MVERTRAG_TOP(f1)

                        ' => Nettomiete ohne IST >>
                        rte = rTOP.MVTnetto

                        ' => wenn vorhanden, Akontomiete >>
                        If rTOP.MVTnettoA <> 0 Then
                            rte = rTOP.MVTnettoA
                        End If

                        ' => Mehrwertsteuer >>
                        mwst = VELLENIA.syFunktionen.MathRound((rte * rTOP.MVTmwstproz / 100), 2)

                        ' => Gesamtbetrag >>
                        gesb = rte + mwst

                        ' ==================================================================
                        ' => TOP-Nutzwert
                        ' >> NUTZWERT
                        Dim rTOPD As New GBO.TOPS
                        rTOPD = rTOPD.Read_TOPS(rTOP.MVTprojektnr, rTOP.MVTeinheitennr, "")
                        If rTOPD Is Nothing Then
                            rTOPD = New GBO.TOPS
                        End If

                        cnt01 = cnt01 + 1
                        If cnt01 > 1 Then
                            WordApp.Selection.InsertRowsBelow(1)
                            WordApp.Selection.MoveStart(10)

                        End If

                        If GBO.A_BO.LadeCodebezeichnung_3("EINHEITENART", rTOPD.TOPeinheitenart, "A") = "1" And Not rTOPD.TOPeinheitennr.ToUpper.StartsWith("TOP") Then
                            WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rTOPD.TOPeinheitenart, "A") & " Top " & rTOPD.TOPparifizierung)
                        Else
                            WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rTOPD.TOPeinheitenart, "A") & " " & rTOPD.TOPparifizierung)
                        End If

                        WordApp.Selection.MoveRight(12)

                        If rTOP.MVTmwstproz > 0 Then
                            WordApp.Selection.TypeText(Format(rte, "#,###,##0.00"))
                        End If

                        WordApp.Selection.MoveRight(12)
                        If rTOP.MVTmwstproz > 0 Then
                            WordApp.Selection.TypeText(Format(rTOP.MVTmwstproz, "#0.00"))
                        End If

                        WordApp.Selection.MoveRight(12)
                        If rTOP.MVTmwstproz > 0 Then
                            WordApp.Selection.TypeText(Format(mwst, "#,###,##0.00"))
                        End If

                        WordApp.Selection.MoveRight(12)
                        WordApp.Selection.TypeText(Format(gesb, "#,###,##0.00"))

                        ' >>>
                        rTOP = Nothing
                    Next
                Catch ex As Exception
                    MsgBox("Fehler bei Verarbeitung der Textmarke »TopListeMiete«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                End Try
            End If

            ' The open-items total starts at 0 and is written to BruttoGesamtOffen only when the
            ' ListeVSoffen bookmark exists.
            Dim sumBRUTTOGesamt As Double

            ' VS offen als Liste
            ' ===================================================================================
            If WordDoc.Bookmarks.Exists("ListeVSoffen") = True Then
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item("ListeVSoffen").Select()
                    Dim cnt03 As Long = 0

                    ' Each item fills five cells: month as yyyy.MM, gross, paid amount (blank when
                    ' 0), payment date and open remainder.
                    For f3 As Long = 1 To lstVS.Count_MVERTRAG_VS
                        Dim rVS As GBO.MVERTRAG_VS = lstVS.Get_MVERTRAG_VS(f3)

                        cnt03 = cnt03 + 1
                        If cnt03 > 1 Then
                            WordApp.Selection.InsertRowsBelow(1)
                            WordApp.Selection.MoveStart(10)
                        End If

                        WordApp.Selection.TypeText(rVS.MVVmonat.ToString("yyyy.MM"))

                        WordApp.Selection.MoveRight(12)
                        WordApp.Selection.TypeText(rVS.MVVbruttoG.ToString("#,###,##0.00"))

                        WordApp.Selection.MoveRight(12)
                        If rVS.MVVbezahlt <> 0 Then
                            WordApp.Selection.TypeText(rVS.MVVbezahlt.ToString("#,###,##0.00"))
                        End If

                        WordApp.Selection.MoveRight(12)
                        ' Dates up to 1 Jan 2000 count as unset and leave the date cell empty.
                        If rVS._MVZdatum > #1/1/2000# Then
                            WordApp.Selection.TypeText(rVS._MVZdatum.ToShortDateString)
                        End If

                        WordApp.Selection.MoveRight(12)
                        WordApp.Selection.TypeText((rVS.MVVbruttoG - rVS.MVVbezahlt).ToString("#,###,##0.00"))

                        ' Running total of the remainders: an item of 300.00 with 100.00 paid and
                        ' one of 150.00 with nothing paid give 200.00 + 150.00 = 350.00.
                        sumBRUTTOGesamt = sumBRUTTOGesamt + (rVS.MVVbruttoG - rVS.MVVbezahlt)

                        rVS = Nothing
                    Next

                    ' The total is written after the loop inside the same Try, so a failure on any
                    ' row also skips the total.
                    Word_Textmarke("BruttoGesamtOffen", sumBRUTTOGesamt.ToString("#,###,##0.00"))
                Catch ex As Exception
                    MsgBox("Fehler bei Verarbeitung der Textmarke »ListeVSoffen«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                End Try
            End If

            ' TopListeJahresDetail
            ' ===================================================================================
            If WordDoc.Bookmarks.Exists("TopListeJahresDetail") = True Then
                Try
                    ' The rows come from lstTWPVST, which stays empty unless nValue was positive.
                    WordApp.ActiveDocument.Range.Bookmarks.Item("TopListeJahresDetail").Select()
                    rte = 0
                    gesb = 0
                    Dim cnt01 As Long = 0

                    For f1 As Long = 1 To lstTWPVST.Count_MVERTRAG_VST

                        ' rte and gesb add up net and gross over all rows; gesb is later turned
                        ' into the yearly total.
                        Dim rTW As GBO.MVERTRAG_VST = lstTWPVST.Get_MVERTRAG_VST(f1)

                        ' => Nettomiete >>
                        rte = rte + rTW.MVSnetto

                        ' => Bruttomiete >>
                        gesb = gesb + rTW.MVSbrutto

                        ' ==================================================================
                        ' => TOP-Nutzwert
                        ' >> NUTZWERT
                        Dim rTOPD As New GBO.TOPS
                        ' The unit lookup here uses the contract's project number, because the VST
                        ' rows supply only the unit number.
                        rTOPD = rTOPD.Read_TOPS(rMVK.MVKprojektnr, rTW.MVSeinheitennr, "")
                        If rTOPD Is Nothing Then
                            rTOPD = New GBO.TOPS
                        End If

                        cnt01 = cnt01 + 1
                        If cnt01 > 1 Then
                            WordApp.Selection.InsertRowsBelow(1)
                            WordApp.Selection.MoveStart(10)
                        End If

                        If GBO.A_BO.LadeCodebezeichnung_3("EINHEITENART", rTOPD.TOPeinheitenart, "A") = "1" And Not rTOPD.TOPeinheitennr.ToUpper.StartsWith("TOP") Then
                            WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rTOPD.TOPeinheitenart, "A") & " Top " & rTOPD.TOPparifizierung)
                        Else
                            WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rTOPD.TOPeinheitenart, "A") & " " & rTOPD.TOPparifizierung)
                        End If

                        WordApp.Selection.MoveRight(12)
                        ' Unlike the TOP tables, the net amount is typed whatever the VAT rate;
                        ' rate and VAT are typed only when the rate is positive. The stored
                        ' MVSmwst is used instead of being recalculated.
                        WordApp.Selection.TypeText(Format(rTW.MVSnetto, "#,###,##0.00"))

                        WordApp.Selection.MoveRight(12)
                        If rTW.MVSmwstproz > 0 Then
                            WordApp.Selection.TypeText(Format(rTW.MVSmwstproz, "#0.00"))
                        End If

                        WordApp.Selection.MoveRight(12)
                        If rTW.MVSmwstproz > 0 Then
                            WordApp.Selection.TypeText(Format(rTW.MVSmwst, "#,###,##0.00"))
                        End If

                        WordApp.Selection.MoveRight(12)
                        WordApp.Selection.TypeText(Format(rTW.MVSbrutto, "#,###,##0.00"))

                        ' >>>
                        rTW = Nothing
                    Next
                Catch ex As Exception
                    MsgBox("Fehler bei Verarbeitung der Textmarke »TopListeJahresDetail«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                End Try

                ' ========================================================================================================
                ' HOnorar
                ' ========================================================================================================


                For f3 As Long = 1 To lstVSjy.Count_MVERTRAG_VS

                    ' cHNnetto and cHNbrutto keep their initial 0 when lstVSjy is empty. The VAT
                    ' is gross minus net; for example, 120.00 − 100.00 gives 20.00.
                    cHNnetto = lstVSjy.Get_MVERTRAG_VS(1).MVVnetto1
                    cHNbrutto = lstVSjy.Get_MVERTRAG_VS(1).MVVbrutto1
                    cHNmwst = cHNbrutto - cHNnetto

                Next

                ' These bookmarks are set after the Try, so they are written even when building
                ' the detail table failed, but only when the TopListeJahresDetail bookmark exists.
                Word_Textmarke("HonorarJahrNetto", Format(cHNnetto, "#,###,##0.00"))
                Word_Textmarke("HonorarJahrMwstProzent", "20.00")
                Word_Textmarke("HonorarJahrMwSt", Format(cHNmwst, "#,###,##0.00"))
                Word_Textmarke("HonorarJahrBrutto", Format(cHNbrutto, "#,###,##0.00"))

                ' The yearly total is the summed gross of all detail rows less the honorar gross;
                ' for example, rows of 600.00 and 400.00 with an honorar of 120.00 give 880.00.
                gesb = gesb - cHNbrutto

                Word_Textmarke("BruttoJahrGesamt", Format(gesb, "#,###,##0.00"))
            End If

            Try
                ' A failure while updating fields does not stop the run; the document is saved
                ' either way.
                WordDoc.Fields.Update()
            Catch

            End Try
            ' The content is saved to aaDocument first, so Close(False) afterwards discards
            ' nothing and raises no save prompt.
            WordDoc.Save()
            WordDoc.Close(False)
            ' Clearing WordDoc keeps the outer Catch from trying to close an already closed
            ' document if a later step fails.
            WordDoc = Nothing

            Word_Cleanup()
            GC.Collect()

            ' The saved file is opened with P_OpenFile in "VIEW" mode only after Word_Cleanup has
            ' run.
            VELLENIA.syFunktionen.P_OpenFile(rGFv.aaDocument, "VIEW")
raus:
            ' This point is reached both after normal completion and through the GoTo when no GF
            ' number was found.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On an unexpected error, a document that is still open is closed without saving
            ' further changes.
            If Not WordDoc Is Nothing Then
                Try
                    WordDoc.Close(False)
                Catch
                End Try
                WordDoc = Nothing
            End If
            ' Word_Cleanup runs in its own Try so that the full exception text is still shown
            ' afterwards.
            If Not WordApp Is Nothing Then
                Try
                    Word_Cleanup()
                Catch
                End Try
            End If
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
        End Try


    End Sub


End Class
