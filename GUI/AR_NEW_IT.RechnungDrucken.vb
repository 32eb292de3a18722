' Prints an invoice through Word automation. On the first print it opens the document created by
' the case-file link, fills its bookmarks from the invoice, contract, addresses, units and
' positions, then prints and saves it. It writes the store id and case-file numbers back to the
' invoice, so later calls only reopen and print the archived file. A Do loop repeats the
' fill-print-save steps for an additional document named by the link: a three-character code
' becomes a second linked document, a code starting with "*" becomes a linked document appended to
' the previous one, and other codes become a report. Form-level state such as Abruftyp, WordApp
' and WordDoc carries over between passes, and Word_Cleanup runs on every exit after Word has been
' obtained.
Imports System.Threading
Imports GBO
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class AR_NEW_IT
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fills the Word template of an invoice, links it to the case file, prints it and handles any
    ''' attached document, report or extra pass. On the first print of an invoice, ARKstoreid is
    ''' still 0 and the document is built from scratch. Once it is filled, saved and linked, later
    ''' calls only reprint the archived file. With nCopies below 0, nothing is printed on the first
    ''' print, but the document is still filled, saved and linked. With nCopies of 1 or more, that
    ''' many extra copies marked KOPIE follow the original. Returns False when Word cannot start,
    ''' when linking fails or when any step throws.
    ''' </summary>
    Private Function Rechnung_drucken_2(nRechnungsnr As Long, nDrucker As String, nCopies As Long) As Boolean
        ' Path of the document from the previous pass, captured in the Case Else branch so that a
        ' "ZD*" pass can reopen that file and append its own document to it.
        Dim dt As String
        ' Result of the case-file link for the current pass. Its aaDocument path, case-file number
        ' and additional-document fields drive each pass, and each pass replaces it with a new
        ' link.
        Dim gz As GBO.GFALL_verlinken
        ' Title of the additional document, taken from the first link and passed to the report
        ' call as its title.
        Dim hb As String
        ' Code of the additional document returned by the invoice link. Its form (three
        ' characters, leading "*", "name|V") selects the next pass, and it is set to "RZA" for the
        ' third-address pass.
        Dim ha As String
        ' Starts False and is never reset inside the loop, so the garden sentence is written at
        ' most once per call, by the first unit that qualifies in any pass.
        Dim bGartenText As Boolean
        Dim nGrundkostenanteil As Double

        ' Loop counter shared by the unit loop and the down-payment loop; each For statement
        ' resets it.
        Dim i As Long

        Dim rCODE As New GBO.CODE_POS
        ' Invoice header, loaded below and, on the first print, updated with the store id and
        ' case-file numbers.
        Dim rAR As New GBO.AR
        ' Earlier down-payment invoices for a final invoice; filled only in the SRV branch.
        Dim rARL As New GBO.ARListe
        ' Current invoice position while the position tables are typed; reassigned for each index.
        Dim rARP As New GBO.AR_POS
        ' Invoice positions, loaded once before Word is started and reused by every pass and by
        ' both position blocks.
        Dim rARLP As New GBO.AR_POSListe
        ' Store record, read only in the archive branch to find the saved file name.
        Dim rSTORE As New GBO.MIVILOR
        ' Contract of the invoice. Its third address, tax type, special note and dates feed the
        ' bookmarks and decide on the extra third-address pass.
        Dim bwKVK As New GBO.KVERTRAG
        Dim rKVKL As New GBO.KVERTRAG_POSListe

        Dim fSplitrun As Boolean
        Dim zSplitrun As Long = 1
        fSplitrun = (RechnungsSplit > 0)
        If fSplitrun Then zSplitrun = 2

        ' All later steps read from this record, so it is loaded before Word is touched. Its
        ' ARKstoreid decides between building the document and reprinting the stored file.
        rAR = rAR.Read_AR(nRechnungsnr)
        '------------------------------------------------------------------------------------------------------------------------------------
        bwKVK = bwKVK.Read_KVERTRAG(rAR.ARKvertragsnr)
        Dim cPRJland2 As String = LadeCodebezeichnung_3("VERKAUFSSTEUERUNG", rPJ.PJland2, "A")
        Dim rKVP As New KVERTRAG_POS
        ' Position 99 of the contract is read; bHDarstellung only records whether that position
        ' exists.
        rKVP = rKVP.Read_KVERTRAG_POS(rAR.ARKvertragsnr, 99)
        Dim bHDarstellung As Boolean = False
        If rKVP IsNot Nothing Then bHDarstellung = True
        '------------------------------------------------------------------------------------------------------------------------------------

        rARLP.Load_AR_POS_Liste("", "WHERE ARParechnungsnr = " & nRechnungsnr & " AND ARPpositionsart <> '8' ORDER BY ARParechnungspos")

        'sp1
        Try

            ' Reuses a Word instance already held by the form and starts a new one through COM
            ' only when none exists. A failure to start Word ends the method with False before
            ' anything is printed or written.
            If WordApp Is Nothing Then
                WordApp = CreateObject("Word.Application")
                ' IstGeladen is False when this call started Word and True when an existing
                ' instance was reused.
                IstGeladen = False
            Else
                IstGeladen = True
            End If

        Catch excError As Exception
            ' Shows the full exception text. No cleanup runs here because no Word instance was
            ' obtained.
            MsgBox("Word kann nicht gestartet werden" & vbNewLine & excError.ToString, MsgBoxStyle.Critical, "Rechnung drucken")
            Return False
        End Try

        ' Word stays hidden while bookmarks are filled and documents are printed.
        WordApp.Visible = False
        '02.06.2022
        If VELLENIA.syKonstanten.gWinUser = "pelvetor" Then
            ' For one specific Windows user the Word window is shown instead, so the filling can
            ' be watched.
            WordApp.Visible = True
        End If


        ' Wait cursor for the duration of the call; each failure return below sets it back to
        ' Default.
        Me.Cursor = Cursors.WaitCursor
        ' Pauses the UI thread for 300 ms before Word is used.
        Thread.Sleep(300)

        ' A store id of 0 means the invoice has no archived document yet, so it is built from the
        ' template. Any other value reprints the stored file in the Else branch.
        If rAR.ARKstoreid = 0 Then
            ' Pass type of the loop: "RE" is the invoice itself, "ZD" a second linked document and
            ' "ZD*" a document appended to the previous one. It starts as "RE", so the first pass
            ' always builds the invoice.
            Dim nAbrTyp As String
            nAbrTyp = "RE"
            'sp2
            Try
                ' Prepared contract data, using the bank connection chosen in the form. If no bank
                ' item is selected, reading SelectedItem throws, and the outer handler shows the
                ' error and returns False.
                Dim rAusf As New GBO.Kaufvertrag_aufbereitet(rAR.ARKvertragsnr, txtXXXbankverbindung.SelectedItem.DataValue)
                ' Called on the same object before any of its amounts are written into the
                ' document.
                rAusf.Abrechnungsstand(rAR.ARKvertragsnr, rAR.ARKarechnungsnr)
                '-------------------------------------------------------------------------------------------------------------------------------------------
                Dim rKfa As New GBO.Adresse_aufbereitet(rAR.ARKadnr, "P", False, True)
                ' Each iteration is one pass over the link, fill, print and save steps. Continue
                ' Do starts the next pass early, and the pass otherwise ends with Exit Do unless
                ' the third-address pass is still due.
                Do
                    ' Selects how the link for this pass is created. Only the "RE" pass uses the
                    ' invoice's tax type and writes its link result back to the invoice.
                    Select Case nAbrTyp
                        Case "RE"
                            '   Standard
                            gz = New GBO.GFALL_verlinken(Abruftyp, rAR.ARKprojektnr, rAR.ARKadnr, rAR.ARKadnr2, rAR.ARKarechnungsnr, rAR.ARKsteuertyp)
                            ' A case-file number of 0 means linking failed. The method stops with
                            ' False before any document is opened or the invoice record is
                            ' changed.
                            If gz.aaGfnummer = 0 Then
                                Me.Cursor = Cursors.Default
                                Word_Cleanup()
                                Return False
                            Else
                                ' The store id and case file numbers are written back to the
                                ' invoice once its document is filled and saved below. From then
                                ' on every call takes the archive branch and reprints this stored
                                ' file instead of rebuilding it.
                                rAR.ARKstoreid = gz.aaStoreid
                                rAR.ARKgfnummer = gz.aaGfnummer
                                rAR.ARKgfnrpos = gz.aaGfnrpos
                            End If
                            ' The additional-document code and title come only from the invoice's
                            ' own link. Later passes keep these values unless the code is
                            ' rewritten below.
                            ha = gz.aaZusatzDokument
                            hb = gz.aaZusatzDokumentTitel

                        Case "ZD"
                            ' The second document is linked with the additional-document code in
                            ' place of Abruftyp and with tax type 0. A failed link here returns
                            ' False even though the invoice has already been printed, saved and
                            ' updated by the first pass.
                            gz = New GBO.GFALL_verlinken(ha, rAR.ARKprojektnr, rAR.ARKadnr, rAR.ARKadnr2, rAR.ARKarechnungsnr, 0)
                            If gz.aaGfnummer = 0 Then
                                Me.Cursor = Cursors.Default
                                Word_Cleanup()
                                Return False
                            End If

                        ' Used for "ZD*" passes, whose code comes either from a leading "*" or
                        ' from "RZA".
                        Case Else
                            ' dt must be taken before gz is replaced on the next line; after that
                            ' the path of the previous pass's document is no longer available.
                            dt = gz.aaDocument
                            ' This link gets only the code and the project, without addresses or
                            ' an invoice number, and its case-file number is not checked.
                            gz = New GBO.GFALL_verlinken(ha, rAR.ARKprojektnr)
                    End Select

                    ' When the contract names a third address, a distribution entry for it is
                    ' added under this pass's case-file number. This happens once in every pass,
                    ' including the extra ones.
                    If bwKVK.KVKadnr3 > 0 Then
                        Dim gfVTL As New GFALL_VTL
                        gfVTL.GFVgfnummer = gz.aaGfnummer
                        gfVTL.GFVadnr = bwKVK.KVKadnr3
                        gfVTL.GFVsort = bwKVK._ADsube3
                        gfVTL.GFVkopie = -1
                        gfVTL.Insert_GFALL_VTL_nocheck(gfVTL)
                    End If

                    '---------------------------------------------------------------------------------------------
                    WordDoc = WordApp.Documents.Open(gz.aaDocument)

                    Try
                        ' 3 is Word's print-layout view. Failure is ignored because the view only
                        ' affects display.
                        WordDoc.ActiveWindow.View.Type = 3
                    Catch
                    End Try

                    Dim fr As New GBO.DOKVL

                    ' Region "998" of the project's document list names a header block file under
                    ' gDokPath. If the entry is missing or has no file, program option PARSY5.x1
                    ' is used instead. If that is empty too, no header block is inserted.
                    fr = fr.Read_DOKVL_Bereich(rAR.ARKprojektnr, "998")
                    If fr IsNot Nothing Then
                        If Len(fr.DVLfile) > 0 Then
                            Word_Baustein("Kopfzeilen", gDokPath & "\" & fr.DVLfile)
                        ElseIf Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then
                            Word_Baustein("Kopfzeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1)
                        End If
                    ElseIf Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then
                        Word_Baustein("Kopfzeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1)
                    End If

                    fr = New GBO.DOKVL
                    ' Same precedence for the footer block: region "999" first, then program
                    ' option PARSY5.x2.
                    fr = fr.Read_DOKVL_Bereich(rAR.ARKprojektnr, "999")
                    If fr IsNot Nothing Then
                        If Len(fr.DVLfile) > 0 Then
                            Word_Baustein("Fusszeilen", gDokPath & "\" & fr.DVLfile)
                        ElseIf Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then
                            Word_Baustein("Fusszeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2)
                        End If
                    ElseIf Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then
                        Word_Baustein("Fusszeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2)
                    End If

                    Dim rUser As New BENUTZER
                    ' Current Windows user, whose name, short sign, signature text and signature
                    ' picture fill the Benutzer bookmarks.
                    rUser = rUser.Read_BENUTZER(gWinUser, False)

                    Dim rUserF As New GBO.BENUTZER
                    ' The "for" user comes from the form's text box when it is filled; otherwise
                    ' it is the current Windows user again.
                    If Len(xxxFUERbenutzer.Text) > 0 Then
                        rUserF = rUserF.Read_BENUTZER(xxxFUERbenutzer.Text, False)
                    Else
                        rUserF = rUserF.Read_BENUTZER(gWinUser, False)
                    End If

                    ' If the lookup of the "for" user returns Nothing, the current user's record
                    ' is used for the BenutzerFür bookmarks.
                    If rUserF Is Nothing Then
                        rUserF = rUser
                    End If

                    ' The builder is read from the form's project record rPJ, not from the
                    ' contract.
                    Dim rBauherr As New GBO.Adresse_aufbereitet(rPJ.PJadbauherr, "*", False, True)
                    Word_Textmarke("BauherrN1", rBauherr.aaNName)
                    Word_Textmarke("BauherrN2", rBauherr.aaVName)

                    '--- bei Proforma ein PROFORMA auf die Rechnung geben
                    If FlagProforma Then
                        ' The Proforma marker is written only when the form's FlagProforma is set;
                        ' otherwise this bookmark is not written at all.
                        Word_Textmarke("Proforma", "Proforma")
                    End If

                    '---------------------------------------------------------------------------------------------
                    Word_Textmarke("Projektnummer", rAusf.raProjektnr)
                    Word_Textmarke("Projektcode", rAusf.raProjektkurz)
                    Word_Textmarke("Projekt", rAusf.raProjektlang)
                    '---------------------------------------------------------------------------------------------
                    Word_Textmarke("Projektnummer2", rAusf.raProjektnr)
                    Word_Textmarke("Projektcode2", rAusf.raProjektkurz)
                    Word_Textmarke("Projekt2", rAusf.raProjektlang)
                    '-----------------------------------------------
                    Word_Textmarke("Projektlang", rAusf.raProjektlang)
                    Word_Textmarke("Projektkurz", rAusf.raProjektkurz)
                    '---------------------------------------------------------------------------------------------
                    Word_Textmarke("ProjektStrasse", rAusf.raProjektStrasse)
                    Word_Textmarke("ProjektOrt", rAusf.raProjektOrt)
                    '---------------------------------------------------------------------------------------------
                    Word_Textmarke("Katastralgemeinde", rPJ.PJkggemeinde)
                    Word_Textmarke("Grundstücksnummer", rPJ.PJgstnummer)
                    Word_Textmarke("Einlagezahl", rPJ.PJeinlagezahl)

                    '18.06.2020 GFnummer Word-Dokument
                    Word_Textmarke("GFnummer", gz.aaGfnummer)


                    '---------------------------------------------------------------------------------------------
                    Word_Textmarke("Benutzer", rUser.USRname)
                    Word_Textmarke("Benutzer2", rUser.USRname)
                    Word_Textmarke("BenutzerKurz", rUser.USRkurzz)
                    Word_Textmarke("BenutzerSignatur", rUser.USRinfo)
                    '------------------------------------------------------
                    Word_Textmarke("BenutzerFür", rUserF.USRname)
                    Word_Textmarke("BenutzerFür2", rUserF.USRname)
                    Word_Textmarke("BenutzerFürKurz", rUserF.USRkurzz)
                    Word_Textmarke("BenutzerFürSignatur", rUserF.USRinfo)
                    '------------------------------------------------------
                    Word_Graphik("BenutzerUnterschrift", rUser.USRunterschrift)
                    ' Signature pictures go through Word_Graphik, a separate helper from the text
                    ' bookmarks.
                    Word_Graphik("BenutzerFürUnterschrift", rUserF.USRunterschrift)
                    '---------------------------------------------------------------------------------------------
                    Word_Textmarke("KontoFibu", rAusf.raKontoFibu)
                    '---------------------------------------------------------------------------------------------
                    If rKfa._AD.ADadtype = "F" Then
                        ' UID bookmarks are written only for address type "F". UIDnr and UIDtext
                        ' also need a non-empty UID, so a firm without one gets no label.
                        Word_Textmarke("UID", rKfa.aaUID)
                        Word_Textmarke("UIDbz", rKfa.aaUID)
                        ' UIDit receives the trimmed aaUIDsolo value instead of aaUID.
                        Word_Textmarke("UIDit", Trim(rKfa.aaUIDsolo))
                        If rKfa.aaUID <> "" Then Word_Textmarke("UIDnr", "UID-Nr.: " & rKfa.aaUID)
                        If rKfa.aaUID <> "" Then Word_Textmarke("UIDtext", "UID-NR:")
                    End If
                    '---------------------------------------------------------------------------------------------
                    ' neu 15.10.2014
                    '---------------------------------------------------------------------------------------------
                    Word_Textmarke("Name1", rAusf.raName1oA)
                    ' Buyer names as prepared by rAusf, without salutation.
                    Word_Textmarke("Name2", rAusf.raName2oA)
                    Word_Textmarke("SVNR1", rKfa.aaSVNR)
                    ' The second social-security number is written only when it differs from the
                    ' first, so a single buyer's number does not appear twice.
                    If rKfa.aaSVNR <> rAusf.kaSvnr2 Then
                        Word_Textmarke("SVNR2", rAusf.kaSvnr2)
                    End If
                    ' The single-recipient address is used when the invoice is split or has no
                    ' second address number; otherwise the combined address is used. Example:
                    ' RechnungsSplit = 0 and ARKadnr2 = 0 give aaAnschriftSolo.
                    Word_Textmarke("Anschrift", If(RechnungsSplit > 0 Or rAR.ARKadnr2 = 0, rKfa.aaAnschriftSolo, rKfa.aaAnschrift))

                    '----------------------------------------------------------------------------------------------
                    '    neu 14.10.2016
                    '----------------------------------------------------------------------------------------------
                    Word_Textmarke("Datum", Format(TxtARKdatum.DateTime, gDatfmt))
                    ' Both date bookmarks take the date from the form's date field, not from the
                    ' stored invoice, formatted with gDatfmt.
                    Word_Textmarke("Datum2", Format(TxtARKdatum.DateTime, gDatfmt))
                    '----------------------------------------------------------------------------------------------


                    '---------------------------------------------------------------------------------------------
                    If rAR.ARKbrutto >= 0 Then
                        If Abruftyp.StartsWith("ZA") Then
                            Word_Textmarke("Belegart", "Zahlungsanforderung")
                        Else
                            Word_Textmarke("Belegart", "Rechnung")
                        End If
                    Else
                        Word_Textmarke("Belegart", "Gutschrift")
                    End If

                    Word_Textmarke("BankAnschrift", rAusf.baBankAnschrift)                        ' neu 09.10.2018
                    '---------------------------------------------------------------------------------------------
                    Word_Textmarke("BankAnrede", rAusf.baBankAnrede)                              ' neu 28.12.2016
                    '-----------------------------------------
                    Word_Textmarke("BankGarantie", rAusf.baBankgarantie)
                    Word_Textmarke("BankGarantieNr", rAusf.baBankgarantieNr)                      ' neu 09.05.2023
                    ' Amounts use the pattern "#,###,##0.00", so 12345.6 prints as 12,345.60 with
                    ' the current culture's separators.
                    Word_Textmarke("BankGarantieAblauf", Format(rAusf.baBankgarantieEnde, gDatfmt))
                    Word_Textmarke("BankgarantieBetrag", Format(rAusf.baBankBetrag, "#,###,##0.00"))
                    ' The guarantee amount is also written out in words, in the contract language
                    ' kaSprache.
                    Word_Textmarke("BankgarantieText", Betrag2Wort(rAusf.baBankBetrag, rAusf.kaSprache))
                    Word_Textmarke("BankgarantieEinmal", Format(rAusf.baBankEinmal, "#,###,##0.00"))
                    '----------------------------------------------------------------------------------------------
                    Word_Textmarke("BankNamenKäufer", rAusf.baBankNamenKäufer)                    ' neu ab 19.03.2018
                    '------------------------------------------------------
                    Word_Textmarke("BankNamenKäuferoA", rAusf.baBankNamenKäuferoA)                 ' neu
                    '        dieser Textbaustein beinhaltet nur AD-Name1 und AD-Name2 ohne »anrede1« und Anrede2«
                    '------------------------------------------------------
                    Word_Textmarke("BankKäufernamen", rAusf.baBankNamenKäufer)                    ' « nicht verwenden - ist zum wechseln
                    '--------------------------------------------------------
                    Word_Textmarke("KontaktAnschrift", rAusf.kaKontaktAnschrift)
                    Word_Textmarke("KontaktAnrede", rAusf.kaKontaktBriefanrede)
                    '----------------------------------------------------------
                    Word_Textmarke("Anschrift1einz", rAusf.kaAnschrift1einz)
                    Word_Textmarke("Anschrift2einz", rAusf.kaAnschrift2einz)
                    '--------------------------------------------------------
                    Word_Textmarke("Käufer", rAusf.baBankNamenKäufer)
                    Word_Textmarke("KäuferMitAnschrift", rAusf.kaKäuferKomplett)
                    '----------------------------------------------------------
                    Word_Textmarke("ListeTops", rAusf.kaTopsListe)
                    ' Each list is written to two bookmarks, because a bookmark name exists only
                    ' once per document.
                    Word_Textmarke("ListeTops1", rAusf.kaTopsListe)
                    '----------------------------------------------------------
                    Word_Textmarke("ListeTopsP", rAusf.kaTopsListeP)
                    Word_Textmarke("ListeTopsP1", rAusf.kaTopsListeP)
                    '-----------------------------------------------------------
                    Word_Textmarke("ListeTopsAP", rAusf.kaTopsListeAP)
                    Word_Textmarke("ListeTopsAP1", rAusf.kaTopsListeAP)
                    '------------------------------------------------------------
                    Word_Textmarke("ListeTG", rAusf.kaTGListe)
                    Word_Textmarke("ListeTG1", rAusf.kaTGListe)
                    '-------------------------------------------
                    Word_Textmarke("ListeTGP", rAusf.kaTGListeP)
                    Word_Textmarke("ListeTGP1", rAusf.kaTGListeP)
                    '-------------------------------------------
                    Word_Textmarke("ListeTGAP", rAusf.kaTGListeAP)
                    Word_Textmarke("ListeTGAP1", rAusf.kaTGListeAP)
                    '-------------------------------------------
                    ' Kaufpreis
                    Word_Textmarke("KaufpreisNetto", Format(rAusf.kvkNetto, "#,###,##0.00"))
                    ' Purchase price net, VAT and gross come from the prepared contract data, not
                    ' from the invoice.
                    Word_Textmarke("KaufpreisMwst", Format(rAusf.kvkMwst, "#,###,##0.00"))
                    Word_Textmarke("KaufpreisBrutto", Format(rAusf.kvkBrutto, "#,###,##0.00"))
                    ' Ausführungsstand
                    Word_Textmarke("AusführungsStandProzent", Format(rAusf.asProzent, "#00") & " %")
                    Word_Textmarke("AusführungsStandNetto", Format(rAusf.asNetto, "#,###,##0.00"))
                    Word_Textmarke("AusführungsStandBrutto", Format(rAusf.asBrutto, "#,###,##0.00"))
                    ' bisher verrechnet
                    If rAusf.bvProzent > 0 Then Word_Textmarke("BisherVerrechnetProzent", Format(rAusf.bvProzent, "#00") & " %")
                    If rAusf.bvNetto <> 0 Then Word_Textmarke("BisherVerrechnetNetto", Format(rAusf.bvNetto, "#,###,##0.00"))
                    If rAusf.bvBrutto <> 0 Then Word_Textmarke("BisherVerrechnetBrutto", Format(rAusf.bvBrutto, "#,###,##0.00"))
                    ' Restbetrag noch nicht fakturiert
                    Word_Textmarke("RestbetragOffenProzent", Format(rAusf.asProzent - rAusf.bvProzent, "#00") & " %")
                    ' aktuelle Rechnung
                    Word_Textmarke("RechnungNetto", Format(rAR.ARKnetto, "#,###,##0.00"))
                    ' The invoice amounts come from the stored invoice rAR.
                    Word_Textmarke("RechnungNetto2", Format(rAR.ARKnetto, "#,###,##0.00"))
                    Word_Textmarke("RechnungMwstproz", Format(rAR.ARKmwstproz, "#0.0") & "%")
                    Word_Textmarke("RechnungMwstproz2", Format(rAR.ARKmwstproz, "#0.0") & "%")
                    ' Three VAT rate forms: "#0.0" prints 20 as "20.0%", and "#0" prints it as
                    ' "20%".
                    Word_Textmarke("RechnungMwstproz0", Format(rAR.ARKmwstproz, "#0") & "%")
                    Word_Textmarke("RechnungMwst", Format(rAR.ARKmwst, "#,###,##0.00"))
                    Word_Textmarke("RechnungMwst2", Format(rAR.ARKmwst, "#,###,##0.00"))
                    Word_Textmarke("RechnungBrutto", Format(rAR.ARKbrutto, "#,###,##0.00"))
                    Word_Textmarke("RechnungBrutto2", Format(rAR.ARKbrutto, "#,###,##0.00"))
                    '---------------------------------------------------------------------------------------------
                    ' Preis einzelner Einheit
                    Word_Textmarke("AktuelleRate", rAusf.LetztZahltermin)

                    ' Tax type "2" prints the unit's net price with an "exkl. USt." note; any
                    ' other type prints the gross price.
                    If bwKVK.KVKsteuertyp = "2" Then
                        Word_Textmarke("PreisTop", Format(rAusf.kaTopnetto, "#,###,##0.00") & " (exkl. USt.)")
                    Else
                        Word_Textmarke("PreisTop", Format(rAusf.kaTopbrutto, "#,###,##0.00"))
                    End If
                    Word_Textmarke("PreisTopNetto", Format(rAusf.kaTopnetto, "#,###,##0.00"))
                    Word_Textmarke("PreisTopBrutto", Format(rAusf.kaTopbrutto, "#,###,##0.00"))
                    '---------------------------------------------------------------------------------------------
                    Word_Textmarke("Rechnungsnummer", Format(rAR.ARKarechnungsnr, "0000000"))
                    ' The invoice number is padded to seven digits, so 4711 prints as "0004711".
                    Word_Textmarke("Belegnummer", rAR.ARKbelegnummer)
                    '-------------------------------------------------------------------------------------------------
                    If bwKVK.KVKunterschrift > #1/1/1900# Then
                        Word_Textmarke("Vertragsdatum", Format(bwKVK.KVKunterschrift, gDatfmt))
                        Word_Textmarke("Vertragsdatum2", Format(bwKVK.KVKunterschrift, gDatfmt))
                    Else
                        Word_Textmarke("Vertragsdatum", Format(bwKVK.KVKdatum, gDatfmt))
                        Word_Textmarke("Vertragsdatum2", Format(bwKVK.KVKdatum, gDatfmt))
                    End If
                    '-------------------------------------------------------------------------------------------------
                    Word_Textmarke("Briefanrede1", rAusf.raBanrede1)
                    Word_Textmarke("Briefanrede2", rAusf.raBanrede2)
                    Word_Textmarke("Briefanrede", rAusf.raBanrede)
                    '-------------------------------------------------
                    Word_Textmarke("Treuhänder", rAusf.raTreuhänder)
                    Word_Textmarke("Treuhänder2", rAusf.raTreuhänder)
                    '-------------------------------------------------
                    Word_Textmarke("TreuhänderAnschrift", rAusf.raTreuhänderAnschrift)
                    Word_Textmarke("TreuhänderAdresse", rAusf.raTreuhänderAdresse)
                    Word_Textmarke("TreuhänderAdresse2", rAusf.raTreuhänderAdresse)
                    Word_Textmarke("TreuhänderAnrede", rAusf.raTreuhänderAnrede)
                    '---------------------------------------------------------------------------------------------
                    If txtXXXfaelligkeit.SelectedItem IsNot Nothing Then Word_Textmarke("TextFällig", txtXXXfaelligkeit.SelectedItem.DisplayText)
                    Word_Textmarke("fällig", Format(rAR.ARKfaellig, gDatfmt))
                    Word_Textmarke("fällig2", Format(rAR.ARKfaellig, gDatfmt))
                    Word_Textmarke("fällig3", Format(rAR.ARKfaellig, gDatfmt))
                    ' Each contract date bookmark is written only when its date is later than 1
                    ' Jan 1900.
                    If bwKVK.KVKunterschrift > #1/1/1900# Then
                        Word_Textmarke("DatumUnterschrift", Format(bwKVK.KVKunterschrift, gDatfmt))
                    End If
                    If bwKVK.KVKgrundbuch > #1/1/1900# Then
                        Word_Textmarke("DatumGrundbuch", Format(bwKVK.KVKgrundbuch, gDatfmt))
                    End If
                    If bwKVK.KVKuebergabe > #1/1/1900# Then
                        Word_Textmarke("DatumÜbergabe", Format(bwKVK.KVKuebergabe, gDatfmt))
                    End If
                    If bwKVK.KVKuebergabe > #1/1/1900# Then
                        Word_Textmarke("DatumÜbergabe2", Format(bwKVK.KVKuebergabe, gDatfmt))
                    End If
                    ' The handover time is written only when its short time string differs from
                    ' "00:00".
                    If bwKVK.KVKuebergabe.ToShortTimeString <> "00:00" Then
                        Word_Textmarke("UhrzeitÜbergabe", bwKVK.KVKuebergabe.ToShortTimeString)
                    End If
                    If bwKVK.KVKuebergabe.ToShortTimeString <> "00:00" Then
                        Word_Textmarke("UhrzeitÜbergabe2", bwKVK.KVKuebergabe.ToShortTimeString)
                    End If

                    ' The down payment bookmark shows the invoice gross amount.
                    Word_Textmarke("Anzahlung", Format(rAR.ARKbrutto, "#####,##0.00"))

                    ' For a single invoice, the attachments text is used only when it is non-empty
                    ' and not the bare label "Beilagen:". For a collective invoice, the contract's
                    ' special note, if any, comes first on its own line, and the text box is added
                    ' even when empty.
                    If SammelFlag = False Then
                        If txtXXXbeilagen.Text.Length <> 0 And txtXXXbeilagen.Text <> "Beilagen:" Then
                            Word_Textmarke("Beilagen", txtXXXbeilagen.Text)
                            Word_Textmarke("Endetext", txtXXXbeilagen.Text)
                        End If
                    Else
                        If Len(bwKVK.KVKbesonderes) > 0 Then
                            Word_Textmarke("Beilagen", bwKVK.KVKbesonderes & vbNewLine & txtXXXbeilagen.Text)
                            Word_Textmarke("Endetext", bwKVK.KVKbesonderes & vbNewLine & txtXXXbeilagen.Text)
                        Else
                            Word_Textmarke("Beilagen", txtXXXbeilagen.Text)
                            Word_Textmarke("Endetext", txtXXXbeilagen.Text)
                        End If

                    End If
                    ' For Abruftyp "MP" the P bank data are used, and the second bank bookmarks
                    ' and the account wording are not written.
                    If Abruftyp = "MP" Then '-Abfrage für Provisionsgutschriften
                        Word_Textmarke("Bankverbindung", rAusf.raBankP)
                        Word_Textmarke("Konto", rAusf.raKontoP)
                    Else
                        Word_Textmarke("Bankverbindung", rAusf.raBank)
                        Word_Textmarke("Konto", rAusf.raKonto)
                        Word_Textmarke("KontoWortlaut", rAusf.raKontoWortlaut)
                        Word_Textmarke("Bankverbindung2", rAusf.raBank)
                        Word_Textmarke("Konto2", rAusf.raKonto)
                        Word_Textmarke("KontoWortlaut2", rAusf.raKontoWortlaut)
                    End If

                    ' Written for every Abruftyp, including "MP".
                    Word_Textmarke("Konto3z", rAusf.raKonto3z)
                    Word_Textmarke("Konto1z", rAusf.raKonto1z)
                    '-----------------------------------------------
                    Word_Textmarke("BankverbindungKunde", rAusf.kaBank)
                    Word_Textmarke("KontoKunde", rAusf.kaKonto)
                    Word_Textmarke("KontoKomplett", rAusf.raKontoKomplett)
                    Word_Textmarke("KontoBezeichnung", rAusf.raKontobezeichnung)

                    '-------------------------------------------------
                    '  Tops 

                    For i = 1 To rAusf.kaTops.Count
                        Dim rO As New GBO.KVERTRAG_TOP
                        rO = rAusf.kaTops.Item(i - 1)
                        Dim rT As New GBO.TOPS
                        ' Unit master data are read by project and unit number. Prices come from
                        ' the contract unit rO; everything else comes from rT.
                        rT = rT.Read_TOPS(rAusf.kaProjektnr, rO.KVTeinheitennr, "")
                        Word_Textmarke("TOP" & i, rT.TOPeinheitennr)

                        '   Bezeichnungen
                        Word_Textmarke("TOP" & i & "bezeichnung", LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A"))
                        ' The unit type label in language "A", followed by " Top " and the unit
                        ' number.
                        Word_Textmarke("TOP" & i & "text", LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A") & " Top " & rT.TOPeinheitennr)

                        Word_Textmarke("TOP" & i & "Par", rT.TOPparifizierung)

                        Word_Textmarke("TOP" & i & "netto", Format(rO.KVTnetto, "#,###,##0.00"))
                        Word_Textmarke("TOP" & i & "mwst", Format(rO.KVTmwst, "#,###,##0.00"))
                        Word_Textmarke("TOP" & i & "brutto", Format(rO.KVTbrutto, "#,###,##0.00"))
                        ' The short floor label uses language "A"; the long one uses the contract
                        ' language.
                        Word_Textmarke("TOP" & i & "geschoss", LadeCodebezeichnung("GESCHOSS", rT.TOPgeschoss, "A"))
                        Word_Textmarke("TOP" & i & "geschossLang", LadeCodebezeichnung_2("GESCHOSS", rT.TOPgeschoss, rAusf.kaSprache))
                        Word_Textmarke("TOP" & i & "sonstigeText", A_BO.LadeCodebezeichnung_2("SONSTFLAECHE", rT.TOPsonstflaeche, "A"))
                        ' The land register share is written only when positive. Whole numbers
                        ' print without decimals (125 gives "125"), others with two (125.5 gives
                        ' "125.50"). The three bookmark names carry the same value.
                        If rT.TOPgrundbuchsanteil > 0 Then
                            If Int(rT.TOPgrundbuchsanteil) = rT.TOPgrundbuchsanteil Then
                                Word_Textmarke("TOP" & i & "Anteile", Format(rT.TOPgrundbuchsanteil, "###,##0"))
                                Word_Textmarke("TOP" & i & "Anteilea", Format(rT.TOPgrundbuchsanteil, "###,##0"))
                                Word_Textmarke("TOP" & i & "Anteileb", Format(rT.TOPgrundbuchsanteil, "###,##0"))
                            Else
                                Word_Textmarke("TOP" & i & "Anteile", Format(rT.TOPgrundbuchsanteil, "###,##0.00"))
                                Word_Textmarke("TOP" & i & "Anteilea", Format(rT.TOPgrundbuchsanteil, "###,##0.00"))
                                Word_Textmarke("TOP" & i & "Anteileb", Format(rT.TOPgrundbuchsanteil, "###,##0.00"))
                            End If

                        End If
                        ' The usage value is written only when positive, and always without
                        ' decimals.
                        If rT.TOPnutzwert > 0 Then
                            Word_Textmarke("TOP" & i & "Nutzwert", Format(rT.TOPnutzwert, "###,##0"))
                            Word_Textmarke("TOP" & i & "Nutzwerta", Format(rT.TOPnutzwert, "###,##0"))
                            Word_Textmarke("TOP" & i & "Nutzwertb", Format(rT.TOPnutzwert, "###,##0"))
                        End If

                        Word_Textmarke("TOP" & i & "bemerkung", rT.TOPvkbemnetto)
                        Word_Textmarke("TOP" & i & "EHtgplatz", rT.TOPeinheitennrTG)
                        Word_Textmarke("TOP" & i & "EHkeller", rT.TOPeinheitennrKE)

                        ' Area formatting depends on two options. PARSY4.x4 "J" switches to whole
                        ' numbers; otherwise areas show two decimals. PARSY6.x6 "N" writes every
                        ' area even when it is zero; any other value writes only positive areas.
                        If Programmoptionen.PARSY4.x4 <> "J" Then
                            If Programmoptionen.PARSY6.x6 <> "N" Then
                                If rT.TOPwohnflaeche > 0 Then Word_Textmarke("TOP" & i & "verkaufsfläche", Format(rT.TOPwohnflaeche, "###,##0.00"))
                                If rT.TOPwohnflaeche > 0 Then Word_Textmarke("TOP" & i & "wohnfläche", Format(rT.TOPwohnflaeche, "###,##0.00"))
                                If rT.TOPnutzflaeche > 0 Then Word_Textmarke("TOP" & i & "fläche", Format(rT.TOPnutzflaeche, "###,##0.00"))

                                '------------------------------------------------------------------------------------------------------------------------
                                If rT.TOPgarten > 0 Then Word_Textmarke("TOP" & i & "garten", Format(rT.TOPgarten, "###,##0.00"))
                                If rT.TOPterasse > 0 Then Word_Textmarke("TOP" & i & "terrasse", Format(rT.TOPterasse, "###,##0.00"))
                                If rT.TOPterrbox > 0 Then Word_Textmarke("TOP" & i & "terrassenbox", Format(rT.TOPterrbox, "###,##0.00"))
                                If rT.TOPbalkon > 0 Then Word_Textmarke("TOP" & i & "balkon", Format(rT.TOPbalkon, "###,##0.00"))
                                If rT.TOPkellerabteil > 0 Then Word_Textmarke("TOP" & i & "keller", Format(rT.TOPkellerabteil, "###,##0.00"))
                                If rT.TOPloggia > 0 Then Word_Textmarke("TOP" & i & "loggia", Format(rT.TOPloggia, "###,##0.00"))
                                If rT.TOPsonstige > 0 Then Word_Textmarke("TOP" & i & "sonstige", Format(rT.TOPsonstige, "###,##0.00"))

                                '------------------------------------------------------------------------------------------------------------------------
                                If rT.TOPgarten > 0 And Not bGartenText Then
                                    ' Only the first unit with a positive garden area produces the
                                    ' sentence; bGartenText then blocks later units and later
                                    ' passes.
                                    Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(rT.TOPgarten, "###,##0.00")) & " m².")
                                    bGartenText = True
                                End If
                            Else
                                Word_Textmarke("TOP" & i & "verkaufsfläche", Format(rT.TOPwohnflaeche, "###,##0.00"))
                                Word_Textmarke("TOP" & i & "wohnfläche", Format(rT.TOPwohnflaeche, "###,##0.00"))
                                Word_Textmarke("TOP" & i & "fläche", Format(rT.TOPnutzflaeche, "###,##0.00"))

                                '------------------------------------------------------------------------------------------------------------------------
                                Word_Textmarke("TOP" & i & "garten", Format(rT.TOPgarten, "###,##0.00"))
                                Word_Textmarke("TOP" & i & "terrasse", Format(rT.TOPterasse, "###,##0.00"))
                                Word_Textmarke("TOP" & i & "terrassenbox", Format(rT.TOPterrbox, "###,##0.00"))
                                Word_Textmarke("TOP" & i & "balkon", Format(rT.TOPbalkon, "###,##0.00"))
                                Word_Textmarke("TOP" & i & "keller", Format(rT.TOPkellerabteil, "###,##0.00"))
                                Word_Textmarke("TOP" & i & "loggia", Format(rT.TOPloggia, "###,##0.00"))
                                Word_Textmarke("TOP" & i & "sonstige", Format(rT.TOPsonstige, "###,##0.00"))

                                '------------------------------------------------------------------------------------------------------------------------
                                If Not bGartenText Then
                                    ' In this branch the sentence comes from the first unit even
                                    ' when its garden area is 0, which prints "0.00".
                                    Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(rT.TOPgarten, "###,##0.00")) & " m².")
                                    bGartenText = True
                                End If
                            End If
                        Else  ' wir rechnen weiter wie die Natur uns denkt
                            ' Same rule as the decimal branch: "N" writes every area, and any
                            ' other value writes only positive ones.
                            If Programmoptionen.PARSY6.x6 <> "N" Then
                                ' With no decimals in the format, 72.50 m² becomes 72.01 and
                                ' prints as "72".
                                If rT.TOPwohnflaeche > 0 Then Word_Textmarke("TOP" & i & "verkaufsfläche", Format(CDbl(rT.TOPwohnflaeche) - 0.49, "###,##0"))
                                If rT.TOPwohnflaeche > 0 Then Word_Textmarke("TOP" & i & "wohnfläche", Format(CDbl(rT.TOPwohnflaeche) - 0.49, "###,##0"))
                                If rT.TOPnutzflaeche > 0 Then Word_Textmarke("TOP" & i & "fläche", Format(CDbl(rT.TOPnutzflaeche) - 0.49, "###,##0"))

                                '-----------------------------------------------------------------------------------------------------------------------
                                If rT.TOPgarten > 0 Then Word_Textmarke("TOP" & i & "garten", Format(CDbl(rT.TOPgarten) - 0.49, "###,##0"))
                                If rT.TOPterasse > 0 Then Word_Textmarke("TOP" & i & "terrasse", Format(CDbl(rT.TOPterasse) - 0.49, "###,##0"))
                                If rT.TOPterrbox > 0 Then Word_Textmarke("TOP" & i & "terrassenbox", Format(CDbl(rT.TOPterrbox) - 0.49, "###,##0"))
                                If rT.TOPbalkon > 0 Then Word_Textmarke("TOP" & i & "balkon", Format(CDbl(rT.TOPbalkon) - 0.49, "###,##0"))
                                If rT.TOPkellerabteil > 0 Then Word_Textmarke("TOP" & i & "keller", Format(CDbl(rT.TOPkellerabteil) - 0.49, "###,##0"))
                                If rT.TOPloggia > 0 Then Word_Textmarke("TOP" & i & "loggia", Format(CDbl(rT.TOPloggia) - 0.49, "###,##0"))
                                If rT.TOPsonstige > 0 Then Word_Textmarke("TOP" & i & "sonstige", Format(CDbl(rT.TOPsonstige) - 0.49, "###,##0"))

                                '-----------------------------------------------------------------------------------------------------------------------
                                If rT.TOPgarten > 0 And Not bGartenText Then
                                    ' The garden sentence uses the same shifted rounding as the
                                    ' area bookmarks.
                                    Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(CDbl(rT.TOPgarten) - 0.49, "###,##0")) & " m².")
                                    bGartenText = True
                                End If
                            Else
                                Word_Textmarke("TOP" & i & "verkaufsfläche", Format(CDbl(rT.TOPwohnflaeche) - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & i & "wohnfläche", Format(CDbl(rT.TOPwohnflaeche) - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & i & "fläche", Format(CDbl(rT.TOPnutzflaeche) - 0.49, "###,##0"))


                                ' ------------------------------------------------------------------------------------------------------------------------
                                Word_Textmarke("TOP" & i & "garten", Format(CDbl(rT.TOPgarten) - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & i & "terrasse", Format(CDbl(rT.TOPterasse) - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & i & "terrassenbox", Format(CDbl(rT.TOPterrbox) - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & i & "balkon", Format(CDbl(rT.TOPbalkon) - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & i & "keller", Format(CDbl(rT.TOPkellerabteil) - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & i & "loggia", Format(CDbl(rT.TOPloggia) - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & i & "sonstige", Format(CDbl(rT.TOPsonstige) - 0.49, "###,##0"))

                                ' --------------------------------------------------------------------------------------------------------------------------

                                If Not bGartenText Then
                                    ' In the "N" branch the sentence again comes from the first
                                    ' unit, regardless of its garden area.
                                    Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(CDbl(rT.TOPgarten) - 0.49, "###,##0")) & " m².")
                                    bGartenText = True
                                End If
                            End If
                        End If

                    Next

                    '--------------------------------------------------------------------------------
                    Dim nxml As Integer = 0
                    ' XML position counter. It is declared inside the loop, so numbering restarts
                    ' at 1 on each pass and runs on across the position rows and down-payment
                    ' lines of that pass.
                    Dim npos As Integer = 0

                    Dim dAnzahlung As Double = 0
                    Dim dSchlussRG As Double = 0

                    ' For these call types the positions are typed into the table at bookmark
                    ' "ITpositionen". Without that bookmark they are neither typed nor stored as
                    ' XML rows.
                    If Abruftyp = "AG" Or Abruftyp = "TRV" Or Abruftyp = "MP" Then
                        If WordDoc.Bookmarks.Exists("ITpositionen") Then
                            Try
                                '-------------------------------------------------------
                                WordApp.ActiveDocument.Range.Bookmarks.Item("ITpositionen").Select()
                                ' Positions are read by index from 1 to Count_AR_POS. The list
                                ' excludes position type "8" and is sorted by position number.
                                For nxml = 1 To rARLP.Count_AR_POS
                                    rARP = rARLP.Get_AR_POS(nxml)

                                    WordApp.Selection.TypeText(rARP.ARPtext)

                                    WordApp.Selection.MoveRight(12)

                                    ' Whole VAT rates print without decimals ("20%"); others print
                                    ' with one decimal.
                                    If Int(rAR.ARKmwstproz) = rAR.ARKmwstproz Then
                                        WordApp.Selection.TypeText(Format(rAR.ARKmwstproz, "#0") & "%")
                                    Else
                                        WordApp.Selection.TypeText(Format(rAR.ARKmwstproz, "#0.0") & "%")
                                    End If


                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText(Format(rARP.ARPnetto, "#,###,##0.00"))
                                    ' MoveStart with unit 10 (Word's row unit) shifts the start of
                                    ' the selection before the next position is typed. This block
                                    ' does it twice per position; the SRV blocks do it once.
                                    WordApp.Selection.MoveStart(10)
                                    WordApp.Selection.MoveStart(10)
                                    '-----------------------------------------------

                                    npos += 1
                                    ' Each typed line is also stored as an AR_POSXML row with the
                                    ' same text and net amount, the invoice VAT rate and the
                                    ' running npos number.
                                    Dim rXML As New GBO.AR_POSXML
                                    rXML.ARXarechnungsnr = rAR.ARKarechnungsnr
                                    rXML.ARXarechnungspos = npos
                                    rXML.ARXtext = rARP.ARPtext
                                    rXML.ARXnetto = rARP.ARPnetto
                                    rXML.ARXmwstp = rAR.ARKmwstproz
                                    rXML.Insert_AR_POSXML(rXML)
                                Next

                            Catch ex As Exception
                                ' An error here shows a message, cleans up Word and returns False.
                                MsgBox("Fehler bei Verarbeitung der Textmarke »ITPositionen«" & vbNewLine & vbNewLine _
                                        & ex.ToString,
                                        MsgBoxStyle.Information, "Microsoft Word")
                                Me.Cursor = Cursors.Default
                                Word_Cleanup()
                                Return False
                            End Try

                        End If

                    End If

                    ' For "SRV" the positions are written in two rounds, first all positions of
                    ' type "V" and then all others, so "V" lines come first in the table whatever
                    ' their position number.
                    If Abruftyp = "SRV" Then
                        If WordDoc.Bookmarks.Exists("ITpositionen") Then
                            ' Collects the earlier down-payment invoices marked "J" during this
                            ' pass, so the handler can set them back if anything fails.
                            Dim lAzok As New System.Collections.Generic.List(Of GBO.AR)
                            Try
                                '   stehende Version
                                WordApp.ActiveDocument.Range.Bookmarks.Item("ITpositionen").Select()

                                For nxml = 1 To rARLP.Count_AR_POS
                                    rARP = rARLP.Get_AR_POS(nxml)
                                    If rARP.ARPpositionsart = "V" Then
                                        '------------------------------------------
                                        WordApp.Selection.TypeText(rARP.ARPtext)
                                        WordApp.Selection.MoveRight(12)
                                        If Int(rAR.ARKmwstproz) = rAR.ARKmwstproz Then
                                            WordApp.Selection.TypeText(Format(rAR.ARKmwstproz, "#0") & "%")
                                        Else
                                            WordApp.Selection.TypeText(Format(rAR.ARKmwstproz, "#0.0") & "%")
                                        End If
                                        WordApp.Selection.MoveRight(12)
                                        ' "V" positions show the unit price when it is non-zero
                                        ' and the net amount otherwise; the XML row stores the
                                        ' same choice.
                                        If rARP.ARPpreis <> 0 Then
                                            WordApp.Selection.TypeText(Format(rARP.ARPpreis, "#,###,##0.00"))
                                        Else
                                            WordApp.Selection.TypeText(Format(rARP.ARPnetto, "#,###,##0.00"))
                                        End If
                                        WordApp.Selection.MoveStart(10)
                                        '----------------------------------------
                                        npos += 1
                                        Dim rXML As New GBO.AR_POSXML
                                        rXML.ARXarechnungsnr = rAR.ARKarechnungsnr
                                        rXML.ARXarechnungspos = npos
                                        rXML.ARXtext = rARP.ARPtext
                                        rXML.ARXnetto = IIf(rARP.ARPpreis <> 0, rARP.ARPpreis, rARP.ARPnetto)
                                        rXML.ARXmwstp = rAR.ARKmwstproz
                                        rXML.Insert_AR_POSXML(rXML)
                                        '-----------------------------------------
                                    End If
                                Next

                                For nxml = 1 To rARLP.Count_AR_POS
                                    rARP = rARLP.Get_AR_POS(nxml)
                                    If rARP.ARPpositionsart <> "V" Then
                                        '----------------------------------------------------
                                        WordApp.Selection.TypeText(rARP.ARPtext)
                                        WordApp.Selection.MoveRight(12)
                                        If Int(rAR.ARKmwstproz) = rAR.ARKmwstproz Then
                                            WordApp.Selection.TypeText(Format(rAR.ARKmwstproz, "#0") & "%")
                                        Else
                                            WordApp.Selection.TypeText(Format(rAR.ARKmwstproz, "#0.0") & "%")
                                        End If
                                        WordApp.Selection.MoveRight(12)
                                        ' Positions other than "V" always show their net amount.
                                        WordApp.Selection.TypeText(Format(rARP.ARPnetto, "#,###,##0.00"))
                                        WordApp.Selection.MoveStart(10)
                                        '------------------------------------------------------
                                        npos += 1
                                        Dim rXML As New GBO.AR_POSXML

                                        rXML.ARXarechnungsnr = rAR.ARKarechnungsnr
                                        rXML.ARXarechnungspos = npos
                                        rXML.ARXtext = rARP.ARPtext
                                        rXML.ARXnetto = rARP.ARPnetto
                                        rXML.ARXmwstp = rAR.ARKmwstproz
                                        rXML.Insert_AR_POSXML(rXML)
                                        '------------------------------------------------------
                                    End If
                                Next
                                '---------------------------------------------------------------------------------------------------------
                                '   06.06.2021
                                If xSchlussrechnungWohnung Then
                                    ' With AnzahlungsSplit 1 only down payments to this invoice's
                                    ' address count; otherwise all of the contract's down payments
                                    ' count, each divided by AnzahlungsSplit.
                                    If AnzahlungsSplit = 1 Then
                                        ' Str formats the VAT rate with a period as decimal
                                        ' separator whatever the culture, so the number in the SQL
                                        ' text keeps that form.
                                        rARL.Load_AR_Liste("", "WHERE ARKvertragsnr = " & rAR.ARKvertragsnr _
                                                           & " and  ARKadnr = " & rAR.ARKadnr _
                                                           & " and  ARKrechart = 'A'" _
                                                           & " and  ARKstatus <> '4'" _
                                                           & " and  (ARKmwstproz = " & Str(rAR.ARKmwstproz) & " or ARKmwstproz = 0)" _
                                                           & " and  ARKazok = '*' " _
                                                           & " ORDER BY ARKarechnungsnr")
                                    Else
                                        rARL.Load_AR_Liste("", "WHERE ARKvertragsnr = " & rAR.ARKvertragsnr _
                                                           & " and  ARKrechart = 'A'" _
                                                           & " and  ARKstatus <> '4'" _
                                                           & " and  (ARKmwstproz = " & Str(rAR.ARKmwstproz) & " or ARKmwstproz = 0)" _
                                                           & " and  ARKazok = '*' " _
                                                           & " ORDER BY ARKarechnungsnr")
                                    End If

                                    If rARL.Count_AR > 0 Then
                                        ' Moves down one line (5 is Word's line unit) past the
                                        ' position rows before the deductions are typed.
                                        WordApp.Selection.MoveDown(5)
                                        For i = 1 To rARL.Count_AR
                                            Dim rY As New GBO.AR
                                            rY = rARL.Get_AR(i)

                                            If AnzahlungsSplit = 1 Then
                                                WordApp.Selection.TypeText("- Anzahlung / Aconto " & rY.ARKbelegnummer & " vom/di " & Format(rY.ARKdatum, gDatfmt))
                                            Else
                                                ' Without split the label gets "   [50%]" appended.
                                                WordApp.Selection.TypeText("- Anzahlung / Aconto " & rY.ARKbelegnummer & " vom/di " & Format(rY.ARKdatum, gDatfmt) & "   [50%]")
                                            End If

                                            WordApp.Selection.MoveRight(12)
                                            If Int(rY.ARKmwstproz) = rY.ARKmwstproz Then
                                                WordApp.Selection.TypeText(Format(rY.ARKmwstproz, "#0") & "%")
                                            Else
                                                WordApp.Selection.TypeText(Format(rY.ARKmwstproz, "#0.0") & "%")
                                            End If

                                            WordApp.Selection.MoveRight(12)
                                            ' Deductions are negative: a net amount of 10,000.00
                                            ' with AnzahlungsSplit 2 prints as -5,000.00.
                                            WordApp.Selection.TypeText(Format((rARL.Get_AR(i).ARKnetto / AnzahlungsSplit) * (-1), "#,###,##0.00"))
                                            WordApp.Selection.MoveStart(10)

                                            ' Unless RechnungsSplit is 1, each deducted down
                                            ' payment is marked "J" at once and remembered in
                                            ' lAzok. The "*" filter above then leaves it out of
                                            ' later final invoices.
                                            If RechnungsSplit <> 1 Then
                                                rY.ARKazok = "J"
                                                rY.Update_AR_azok(rY)
                                                lAzok.Add(rY)
                                            End If


                                            npos += 1
                                            Dim rXMLy As New GBO.AR_POSXML

                                            rXMLy.ARXarechnungsnr = rAR.ARKarechnungsnr
                                            rXMLy.ARXarechnungspos = npos
                                            rXMLy.ARXtext = "- Anzahlung / Aconto " & rY.ARKbelegnummer & " vom/di " & Format(rY.ARKdatum, gDatfmt)

                                            ' The XML row gets the same negative amount and the
                                            ' down payment's own VAT rate. Its text gets "[50%]"
                                            ' only when AnzahlungsSplit is exactly 2.
                                            rXMLy.ARXnetto = (rARL.Get_AR(i).ARKnetto / AnzahlungsSplit) * (-1)
                                            rXMLy.ARXmwstp = rY.ARKmwstproz
                                            If AnzahlungsSplit = 2 Then
                                                rXMLy.ARXtext &= "   [50%]"

                                            End If
                                            rXMLy.Insert_AR_POSXML(rXMLy)

                                        Next
                                        ' The final invoice itself is marked "J" after all
                                        ' deductions have been written.
                                        rAR.ARKazok = "J"
                                        rAR.Update_AR_azok(rAR)
                                    End If
                                End If
                                ' ----------------------------------------------------------------------------------------------------
                            Catch ex As Exception
                                MsgBox("Fehler bei Verarbeitung der Textmarke »ITPositionen«" & vbNewLine & vbNewLine _
                                        & ex.ToString,
                                        MsgBoxStyle.Information, "Microsoft Word")
                                ' Resets the "J" marks set in this pass back to "*", so the down
                                ' payments can be deducted again on a later attempt. lAzok holds
                                ' only the down payments, not the final invoice.
                                For Each rZ As GBO.AR In lAzok
                                    rZ.ARKazok = "*"
                                    rZ.Update_AR_azok(rZ)
                                Next
                                Me.Cursor = Cursors.Default
                                Word_Cleanup()
                                Return False
                            End Try
                        End If
                        If nGrundkostenanteil > 0 Then
                            Word_Textmarke("Grundkostenanteil", Format(nGrundkostenanteil, "#####,##0.00"))

                            If rAR.ARKsteuertyp <> "2" Then
                                Word_Textmarke("GrundkostenanteilText", "Im Gesamtkaufpreis ist ein Grundanteil in der Gesamthöhe von EUR " & Format(nGrundkostenanteil, "##,###,##0.00") & " enthalten.")
                            End If
                            If rAR.ARKsteuertyp = "2" Then
                                Word_Textmarke("GrundkostenanteilText", "Im Netto-Gesamtkaufpreis ist ein Grundanteil in der Gesamthöhe von EUR " & Format(nGrundkostenanteil, "##,###,##0.00") & " enthalten.")
                            End If

                        End If
                    End If


                    '----------------------------------------------------------------------------------
                    If Len(xxxLeistungszeitraum.Text) = 0 Then
                        ' The service period comes from the text box when it is filled; otherwise
                        ' it comes from the form's xLeistungszeitraum field.
                        Word_Textmarke("Leistungszeitraum", xLeistungszeitraum)
                    Else
                        Word_Textmarke("Leistungszeitraum", xxxLeistungszeitraum.Text)
                    End If

                    '----------------------------------------------------------------------------
                    If nCopies >= 0 Then
                        WordApp.ActivePrinter = nDrucker
                        WordApp.PrintOut(, , 0)
                    End If

                    ' The save happens before the invoice record is updated, so the stored file
                    ' exists by the time ARKstoreid points to it.
                    WordDoc.Save()
                    ' Only the "RE" pass writes the invoice back, and AndAlso keeps Update_AR from
                    ' running on other passes. If the update fails, the call returns False
                    ' although the document may already be printed and saved.
                    If nAbrTyp = "RE" AndAlso Not rAR.Update_AR(rAR) Then
                        Me.Cursor = Cursors.Default
                        Word_Cleanup()
                        Return False
                    End If

                    ' The "Kopie" bookmark is filled after the save, and the document is closed
                    ' below without saving, so the archived file does not carry the KOPIE mark.
                    ' Example: nCopies = 2 prints one original and two marked copies.
                    If nAbrTyp = "RE" And nCopies >= 1 Then


                        Word_Textmarke("Kopie", "KOPIE")
                        For nKopie As Integer = 1 To CInt(nCopies)
                            WordApp.PrintOut(, , 0)
                        Next

                    End If


                    ' Closed without saving, so the file keeps the state of the save above.
                    WordDoc.Close(False)
                    WordDoc = Nothing

                    '--------------------------------------------------------------
                    ' Erstellung für ZFALL aufbereiten 
                    If nAbrTyp = "RE" And ha <> "" Then
                        If ha.Length = 3 Then
                            nAbrTyp = "ZD"
                            Continue Do
                        End If
                        '  Abruftyp bei aufbereiteten Texten aus der TEXTFREQ auswerten
                        If ha.StartsWith("*") Then
                            ' The "*" is stripped and the rest replaces the form's Abruftyp. That
                            ' value then steers the bookmark and position logic of the next pass
                            ' and stays changed after the call returns.
                            nAbrTyp = "ZD*"
                            ha = ha.Substring(1)
                            Abruftyp = ha

                            Continue Do
                        End If
                        ' Reports run only when printing is wanted, that is when nCopies is 0 or
                        ' more.
                        If nCopies >= 0 Then
                            Dim fss As String
                            Dim fbez As String
                            ' The report filter selects the invoice's project and contract; the
                            ' title is the project number, "  |  " and the project name.
                            fss = "WHERE PJprojektnr = " & rAR.ARKprojektnr & " AND KVKvertragsnr = " & rAR.ARKvertragsnr
                            fbez = rAR.ARKprojektnr & "  |  " & GBO.PROJEKT.GetF_PJname(rAR.ARKprojektnr)
                            Dim xrep As New ReportViewer()
                            Dim xDestination As String = "D"
                            Dim xZerlegung() As String

                            ' A code such as "name|V" is split into report name and destination.
                            ' Only a code with exactly one "|" is split; otherwise ha is kept as
                            ' is and the default "D" prints to the printer named in TxtDrucker.
                            xZerlegung = ha.Split("|"c)

                            If xZerlegung.Length = 2 Then
                                ha = xZerlegung(0)
                                xDestination = xZerlegung(1)
                            End If

                            ' "V" shows the report in its own window, which stays open; any other
                            ' destination prints it and disposes the viewer at once.
                            If xDestination = "V" Then
                                xrep.ReportShow("", Nothing, ha, hb, fbez, "", fss, "J", "Bildschirm", TxtDrucker.Text, "", "", "")
                                xrep.ShowInTaskbar = True
                                xrep.Show()
                            Else
                                xrep.ReportShow("", Nothing, ha, hb, fbez, "", fss, "J", "Drucker", TxtDrucker.Text, "", "", "")
                                xrep.Dispose()
                            End If

                        End If

                    End If

                    '   Schlussrechnung bei Kreditkarten
                    If nAbrTyp = "ZD*" Then
                        ' Reopens the previous pass's document dt, goes to the end of the story
                        ' (6), inserts a page break (7) and inserts this pass's document there,
                        ' then saves and closes it. The appended text therefore lands in the
                        ' earlier file, for example the stored invoice.
                        WordDoc = WordApp.Documents.Open(dt)

                        Try
                            WordDoc.ActiveWindow.View.Type = 3
                        Catch
                        End Try
                        WordApp.Selection.EndKey(6)
                        WordApp.Selection.Insertbreak(7)

                        WordApp.Selection.InsertFile(gz.aaDocument)
                        WordDoc.Save()
                        WordDoc.Close(False)

                        WordDoc = Nothing

                    End If

                    '    Schleife f. Vorhandensein von ADR3 RZA
                    If Not (GBO.Programmoptionen.PARVK6.x5 = "J" And bwKVK.KVKadnr3 > 0 And ha <> "RZA") Then
                        ' The loop goes on only when option PARVK6.x5 is "J", the contract has a
                        ' third address and the "RZA" pass has not run yet. That extra pass links
                        ' "RZA" and appends it to the last document, and setting ha to "RZA" keeps
                        ' it from repeating.
                        Exit Do
                    End If
                    nAbrTyp = "ZD*"
                    ha = "RZA"
                Loop
            Catch exErre2 As Exception
                ' Any exception in the build branch ends here. Depending on how far the pass got,
                ' the invoice record may already have been updated.
                Me.Cursor = Cursors.Default
                MsgBox(exErre2.ToString, MsgBoxStyle.Critical, "Fehler bei Druck Rechnung")
                Word_Cleanup()
                Return False
            End Try
        Else
            '   wenn die Rechnung aus Dokumentarchiv abgerufen wird
            Try
                ' Archive branch: the store record gives the file name, which is opened under
                ' gFilePath. The original is printed here regardless of nCopies, because the check
                ' for negative values exists only in the build branch.
                rSTORE = rSTORE.Read_MIVILOR(rAR.ARKstoreid)

                WordDoc = WordApp.Documents.Open(xFilePath(gFilePath & rSTORE.STfilename))

                Try
                    WordDoc.ActiveWindow.View.Type = 3
                Catch
                End Try

                WordApp.ActivePrinter = nDrucker
                WordApp.PrintOut(, , 0)
                ' Copies are handled as on the first print: the KOPIE mark goes only into the open
                ' document, which is closed without saving, so the archived file stays unmarked.
                If nCopies >= 1 Then


                    Word_Textmarke("Kopie", "KOPIE")
                    For nKopie As Integer = 1 To CInt(nCopies)
                        WordApp.PrintOut(, , 0)
                    Next

                End If

                WordDoc.Close(False)
                WordDoc = Nothing
            Catch exErre3 As Exception
                ' Any failure while reading the store record, opening or printing ends the call
                ' with False after cleanup.
                Me.Cursor = Cursors.Default
                MsgBox(exErre3.ToString, MsgBoxStyle.Critical, "Fehler bei Druck Rechnung")
                Word_Cleanup()
                Return False
            End Try
        End If

        ' Normal end of both branches: Word is cleaned up and True is returned.
        Word_Cleanup()
        Return True

    End Function


End Class
