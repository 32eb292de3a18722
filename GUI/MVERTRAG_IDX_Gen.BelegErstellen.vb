' Applies a price-index increase to one rental contract and then produces the matching letter in
' Microsoft Word. Beleg_erstellen works out the increase percentage, writes indexed amounts back
' to each unit row, stamps the contract with the effective date and stores a new index record, all
' before any Word work begins. It then opens the template linked by GFALL_verlinken_MV, fills its
' bookmarks from the project, the contract views, the address records and the unit records, builds
' unit tables, prints, saves and closes it. A first document can name an additional document,
' which the same loop then produces for the contract's second address pair.
Imports GBO
Imports GBO.A_BO
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class Mvertrag_IDX_GEN
    Inherits UserControl


 #Region "Beleg_erstellen_MV"
    ''' <summary>
    ''' Returns the business-case number (aaGfnummer) of the last document handled in the loop. If a
    ''' document lookup yields 0, the loop stops and that 0 is returned. Starting Word can fail,
    ''' returning the Long default 0, or an exception can reach the outer handler, which returns 0.
    ''' nCopies controls printing: below 0 nothing is printed, 0 prints once, and n ≥ 1 prints once
    ''' plus n copies marked KOPIE. nDrucker becomes Word's active printer before the first print.
    ''' </summary>
    Private Function Beleg_erstellen(ByVal nMVK As MVERTRAG, ByVal nBelegnummer As String, ByVal nDrucker As String, ByVal nCopies As Long) As Long
        ' Each flag records that the table at the second bookmark (TopListeIndex1a or
        ' TopListeIndex2a) has been written, so each table is repeated at most once per document.
        Dim vTopListeIndex1a As Boolean
        Dim vTopListeIndex2a As Boolean
        ' Name of the additional document reported by the first document. A non-empty value starts
        ' a second pass of the document loop and is handed to that pass's lookup.
        Dim vMV_ZusDok As String
        ' Lets only one unit per document write the Gartenfläche bookmark.
        Dim vTopGartenBezeichnung As Boolean
        ' Starts at 0 and is passed unchanged in form to every GetARBelegnummer call below.
        Dim vAB_nr As Long

        Dim vVPV As New VPV

        ' vIndez is the percentage actually applied to the amounts, after any discount. vIndez2
        ' keeps the undiscounted index change for the Steigerung bookmark and stays 0 when the
        ' percentage is typed in by hand.
        Dim vIndez As Double
        Dim vIndez2 As Double
        Dim i As Integer

        ' Previous index record: the last one stored for the contract, or one built from the
        ' contract's base index value and month. Its MVIwert is the denominator of the increase.
        Dim vMVI As New MVERTRAG_IDX                'lt Datum Index
        ' Becomes True once any unit row has MVTbkindex = "J". That decides below whether the
        ' contract-level operating costs are added to the new index totals.
        Dim vMVIkorr As Boolean = False
        Dim vMVT As New MVERTRAG_TOP                'soll

        Dim vMV As Mietvertrag_aufbereitet

        Dim vMVIneu As MVERTRAG_IDX                'lt Datum Index
        Dim rtListe_MVERTRAG_TOP As MVERTRAG_TOPListe

        Dim vMV_DOK As GFALL_verlinken_MV

        Dim vBetrag1x As Double
        Dim vBetrag2x As Double
        Dim vBetrag3x As Double

        Try

            ' Built from the stored contract before any unit row is updated below. The later
            ' vMietvertrag is built after the updates, which is why the document takes the
            ' previous amounts (ka…) from vMV and the indexed ones (kx…) from vMietvertrag.
            vMV = New Mietvertrag_aufbereitet(nMVK.MVKvertragsnr)
            ' The project record supplies the document areas, the invoice number circle and the
            ' project address bookmarks used later.
            rPJ = rPJ.Read_PROJEKT(nMVK.MVKprojektnr)

            ' With option "J" the increase is taken directly from txtIndexprozent. No index values
            ' are read, the discount is not applied, vIndez2 stays 0, vMVI stays an empty record,
            ' and the new index record stores value 0.
            If Programmoptionen.PARSY9.x1 = "J" Then      'zwei bis drei Zeilen später welche die VPI holen Parameter nicht löschen sondern darunterssetze anderoptionen programmoptionen
                'Update nach Section
                vVPV.VPVwert = 0
                vIndez = txtIndexprozent.Value
            Else
                ' Index value of the contract's index series for the month chosen in txtVPIdatum.
                ' It becomes both the numerator below and the value of the new index record.
                vVPV = vVPV.Read_VPV(nMVK.MVKvpi, txtVPIdatum.Value)

                ' When the contract has no stored index record yet, its base index value and base
                ' month from the contract stand in as the previous record.
                vMVI = vMVI.Read_MVERTRAG_IDX_last(nMVK.MVKvertragsnr)
                If vMVI Is Nothing Then
                    vMVI = New MVERTRAG_IDX
                    vMVI.MVIwert = nMVK.MVKvpiwert
                    vMVI.MVImonat = nMVK.MVKvpidatum
                End If

                ' Worked example: new value 110.0 against previous 100.0 gives (110 / 100 − 1) ·
                ' 100 = 10.0, rounded to one decimal. A falling index gives a negative percentage,
                ' which then lowers every amount below.
                vIndez = MathRound(((vVPV.VPVwert / vMVI.MVIwert) - 1) * 100, 1)
                vIndez2 = MathRound(((vVPV.VPVwert / vMVI.MVIwert) - 1) * 100, 1)

                If rPJ.PJland = "A" Or rPJ.PJland = "AT" Then
                End If
                ' The discount is a percentage of the increase, not of the rent. For example, 10.0
                ' with a 20 discount gives 10 − 10 · 20 / 100 = 8.0. With no discount, vIndez
                ' equals vIndez2.
                If Not txtVPInachlass.Value = 0 Then
                    vIndez = vIndez - ((vIndez * txtVPInachlass.Value) / 100)
                End If
            End If
            'Neue Indexierung
            vMVIneu = New MVERTRAG_IDX
            ' New index record: valid from txtDatumAb, with the index month and value just used
            ' and the applied percentage as delta. Its MVInetto1/MVIbrutto1 start at 0 and are
            ' summed in the unit loop below.
            vMVIneu.MVIvertragsnr = nMVK.MVKvertragsnr
            vMVIneu.MVIgueltigab = txtDatumAb.Value
            vMVIneu.MVIvpi = nMVK.MVKvpi
            vMVIneu.MVImonat = txtVPIdatum.Value
            vMVIneu.MVIwert = vVPV.VPVwert
            vMVIneu.MVIdelta = vIndez

            rtListe_MVERTRAG_TOP = New MVERTRAG_TOPListe
            ' Loads every unit row of the contract. The same list object is reused later for both
            ' unit tables, so those tables list exactly these rows.
            rtListe_MVERTRAG_TOP.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & nMVK.MVKvertragsnr)

            ' With an empty list, nothing is updated and the new record's totals end up holding
            ' only the contract-level operating costs added after the loop.
            For i = 1 To rtListe_MVERTRAG_TOP.Count_MVERTRAG_TOP
                vMVT = rtListe_MVERTRAG_TOP.Get_MVERTRAG_TOP(i)
                ' Only the increase is rounded; the base stays exact. For example, netto 500.00 at
                ' 8.0 gives 500 + round(40.00, 2) = 540.00; at 10 tax that is 54.00, giving brutto
                ' 594.00. The …A fields hold the new amounts, while MVTnetto keeps the old one
                ' that the tables below read to show old and new side by side.
                vMVT.MVTnettoA = vMVT.MVTnetto + MathRound((vMVT.MVTnetto * vIndez / 100), 2)
                vMVT.MVTmwstA = MathRound((vMVT.MVTnettoA * vMVT.MVTmwstproz) / 100, 2)

                vMVT.MVTbruttoA = vMVT.MVTnettoA + vMVT.MVTmwstA
                ' Operating-cost amounts (…2) are indexed only for rows marked "J". Other rows
                ' keep their …2A fields as loaded.
                If vMVT.MVTbkindex = "J" Then
                    vMVT.MVTnetto2A = vMVT.MVTnetto2 + MathRound((vMVT.MVTnetto2 * vIndez / 100), 2)
                    vMVT.MVTmwst2A = MathRound((vMVT.MVTnetto2A * vMVT.MVTmwstproz2) / 100, 2)

                    vMVT.MVTbrutto2A = vMVT.MVTnetto2A + vMVT.MVTmwst2A
                End If

                ' Each row gets the effective date and is saved immediately. Every row written
                ' before a later failure therefore stays changed.
                vMVT.MVTdatum = txtDatumAb.Value
                vMVT.Update_MVERTRAG_TOP(vMVT)

                ' Sums the new amounts of all rows into the index record, including indexed
                ' operating costs for rows marked "J".
                vMVIneu.MVInetto1 = vMVIneu.MVInetto1 + vMVT.MVTnettoA
                vMVIneu.MVIbrutto1 = vMVIneu.MVIbrutto1 + vMVT.MVTbruttoA

                If vMVT.MVTbkindex = "J" Then
                    vMVIneu.MVInetto1 = vMVIneu.MVInetto1 + vMVT.MVTnetto2A
                    vMVIneu.MVIbrutto1 = vMVIneu.MVIbrutto1 + vMVT.MVTbrutto2A

                    vMVIkorr = True
                End If
            Next i

            ' Stamps the contract with the effective date and saves it before the index record is
            ' written. These database changes are complete before Word is touched, so a later Word
            ' failure does not undo them.
            nMVK.MVKindexanp2 = txtDatumAb.Value
            nMVK.Update_MVERTRAG_Werte(nMVK)

            ' When no row indexed its own operating costs, the contract's MVKnetto2/MVKbrutto2 are
            ' added once, unindexed. For example, rows totalling 540.00 netto plus contract costs
            ' of 120.00 give MVInetto1 = 660.00.
            If vMVIkorr = False Then
                vMVIneu.MVInetto1 = vMVIneu.MVInetto1 + nMVK.MVKnetto2
                vMVIneu.MVIbrutto1 = vMVIneu.MVIbrutto1 + nMVK.MVKbrutto2
            End If
            ' The delete is called with the very record about to be inserted, so any entry it
            ' matches is removed before the new one is added.
            vMVIneu.Delete_MVERTRAG_IDX(vMVIneu)
            vMVIneu.Insert_MVERTRAG_IDX(vMVIneu)


            ' "1" marks the main document pass and "2" the pass for the additional document. The
            ' loop below therefore runs once or twice.
            Dim hDokumentart As String = "1"

            Do
                vTopListeIndex1a = False
                vTopListeIndex2a = False
                vTopGartenBezeichnung = False
                If hDokumentart = "1" Then
                    Dim hZusatz As String = ""
                    ' First pass: kind "MV1" with the first two tenant address numbers and an
                    ' empty extra-document argument. A business-case number of 0 means nothing was
                    ' linked, so the loop ends and 0 is returned.
                    vMV_DOK = New GFALL_verlinken_MV("MV1", nMVK.MVKprojektnr, nMVK.MVKadnr, nMVK.MVKadnr2, nMVK.MVKvertragsnr, hZusatz, txtDatum.Value)
                    If vMV_DOK.aaGfnummer = 0 Then
                        Exit Do
                    End If
                    ' Kept across the loop iteration so the second pass can request exactly this
                    ' document.
                    vMV_ZusDok = vMV_DOK.aaZusatzDokument
                Else
                    Dim hZusatz As String = ""
                    ' Second pass: kind "MVi" with the contract's third and fourth address numbers
                    ' and the additional-document name from the first pass.
                    vMV_DOK = New GFALL_verlinken_MV("MVi", nMVK.MVKprojektnr, nMVK.MVKadnr3, nMVK.MVKadnr4, nMVK.MVKvertragsnr, vMV_ZusDok, txtDatum.Value)
                    If vMV_DOK.aaGfnummer = 0 Then
                        Exit Do
                    End If
                End If

                Try
                Catch ex As Exception
                End Try

                Try
                    ' An existing WordApp is reused. IstGeladen records whether it already existed
                    ' (True) or was created here (False).
                    If WordApp Is Nothing Then
                        WordApp = CreateObject("Word.Application")
                        IstGeladen = False
                    Else
                        IstGeladen = True
                    End If

                Catch ex As Exception
                    ' Leaving here returns the Long default 0. The unit rows, contract and index
                    ' record saved above stay changed.
                    MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Rechnung drucken")
                    Exit Function
                End Try

                Me.Cursor = Cursors.WaitCursor
                Threading.Thread.Sleep(300)

                Dim vMietvertrag As New Mietvertrag_aufbereitet(nMVK.MVKvertragsnr)

                Dim vBENUTZER As BENUTZER
                vBENUTZER = New BENUTZER
                ' The "for" user comes from xxxFUERbenutzer when it has text, otherwise from the
                ' login user. If that lookup returns Nothing, the login user's record is used
                ' instead.
                vBENUTZER = vBENUTZER.Read_BENUTZER(gWinUser, False)

                Dim vBENUTZERfur As BENUTZER
                vBENUTZERfur = New BENUTZER
                If Len(xxxFUERbenutzer.Text) > 0 Then
                    vBENUTZERfur = vBENUTZERfur.Read_BENUTZER(xxxFUERbenutzer.Text, False)
                Else
                    vBENUTZERfur = vBENUTZERfur.Read_BENUTZER(gWinUser, False)
                End If
                If vBENUTZERfur Is Nothing Then
                    vBENUTZERfur = vBENUTZER
                End If

                Dim vMV1 As New MVERTRAG
                ' Re-reads the contract to get the address numbers for the address objects and the
                ' base index fields for the Basisindex bookmarks.
                vMV1 = vMV1.Read_MVERTRAG(nMVK.MVKvertragsnr)

                Dim vADR_Akt1 As Adresse_aufbereitet
                Dim vADR_Akt2 As Adresse_aufbereitet
                Dim vADR_VM As Adresse_aufbereitet

                ' Tenant addresses 1 and 2 are read with "P" and the landlord address (third
                ' address number) with "H"; each supplies company register, name and contact
                ' fields below.
                vADR_Akt1 = New Adresse_aufbereitet(vMV1.MVKadnr, "P", False, True)
                vADR_Akt2 = New Adresse_aufbereitet(vMV1.MVKadnr2, "P", False, True)
                vADR_VM = New Adresse_aufbereitet(vMV1.MVKadnr3, "H", False, True)

                ' Word is made visible only for two fixed login names.
                If gWinUser = "tester1" Or gWinUser = "tester2" Then
                    WordApp.Visible = True
                End If

                'Datei Öffnen
                WordDoc = WordApp.Documents.Open(vMV_DOK.aaDocument)

                ' A failure to switch the window view is ignored so it cannot stop the letter.
                Try
                    WordDoc.ActiveWindow.View.Type = 3
                Catch

                End Try

                Dim vDOKVL As New DOKVL

                ' Header source, in order: the project's area-998 file when its name is non-empty,
                ' else the file named in PARSY5.x1. With neither, nothing is inserted at
                ' Kopfzeilen.
                vDOKVL = vDOKVL.Read_DOKVL_Bereich(rPJ.PJprojektnr, "998")

                If Not vDOKVL Is Nothing Then
                    '            HEADER
                    Dim vsfile As String

                    If Len(vDOKVL.DVLfile) > 0 Then
                        vsfile = gDokPath & "\" & vDOKVL.DVLfile
                        Word_Baustein("Kopfzeilen", vsfile)
                    Else
                        If Len(Programmoptionen.PARSY5.x1) > 0 Then
                            vsfile = gDokPath & "\" & Programmoptionen.PARSY5.x1
                            Word_Baustein("Kopfzeilen", vsfile)
                        End If
                    End If
                Else
                    If Len(Programmoptionen.PARSY5.x1) > 0 Then
                        Dim vsfile As String
                        vsfile = gDokPath & "\" & Programmoptionen.PARSY5.x1
                        Word_Baustein("Kopfzeilen", vsfile)
                    End If

                End If

                vDOKVL = New DOKVL
                ' The footer follows the same order with area "999" and PARSY5.x2, inserted at
                ' Fusszeilen.
                vDOKVL = vDOKVL.Read_DOKVL_Bereich(rPJ.PJprojektnr, "999")

                If Not vDOKVL Is Nothing Then
                    '           Fusszeile
                    Dim vsfile As String

                    If Len(vDOKVL.DVLfile) > 0 Then
                        vsfile = gDokPath & "\" & vDOKVL.DVLfile
                        Word_Baustein("Fusszeilen", vsfile)
                    Else
                        If Len(Programmoptionen.PARSY5.x2) > 0 Then
                            vsfile = gDokPath & "\" & Programmoptionen.PARSY5.x2
                            Word_Baustein("Fusszeilen", vsfile)
                        End If
                    End If
                Else
                    If Len(Programmoptionen.PARSY5.x2) > 0 Then
                        Dim vsfile2 As String
                        vsfile2 = gDokPath & "\" & Programmoptionen.PARSY5.x2
                        Word_Baustein("Fusszeilen", vsfile2)
                    End If
                End If


                ' Several marks carry the same value under numbered names because a Word bookmark
                ' name can exist only once per document. Each extra place in the template
                ' therefore needs its own name.
                Word_Textmarke("Projektnummer", rPJ.PJprojektnr)
                Word_Textmarke("Projektnummer2", rPJ.PJprojektnr)
                Word_Textmarke("Projektcode", rPJ.PJkurzzeichen)
                Word_Textmarke("Projektcode2", rPJ.PJkurzzeichen)
                Word_Textmarke("Projekt", rPJ.PJname)
                Word_Textmarke("Projekt2", rPJ.PJname)
                Word_Textmarke("ProjektStrasse", rPJ.PJstrasse)
                Word_Textmarke("ProjektStrasse2", rPJ.PJstrasse)
                Word_Textmarke("ProjektStrasse3", rPJ.PJstrasse)
                ' The inner Trim cleans the postcode and the outer one drops the leading space
                ' when the postcode is empty. For example, an empty postcode with town "X" gives
                ' "X", not " X".
                Word_Textmarke("ProjektOrt", Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
                Word_Textmarke("ProjektOrt2", Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
                Word_Textmarke("ProjektOrt3", Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
                ' With a street, the address reads "street, postcode town"; without one, only
                ' "postcode town", so no dangling comma appears.
                If Not rPJ.PJstrasse = "" Then
                    Word_Textmarke("ProjektAnschrift", rPJ.PJstrasse & ", " & Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
                    Word_Textmarke("ProjektAnschrift2", rPJ.PJstrasse & ", " & Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
                    Word_Textmarke("ProjektAnschrift3", rPJ.PJstrasse & ", " & Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
                Else
                    Word_Textmarke("ProjektAnschrift", Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
                    Word_Textmarke("ProjektAnschrift2", Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
                    Word_Textmarke("ProjektAnschrift3", Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))

                End If

                ' The user and date marks use the session user gUSR and the letter date from
                ' txtDatum, formatted with gDatfmt.
                Word_Textmarke("Benutzer", gUSR.USRname)
                Word_Textmarke("BenutzerKurz", gUSR.USRkurzz)

                Word_Textmarke("Datum", Format(txtDatum.Value, gDatfmt))

                Word_Textmarke("Benutzer2", gUSR.USRname)
                Word_Textmarke("BenutzerKurz2", gUSR.USRkurzz)

                Word_Textmarke("Datum2", Format(txtDatum.Value, gDatfmt))

                Word_Textmarke("GFnummer", vMV_DOK.aaGfnummer)
                Word_Textmarke("Mietvertrag", vMietvertrag.kaVertragsnr)
                Word_Textmarke("Anschrift", vMietvertrag.kaMieterAnschrift)
                Word_Textmarke("Briefanrede", vMietvertrag.raBanrede)

                Word_Textmarke("Anschrift2", vMietvertrag.kaMieterAnschrift)
                Word_Textmarke("Briefanrede2", vMietvertrag.raBanrede)


                '''''DauerrechnungNr Call
                If WordDoc.Bookmarks.Exists("DauerrechnungNr") Then
                    Dim vAB As String
                    ' A project with its own number circle looks it up in code table RENRKREIS.
                    ' The entry's CTPtxt3 overrides PARVK1.x1 when set, and CTPtxt1 is passed as
                    ' the second argument. Every branch passes the current calendar year.
                    If rPJ.PJrekreis <> "0" And rPJ.PJrekreis <> "" Then
                        Dim vREK As New CODE_POS
                        vREK = vREK.Read_CODE_POS("RENRKREIS", rPJ.PJrekreis)
                        If Not vREK Is Nothing Then
                            If vREK.CTPtxt3 <> "" Then
                                vAB = GetARBelegnummer(vREK.CTPtxt3, vREK.CTPtxt1, vMV1.MVKprojektnr, "SF", vAB_nr, rPJ.PJrekreis, Date.Today.Year.ToString)
                            Else
                                vAB = GetARBelegnummer(Programmoptionen.PARVK1.x1, vREK.CTPtxt1, vMV1.MVKprojektnr, "SF", vAB_nr, rPJ.PJrekreis, Date.Today.Year.ToString)
                            End If
                        Else
                            ' When the circle is missing from the code table, this message text
                            ' itself is placed into the document.
                            vAB = "REKREIS fehlt in Codetabelle"
                        End If
                    Else
                        ' Projects without a circle ("0" or empty) use PARVK1.x1 and PARVK1.x4
                        ' with circle "0".
                        vAB = GetARBelegnummer(Programmoptionen.PARVK1.x1, Programmoptionen.PARVK1.x4, vMV1.MVKprojektnr, "SF", vAB_nr, "0", Date.Today.Year.ToString)
                    End If
                    Word_Textmarke("DauerrechnungNr", vAB)
                End If
                Word_Textmarke("ListeTops", vMietvertrag.kaTopsListe)
                Word_Textmarke("ListeTops1", vMietvertrag.kaTopsListe)
                Word_Textmarke("ListeTopsP", vMietvertrag.kaTopsListeP)
                Word_Textmarke("ListeTopsP1", vMietvertrag.kaTopsListeP)
                Word_Textmarke("ListeTopsAP", vMietvertrag.kaTopsListeAP)
                Word_Textmarke("ListeTopsAP1", vMietvertrag.kaTopsListeAP)
                Word_Textmarke("ListeTG", vMietvertrag.kaTGListe)
                Word_Textmarke("ListeTG1", vMietvertrag.kaTGListe)
                Word_Textmarke("ListeTGP", vMietvertrag.kaTGListeP)
                Word_Textmarke("ListeTGP1", vMietvertrag.kaTGListeP)
                Word_Textmarke("ListeTGAP", vMietvertrag.kaTGListeAP)
                Word_Textmarke("ListeTGAP1", vMietvertrag.kaTGListeAP)

                ' These amounts come from vMV, built before the update, so they show the contract
                ' as it stood before this indexation.
                Word_Textmarke("NettoMiete", Format(vMV.kaTopnetto, "#,###,##0.00"))
                Word_Textmarke("MwstMiete", Format(vMV.kaTopmwst, "#,###,##0.00"))
                Word_Textmarke("BruttoMiete", Format(vMV.kaTopbrutto, "#,###,##0.00"))
                Word_Textmarke("NettoBK", Format(vMV.kaTopnettoBK, "#,###,##0.00"))
                Word_Textmarke("MwstBK", Format(vMV.kaTopmwstBK, "#,###,##0.00"))
                Word_Textmarke("BruttoBK", Format(vMV.kaTopbruttoBK, "#,###,##0.00"))
                ' The totals add vMV's rent amounts to vMietvertrag's operating-cost amounts.
                Word_Textmarke("NettoGesamt", Format(vMV.kaTopnetto + vMietvertrag.kaTopnettoBK, "#,###,##0.00"))
                Word_Textmarke("MwstGesamt", Format(vMV.kaTopmwst + vMietvertrag.kaTopmwstBK, "#,###,##0.00"))
                Word_Textmarke("BruttoGesamt", Format(vMV.kaTopbrutto + vMietvertrag.kaTopbruttoBK, "#,###,##0.00"))
                Word_Textmarke("NettoMieteTG", Format(vMV.kaTopnettoTG, "#,###,##0.00"))
                Word_Textmarke("MwstMieteTG", Format(vMV.kaTopmwstTG, "#,###,##0.00"))
                Word_Textmarke("BruttoMieteTG", Format(vMV.kaTopbruttoTG, "#,###,##0.00"))
                ' Indexed totals combine the new rent (kx…) with the operating costs (ka…) of the
                ' contract as re-read after the update.
                Word_Textmarke("NettoGesamtIndexiert", Format(vMietvertrag.kxTopnetto + vMietvertrag.kaTopnettoBK, "#,###,##0.00"))
                Word_Textmarke("MwstGesamtIndexiert", Format(vMietvertrag.kxTopmwst + vMietvertrag.kaTopmwstBK, "#,###,##0.00"))
                Word_Textmarke("BruttoGesamtIndexiert", Format(vMietvertrag.kxTopbrutto + vMietvertrag.kaTopbruttoBK, "#,###,##0.00"))
                Word_Textmarke("NettoGesamtIndexiert2", Format(vMietvertrag.kxTopnetto + vMietvertrag.kaTopnettoBK, "#,###,##0.00"))
                Word_Textmarke("MwstGesamtIndexiert2", Format(vMietvertrag.kxTopmwst + vMietvertrag.kaTopmwstBK, "#,###,##0.00"))
                Word_Textmarke("BruttoGesamtIndexiert2", Format(vMietvertrag.kxTopbrutto + vMietvertrag.kaTopbruttoBK, "#,###,##0.00"))
                Word_Textmarke("NettoMieteIndexiert", Format(vMietvertrag.kxTopnetto, "#,###,##0.00"))
                Word_Textmarke("MwstMieteIndexiert", Format(vMietvertrag.kxTopmwst, "#,###,##0.00"))
                Word_Textmarke("BruttoMieteIndexiert", Format(vMietvertrag.kxTopbrutto, "#,###,##0.00"))
                ' Increase in net rent is new minus old. For example, 540.00 − 500.00 gives 40.00.
                Word_Textmarke("NettoMieteErhöhung", Format(vMietvertrag.kxTopnetto - vMV.kaTopnetto, "#,###,##0.00"))
                ' Only for an effective date in the past: the number of months since that date,
                ' counted inclusively, times the new gross rent plus gross operating costs. For
                ' example, an effective date of 1 March and today 15 May give DateDiff 2 + 1 = 3
                ' months.
                If txtDatumAb.DateTime < Now.Date Then
                    Word_Textmarke("Nachzahlung", Format((DateDiff(DateInterval.Month, txtDatumAb.Value, Now) + 1) * (vMietvertrag.kxTopbrutto + vMietvertrag.kaTopbruttoBK), ""))
                End If


                ' Gross amounts minus the gross fee, before and after indexation.
                Word_Textmarke("BruttoGesamtHonorar", Format(vMietvertrag.kaTopbrutto + vMietvertrag.kaTopbruttoBK - vMietvertrag.kaHonorarBrutto, "#,###,##0.00"))
                Word_Textmarke("BruttoGesamtIndexiertHonorar", Format(vMietvertrag.kxTopbrutto + vMietvertrag.kaTopbruttoBK - vMietvertrag.kxHonorarBrutto, "#,###,##0.00"))

                Word_Textmarke("HonorarNetto", Format(vMV.kaHonorarNetto, "#,###,##0.00"))
                Word_Textmarke("HonorarMwstProzent", Format(vMV.kaHonorarMwStp, "#0.00"))
                Word_Textmarke("HonorarMwSt", Format(vMV.kaHonorarMwSt, "#,###,##0.00"))
                Word_Textmarke("HonorarBrutto", Format(vMV.kaHonorarBrutto, "#,###,##0.00"))
                Word_Textmarke("HonorarNeuNetto", Format(vMietvertrag.kxHonorarNetto, "#,###,##0.00"))
                Word_Textmarke("HonorarNeuMwstProzent", Format(vMietvertrag.kxHonorarMwStp, "#0.00"))
                Word_Textmarke("HonorarNeuMwSt", Format(vMietvertrag.kxHonorarMwSt, "#,###,##0.00"))
                Word_Textmarke("HonorarNeuBrutto", Format(vMietvertrag.kxHonorarBrutto, "#,###,##0.00"))
                Word_Textmarke("Vertragsgebühr", Format(vMietvertrag.kaVertragsgebühr, "#,###,##0.00"))

                Word_Textmarke("DatumVertrag", Format(vMietvertrag.MVKdatum, gDatfmt))
                Word_Textmarke("DatumVertrag2", Format(vMietvertrag.MVKdatum, gDatfmt))
                Word_Textmarke("DatumVertrag3", Format(vMietvertrag.MVKdatum, gDatfmt))
                Word_Textmarke("Vertragsbeginn", Format(vMietvertrag.MVKbeginn, gDatfmt))
                Word_Textmarke("Vertragsbeginn2", Format(vMietvertrag.MVKbeginn, gDatfmt))
                Word_Textmarke("Vertragsbeginn3", Format(vMietvertrag.MVKbeginn, gDatfmt))
                Word_Textmarke("Vertragsende", Format(vMietvertrag.MVKende, gDatfmt))
                Word_Textmarke("Vertragsende2", Format(vMietvertrag.MVKende, gDatfmt))
                Word_Textmarke("Vertragsende3", Format(vMietvertrag.MVKende, gDatfmt))

                Word_Textmarke("Laufzeit", Format(vMietvertrag.MVKlaufzeit, "##"))
                Word_Textmarke("KündigungMonate", Format(vMietvertrag.MVKkuendigung, "##"))
                Word_Textmarke("KündigungErste", Format(vMietvertrag.MVKkuendigung1, gDatfmt))
                Word_Textmarke("Kaution", Format(vMietvertrag.MVKkaution, "#,###,##0.00"))
                Word_Textmarke("Kautionlaufzeit", Format(vMietvertrag.MVKkautionlfz, gDatfmt))
                Word_Textmarke("Mietfälligkeit", Format(vMietvertrag.MVKmietfaelligkeit, "##"))
                Word_Textmarke("Basisindex", LadeCodebezeichnung("MVINDEX", vMV1.MVKvpi, "A"))
                Word_Textmarke("Basisindex2", LadeCodebezeichnung("MVINDEX", vMV1.MVKvpi, "A"))
                Word_Textmarke("Basisindex3", LadeCodebezeichnung("MVINDEX", vMV1.MVKvpi, "A"))
                ' "Y" is the year-month pattern of the current culture, so only month and year of
                ' the index date appear.
                Word_Textmarke("BasisindexMonat", vMV1.MVKvpidatum.ToString("Y"))
                Word_Textmarke("BasisindexWert", Format(vMV1.MVKvpiwert, "####.##"))
                ' Indexwert shows the previous record (stored or built from the contract base).
                ' Under the hand-entered option it is the empty record created at the start.
                Word_Textmarke("Indexwert", Format(vMVI.MVIwert, "###0.00"))
                Word_Textmarke("IndexwertMonat", vMVI.MVImonat.ToString("Y"))
                Word_Textmarke("IndexwertNeu", Format(vMVIneu.MVIwert, "###0.00"))
                Word_Textmarke("IndexwertNeuMonat", vMVIneu.MVImonat.ToString("Y"))

                ' Steigerung shows the undiscounted index change; SteigerungNeu shows the
                ' percentage actually applied after the discount.
                Word_Textmarke("Steigerung", Format(vIndez2, "###0.00"))
                Word_Textmarke("SteigerungNeu", Format(vIndez, "###0.00"))

                ' The discount is shown as a whole number followed by "%".
                Word_Textmarke("Nachlass", Format(txtVPInachlass.Value, "###0") & "%")


                ' Effective date of the increase, repeated under four names for four places in the
                ' template.
                Word_Textmarke("DatumAb", Format(txtDatumAb.Value, gDatfmt))
                Word_Textmarke("DatumAb2", Format(txtDatumAb.Value, gDatfmt))
                Word_Textmarke("DatumAb3", Format(txtDatumAb.Value, gDatfmt))
                Word_Textmarke("DatumAb4", Format(txtDatumAb.Value, gDatfmt))

                ' Tenant bank details come from vMietvertrag's ra… fields; the landlord's follow
                ' below as the v… fields.
                Word_Textmarke("Konto3z", vMietvertrag.raKonto3z)
                Word_Textmarke("Konto1z", vMietvertrag.raKonto1z)
                Word_Textmarke("Bankverbindung", vMietvertrag.raBank)
                Word_Textmarke("Konto", vMietvertrag.raKontoIBAN)
                Word_Textmarke("KontoWortlaut", vMietvertrag.raKontoWortlaut)
                Word_Textmarke("Bemerkungen", vMietvertrag.MVKbemerkungen)

                ' Landlord text comes partly from the contract view and partly from the landlord
                ' address object built from the third address number.
                Word_Textmarke("VermieterAnschrift", vMietvertrag.kaVermieterAnschrift)
                Word_Textmarke("VermieterBriefanrede", vMietvertrag.kaVermieterBriefanrede)
                Word_Textmarke("VermieterName", vADR_VM.aaNameoA)
                Word_Textmarke("VermieterName1zeilig", vADR_VM.aaNameKomplett)
                Word_Textmarke("VermieterAdresse", vMietvertrag.kaVermieterStrasseOrt)
                Word_Textmarke("VermieterStrasseOrt", vMietvertrag.kaVermieterStrasseOrt)
                Word_Textmarke("VermieterTelefon", vADR_VM.aaTelefonFirma)
                Word_Textmarke("VermieterEmail", vADR_VM.aaEmail)
                Word_Textmarke("VermieterFirmenbuch", vADR_VM.aaFNR)

                Word_Textmarke("vKonto3z", vMietvertrag.vKonto3z)
                Word_Textmarke("vKonto1z", vMietvertrag.vKonto1z)
                Word_Textmarke("vBankverbindung", vMietvertrag.vBank)
                Word_Textmarke("vKonto", vMietvertrag.vKontoIBAN)
                Word_Textmarke("vKontowortlaut", vMietvertrag.vKontoWortlaut)

                'Hausverwaltung
                Dim vADR_HV As Adresse_aufbereitet
                ' Property-management data comes from the project's address number, read with "H".
                vADR_HV = New Adresse_aufbereitet(rPJ.PJadhausverwaltung, "H", False, True)

                Word_Textmarke("HvName", vADR_HV.aaNameoA)
                Word_Textmarke("HvKonto3z", vADR_HV.aaKonto3z)
                Word_Textmarke("HvKonto1z", vADR_HV.aaKonto1z)
                Word_Textmarke("HvBankverbindung", vADR_HV.aaBank)
                Word_Textmarke("HvKonto", vADR_HV.aaKontoIBAN)

                Word_Textmarke("MieterAnschrift", vMietvertrag.kaMieterAnschrift)
                Word_Textmarke("MieterBriefanrede", vMietvertrag.raBanrede)
                Word_Textmarke("MieterAnschrift2", vMietvertrag.kaMieterAnschrift)
                Word_Textmarke("MieterBriefanrede2", vMietvertrag.raBanrede)

                ' Person fields for tenant 1 and tenant 2; each value is written under both a "1"
                ' and a "2" mark name.
                Word_Textmarke("Anrede1", vMietvertrag.kaAnrede1)
                Word_Textmarke("Anrede2", vMietvertrag.kaAnrede2)
                Word_Textmarke("Vorname1", vMietvertrag.kaVname1)
                Word_Textmarke("Vorname2", vMietvertrag.kaVname2)
                Word_Textmarke("Familienname1", vMietvertrag.kaFname1)
                Word_Textmarke("Familienname2", vMietvertrag.kaFname2)
                Word_Textmarke("Geburtsname1", vMietvertrag.kaMname1)
                Word_Textmarke("Geburtsname2", vMietvertrag.kaMname2)

                Word_Textmarke("Titel1", vMietvertrag.kaTitel1)
                Word_Textmarke("Titel2", vMietvertrag.kaTitel2)

                Word_Textmarke("Geburtsdatum1", vMietvertrag.kaGebdat1)
                Word_Textmarke("Geburtsdatum2", vMietvertrag.kaGebdat2)
                Word_Textmarke("Geburtsort1", vMietvertrag.kaGebort1)
                Word_Textmarke("Geburtsort2", vMietvertrag.kaGebort2)
                Word_Textmarke("SVNR1", vMietvertrag.kaSvnr1)
                Word_Textmarke("SVNR2", vMietvertrag.kaSvnr2)
                Word_Textmarke("Beruf1", vMietvertrag.kaBeruf1)
                Word_Textmarke("Beruf2", vMietvertrag.kaBeruf2)
                Word_Textmarke("Staatsb1", vMietvertrag.kaStaatsb1)
                Word_Textmarke("Staatsb2", vMietvertrag.kaStaatsb2)

                Word_Textmarke("Anschrift1", vMietvertrag.kaAnschrift1)
                Word_Textmarke("Anschrift2", vMietvertrag.kaAnschrift2)
                Word_Textmarke("Land1", vMietvertrag.kaLandBez1)
                Word_Textmarke("Land2", vMietvertrag.kaLandBez2)
                Word_Textmarke("Telefon1", vMietvertrag.kaTelefon1)
                Word_Textmarke("Telefon2", vMietvertrag.kaTelefon2)
                Word_Textmarke("TelefonFirma1", vMietvertrag.kaTelefonFirma1)
                Word_Textmarke("TelefonFirma2", vMietvertrag.kaTelefonFirma2)

                Word_Textmarke("Tel1", vMietvertrag.kaTel1)
                Word_Textmarke("Tel2", vMietvertrag.kaTel2)
                Word_Textmarke("Mobil1", vMietvertrag.kaMobil1)
                Word_Textmarke("Mobil2", vMietvertrag.kaMobil2)
                Word_Textmarke("TelFirma1", vMietvertrag.kaTel1Firma)
                Word_Textmarke("TelFirma2", vMietvertrag.kaTel2Firma)
                Word_Textmarke("MobilFirma1", vMietvertrag.kaMobil1Firma)
                Word_Textmarke("MobilFirma2", vMietvertrag.kaMobil2Firma)
                Word_Textmarke("Fax1", vMietvertrag.kaFax1)
                Word_Textmarke("Fax2", vMietvertrag.kaFax2)
                Word_Textmarke("eMail1", vMietvertrag.kaEmail1)
                Word_Textmarke("eMail2", vMietvertrag.kaEmail2)
                Word_Textmarke("Familienstand1", vMietvertrag.kaFamstand1)
                Word_Textmarke("Familienstand2", vMietvertrag.kafamstand2)

                Word_Textmarke("MieterUID1", vMietvertrag.raUid1)
                Word_Textmarke("MieterUID2", vMietvertrag.raUid2)

                Word_Textmarke("Name1vollständig", vMietvertrag.kaName1Komplett)
                Word_Textmarke("Name2vollständig", vMietvertrag.kaName2Komplett)

                Word_Textmarke("MieterName1", vMietvertrag.kaMieter1)
                Word_Textmarke("MieterName2", vMietvertrag.kaMieter2)
                Word_Textmarke("Name1", vMietvertrag.raName1)
                Word_Textmarke("Name2", vMietvertrag.raName2)
                Word_Textmarke("Name1oA", vMietvertrag.raName1oA)
                Word_Textmarke("Name2oA", vMietvertrag.raName2oA)

                Word_Textmarke("Anschrift1einz", vMietvertrag.kaAnschrift1einz)
                Word_Textmarke("Anschrift2einz", vMietvertrag.kaAnschrift2einz)

                ' Company-register numbers come from the two tenant address objects, not from the
                ' contract view.
                Word_Textmarke("Firmenbuch1", vADR_Akt1.aaFNR)
                Word_Textmarke("Firmenbuch2", vADR_Akt2.aaFNR)
                'zusätzlich auch #a Serie
                Word_Textmarke("Anrede1a", vMietvertrag.kaAnrede1)
                Word_Textmarke("Anrede2a", vMietvertrag.kaAnrede2)
                Word_Textmarke("Vorname1a", vMietvertrag.kaVname1)
                Word_Textmarke("Vorname2a", vMietvertrag.kaVname2)
                Word_Textmarke("Familienname1a", vMietvertrag.kaFname1)
                Word_Textmarke("Familienname2a", vMietvertrag.kaFname2)
                Word_Textmarke("Geburtsname1a", vMietvertrag.kaMname1)
                Word_Textmarke("Geburtsname2a", vMietvertrag.kaMname2)

                Word_Textmarke("Titel1a", vMietvertrag.kaTitel1)
                Word_Textmarke("Titel2a", vMietvertrag.kaTitel2)

                Word_Textmarke("Geburtsdatum1a", vMietvertrag.kaGebdat1)
                Word_Textmarke("Geburtsdatum2a", vMietvertrag.kaGebdat2)
                Word_Textmarke("Geburtsort1a", vMietvertrag.kaGebort1)
                Word_Textmarke("Geburtsort2a", vMietvertrag.kaGebort2)
                Word_Textmarke("SVNR1a", vMietvertrag.kaSvnr1)
                Word_Textmarke("SVNR2a", vMietvertrag.kaSvnr2)
                Word_Textmarke("Beruf1a", vMietvertrag.kaBeruf1)
                Word_Textmarke("Beruf2a", vMietvertrag.kaBeruf2)
                Word_Textmarke("Staatsb1a", vMietvertrag.kaStaatsb1)
                Word_Textmarke("Staatsb2a", vMietvertrag.kaStaatsb2)

                Word_Textmarke("Anschrift1a", vMietvertrag.kaAnschrift1)
                Word_Textmarke("Anschrift2a", vMietvertrag.kaAnschrift2)
                Word_Textmarke("Land1a", vMietvertrag.kaLandBez1)
                Word_Textmarke("Land2a", vMietvertrag.kaLandBez2)
                Word_Textmarke("Telefon1a", vMietvertrag.kaTelefon1)
                Word_Textmarke("Telefon2a", vMietvertrag.kaTelefon2)
                Word_Textmarke("TelefonFirma1a", vMietvertrag.kaTelefonFirma1)
                Word_Textmarke("TelefonFirma2a", vMietvertrag.kaTelefonFirma2)

                Word_Textmarke("Tel1a", vMietvertrag.kaTel1)
                Word_Textmarke("Tel2a", vMietvertrag.kaTel2)
                Word_Textmarke("Mobil1a", vMietvertrag.kaMobil1)
                Word_Textmarke("Mobil2a", vMietvertrag.kaMobil2)
                Word_Textmarke("TelFirma1a", vMietvertrag.kaTel1Firma)
                Word_Textmarke("TelFirma2a", vMietvertrag.kaTel2Firma)
                Word_Textmarke("MobilFirma1a", vMietvertrag.kaMobil1Firma)
                Word_Textmarke("MobilFirma2a", vMietvertrag.kaMobil2Firma)
                Word_Textmarke("Fax1a", vMietvertrag.kaFax1)
                Word_Textmarke("Fax2a", vMietvertrag.kaFax2)
                Word_Textmarke("eMail1a", vMietvertrag.kaEmail1)
                Word_Textmarke("eMail2a", vMietvertrag.kaEmail2)
                Word_Textmarke("Familienstand1a", vMietvertrag.kaFamstand1)
                Word_Textmarke("Familienstand2a", vMietvertrag.kafamstand2)

                Word_Textmarke("MieterUID1a", vMietvertrag.raUid1)
                Word_Textmarke("MieterUID2a", vMietvertrag.raUid2)

                Word_Textmarke("Name1vollständiga", vMietvertrag.kaName1Komplett)
                Word_Textmarke("Name2vollständiga", vMietvertrag.kaName2Komplett)

                Word_Textmarke("MieterName1a", vMietvertrag.kaMieter1)
                Word_Textmarke("MieterName2a", vMietvertrag.kaMieter2)
                Word_Textmarke("Name1a", vMietvertrag.raName1)
                Word_Textmarke("Name2a", vMietvertrag.raName2)
                Word_Textmarke("Name1oAa", vMietvertrag.raName1oA)
                Word_Textmarke("Name2oAa", vMietvertrag.raName2oA)

                Word_Textmarke("Anschrift1einza", vMietvertrag.kaAnschrift1einz)
                Word_Textmarke("Anschrift2einza", vMietvertrag.kaAnschrift2einz)

                ' Tenant name lines as used for bank purposes, with and without address, each
                ' under two names.
                Word_Textmarke("Mieter", vMietvertrag.baBankNamenMieter)
                Word_Textmarke("MieteroA", vMietvertrag.baBankNamenMieteroA)
                Word_Textmarke("MieterMitAnschrift", vMietvertrag.kaMieterKomplett)

                Word_Textmarke("Mieter1", vMietvertrag.baBankNamenMieter)
                Word_Textmarke("MieteroA1", vMietvertrag.baBankNamenMieteroA)
                Word_Textmarke("MieterMitAnschrift1", vMietvertrag.kaMieterKomplett)

                ''''''TopListeIndex1Call
                If WordDoc.Bookmarks.Exists("TopListeIndex1") Then
                    Try
                        WordApp.ActiveDocument.Range.Bookmarks.Item("TopListeIndex1").Select
                        Dim write_pos As Integer
                        Do
                            write_pos = 0
                            For i = 1 To rtListe_MVERTRAG_TOP.Count_MVERTRAG_TOP
                                ' A unit row with no matching unit record still gets a line, built
                                ' from an empty TOPS record.
                                Dim vMVTedentified As MVERTRAG_TOP = rtListe_MVERTRAG_TOP.Get_MVERTRAG_TOP(i)
                                Dim vTOP_einzel As New TOPS
                                vTOP_einzel = vTOP_einzel.Read_TOPS(vMVTedentified.MVTprojektnr, vMVTedentified.MVTeinheitennr, "")
                                If vTOP_einzel Is Nothing Then
                                    vTOP_einzel = New TOPS
                                End If

                                write_pos = write_pos + 1

                                If write_pos > 1 Then
                                    WordApp.Selection.InsertRowsBelow(1)
                                    WordApp.Selection.MoveStart(10)
                                End If
                                ' " Top " is inserted only when the unit type's third code
                                ' designation is "1" and the unit number does not already start
                                ' with "TOP" in any case. This table prints TOPparifizierung after
                                ' the type; the second table prints TOPeinheitennr.
                                If LadeCodebezeichnung_3("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A") = "1" And Not vTOP_einzel.TOPeinheitennr.ToUpper.StartsWith("TOP") Then
                                    WordApp.Selection.TypeText(LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A") & " Top " & vTOP_einzel.TOPparifizierung)
                                Else
                                    WordApp.Selection.TypeText(LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A") & " " & vTOP_einzel.TOPparifizierung)
                                End If
                                WordApp.Selection.MoveRight(12)
                                ' Columns in order: old netto, applied percentage, increase, new
                                ' netto. For example, 500.00, 8.00, 40.00, 540.00, the same
                                ' rounding as the stored update.
                                WordApp.Selection.TypeText(Format(vMVTedentified.MVTnetto, "#,###,##0.00"))
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(vIndez, "#0.00"))
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(MathRound(Convert.ToDouble(vMVTedentified.MVTnetto) * vIndez / 100, 2), "#,###,##0.00"))
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(Convert.ToDouble(vMVTedentified.MVTnetto) + MathRound((Convert.ToDouble(vMVTedentified.MVTnetto) * vIndez / 100), 2), "#,###,##0.00"))


                                ' An operating-cost line is added only when the row has a non-zero
                                ' operating-cost amount and is marked "J" for indexing.
                                If Not vMVTedentified.MVTnetto2 = 0 And vMVTedentified.MVTbkindex = "J" Then
                                    write_pos = write_pos + 1

                                    If write_pos > 1 Then
                                        WordApp.Selection.InsertRowsBelow(1)
                                        WordApp.Selection.MoveStart(10)
                                    End If
                                    WordApp.Selection.TypeText("Betriebskosten Akonto " & LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A"))
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText(Format(vMVTedentified.MVTnetto2, "#,###,##0.00"))
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText(Format(vIndez, "#0.00"))
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText(Format(MathRound(Convert.ToDouble(vMVTedentified.MVTnetto2) * vIndez / 100, 2), "#,###,##0.00"))
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText(Format(Convert.ToDouble(vMVTedentified.MVTnetto2) + MathRound((Convert.ToDouble(vMVTedentified.MVTnetto2) * vIndez / 100), 2), "#,###,##0.00"))
                                End If

                                vMVTedentified = Nothing
                            Next i
                            ' The flags are declared outside the document loop and are reset at
                            ' the start of each pass.
                            If WordDoc.Bookmarks.Exists("TopListeIndex1a") And Not vTopListeIndex1a Then
                                Try
                                    vTopListeIndex1a = True
                                    WordApp.ActiveDocument.Range.Bookmarks.Item("TopListeIndex1a").Select

                                Catch
                                    Exit Do
                                End Try
                            Else
                                Exit Do
                            End If
                        Loop

                    Catch ex As Exception
                        ' Any table error is reported, and the document carries on with the
                        ' remaining bookmarks.
                        MsgBox("Fehler bei Verarbeitung der Textmarke »TopListeIndex1«" & vbNewLine & vbNewLine & ex.ToString, vbInformation, "Microsoft Word")
                    End Try
                End If


                ''''''TopListeIndex2Call
                If WordDoc.Bookmarks.Exists("TopListeIndex2") Then
                    Try
                        WordApp.ActiveDocument.Range.Bookmarks.Item("TopListeIndex2").Select
                        Dim write_pos As Integer
                        Dim vNetto As Double
                        Dim vMwSt As Double
                        Dim vBrutto As Double

                        Do
                            write_pos = 0
                            For i = 1 To rtListe_MVERTRAG_TOP.Count_MVERTRAG_TOP
                                Dim vMVTedentified As MVERTRAG_TOP = rtListe_MVERTRAG_TOP.Get_MVERTRAG_TOP(i)
                                ' Recomputes the new amounts from the list's MVTnetto with the
                                ' same rounding as the update above, instead of reading the stored
                                ' …A fields.
                                vNetto = vMVTedentified.MVTnetto + MathRound((vMVTedentified.MVTnetto * vIndez / 100), 2)
                                vMwSt = MathRound((vNetto * vMVTedentified.MVTmwstproz) / 100, 2)
                                vBrutto = vNetto + vMwSt

                                Dim vTOP_einzel As New TOPS
                                vTOP_einzel = vTOP_einzel.Read_TOPS(vMVTedentified.MVTprojektnr, vMVTedentified.MVTeinheitennr, "")
                                If vTOP_einzel Is Nothing Then
                                    vTOP_einzel = New TOPS
                                End If

                                write_pos = write_pos + 1

                                If write_pos > 1 Then
                                    WordApp.Selection.InsertRowsBelow(1)
                                    WordApp.Selection.MoveStart(10)
                                End If
                                If LadeCodebezeichnung_3("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A") = "1" And Not vTOP_einzel.TOPeinheitennr.ToUpper.StartsWith("TOP") Then
                                    WordApp.Selection.TypeText(LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A") & " Top " & vTOP_einzel.TOPeinheitennr)
                                Else
                                    WordApp.Selection.TypeText(LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A") & " " & vTOP_einzel.TOPeinheitennr)
                                End If

                                WordApp.Selection.MoveRight(12)
                                ' For tax-free rows, only the gross column is filled. For example,
                                ' 540.00 at 0 leaves the netto, rate and tax cells empty and shows
                                ' 540.00 as gross.
                                If vMVTedentified.MVTmwstproz > 0 Then
                                    WordApp.Selection.TypeText(Format(vNetto, "#,###,##0.00"))
                                End If
                                WordApp.Selection.MoveRight(12)
                                If vMVTedentified.MVTmwstproz > 0 Then
                                    WordApp.Selection.TypeText(Format(vMVTedentified.MVTmwstproz, "#0.00"))
                                End If
                                WordApp.Selection.MoveRight(12)
                                If vMVTedentified.MVTmwstproz > 0 Then
                                    WordApp.Selection.TypeText(Format(vMwSt, "#,###,##0.00"))
                                End If
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(vBrutto, "#,###,##0.00"))


                                ' The operating-cost line appears whenever MVTnetto2 is positive.
                                ' It is indexed only for rows marked "J"; otherwise the old netto
                                ' is taxed at MVTmwstproz2 unchanged.
                                If vMVTedentified.MVTnetto2 > 0 Then
                                    write_pos = write_pos + 1

                                    If write_pos > 1 Then
                                        WordApp.Selection.InsertRowsBelow(1)
                                        WordApp.Selection.MoveStart(10)
                                    End If
                                    If vMVTedentified.MVTbkindex = "J" Then
                                        vNetto = vMVTedentified.MVTnetto2 + MathRound((vMVTedentified.MVTnetto2 * vIndez / 100), 2)
                                    Else
                                        vNetto = vMVTedentified.MVTnetto2
                                    End If
                                    vMwSt = MathRound((vNetto * vMVTedentified.MVTmwstproz2) / 100, 2)
                                    vBrutto = vNetto + vMwSt
                                    WordApp.Selection.TypeText("Betriebskosten Akonto " & LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A"))

                                    WordApp.Selection.MoveRight(12)
                                    If vMVTedentified.MVTmwstproz2 > 0 Then
                                        WordApp.Selection.TypeText(Format(vNetto, "#,###,##0.00"))
                                    End If
                                    WordApp.Selection.MoveRight(12)
                                    If vMVTedentified.MVTmwstproz2 > 0 Then
                                        WordApp.Selection.TypeText(Format(vMVTedentified.MVTmwstproz2, "#0.00"))
                                    End If
                                    WordApp.Selection.MoveRight(12)
                                    If vMVTedentified.MVTmwstproz2 > 0 Then
                                        WordApp.Selection.TypeText(Format(vMwSt, "#,###,##0.00"))
                                    End If
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText(Format(vBrutto, "#,###,##0.00"))

                                End If


                                vMVTedentified = Nothing
                            Next i


                            ' The second table is repeated once at TopListeIndex2a, on the same
                            ' rules as the first.
                            If WordDoc.Bookmarks.Exists("TopListeIndex2a") And Not vTopListeIndex2a Then
                                Try
                                    vTopListeIndex2a = True
                                    WordApp.ActiveDocument.Range.Bookmarks.Item("TopListeIndex2a").Select

                                Catch
                                    Exit Do
                                End Try
                            Else
                                Exit Do
                            End If
                        Loop

                    Catch ex As Exception
                        MsgBox("Fehler bei Verarbeitung der Textmarke »TopListeIndex2«" & vbNewLine & vbNewLine & ex.ToString, vbInformation, "Microsoft Word")
                    End Try
                End If

                'Einheiten konkret benannt
                Dim vWEBuchung As String = ""
                ' Units are numbered from 1 in bookmark names, while kaTops is zero-based, so
                ' TOP1… marks come from entry 0.
                For i = 1 To vMietvertrag.kaTops.Count
                    Dim vTOP_einzel As New TOPS
                    vMVT = vMV.kaTops(i - 1)
                    vTOP_einzel = vTOP_einzel.Read_TOPS(vMietvertrag.kaProjektnr, vMVT.MVTeinheitennr, "")
                    If vTOP_einzel Is Nothing Then
                        vTOP_einzel = New TOPS
                    End If

                    Dim vTOP As MVERTRAG_TOP
                    vTOP = vMVT

                    'Top1
                    Word_Textmarke("TOP" & i, vTOP_einzel.TOPeinheitennr)
                    Word_Textmarke("TOP" & i & "a", vTOP_einzel.TOPeinheitennr)
                    Word_Textmarke("TOP" & i & "b", vTOP_einzel.TOPeinheitennr)
                    Word_Textmarke("TOP" & i & "c", vTOP_einzel.TOPeinheitennr)
                    Word_Textmarke("TOP" & i & "d", vTOP_einzel.TOPeinheitennr)

                    Word_Textmarke("TOP" & i & "bezeichnung", LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A"))
                    Word_Textmarke("TOP" & i & "bezeichnunga", LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A"))
                    Word_Textmarke("TOP" & i & "bezeichnungb", LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A"))
                    Word_Textmarke("TOP" & i & "text", LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A") & " Top " & vTOP_einzel.TOPeinheitennr)
                    Word_Textmarke("TOP" & i & "texta", LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A") & " Top " & vTOP_einzel.TOPeinheitennr)
                    Word_Textmarke("TOP" & i & "textb", LadeCodebezeichnung_2("EINHEITENART", vTOP_einzel.TOPeinheitenart, "A") & " Top " & vTOP_einzel.TOPeinheitennr)

                    Word_Textmarke("TOP" & i & "Par", vTOP_einzel.TOPparifizierung)
                    Word_Textmarke("TOP" & i & "Para", vTOP_einzel.TOPparifizierung)
                    Word_Textmarke("TOP" & i & "Parb", vTOP_einzel.TOPparifizierung)
                    Word_Textmarke("TOP" & i & "geschoss", LadeCodebezeichnung("GESCHOSS", vTOP_einzel.TOPgeschoss, "A"))
                    Word_Textmarke("TOP" & i & "geschossLang", LadeCodebezeichnung_2("GESCHOSS", vTOP_einzel.TOPgeschoss, "A"))
                    Word_Textmarke("TOP" & i & "sonstigeText", LadeCodebezeichnung_2("SONSTFLAECHE", vTOP_einzel.TOPsonstflaeche, "A"))

                    Word_Textmarke("TOP" & i & "strasse", vTOP_einzel.TOPstrasse)
                    Word_Textmarke("TOP" & i & "plz", vTOP_einzel.TOPplz)
                    Word_Textmarke("TOP" & i & "ort", vTOP_einzel.TOPort)
                    Word_Textmarke("TOP" & i & "beschreibung", vTOP_einzel.TOPobjekt)
                    Word_Textmarke("TOP" & i & "ausstattung", vTOP_einzel.TOPausstattung)
                    Word_Textmarke("TOP" & i & "bemerkung", vTOP_einzel.TOPvkbemnetto)
                    Word_Textmarke("TOP" & i & "EHtgplatz", vTOP_einzel.TOPeinheitennrTG)
                    Word_Textmarke("TOP" & i & "EHkeller", vTOP_einzel.TOPeinheitennrKE)
                    Word_Textmarke("TOP" & i & "nutzwert", vTOP_einzel.TOPnutzwert)
                    ' Whole room counts print without decimals, for example 3 becomes "3-Zimmer".
                    ' Fractions keep one decimal, for example 2.5 becomes "2.5-Zimmer", with the
                    ' current culture's decimal separator.
                    If Math.Ceiling(vTOP_einzel.TOPzimmer) = Math.Floor(vTOP_einzel.TOPzimmer) Then
                        Word_Textmarke("TOP" & i & "zimmer", Format(vTOP_einzel.TOPzimmer, "#") & "-Zimmer")
                        Word_Textmarke("TOP" & i & "zimmerAnzahl", Format(vTOP_einzel.TOPzimmer, "#"))
                    Else
                        Word_Textmarke("TOP" & i & "zimmer", Format(vTOP_einzel.TOPzimmer, "#.0") & "-Zimmer")
                        Word_Textmarke("TOP" & i & "zimmerAnzahl", Format(vTOP_einzel.TOPzimmer, "#.0"))
                    End If

                    ' Only the first unit decides the balcony/terrace wording. For example,
                    ' balcony 6 and terrace 0 give " [und Balkon]", and both positive give " [und
                    ' Balkon/Terrasse]".
                    If i = 1 Then
                        If vTOP_einzel.TOPbalkon > 0 Then
                            vWEBuchung = " [und Balkon]"
                            If vTOP_einzel.TOPterasse > 0 Then
                                vWEBuchung = " [und Balkon/Terrasse]"
                            End If
                        Else
                            If vTOP_einzel.TOPterasse > 0 Then
                                vWEBuchung = " [und Terrasse]"
                            End If
                        End If
                    End If
                    ' Current rent amounts as stored on the unit row, before indexation.
                    Word_Textmarke("TOP" & i & "netto", Format(vTOP.MVTnetto, "#,###,##0.00"))
                    Word_Textmarke("TOP" & i & "mwstproz", Format(vTOP.MVTmwstproz, "#0.00"))
                    Word_Textmarke("TOP" & i & "mwstproz0", Format(vTOP.MVTmwstproz, "#0"))


                    Word_Textmarke("TOP" & i & "mwst", Format(vTOP.MVTmwst, "#,###,##0.00"))
                    Word_Textmarke("TOP" & i & "brutto", Format(vTOP.MVTbrutto, "#,###,##0.00"))
                    ' Gross rent per square metre, written only for a positive living area so the
                    ' division has a non-zero divisor. For example, 594.00 over 60 m² gives 9.90.
                    If vTOP_einzel.TOPwohnflaeche > 0 Then
                        Word_Textmarke("TOP" & i & "mieteprom2", Format(MathRound(vTOP.MVTbrutto / vTOP_einzel.TOPwohnflaeche, 2), "#,##0.00"))
                    End If
                    Word_Textmarke("TOP" & i & "nettoBK", Format(vTOP.MVTnetto2, "#,###,##0.00"))
                    Word_Textmarke("TOP" & i & "mwstprozBK", Format(vTOP.MVTmwstproz2, "#0.00"))
                    Word_Textmarke("TOP" & i & "mwstproz0BK", Format(vTOP.MVTmwstproz2, "#0"))


                    Word_Textmarke("TOP" & i & "mwstBK", Format(vTOP.MVTmwst2, "#,###,##0.00"))
                    Word_Textmarke("TOP" & i & "bruttoBK", Format(vTOP.MVTbrutto2, "#,###,##0.00"))
                    If vTOP_einzel.TOPwohnflaeche > 0 Then
                        Word_Textmarke("TOP" & i & "bkprom2", Format(MathRound(vTOP.MVTbrutto2 / vTOP_einzel.TOPwohnflaeche, 2), "#,##0.00"))
                    End If


                    ' New rent per unit, computed with the same rounding as the stored update. For
                    ' example, 500.00 at 8.0 gives 540.00 netto, 54.00 tax at 10 and 594.00 gross.
                    vBetrag1x = Convert.ToDouble(vTOP.MVTnetto) + MathRound((Convert.ToDouble(vTOP.MVTnetto) * vIndez / 100), 2)
                    vBetrag2x = MathRound(((vBetrag1x * Convert.ToDouble(vTOP.MVTmwstproz)) / 100), 2)
                    vBetrag3x = vBetrag1x + vBetrag2x

                    Word_Textmarke("TOP" & i & "nettoNeu", Format(vBetrag1x, "#,###,##0.00"))
                    Word_Textmarke("TOP" & i & "mwstNeu", Format(vBetrag2x, "#,###,##0.00"))
                    Word_Textmarke("TOP" & i & "bruttoNeu", Format(vBetrag3x, "#,###,##0.00"))
                    If vTOP_einzel.TOPwohnflaeche > 0 Then
                        Word_Textmarke("TOP" & i & "mieteprom2neu", Format(MathRound(vBetrag3x / vTOP_einzel.TOPwohnflaeche, 2), "#,##0.00"))
                    End If

                    'Nebenkosten indexiert


                    vBetrag1x = Convert.ToDouble(vTOP.MVTnetto2) + MathRound((Convert.ToDouble(vTOP.MVTnetto2) * vIndez / 100), 2)
                    ' This recomputed operating-cost amount is indexed whatever MVTbkindex says
                    ' and feeds only bkprom2neu. The …BKneu marks show the stored …2A values from
                    ' vMietvertrag instead.
                    vBetrag2x = MathRound(((vBetrag1x * Convert.ToDouble(vTOP.MVTmwstproz2)) / 100), 2)
                    vBetrag3x = vBetrag1x + vBetrag2x

                    Word_Textmarke("TOP" & i & "nettoBKneu", Format(vMietvertrag.kaTops(i - 1).MVTnetto2A, "#,###,##0.00"))
                    Word_Textmarke("TOP" & i & "mwstBKneu", Format(vMietvertrag.kaTops(i - 1).MVTmwst2A, "#,###,##0.00"))
                    Word_Textmarke("TOP" & i & "bruttoBKneu", Format(vMietvertrag.kaTops(i - 1).MVTbrutto2A, "#,###,##0.00"))
                    If vTOP_einzel.TOPwohnflaeche > 0 Then
                        Word_Textmarke("TOP" & i & "bkprom2neu", Format(MathRound(vBetrag3x / vTOP_einzel.TOPwohnflaeche, 2), "#,##0.00"))
                    End If


                    ' Option PARSY4.x4 = "J" prints areas as whole numbers (branch further down);
                    ' otherwise they print with two decimals. Inside each branch, PARSY6.x6 = "N"
                    ' writes every area even when zero, and the other setting writes only positive
                    ' ones.
                    If Not Programmoptionen.PARSY4.x4 = "J" Then
                        If Not Programmoptionen.PARSY6.x6 = "N" Then
                            If vTOP_einzel.TOPwohnflaeche > 0 Then
                                Word_Textmarke("TOP" & i & "wohnfläche", Format(vTOP_einzel.TOPwohnflaeche, "###,##0.00"))
                            End If
                            If vTOP_einzel.TOPnutzflaeche > 0 Then
                                Word_Textmarke("TOP" & i & "fläche", Format(vTOP_einzel.TOPnutzflaeche, "###,##0.00"))
                            End If
                            If vTOP_einzel.TOPgarten > 0 Then
                                Word_Textmarke("TOP" & i & "garten", Format(vTOP_einzel.TOPgarten, "###,##0.00"))
                            End If
                            If vTOP_einzel.TOPterasse > 0 Then
                                Word_Textmarke("TOP" & i & "terrasse", Format(vTOP_einzel.TOPterasse, "###,##0.00"))
                            End If
                            If vTOP_einzel.TOPbalkon > 0 Then
                                Word_Textmarke("TOP" & i & "balkon", Format(vTOP_einzel.TOPbalkon, "###,##0.00"))
                            End If
                            If vTOP_einzel.TOPkellerabteil > 0 Then
                                Word_Textmarke("TOP" & i & "keller", Format(vTOP_einzel.TOPkellerabteil, "###,##0.00"))
                            End If
                            If vTOP_einzel.TOPloggia > 0 Then
                                Word_Textmarke("TOP" & i & "loggia", Format(vTOP_einzel.TOPloggia, "###,##0.00"))
                            End If
                            If vTOP_einzel.TOPsonstige > 0 Then
                                Word_Textmarke("TOP" & i & "sonstige", Format(vTOP_einzel.TOPsonstige, "###,##0.00"))
                            End If

                            ' Only the first unit with a garden sets "Gartenfläche". The flag is
                            ' cleared only for each new letter, so later units keep that text.
                            If vTOP_einzel.TOPgarten > 0 And Not vTopGartenBezeichnung Then
                                Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(vTOP_einzel.TOPgarten, "###,##0.00")) & " m².")
                                vTopGartenBezeichnung = True
                            End If
                        Else
                            ' In this branch, zero areas are written too. The first unit writes
                            ' Gartenfläche even when its garden area is 0.
                            Word_Textmarke("TOP" & i & "wohnfläche", Format(vTOP_einzel.TOPwohnflaeche, "###,##0.00"))
                            Word_Textmarke("TOP" & i & "fläche", Format(vTOP_einzel.TOPnutzflaeche, "###,##0.00"))
                            Word_Textmarke("TOP" & i & "garten", Format(vTOP_einzel.TOPgarten, "###,##0.00"))
                            Word_Textmarke("TOP" & i & "terrasse", Format(vTOP_einzel.TOPterasse, "###,##0.00"))
                            Word_Textmarke("TOP" & i & "balkon", Format(vTOP_einzel.TOPbalkon, "###,##0.00"))
                            Word_Textmarke("TOP" & i & "keller", Format(vTOP_einzel.TOPkellerabteil, "###,##0.00"))
                            Word_Textmarke("TOP" & i & "loggia", Format(vTOP_einzel.TOPloggia, "###,##0.00"))
                            Word_Textmarke("TOP" & i & "sonstige", Format(vTOP_einzel.TOPsonstige, "###,##0.00"))
                            If Not vTopGartenBezeichnung Then
                                Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(vTOP_einzel.TOPgarten, "###,##0.00")) & " m².")
                                vTopGartenBezeichnung = True
                            End If
                        End If

                    Else
                        If Not Programmoptionen.PARSY6.x6 = "N" Then
                            If vTOP_einzel.TOPwohnflaeche > 0 Then
                                ' Subtracting 0.49 before formatting without decimals pulls most
                                ' fractions down. For example, 75.60 becomes 75.11 and prints
                                ' "75", while 76.00 becomes 75.51 and prints "76".
                                Word_Textmarke("TOP" & i & "wohnfläche", Format(Convert.ToDouble(vTOP_einzel.TOPwohnflaeche) - 0.49, "###,##0"))
                            End If
                            If vTOP_einzel.TOPnutzflaeche > 0 Then
                                Word_Textmarke("TOP" & i & "fläche", Format(Convert.ToDouble(vTOP_einzel.TOPnutzflaeche) - 0.49, "###,##0"))
                            End If
                            If vTOP_einzel.TOPgarten > 0 Then
                                Word_Textmarke("TOP" & i & "garten", Format(Convert.ToDouble(vTOP_einzel.TOPgarten) - 0.49, "###,##0"))
                            End If
                            If vTOP_einzel.TOPterasse > 0 Then
                                Word_Textmarke("TOP" & i & "terrasse", Format(Convert.ToDouble(vTOP_einzel.TOPterasse) - 0.49, "###,##0"))
                            End If
                            If vTOP_einzel.TOPbalkon > 0 Then
                                Word_Textmarke("TOP" & i & "balkon", Format(Convert.ToDouble(vTOP_einzel.TOPbalkon) - 0.49, "###,##0"))
                            End If
                            If vTOP_einzel.TOPkellerabteil > 0 Then
                                Word_Textmarke("TOP" & i & "keller", Format(Convert.ToDouble(vTOP_einzel.TOPkellerabteil) - 0.49, "###,##0"))
                            End If
                            If vTOP_einzel.TOPloggia > 0 Then
                                Word_Textmarke("TOP" & i & "loggia", Format(Convert.ToDouble(vTOP_einzel.TOPloggia) - 0.49, "###,##0"))
                            End If
                            If vTOP_einzel.TOPsonstige > 0 Then
                                Word_Textmarke("TOP" & i & "sonstige", Format(Convert.ToDouble(vTOP_einzel.TOPsonstige) - 0.49, "###,##0"))
                            End If

                            If vTOP_einzel.TOPgarten > 0 And Not vTopGartenBezeichnung Then
                                Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(Convert.ToDouble(vTOP_einzel.TOPgarten) - 0.49, "###,##0")) & " m².")
                                vTopGartenBezeichnung = True
                            End If
                        Else
                            Word_Textmarke("TOP" & i & "wohnfläche", Format(Convert.ToDouble(vTOP_einzel.TOPwohnflaeche) - 0.49, "###,##0"))
                            Word_Textmarke("TOP" & i & "fläche", Format(Convert.ToDouble(vTOP_einzel.TOPnutzflaeche) - 0.49, "###,##0"))
                            Word_Textmarke("TOP" & i & "garten", Format(Convert.ToDouble(vTOP_einzel.TOPgarten) - 0.49, "###,##0"))
                            Word_Textmarke("TOP" & i & "terrasse", Format(Convert.ToDouble(vTOP_einzel.TOPterasse) - 0.49, "###,##0"))
                            Word_Textmarke("TOP" & i & "balkon", Format(Convert.ToDouble(vTOP_einzel.TOPbalkon) - 0.49, "###,##0"))
                            Word_Textmarke("TOP" & i & "keller", Format(Convert.ToDouble(vTOP_einzel.TOPkellerabteil) - 0.49, "###,##0"))
                            Word_Textmarke("TOP" & i & "loggia", Format(Convert.ToDouble(vTOP_einzel.TOPloggia) - 0.49, "###,##0"))
                            Word_Textmarke("TOP" & i & "sonstige", Format(Convert.ToDouble(vTOP_einzel.TOPsonstige) - 0.49, "###,##0"))

                            If Not vTopGartenBezeichnung Then
                                Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(Convert.ToDouble(vTOP_einzel.TOPgarten) - 0.49, "###,##0")) & " m².")
                                vTopGartenBezeichnung = True
                            End If

                        End If

                    End If

                    vTOP = Nothing
                Next i
                '''''''''''''''''''''''''''''''''''''''''''''
                Word_Textmarke("BalkonTerrasse", vWEBuchung)


                ''''''''2.Drucken    ''Terraindrucken ''Kopf ohne Rahmen
                If nCopies >= 0 Then
                    WordApp.ActivePrinter = nDrucker
                    WordApp.PrintOut(, , 0)
                End If

                Try
                    ' Field update errors are ignored so the document can still be saved.
                    WordDoc.Fields.Update()
                Catch

                End Try


                ' Saved before the copy mark is set, so the stored document never carries KOPIE.
                WordDoc.Save()

                'Kopien für die AusdruckIstGeladen
                If nCopies >= 1 Then
                    ' Copies are printed with the KOPIE mark filled in. For example, nCopies = 2
                    ' yields one original plus two marked copies.
                    Word_Textmarke("Kopie", "KOPIE")
                    For i = 1 To nCopies
                        WordApp.PrintOut(, , 0)
                    Next

                End If

                ' Closing without saving discards the KOPIE mark. The shared document reference is
                ' cleared before any next pass opens another file.
                WordDoc.Close(False)
                WordDoc = Nothing

                ' A second pass happens only after the first document and only when it named an
                ' additional document. Otherwise, and always after the second pass, the loop ends.
                If hDokumentart = "1" And Not vMV_ZusDok = "" Then
                    hDokumentart = "2"
                Else
                    Exit Do
                End If

            Loop

            ' Business-case number of the document handled last, which after two passes is the
            ' additional document's.
            Return vMV_DOK.aaGfnummer

        Catch ex As Exception
            ' Any unhandled error resets the cursor, shows the full exception, lets Word_Cleanup
            ' release the Word objects and returns 0. Database changes already saved above remain.
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei Druck Beleg")
            Call Word_Cleanup()
            Return 0
        End Try

    End Function

#End Region


End Class
