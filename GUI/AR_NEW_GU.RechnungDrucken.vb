' Builds and prints an invoice as a Word document through COM automation, or prints again one that
' has already been filed. Rechnung_drucken loads the invoice record and links it to a
' business-case document; GBO.GFALL_verlinken supplies that document's path and store id. It fills
' the template's bookmarks and tables from the invoice, its contract positions, earlier invoices
' of the same contract and the rPJ and rKVK fields, then prints, saves and records the store id on
' the invoice. Once a store id is set, later calls skip the template and print the saved file
' again. Word is shared through the WordApp and WordDoc fields, and every exit after Word has been
' obtained goes through Word_Cleanup.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports System.Data.SqlClient
Imports System.Threading
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView

Partial Public Class AR_NEW_GU
    Inherits System.Windows.Forms.UserControl

#Region "Drucken Rechnung einlesen aufbereiten füllen und ausdrucken"
    ''' <summary>
    ''' Returns True only when the run reaches the end; each early Exit Function leaves the default
    ''' False. nDrucker is assigned to Word's ActivePrinter before printing. nCopies sets how many
    ''' extra prints are marked as copies: for a new invoice, 0 prints the original only, 2 prints
    ''' the original plus two copies, and a negative value skips printing but still saves and files
    ''' the document.
    ''' </summary>
    Public Function Rechnung_drucken(ByVal nRechnungsnr As Long, ByVal nDrucker As String, ByVal nCopies As Long) As Boolean
        Dim C As GBO.CODE_POS = New GBO.CODE_POS
        Dim aRR As GBO.AR = New GBO.AR
        Dim aRR_POS As GBO.AR_POS = New GBO.AR_POS
        Dim rKVP As GBO.KVERTRAG_POS = New GBO.KVERTRAG_POS
        Dim rKVPl As GBO.KVERTRAG_POSListe = New GBO.KVERTRAG_POSListe
        Dim rARl As GBO.ARListe = New GBO.ARListe
        Dim rARPl As GBO.AR_POSListe = New GBO.AR_POSListe
        Dim ST As GBO.MIVILOR = New GBO.MIVILOR
        ' ii counts the positions written in the Positionen2 loop and is cleared again for
        ' Teilrechnungen; nZeile counts rows in the Positionen loop so that only rows after the
        ' first are inserted.
        Dim i, ii, nZeile As Integer
        ' hwert sums net amounts, netto2 sums VAT amounts (KVPmwst, or VAT computed in Summen) and
        ' brutto sums gross amounts. They keep growing across the Positionen2, Positionen3 and
        ' Positionen sections and are reset only when the Teilrechnungen bookmark exists.
        Dim hwert As Double
        Dim netto2, brutto As Double

        'Read AR record with all details
        aRR = aRR.Read_AR(nRechnungsnr)

        'MWST ermitteln aktueller Satz
        C = C.Lade_CODE_POS("*STD", "1")
        ' Two-step lookup: the '*STD' code record with key '1' holds in CTPtxt1 the key of the
        ' current entry in the 'MWST' code group, and that entry's CTPnum1 becomes the percentage
        ' stored in the SteuerProz field.
        C = C.Lade_CODE_POS("MWST", C.CTPtxt1)
        SteuerProz = CDbl(C.CTPnum1)

        'Vorhandene TR Teilrechnungen ermitteln
        rARl.Load_AR_Liste("", "WHERE ARKvertragsnr =" & aRR.ARKvertragsnr & " AND ARKrechart = 'G' AND ARKstatus <> '4' AND ARKarechnungsnr < " & nRechnungsnr & " ORDER BY ARKarechnungsnr")

        Try
        Catch ex As Exception
        End Try

        'Word starten 
        Try
            ' WordApp is a field, so a Word instance left over from an earlier call is reused;
            ' IstGeladen records whether it already existed (True) or was created here (False).
            If WordApp Is Nothing Then
                WordApp = CreateObject("Word.Application")
                IstGeladen = False
            Else
                IstGeladen = True
            End If
        Catch ex As Exception
            ' Returns False without touching the cursor, because the wait cursor is only set after
            ' Word is available.
            MsgBox("Word kann nicht gestartet werden", vbCritical, "Rechnung drucken")
            Exit Function
        End Try

        Me.Cursor = Cursors.WaitCursor
        Thread.Sleep(300)

        'Neue Rechnung erstellen oder bereits abgelegte Rechnung drucken
        If aRR.ARKstoreid = 0 Then

            ' New-invoice branch, taken while the invoice has no store id yet; the whole template
            ' is filled here from database data.
            Try
                'Öffnen Word und Rechnung sowie Speicherort in Store und Update aArec 
                Dim nHWID As Long = 0
                ' Receives the DataValue of the item selected in TxtXXXabruftyp, the project, both
                ' address numbers, the invoice number and nHWID 0. It supplies the business-case
                ' number and position, the document path in aaDocument and the store id in
                ' aaStoreid used further down. An aaGfnummer of 0 ends the run with False before
                ' anything is written to the invoice.
                Dim aaBB As New GBO.GFALL_verlinken(TxtXXXabruftyp.SelectedItem.DataValue, aRR.ARKprojektnr, aRR.ARKadnr, aRR.ARKadnr2, aRR.ARKarechnungsnr, nHWID)
                If aaBB.aaGfnummer = 0 Then
                    Call Word_Cleanup()
                    Exit Function
                End If

                ' The store id is written only once the document below is filled and saved;
                ' from then on ARKstoreid is no longer 0, so every later call for this invoice
                ' takes the reprint branch and reprints the stored file instead of rebuilding it.
                aRR.ARKgfnummer = aaBB.aaGfnummer
                ' The business-case number and position are saved on the invoice before the
                ' document is filled, so a failure later in this branch leaves them recorded while
                ' ARKstoreid stays 0 and the next call builds the document again.
                aRR.ARKgfnrpos = aaBB.aaGfnrpos
                If Not aRR.Update_AR(aRR) Then
                    Call Word_Cleanup()
                    Exit Function
                Else

                    'Rechnungstexte ermitteln
                    Dim RT As GBO.Kaufvertrag_aufbereitet = New GBO.Kaufvertrag_aufbereitet(aRR.ARKvertragsnr, "PJ")

                    'WordDoc sichtbar machen
                    If gWinUser = "devuser1" Or gWinUser = "devuser2" Then WordApp.Visible = True
                    ' Opens the file named by GFALL_verlinken and keeps it in the WordDoc field,
                    ' which the Bookmarks.Exists checks below query; the table sections reach the
                    ' same document as WordApp.ActiveDocument.
                    Me.WordDoc = WordApp.Documents.Open(aaBB.aaDocument)
                    ' View type 3 is Word's print layout view; a failure here is swallowed, so the
                    ' document is still filled and printed.
                    Try : WordDoc.ActiveWindow.View.Type = 3 : Catch : End Try


                    'Header
                    Dim DOKVL As GBO.DOKVL = New GBO.DOKVL
                    ' Header block: the project's document entry for area '998' wins when it names
                    ' a file. Otherwise PARSY5.x1 from the program options is used, and when
                    ' neither is set the template's header is left as it is. Both paths are built
                    ' under gDokPath.
                    DOKVL = DOKVL.Read_DOKVL_Bereich(aRR.ARKprojektnr, "998")
                    If DOKVL IsNot Nothing Then
                        If Len(DOKVL.DVLfile) > 0 Then
                            Dim BS As String = gDokPath & "\" & DOKVL.DVLfile
                            Word_Baustein("Kopfzeilen", BS)
                        ElseIf Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then
                            Dim BS As String = gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1
                            Word_Baustein("Kopfzeilen", BS)
                        End If
                    ElseIf Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then
                        Dim BS As String = gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1
                        Word_Baustein("Kopfzeilen", BS)
                    End If


                    'Footer       
                    DOKVL = New GBO.DOKVL
                    ' The footer uses the same precedence with area '999' and PARSY5.x2.
                    DOKVL = DOKVL.Read_DOKVL_Bereich(aRR.ARKprojektnr, "999")
                    If DOKVL IsNot Nothing Then
                        If Len(DOKVL.DVLfile) > 0 Then
                            Dim BS As String = gDokPath & "\" & DOKVL.DVLfile
                            Word_Baustein("Fusszeilen", BS)
                        ElseIf Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then
                            Dim BS As String = gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2
                            Word_Baustein("Fusszeilen", BS)
                        End If
                    ElseIf Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then
                        Dim BS As String = gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2
                        Word_Baustein("Fusszeilen", BS)
                    End If

                    'Unterschriften ermitteln und einsetzen
                    Dim uSER As GBO.BENUTZER = New GBO.BENUTZER
                    ' uSER is the signed-in Windows user; it feeds the Benutzer bookmarks and the
                    ' BenutzerUnterschrift graphic.
                    uSER = uSER.Read_BENUTZER(gWinUser, False)

                    Dim uSER2 As New GBO.BENUTZER
                    ' uSER2 is the user named in xxxFUERbenutzer when that field is not empty,
                    ' otherwise the Windows user again.
                    If Len(xxxFUERbenutzer.Text) > 0 Then
                        uSER2 = uSER2.Read_BENUTZER(xxxFUERbenutzer.Text, False)
                    Else
                        uSER2 = uSER2.Read_BENUTZER(gWinUser, False)
                    End If
                    ' A name that does not resolve to a user (Nothing) falls back to uSER, so the
                    ' BenutzerFür bookmarks below still get a user object.
                    If uSER2 Is Nothing Then uSER2 = uSER

                    'Adresse Bauherr  
                    Dim AR As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(rPJ.PJadbauherr, "*", False, True)

                    ' rPJ and rKVK are used as they stand in the class fields and are never loaded
                    ' here, so they need to describe the invoice's project and contract before
                    ' this method is called.
                    Word_Textmarke("BauherrN1", AR.aaNName)
                    Word_Textmarke("BauherrN2", AR.aaVName)

                    'Fremdwährung
                    Dim sKurs As String = rPJ.PJwcd
                    ' An empty currency code on the project defaults to 'EUR'; sKurs is typed into
                    ' the currency cells of Positionen3 and Summen3.
                    If sKurs = "" Then sKurs = "EUR"


                    'Textmarken füllen
                    Word_Textmarke("Projektnummer", RT.raProjektnr)
                    Word_Textmarke("Projektcode", RT.raProjektkurz)
                    Word_Textmarke("Projekt", RT.raProjektlang)

                    ' The '2' variants exist because a Word bookmark name can occur only once in a
                    ' document, so a value shown in two places needs a second bookmark.
                    Word_Textmarke("Projektnummer2", RT.raProjektnr)
                    Word_Textmarke("Projektcode2", RT.raProjektkurz)
                    Word_Textmarke("Projekt2", RT.raProjektlang)

                    Word_Textmarke("Projektlang", RT.raProjektlang)
                    Word_Textmarke("Projektkurz", RT.raProjektkurz)
                    Word_Textmarke("ProjektStrasse", RT.raProjektStrasse)
                    Word_Textmarke("ProjektOrt", RT.raProjektOrt)

                    ' GFnummer comes from GFALL_verlinken; Benutzer and Benutzer2 both take
                    ' uSER.USRname for the same two-place reason.
                    Word_Textmarke("GFnummer", aaBB.aaGfnummer)
                    Word_Textmarke("Benutzer", uSER.USRname)
                    Word_Textmarke("Benutzer2", uSER.USRname)
                    Word_Textmarke("BenutzerKurz", uSER.USRkurzz)
                    Word_Textmarke("BenutzerSignatur", uSER.USRinfo)


                    Word_Textmarke("BenutzerFür", uSER2.USRname)
                    Word_Textmarke("BenutzerFür2", uSER2.USRname)
                    Word_Textmarke("BenutzerFürKurz", uSER2.USRkurzz)
                    Word_Textmarke("BenutzerFürSignatur", uSER2.USRinfo)
                    ' Each user's USRunterschrift value is passed to Word_Graphik together with
                    ' its bookmark name, so the signed-in user and the user the document is issued
                    ' for each get their own image.
                    Word_Graphik("BenutzerUnterschrift", uSER.USRunterschrift)
                    Word_Graphik("BenutzerFürUnterschrift", uSER2.USRunterschrift)

                    Word_Textmarke("KontoFibu", RT.raKontoFibu)
                    Word_Textmarke("UID", RT.raUid1)
                    ' UIDbz places both UID values on separate lines; when the second one is
                    ' empty, the text ends with a line break.
                    Word_Textmarke("UIDbz", RT.raUid1 & vbCrLf & RT.raUid2)
                    ' UIDnr and UIDtext are filled only when raUid1 has a value; otherwise those
                    ' bookmarks keep the template's content.
                    If RT.raUid1 <> "" Then
                        Word_Textmarke("UIDnr", "UID-Nr.: " & RT.raUid1)
                    End If
                    If RT.raUid1 <> "" Then
                        Word_Textmarke("UIDtext", "UID-NR:")
                    End If

                    ' Customer, address and contract texts come from the Kaufvertrag_aufbereitet
                    ' object built from the invoice's contract number with "PJ".
                    Word_Textmarke("Kundennummer", RT.kaKunde)
                    Word_Textmarke("Name1", RT.raName1)
                    Word_Textmarke("Name2", RT.raName2)
                    Word_Textmarke("Adresse", RT.kaAnschrift1neu)
                    Word_Textmarke("Anschrift", RT.kaKäuferAnschrift)
                    ' Dates are formatted with the shared gDatfmt pattern.
                    Word_Textmarke("Datum", Format(aRR.ARKdatum, gDatfmt))
                    Word_Textmarke("Datum2", Format(aRR.ARKdatum, gDatfmt))
                    ' A negative gross amount makes the document 'Gutschrift'. Otherwise, if the
                    ' selected TxtXXXabruftyp text contains 'Teil' and Abruftyp is TR or TRE, the
                    ' label is numbered from the earlier invoices. Text without 'Teil' gives
                    ' 'Rechnung', and Abruftyp SR then overrides either label with
                    ' 'Schlussrechnung'. With 'Teil' in the text and any other Abruftyp, no label
                    ' is written here.
                    If aRR.ARKbrutto >= 0 Then
                        If TxtXXXabruftyp.SelectedItem.DisplayText.ToString.Contains("Teil") Then
                            If Abruftyp = "TR" Or Abruftyp = "TRE" Then
                                ' rARl holds the contract's invoices with ARKrechart 'G', a status
                                ' other than '4' and a lower number than this one, loaded at the
                                ' start in number order. Its count plus one numbers this invoice:
                                ' two earlier ones give '3. Teilrechnung'.
                                Word_Textmarke("Teilrechnungsnummer", rARl.Count_AR + 1)
                                Word_Textmarke("Teilrechnungsnummer2", rARl.Count_AR + 1)
                                Word_Textmarke("Belegart", rARl.Count_AR + 1 & ". Teilrechnung")
                                Word_Textmarke("Belegart2", rARl.Count_AR + 1 & ". Teilrechnung")

                            End If
                        Else
                            Word_Textmarke("Belegart", "Rechnung")
                            Word_Textmarke("Belegart2", "Rechnung")
                        End If

                        If Abruftyp = "SR" Then
                            Word_Textmarke("Belegart", "Schlussrechnung")
                            Word_Textmarke("Belegart2", "Schlussrechnung")
                        End If
                    Else
                        Word_Textmarke("Belegart", "Gutschrift")
                        Word_Textmarke("Belegart2", "Gutschrift")
                    End If
                    ' The invoice number is zero-padded to seven digits, so 4711 becomes
                    ' '0004711'.
                    Word_Textmarke("Rechnungsnummer", Format(aRR.ARKarechnungsnr, "0000000"))
                    Word_Textmarke("Belegnummer", aRR.ARKbelegnummer)

                    ' rKVK supplies the contract date here and, further down, the payment texts,
                    ' skonto, discount and contract totals.
                    Word_Textmarke("Vertragsdatum", Format(rKVK.KVKdatum, gDatfmt))
                    Word_Textmarke("Briefanrede", RT.raBanrede)
                    Word_Textmarke("Bankverbindung", RT.raBankP)
                    Word_Textmarke("Konto", RT.raKontoP)
                    Word_Textmarke("Konto3z", RT.raKonto3z)
                    Word_Textmarke("Konto1z", RT.raKonto1z)
                    Word_Textmarke("BankverbindungKunde", RT.kaBank)
                    Word_Textmarke("KontoKunde", RT.kaKonto)
                    '
                    Word_Textmarke("KontoKomplett", RT.raKontoKomplett)      'Konto03.2021 - Konto 123456: Bank1  - BLZ12345
                    Word_Textmarke("KontoBezeichnung", RT.raKontobezeichnung)  'Konto03.2021

                    Word_Textmarke("Bezeichnung", RT.kaBezeichnung)
                    Word_Textmarke("VGrundlagen", RT.kaVertrag)
                    Word_Textmarke("RGrundlagen", RT.kaRecht)
                    Word_Textmarke("Zahlungskonditionen", RT.kaZahlung)
                    ' TextFällig2 prefers the contract's KVKbesonderes text and falls back to the
                    ' standard payment text when that is empty.
                    Word_Textmarke("TextFällig2", IIf(rKVK.KVKbesonderes <> "", rKVK.KVKbesonderes, RT.kaZahlung))
                    Word_Textmarke("TextFällig", RT.kaZahlung)
                    Word_Textmarke("fällig", Format(aRR.ARKfaellig, gDatfmt))
                    ' The skonto due date counts KVKskontotage days from the date shown in
                    ' TxtARKdatum, not from aRR.ARKdatum; 14 days from the 1st of a month give the
                    ' 15th.
                    Word_Textmarke("fälligSkonto", DateAdd(DateInterval.Day, rKVK.KVKskontotage, TxtARKdatum.Value).ToShortDateString)
                    Word_Textmarke("ProzentSkonto", Format(rKVK.KVKskonto, "#0") & "%")
                    ' Skonto amount is gross × KVKskonto / 100, rounded to two places by
                    ' MathRound: 1190.00 at 2 % gives 23.80.
                    Word_Textmarke("BetragSkonto", Format(MathRound((aRR.ARKbrutto * rKVK.KVKskonto) / 100, 2), "#,###,##0.00"))

                    ' An empty xxxLeistungszeitraum falls back to the invoice date.
                    If Len(xxxLeistungszeitraum.Text) > 0 Then
                        Word_Textmarke("Leistungszeitraum", xxxLeistungszeitraum.Text)
                    Else
                        Word_Textmarke("Leistungszeitraum", Format(aRR.ARKdatum, gDatfmt))
                    End If


                    'Positionen
                    gSQLlimit = ""
                    ' Position filter: TR takes every position billed on this or an earlier
                    ' invoice of the contract, and TRE and SR take only those billed on this
                    ' invoice. gSQLwhere is shared, so for any other Abruftyp the list loads with
                    ' whatever filter it already held. Positions are ordered by KVPposnr.
                    Select Case Abruftyp

                        Case "TR"
                            gSQLwhere = "WHERE KVPvertragsnr = " & aRR.ARKvertragsnr & " AND KVParechnungsnr <= " & nRechnungsnr & " AND KVParechnungsnr > 0 ORDER BY KVPposnr"
                        Case "TRE", "SR"
                            gSQLwhere = "WHERE KVPvertragsnr = " & aRR.ARKvertragsnr & " AND KVParechnungsnr = " & nRechnungsnr & " ORDER BY KVPposnr"

                    End Select

                    rKVPl.Load_KVERTRAG_POS_Liste(gSQLlimit, gSQLwhere)

                    'Positionen in die Tabellenzellen schreiben
                    Dim xx As Boolean = WordDoc.Bookmarks.Exists("Positionen2")
                    ' Positionen2 uses five cells per position: text, net, VAT, rate and gross,
                    ' reached by MoveRight with unit 12 (Word's cell unit). From the second
                    ' position on, one extra move steps past the last filled cell, so each
                    ' position continues in the cells after the previous one. An error shows a
                    ' message and the method goes on with the next section.
                    If xx = True Then
                        Try
                            WordApp.ActiveDocument.Range.Bookmarks.Item("Positionen2").Select()
                            For i = 1 To rKVPl.Count_KVERTRAG_POS
                                rKVP = rKVPl.Get_KVERTRAG_POS(i)
                                ii += 1
                                If ii > 1 Then WordApp.Selection.MoveRight(12)
                                ' Amounts use '#,###,##0.00', giving two decimals and group
                                ' separators in the current culture's notation, e.g. 1234.5 as
                                ' 1,234.50 under English settings.
                                WordApp.Selection.TypeText(rKVP.KVPtext)
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(rKVP.KVPnetto, "#,###,##0.00"))
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(rKVP.KVPmwst, "#,###,##0.00"))
                                WordApp.Selection.MoveRight(12)
                                ' The rate is formatted with '##', so 20 prints as '20' and a
                                ' fractional rate is rounded to a whole number.
                                WordApp.Selection.TypeText(Format(aRR.ARKmwstproz, "##"))
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(rKVP.KVPbrutto, "#,###,##0.00"))
                                ' These totals feed Summen2 for TR and keep accumulating in the
                                ' sections below.
                                hwert += rKVP.KVPnetto
                                netto2 += rKVP.KVPmwst
                                brutto += rKVP.KVPbrutto
                            Next i
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Positionen2«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    'Positionen3 ohne Menge und Preis, nur Text, Währung und Betrag
                    Dim ro As Object
                    Dim Gxxx As String
                    xx = WordDoc.Bookmarks.Exists("Positionen3")
                    ' Positionen3 uses three cells per position: text, currency and net. From the
                    ' second position on, a row is inserted below and the selection start is moved
                    ' by unit 10 (Word's row unit) before typing. A position with zero net leaves
                    ' its currency and amount cells empty but still adds its VAT and gross to the
                    ' totals.
                    If xx = True Then
                        Try
                            WordApp.ActiveDocument.Range.Bookmarks.Item("Positionen3").Select()
                            ' ro is declared As Object, so its Word calls are bound at run time; a
                            ' wrong member name fails inside the Try instead of at compile time.
                            ro = WordApp.Selection
                            For i = 1 To rKVPl.Count_KVERTRAG_POS
                                rKVP = rKVPl.Get_KVERTRAG_POS(i)
                                If i > 1 Then
                                    ro.InsertRowsBelow(1)
                                    ro.MoveStart(10)
                                End If
                                ro.TypeText(rKVP.KVPtext)
                                ro.MoveRight(12)
                                If rKVP.KVPnetto <> 0 Then
                                    ro.TypeText(sKurs)
                                    ro.MoveRight(12)
                                    ro.TypeText(Format(rKVP.KVPnetto, "##,###,##0.00"))
                                End If
                                hwert += rKVP.KVPnetto
                                netto2 += rKVP.KVPmwst
                                brutto += rKVP.KVPbrutto

                            Next i
                            ro = Nothing
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Positionen3«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If


                    'Summen2 bookmar definieren in summen2 alte Variante
                    Dim yy As Boolean

                    xx = WordDoc.Bookmarks.Exists("Summen2")
                    ' Summen2 puts the label from PARVK5.x1 first, then net and VAT; two moves
                    ' skip the rate cell before the gross amount. For TR it prints the sums
                    ' gathered from the position sections, and for other types the invoice's
                    ' stored ARKnetto, ARKmwst and ARKbrutto.
                    If xx = True Then
                        Try

                            WordApp.ActiveDocument.Range.Bookmarks.Item("Summen2").Select()
                            WordApp.Selection.TypeText(GBO.Programmoptionen.PARVK5.x1)
                            WordApp.Selection.MoveRight(12)

                            If Abruftyp = "TR" Then
                                WordApp.Selection.TypeText(Format(hwert, "#,###,##0.00"))
                            Else
                                WordApp.Selection.TypeText(Format(aRR.ARKnetto, "#,###,##0.00"))
                            End If
                            WordApp.Selection.MoveRight(12)
                            If Abruftyp = "TR" Then
                                WordApp.Selection.TypeText(Format(netto2, "#,###,##0.00"))
                            Else
                                WordApp.Selection.TypeText(Format(aRR.ARKmwst, "#,###,##0.00"))
                            End If

                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.MoveRight(12)
                            If Abruftyp = "TR" Then
                                WordApp.Selection.TypeText(Format(brutto, "#,###,##0.00"))
                            Else
                                WordApp.Selection.TypeText(Format(aRR.ARKbrutto, "#,###,##0.00"))
                            End If
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Summen2«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    ' Summe neue Variante Summe3 Formatierung 
                    xx = WordDoc.Bookmarks.Exists("Summen3")
                    ' Summen3 builds a formatted totals block cell by cell, setting each cell's
                    ' font weight and borders before its text is typed. The rows are net (single
                    ' top line), an optional discount (no lines), VAT (single bottom line) and
                    ' gross (bold, single top line, double bottom line).
                    If xx = True Then
                        Try

                            WordApp.ActiveDocument.Range.Bookmarks.Item("Summen3").Select()
                            yy = False
                            ' selection einfügen
                            ro = WordApp.selection

                            With ro.Font ' Fülle die verschiedenen properties für den text
                                .Bold = False
                            End With

                            With ro.Borders(-1) 'wdBorderTop
                                .LineStyle = 1 'wdLineStyleSingle
                            End With

                            ro.TypeText("Rechnungsbetrag netto")
                            ro.MoveRight(12)

                            With ro.Font ' Fülle die verschiedenen properties für den text
                                .Bold = False
                            End With

                            With ro.Borders(-1) 'wdBorderTop
                                .LineStyle = 1 'wdLineStyleSingle
                            End With
                            ro.TypeText(sKurs)
                            ro.MoveRight(12)

                            With ro.Font ' Fülle die verschiedenen properties für den text
                                .Bold = False
                            End With

                            With ro.Borders(-1) 'wdBorderTop
                                .LineStyle = 1 'wdLineStyleSingle
                            End With


                            ' The net here is the invoice's stored ARKnetto, not the accumulated
                            ' hwert.
                            ro.TypeText(Format(aRR.ARKnetto, "##,###,##0.00"))
                            ro.MoveRight(12)

                            ' The discount row appears only when the contract has a discount. Its
                            ' percent uses '#0' for whole values and '#0.0' otherwise (5 gives
                            ' '5', 2.5 gives '2.5'). Its amount is hwert × KVKrabatt / -100
                            ' rounded to two places: hwert 1000 at 5 % gives -50.00. hwert is what
                            ' the Positionen2 and Positionen3 sections summed, or 0 when neither
                            ' bookmark exists.
                            If rKVK.KVKrabatt <> 0 Then

                                Dim ustr As String = IIf(Int(rKVK.KVKrabatt) = rKVK.KVKrabatt, "#0", "#0.0")

                                With ro.Font ' Fülle die verschiedenen properties für den text
                                    .Bold = False
                                End With

                                With ro.Borders(-1) 'wdBorderTop
                                    .LineStyle = 0 'wdLineStyleNone
                                End With
                                With ro.Borders(-3) 'wdBorderBottom
                                    .LineStyle = 0 'wdLineStyleNone
                                End With
                                ro.TypeText(Format(rKVK.KVKrabatt, ustr) & "% " & "Rabatt")
                                ro.MoveRight(12)

                                With ro.Font ' Fülle die verschiedenen properties für den text
                                    .Bold = False
                                End With

                                With ro.Borders(-1) 'wdBorderTop
                                    .LineStyle = 0 'wdLineStyleNone
                                End With
                                With ro.Borders(-3) 'wdBorderBottom
                                    .LineStyle = 0 'wdLineStyleNone
                                End With

                                ro.TypeText(sKurs)
                                ro.MoveRight(12)

                                With ro.Font ' Fülle die verschiedenen properties für den text
                                    .Bold = False
                                End With

                                With ro.Borders(-1) 'wdBorderTop
                                    .LineStyle = 0 'wdLineStyleNone
                                End With
                                With ro.Borders(-3) 'wdBorderBottom
                                    .LineStyle = 0 'wdLineStyleNone
                                End With
                                ro.TypeText(Format(MathRound(hwert * CDbl(rKVK.KVKrabatt) / -100, 2), "##,###,##0.00"))
                                ro.MoveRight(12)
                            End If

                            ' The VAT rate label makes the same whole-or-decimal choice and adds
                            ' the shared gMwStTextKurz text, so a rate of 20 gives '20% ' followed
                            ' by that text.
                            Dim ustr1 As String = IIf(Int(aRR.ARKmwstproz) = aRR.ARKmwstproz, "#0", "#0.0")

                            With ro.Font ' Fülle die verschiedenen properties für den text
                                .Bold = False
                            End With

                            With ro.Borders(-1) 'wdBorderTop
                                .LineStyle = 0 'wdLineStyleNone
                            End With
                            With ro.Borders(-3) 'wdBorderBottom
                                .LineStyle = 1 'wdLineStyleSingle
                            End With
                            ro.TypeText(Format(aRR.ARKmwstproz, ustr1) & "% " & VELLENIA.syKonstanten.gMwStTextKurz)
                            ro.MoveRight(12)

                            With ro.Font ' Fülle die verschiedenen properties für den text
                                .Bold = False
                            End With

                            With ro.Borders(-1) 'wdBorderTop
                                .LineStyle = 0 'wdLineStyleNone
                            End With
                            With ro.Borders(-3) 'wdBorderBottom
                                .LineStyle = 1 'wdLineStyleSingle
                            End With

                            ro.TypeText(sKurs)
                            ro.MoveRight(12)

                            With ro.Font ' Fülle die verschiedenen properties für den text
                                .Bold = False
                            End With

                            With ro.Borders(-1) 'wdBorderTop
                                .LineStyle = 0 'wdLineStyleNone
                            End With
                            With ro.Borders(-3) 'wdBorderBottom
                                .LineStyle = 1 'wdLineStyleSingle
                            End With

                            ro.TypeText(Format(aRR.ARKmwst, "##,###,##0.00"))
                            ro.MoveRight(12)

                            ' The gross row is set bold, with a single top line and a double
                            ' bottom line, on all three of its cells.
                            Gxxx = "Rechnungsbetrag brutto"

                            With ro.Font ' Fülle die verschiedenen properties für den text
                                .Bold = True
                            End With

                            With ro.Borders(-1) 'wdBorderTop
                                .LineStyle = 1 'wdLineStyleSingle
                            End With
                            With ro.Borders(-3) 'wdBorderBottom
                                .LineStyle = 7 'wdLineStyleDouble
                            End With
                            ro.TypeText(Gxxx)

                            ro.MoveRight(12)

                            With ro.Font ' Fülle die verschiedenen properties für den text
                                .Bold = True
                            End With

                            With ro.Borders(-1) 'wdBorderTop
                                .LineStyle = 1 'wdLineStyleSingle
                            End With
                            With ro.Borders(-3) 'wdBorderBottom
                                .LineStyle = 7 'wdLineStyleDouble
                            End With


                            ro.TypeText(sKurs)
                            ro.MoveRight(12)

                            With ro.Font ' Fülle die verschiedenen properties für den text
                                .Bold = True
                            End With

                            With ro.Borders(-1) 'wdBorderTop
                                .LineStyle = 1 'wdLineStyleSingle
                            End With
                            With ro.Borders(-3) 'wdBorderBottom
                                .LineStyle = 7 'wdLineStyleDouble
                            End With
                            ro.TypeText(Format(aRR.ARKbrutto, "##,###,##0.00"))
                            ro = Nothing

                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Summen3«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If


                    'Prüfen ob Teilrechnungen ausgewiesen werden sollen 
                    xx = WordDoc.Bookmarks.Exists("Teilrechnungen")
                    ' Teilrechnungen lists positions billed on earlier invoices (KVParechnungsnr
                    ' below this one and above 0) in the Positionen2 layout. The running totals
                    ' are cleared first, so TeilrechnungenSumme shows only these earlier amounts
                    ' and the sums from the sections above are discarded.
                    If xx = True Then
                        hwert = 0
                        netto2 = 0
                        brutto = 0

                        gSQLwhere = "WHERE KVPvertragsnr = " & aRR.ARKvertragsnr & " AND KVParechnungsnr < " & nRechnungsnr & " AND KVParechnungsnr > 0 ORDER BY KVPposnr"
                        rKVPl.Load_KVERTRAG_POS_Liste(gSQLlimit, gSQLwhere)
                        ii = 0
                        Try
                            WordApp.ActiveDocument.Range.Bookmarks.Item("Teilrechnungen").Select()
                            For i = 1 To rKVPl.Count_KVERTRAG_POS
                                rKVP = rKVPl.Get_KVERTRAG_POS(i)
                                ii += 1
                                If ii > 1 Then WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(rKVP.KVPtext)
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(rKVP.KVPnetto, "#,###,##0.00"))
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(rKVP.KVPmwst, "#,###,##0.00"))
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(aRR.ARKmwstproz, "##"))
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(rKVP.KVPbrutto, "#,###,##0.00"))
                                hwert += rKVP.KVPnetto
                                netto2 += rKVP.KVPmwst
                                brutto += rKVP.KVPbrutto
                            Next i
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Teilrechnungen«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    'Summe der ausgewiesenen Teilrechnungen
                    xx = WordDoc.Bookmarks.Exists("TeilrechnungenSumme")
                    ' Prints the totals gathered by the Teilrechnungen loop; without that
                    ' bookmark, these are the totals left by the sections above.
                    If xx = True Then
                        Try
                            WordApp.ActiveDocument.Range.Bookmarks.Item("TeilrechnungenSumme").Select()
                            WordApp.Selection.TypeText(GBO.Programmoptionen.PARVK5.x1)
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.TypeText(Format(hwert, "#,###,##0.00"))
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.TypeText(Format(netto2, "#,###,##0.00"))


                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.TypeText(Format(brutto, "#,###,##0.00"))

                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »TeilrechnungenSumme«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    ' The remaining amounts start from the contract totals in rKVK. Only the
                    ' Schlussrechnung section subtracts earlier invoices, so without it
                    ' Schlussrechnung2 prints the full contract totals.
                    Dim zsummenetto As Double = rKVK.KVKnetto
                    Dim zsummeMwSt As Double = rKVK.KVKmwst
                    Dim zsummebrutto As Double = rKVK.KVKbrutto

                    'sclussechnung Summen
                    xx = WordDoc.Bookmarks.Exists("Schlussrechnung")
                    ' Schlussrechnung writes a bold contract-total row (net, VAT, rate, gross),
                    ' then inserts one row per earlier invoice from rARl with negated amounts.
                    ' Each subtraction is also applied to the zsumme values: a contract net of
                    ' 10000 with earlier invoices of 3000 and 2000 leaves 5000. The typing after
                    ' Word_Textmarke relies on the selection that call leaves at the bookmark.
                    If xx = True Then
                        Word_Textmarke("Schlussrechnung", "")
                        WordApp.Selection.Font.Bold = True
                        WordApp.Selection.TypeText("Auftragssumme " & rKVK.KVKbezeichnung)
                        WordApp.Selection.MoveRight(12)

                        WordApp.Selection.Borders(-1).LineStyle = 0
                        WordApp.Selection.Font.Bold = True

                        WordApp.Selection.TypeText(Format(rKVK.KVKnetto, "#,###,##0.00"))
                        WordApp.Selection.MoveRight(12)
                        WordApp.Selection.Borders(-1).LineStyle = 0
                        WordApp.Selection.Font.Bold = True

                        WordApp.Selection.TypeText(Format(rKVK.KVKmwst, "#,###,##0.00"))

                        WordApp.Selection.MoveRight(12)
                        WordApp.Selection.Borders(-1).LineStyle = 0
                        WordApp.Selection.Font.Bold = True

                        WordApp.Selection.TypeText(Format(rKVK.KVKmwstproz, "##"))
                        WordApp.Selection.MoveRight(12)
                        WordApp.Selection.Borders(-1).LineStyle = 0
                        WordApp.Selection.Font.Bold = True

                        WordApp.Selection.TypeText(Format(rKVK.KVKbrutto, "#,###,##0.00"))

                        ' rARl is ordered by invoice number, so iTR gives the sequence number
                        ' shown in each 'abzgl. n. Teilrechnung' line, followed by that invoice's
                        ' ARKbelegnummer and date.
                        For iTR As Long = 1 To rARl.Count_AR
                            WordApp.Selection.InsertRowsBelow(1)
                            WordApp.Selection.MoveStart(10)
                            WordApp.Selection.Font.Bold = False
                            WordApp.Selection.TypeText("abzgl. " & iTR & ". Teilrechnung " & rARl.Get_AR(iTR).ARKbelegnummer & " vom " & Format(rARl.Get_AR(iTR).ARKdatum, gDatfmt))

                            WordApp.Selection.MoveRight(12)

                            WordApp.Selection.Borders(-1).LineStyle = 0
                            WordApp.Selection.Font.Bold = False

                            WordApp.Selection.TypeText(Format(rARl.Get_AR(iTR).ARKnetto * -1, "#,###,##0.00"))
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.Borders(-1).LineStyle = 0
                            WordApp.Selection.Font.Bold = False

                            WordApp.Selection.TypeText(Format(rARl.Get_AR(iTR).ARKmwst * -1, "#,###,##0.00"))

                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.Borders(-1).LineStyle = 0
                            WordApp.Selection.Font.Bold = False

                            ' The rate column shows this invoice's ARKmwstproz on every
                            ' earlier-invoice row.
                            WordApp.Selection.TypeText(Format(aRR.ARKmwstproz, "##"))
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.Borders(-1).LineStyle = 0
                            WordApp.Selection.Font.Bold = False

                            WordApp.Selection.TypeText(Format(rARl.Get_AR(iTR).ARKbrutto * -1, "#,###,##0.00"))

                            ' CDbl converts the earlier invoice's amounts before subtracting; if
                            ' earlier invoices exceed the contract totals, the remaining amounts
                            ' become negative.
                            zsummenetto = zsummenetto - CDbl(rARl.Get_AR(iTR).ARKnetto)
                            zsummeMwSt = zsummeMwSt - CDbl(rARl.Get_AR(iTR).ARKmwst)
                            zsummebrutto = zsummebrutto - CDbl(rARl.Get_AR(iTR).ARKbrutto)

                        Next
                    End If

                    'Schlussrechnung zweite Textmarke Summen 
                    xx = WordDoc.Bookmarks.Exists("Schlussrechnung2")
                    ' Schlussrechnung2 prints what remains after the subtractions under the
                    ' PARVK5.x1 label, with the amounts bold and the rate in normal weight.
                    If xx = True Then
                        Word_Textmarke("Schlussrechnung2", "")
                        WordApp.Selection.Font.Bold = True
                        WordApp.Selection.TypeText(GBO.Programmoptionen.PARVK5.x1)
                        WordApp.Selection.MoveRight(12)

                        WordApp.Selection.Font.Bold = True

                        WordApp.Selection.TypeText(Format(zsummenetto, "#,###,##0.00"))
                        WordApp.Selection.MoveRight(12)

                        WordApp.Selection.Font.Bold = True

                        WordApp.Selection.TypeText(Format(zsummeMwSt, "#,###,##0.00"))

                        WordApp.Selection.MoveRight(12)

                        WordApp.Selection.Font.Bold = False

                        WordApp.Selection.TypeText(Format(aRR.ARKmwstproz, "##"))
                        WordApp.Selection.MoveRight(12)

                        WordApp.Selection.Font.Bold = True

                        WordApp.Selection.TypeText(Format(zsummebrutto, "#,###,##0.00"))
                    End If

                    'Schlussrechnung Teilrechnungen ausgeben
                    xx = WordDoc.Bookmarks.Exists("Schlussrechnung3")
                    ' Schlussrechnung3 repeats the contract-total row and the per-invoice rows
                    ' with net amounts only, in a text, currency and amount layout where the
                    ' currency cell holds the fixed text 'EUR'. It leaves the zsumme values
                    ' unchanged.
                    If xx = True Then
                        Word_Textmarke("Schlussrechnung3", "")

                        With WordApp.Selection 'Word.Selection
                            .Font.Bold = True
                            .TypeText("Auftragssumme " & rKVK.KVKbezeichnung & " netto")
                            .MoveRight(12)


                            .Borders(-1).LineStyle = 0
                            .Font.Bold = True

                            .TypeText("EUR" & "")
                            .MoveRight(12)

                            .Borders(-1).LineStyle = 0
                            .Font.Bold = True

                            .TypeText(Format(rKVK.KVKnetto, "#,###,##0.00"))

                            For iTR As Long = 1 To rARl.Count_AR
                                .InsertRowsBelow(1)
                                .MoveStart(10)
                                .Font.Bold = False
                                .TypeText("abzgl. " & iTR & ". Teilrechnung " & rARl.Get_AR(iTR).ARKbelegnummer & " vom " & Format(rARl.Get_AR(iTR).ARKdatum, gDatfmt))
                                .MoveRight(12)

                                .Borders(-1).LineStyle = 0
                                .Font.Bold = False
                                .TypeText("EUR" & "")
                                .MoveRight(12)

                                .Borders(-1).LineStyle = 0
                                .Font.Bold = False

                                .TypeText(Format(rARl.Get_AR(iTR).ARKnetto * -1, "#,###,##0.00"))
                            Next

                        End With
                    End If

                    'Postitionen 
                    gSQLlimit = "" : gSQLwhere = "WHERE KVPvertragsnr = " & aRR.ARKvertragsnr & " AND KVParechnungsnr <= " & nRechnungsnr & " AND KVParechnungsnr > 0 ORDER BY KVPposnr"
                    ' The position list is reloaded with the cumulative filter (this invoice and
                    ' every earlier one of the contract) for the Positionen table, whatever
                    ' Abruftyp selected above.
                    rKVPl.Load_KVERTRAG_POS_Liste(gSQLlimit, gSQLwhere)

                    xx = WordDoc.Bookmarks.Exists("Positionen")
                    ' Positionen uses six cells per position: running number, text, quantity,
                    ' unit, price and net. Quantity and price stay blank unless positive, and rows
                    ' after the first are inserted as counted by nZeile. hwert is not cleared
                    ' before this loop, so Summen sees these nets added to whatever the earlier
                    ' sections left.
                    If xx = True Then
                        Try
                            Word_Textmarke("Positionen", "")
                            For i = 1 To rKVPl.Count_KVERTRAG_POS
                                rKVP = rKVPl.Get_KVERTRAG_POS(i)
                                nZeile += 1
                                If nZeile > 1 Then
                                    WordApp.Selection.InsertRowsBelow(1)
                                    WordApp.Selection.MoveStart(10)
                                End If
                                ' The running number is the list index i, not KVPposnr; '##'
                                ' prints 1 to 99 as plain numbers.
                                WordApp.Selection.TypeText(Format(i, "##"))
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(rKVP.KVPtext)

                                WordApp.Selection.MoveRight(12)
                                If rKVP.KVPmenge > 0 Then
                                    WordApp.Selection.TypeText(Format(rKVP.KVPmenge, "#,##0.00"))
                                End If
                                WordApp.Selection.MoveRight(12)

                                WordApp.Selection.TypeText(rKVP.KVPmeh)
                                WordApp.Selection.MoveRight(12)

                                If rKVP.KVPpreis > 0 Then
                                    WordApp.Selection.TypeText(Format(rKVP.KVPpreis, "#,###,##0.00"))
                                End If
                                WordApp.Selection.MoveRight(12)

                                ' Only the net is added here; VAT and gross for this table are
                                ' derived afterwards in Summen from hwert.
                                WordApp.Selection.TypeText(Format(rKVP.KVPnetto, "#,###,##0.00"))
                                hwert += rKVP.KVPnetto
                            Next i
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Positionen«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If


                    'Summen
                    xx = WordDoc.Bookmarks.Exists("Summen")
                    ' Summen recomputes VAT and gross from hwert and the contract rate instead of
                    ' using the accumulated values: hwert 1000 at 20 % gives 200 VAT and 1200
                    ' gross. The first row gives five cells a top line, with 'LEISTUNGSSUMME' in
                    ' the second cell and the net in the fifth.
                    If xx = True Then
                        Try
                            netto2 = hwert * CDbl(rKVK.KVKmwstproz) / 100
                            brutto = hwert + netto2

                            Word_Textmarke("Summen", "")
                            WordApp.Selection.Borders(-1).LineStyle = 1
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.Borders(-1).LineStyle = 1
                            WordApp.Selection.TypeText("LEISTUNGSSUMME")
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.Borders(-1).LineStyle = 1
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.Borders(-1).LineStyle = 1
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.Borders(-1).LineStyle = 1
                            WordApp.Selection.TypeText(Format(hwert, "##,###,##0.00"))

                            ' A positive kaRabatt is applied to hwert, and VAT and gross are
                            ' recomputed: hwert 1000 at 10 % gives -100, a net of 900, VAT 180 at
                            ' 20 % and gross 1080. Two rows are added, first the discount row
                            ' without lines, then a row with top lines holding the reduced net.
                            If RT.kaRabatt > 0 Then
                                Dim dRabatt As Double = hwert * RT.kaRabatt / 100 * -1
                                hwert = hwert + dRabatt
                                netto2 = hwert * CDbl(rKVK.KVKmwstproz) / 100
                                brutto = hwert + netto2
                                WordApp.Selection.InsertRowsBelow(1)
                                WordApp.Selection.MoveStart(10)

                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.Borders(-1).LineStyle = 0
                                WordApp.Selection.Borders(-3).LineStyle = 0
                                WordApp.Selection.MoveRight(12)

                                ' The label uses '#0.0', so a discount of 10 reads '- 10.0 %
                                ' Rabatt'.
                                WordApp.Selection.TypeText("- " & Format(RT.kaRabatt, "#0.0") & " % " & "Rabatt")

                                WordApp.Selection.Borders(-1).LineStyle = 0
                                WordApp.Selection.Borders(-3).LineStyle = 0
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.Borders(-1).LineStyle = 0
                                WordApp.Selection.Borders(-3).LineStyle = 0
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.Borders(-1).LineStyle = 0
                                WordApp.Selection.Borders(-3).LineStyle = 0
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.Borders(-1).LineStyle = 0
                                WordApp.Selection.Borders(-3).LineStyle = 0
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.Borders(-1).LineStyle = 0
                                WordApp.Selection.Borders(-3).LineStyle = 0
                                WordApp.Selection.TypeText(Format(dRabatt, "##,###,##0.00"))

                                WordApp.Selection.InsertRowsBelow(1)
                                WordApp.Selection.MoveStart(10)

                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.Borders(-1).LineStyle = 1
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.Borders(-1).LineStyle = 1
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.Borders(-1).LineStyle = 1
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.Borders(-1).LineStyle = 1
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.Borders(-1).LineStyle = 1
                                WordApp.Selection.TypeText(Format(hwert, "##,###,##0.00"))

                            End If
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Summen«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If


                    'Gesamt behandeln
                    Word_Textmarke("Gesamt", rARl.Count_AR + 1 & ". Teilrechnung  " & aRR.ARKbelegnummer)

                    ' The final amount bookmarks take the last values of hwert, netto2 and brutto:
                    ' after the Summen section, including its discount, when it ran, otherwise the
                    ' running totals left by the sections above. The rate uses '#0.0', so 20 shows
                    ' as '20.0 %'.
                    Word_Textmarke("MwSt", Format(aRR.ARKmwstproz, "#0.0") & " % " & VELLENIA.syKonstanten.gMwStTextKurz)
                    Word_Textmarke("Nettobetrag", Format(hwert, "##,###,##0.00"))
                    Word_Textmarke("MwStbetrag", Format(netto2, "##,###,##0.00"))
                    Word_Textmarke("Bruttobetrag", Format(brutto, "##,###,##0.00"))

                    ' For any Abruftyp starting with 'TR' that has earlier invoices, the booking
                    ' note names the last of them. With two earlier ones it reads 'Diese 3.TR
                    ' ersetzt die 2. TR', followed by that invoice's document number and date.
                    If Abruftyp.StartsWith("TR") And rARl.Count_AR > 0 Then
                        Dim rARRL As GBO.AR = New GBO.AR
                        rARRL = rARl.Get_AR(rARl.Count_AR)
                        Dim BV As String = "Diese " & rARl.Count_AR + 1 & ".TR ersetzt die " & rARl.Count_AR & ". TR " & rARRL.ARKbelegnummer & " vom " & Format(rARRL.ARKdatum, gDatfmt)
                        Word_Textmarke("Buchungsvermerk", BV)
                    End If

                    ' The original prints only when nCopies is 0 or more; the printer is switched
                    ' through ActivePrinter before PrintOut.
                    If nCopies >= 0 Then
                        WordApp.ActivePrinter = nDrucker
                        WordApp.PrintOut(, , 0)
                    End If
                    ' Saving comes after the original print and before the 'Kopie' bookmark is
                    ' filled, so the stored file keeps the original wording.
                    WordDoc.Save()
                    ' The store id is written to the invoice only after the save; if this update
                    ' fails, the method returns False although the file has already been saved.
                    aRR.ARKstoreid = aaBB.aaStoreid
                    If Not aRR.Update_AR(aRR) Then
                        Call Word_Cleanup()
                        Exit Function
                    End If

                    ' For copies, the 'Kopie' bookmark gets 'KOPIE' and the document prints
                    ' nCopies more times; closing with False discards that change.
                    If nCopies >= 1 Then
                        Word_Textmarke("Kopie", "KOPIE")
                        Dim nKopie As Integer
                        For nKopie = 1 To nCopies
                            WordApp.PrintOut(, , 0)
                        Next
                    End If
                    WordDoc.Close(False)

                    WordDoc = Nothing

                End If

            Catch ex As Exception
                ' Any exception in the new-invoice branch, including COM errors from Word, ends
                ' here: the cursor is reset, the full exception text is shown, Word_Cleanup runs
                ' and False is returned.
                Me.Cursor = Cursors.Default
                MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei Druck Rechnung")
                Call Word_Cleanup()
                Exit Function

            End Try

        Else
            'alt schon abgelegt auf ST
            Try
                ' Reprint branch: the MIVILOR record is read by ARKstoreid, and its STfilename,
                ' placed under gFilePath and passed through xFilePath, is opened. No bookmark
                ' other than 'Kopie' is touched, so the print matches what was saved.
                ST = ST.Read_MIVILOR(aRR.ARKstoreid)

                Me.WordDoc = WordApp.Documents.Open(xFilePath(gFilePath & ST.STfilename))

                Try : WordDoc.ActiveWindow.View.Type = 3 : Catch : End Try


                ' Here the original prints whatever nCopies is. Only nCopies of 1 or more add
                ' copies marked 'KOPIE', and Close(False) leaves the stored file unchanged.
                WordApp.ActivePrinter = nDrucker
                WordApp.PrintOut(, , 0)

                If nCopies >= 1 Then
                    Word_Textmarke("Kopie", "KOPIE")
                    Dim nKopie As Integer
                    For nKopie = 1 To nCopies
                        WordApp.PrintOut(, , 0)
                    Next
                End If
                WordDoc.Close(False)

                WordDoc = Nothing


            Catch ex As Exception
                ' A failure while opening or printing the stored file ends the same way as in the
                ' new-invoice branch, with the message, Word_Cleanup and False.
                Me.Cursor = Cursors.Default
                MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei Druck Rechnung")
                Call Word_Cleanup()
                Exit Function
            End Try

        End If

        ' Normal end of both branches: Word_Cleanup runs, then the result is set to True.
        Call Word_Cleanup()
        Rechnung_drucken = True

    End Function
#End Region

End Class
