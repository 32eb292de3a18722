' Prints one invoice by driving Word through late-bound COM, reading the invoice header, its
' contract and a default tax rate first. If the invoice has no filed document yet (ARKstoreid =
' 0), it links a business case and writes that case back to the invoice. It then fills the case's
' document through Word_Textmarke and builds the position, tax and total rows by moving the shared
' Word selection. Finally it prints, saves and records the store id, so later calls take the
' reprint branch that only opens and prints the stored file. The class fields WordApp, WordDoc,
' Abruftyp, Steuertyp and rPJ are shared across both paths, and every exit after Word is reached
' goes through Word_Cleanup.
Imports System.Threading

Partial Public Class AR_NEW
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Returns True once the document is printed or filed. Returns False when Word cannot start,
    ''' when no business case comes back, when an invoice update fails, or on any exception. For a
    ''' new document, nCopies &gt;= 0 prints one original plus nCopies copies marked KOPIE, so
    ''' nCopies = 2 gives three printouts. A negative nCopies prints nothing but still saves and
    ''' files the document. The reprint branch always prints the original.
    ''' </summary>
    Private Function Rechnung_drucken(ByVal nRechnungsnr As Long, ByVal nDrucker As String, ByVal nCopies As Long) As Boolean

        Dim xCODE_POS As New GBO.CODE_POS
        Dim xAR As New GBO.AR
        Dim xAR_POS As New GBO.AR_POS
        Dim xARPOSliste As New GBO.AR_POSListe
        Dim xMIVILOR As New GBO.MIVILOR
        Dim xKVT As New GBO.KVERTRAG
        Dim x As Integer
        Dim ZA As Integer
        Dim rRV As Integer
        Dim ManuellPos As Integer
        ' Net total of the positions without tax (not "V", ARPmwstkz = 0). It is subtracted from
        ' ARKnetto so that the net line above the tax shows only the taxed part.
        Dim Nettobetrag As Double
        ' Sums ARPnetto of contract positions, but only while the program option is "ZA". It is
        ' printed as the total for Abruftyp "ZAn" and otherwise stays 0.
        Dim TopNettosumme As Double
        ' Holds the type of the last manual position written and starts as Nothing. The first
        ' manual position therefore always differs from it and gets a heading row.
        Dim NebenkostenAlt As String
        Dim aGfnrpos As Long
        ' On the main pass both values come from the linked case. A Dokument of exactly three
        ' characters triggers a second pass that uses it as the case type. Any other non-empty
        ' value is handed to the report viewer, optionally as "name|flag".
        Dim Dokument As String
        Dim ZusatzDokument As String

        ' Every later step reads fields of this header: contract number, project, addresses,
        ' amounts, tax and store id.
        xAR = xAR.Read_AR(nRechnungsnr)

        xKVT = xKVT.Read_KVERTRAG(xAR.ARKvertragsnr)

        ' Two-step lookup. CTPtxt1 of entry "*STD"/"1" is the key of the MWST entry, whose CTPnum1
        ' becomes SteuerProz. That rate is printed only for invoices whose ARKmwstproz is 0.
        xCODE_POS = xCODE_POS.Lade_CODE_POS("*STD", "1")
        xCODE_POS = xCODE_POS.Lade_CODE_POS("MWST", xCODE_POS.CTPtxt1)
        SteuerProz = CDbl(xCODE_POS.CTPnum1)

        Try

        Catch ex As Exception

        End Try

        Try
            ' An existing Word instance is reused. IstGeladen records whether one was already
            ' there when the function was entered.
            If WordApp Is Nothing Then
                WordApp = CreateObject("Word.Application")
                IstGeladen = False
            Else
                IstGeladen = True
            End If
        Catch ex As Exception
            MsgBox("Word kann nicht gestartet werden" & vbNewLine & ex.ToString, vbCritical, "Rechnung drucken")
            ' Leaves with the default result False, before the cursor is changed and without
            ' calling Word_Cleanup.
            Exit Function
        End Try

        Me.Cursor = Cursors.WaitCursor
        ' Blocks the UI thread for 300 ms before any document work starts.
        Thread.Sleep(300)

        ' A store id of 0 means no document has been filed for this invoice, so one is generated
        ' and filled. Any other value takes the reprint branch below.
        If xAR.ARKstoreid = 0 Then


            Dim xGF As GBO.GFALL_verlinken
            ' "RE" marks the main pass, which is the only pass that writes back to the invoice,
            ' contract and earlier payment requests. "ZD" marks the optional second pass entered
            ' through GoTo Restart.
            Dim aArt As String = "RE"

            Try
' The jump target sits inside the Try, so errors on the second pass reach the same handler as the
' main pass.
Restart:

                If aArt = "RE" Then
                    aGfnrpos = 0
                    ' The call type chosen in the combo box, plus the invoice's project, addresses
                    ' and number, decide which case and document are created. An aaGfnummer of 0
                    ' aborts before anything is opened or printed.
                    xGF = New GBO.GFALL_verlinken(txtXXXabruftyp.SelectedItem.DataValue, xAR.ARKprojektnr, xAR.ARKadnr, xAR.ARKadnr2, xAR.ARKarechnungsnr, aGfnrpos)
                    If xGF.aaGfnummer = 0 Then
                        Me.Cursor = Cursors.Default
                        Word_Cleanup()
                        Return False
                    End If
                    ' The business case is written back before Word is filled; if the update
                    ' fails, nothing is printed. The store id follows once the document is filled
                    ' and saved, and from then on every call for this invoice takes the reprint
                    ' branch.
                    xAR.ARKgfnummer = xGF.aaGfnummer
                    xAR.ARKgfnrpos = xGF.aaGfnrpos
                    If Not xAR.Update_AR(xAR) Then
                        Me.Cursor = Cursors.Default
                        Word_Cleanup()
                        Return False
                    End If
                    ' These two values decide what happens after the main document is printed; see
                    ' the Dokument checks after WordDoc.Close.
                    Dokument = xGF.aaZusatzDokument
                    ZusatzDokument = xGF.aaZusatzDokumentTitel
                Else

                    aGfnrpos = 0
                    ' The second pass passes the three-character Dokument value in place of the
                    ' combo selection. It links a further case but does not touch the invoice
                    ' record.
                    xGF = New GBO.GFALL_verlinken(Dokument, xAR.ARKprojektnr, xAR.ARKadnr, xAR.ARKadnr2, xAR.ARKarechnungsnr, aGfnrpos)
                    If xGF.aaGfnummer = 0 Then
                        Me.Cursor = Cursors.Default
                        Word_Cleanup()
                        Return False
                    End If
                End If

                ' Zum Vertrag in der Vermerklasche einen kopierten Vertrag ablegen
                If xKVT.KVKadnr3 > 0 Then
                    ' Runs on both passes whenever the contract carries a third address. It adds
                    ' that address to the current case with GFVkopie = -1 and GFVsort taken from
                    ' the contract.
                    Dim xGFVTL As New GBO.GFALL_VTL
                    xGFVTL.GFVgfnummer = xGF.aaGfnummer
                    xGFVTL.GFVadnr = xKVT.KVKadnr3
                    xGFVTL.GFVsort = xKVT._ADsube3
                    xGFVTL.GFVkopie = -1
                    xGFVTL.Insert_GFALL_VTL_nocheck(xGFVTL)
                End If


                ' Gathers the contract, customer, bank and trustee texts for the chosen bank
                ' connection. Most bookmark values below come from this object.
                Dim rKV As New GBO.Kaufvertrag_aufbereitet(xAR.ARKvertragsnr, txtXXXbankverbindung.SelectedItem.DataValue)
                ' Opens the document supplied by the linked case. WordDoc must be closed before
                ' the second pass reopens it for another case.
                WordDoc = WordApp.Documents.Open(xGF.aaDocument)
                Try
                    ' Errors from setting the view are swallowed, so a document whose window
                    ' rejects the change is still filled.
                    WordDoc.ActiveWindow.View.Type = 3
                Catch
                End Try

                If FlagProforma Then
                    Word_Textmarke("Proforma", "Proforma")
                End If

                ' Eintragen in Word
                Word_Textmarke("Projektnummer", CStr(rKV.raProjektnr))      ' Projektnummer
                Word_Textmarke("Projektcode", rKV.raProjektkurz)        ' Projektcode
                Word_Textmarke("Projekt", rKV.raProjektlang)            ' Projektname
                ' A Word bookmark name is unique within a document. Values the template shows
                ' twice are therefore written a second time under a name with the suffix 2.
                Word_Textmarke("Projektnummer2", CStr(rKV.raProjektnr))      ' Projektnummer
                Word_Textmarke("Projektcode2", rKV.raProjektkurz)        ' Projektcode
                Word_Textmarke("Projekt2", rKV.raProjektlang)            ' Projektname
                Word_Textmarke("GFnummer", CStr(xGF.aaGfnummer))            ' Geschäftsfallnummer
                Word_Textmarke("Benutzer", GBO.A_BO.gUSR.USRname)           ' Benutzer für Vertreteraufzählung
                Word_Textmarke("BenutzerKurz", GBO.A_BO.gUSR.USRkurzz)        ' Benutzerkürzel für Vertreteraufzählung
                Word_Textmarke("UID", rKV.raUid1)

                ' UIDnr and UIDtext are filled only when a UID exists. The plain UID bookmark is
                ' always written, even when empty.
                If rKV.raUid1 <> "" Then
                    Word_Textmarke("UIDnr", "UID-Nr. " & rKV.raUid1)        ' Wenn UiD-Nummer vergeben
                End If
                If rKV.raUid1 <> "" Then
                    Word_Textmarke("UIDtext", "UID-NR")                     ' Wenn UiD-Nummer vergeben
                End If
                Word_Textmarke("Name1", rKV.raName1)
                Word_Textmarke("Name2", rKV.raName2)
                Word_Textmarke("Adresse", rKV.kaAnschrift1neu)            ' Feld zur Aufnahme der Kontaktdaten
                Word_Textmarke("Anschrift", rKV.kaKäuferAnschrift)          ' Feld zur Aufnahme der Anschrift Käufer
                Word_Textmarke("Datum", Format(xAR.ARKdatum, VELLENIA.syKonstanten.gDatfmt)) ' Belegdatum
                Word_Textmarke("Datum2", Format(xAR.ARKdatum, VELLENIA.syKonstanten.gDatfmt)) ' Belegdatum
                ' A negative gross always yields Gutschrift, whatever the call type. For example,
                ' ARKbrutto = -150 with Abruftyp "ZA" prints Gutschrift. Non-negative amounts
                ' print Zahlungsanforderung for ZA, ZAn and ZAb, and Rechnung otherwise.
                If xAR.ARKbrutto >= 0 Then
                    If Abruftyp = "ZA" Or Abruftyp = "ZAn" Or Abruftyp = "ZAb" Then
                        Word_Textmarke("Belegart", "Zahlungsanforderung")    ' Belegart
                    Else
                        Word_Textmarke("Belegart", "Rechnung")         ' Belegart
                    End If
                Else
                    Word_Textmarke("Belegart", "Gutschrift")       ' Belegart
                End If


                Word_Textmarke("BankAnschrift", rKV.baBankAnschrift)        ' Feld zur Aufnahme der Kontaktdaten
                Word_Textmarke("BankAnrede", rKV.baBankAnrede)          ' Kontaktperson Bank
                Word_Textmarke("BankGarantie", rKV.baBankgarantie)         'Inhalt Bankgarantietext
                Word_Textmarke("BankNamenKäufer", rKV.baBankNamenKäufer)      'Inhalt Bankgarantietext
                Word_Textmarke("BankNamenKäuferoA", rKV.baBankNamenKäuferoA)  'Inhalt Bankgarantietext

                Word_Textmarke("KontaktAnschrift", rKV.kaKontaktAnschrift)     ' Feld zur Aufnahme der Kontaktdaten
                Word_Textmarke("KontaktAnrede", rKV.kaKontaktBriefanrede)      ' Kontaktperson

                Word_Textmarke("Anschrift1einz", rKV.kaAnschrift1einz)     ' Feld zur Aufnahme der Kontaktdaten
                Word_Textmarke("Anschrift2einz", rKV.kaAnschrift2einz)     ' Feld zur Aufnahme der Kontaktdaten

                Word_Textmarke("Käufer", rKV.baBankNamenKäufer)        ' Feld zur Aufnahme des Käufernamens
                Word_Textmarke("KäuferMitAnschrift", rKV.kaKäuferKomplett)        ' Feld zur Aufnahme des Käufernamens
                ' Pads the invoice number to seven digits; 1234 becomes "0001234".
                Word_Textmarke("Rechnungsnummer", Format(xAR.ARKarechnungsnr, "0000000"))       ' Feld zur Aufnahme der Rechnungsnummer
                Word_Textmarke("Belegnummer", xAR.ARKbelegnummer)       ' Feld zur Aufnahme der Belegnummer
                Word_Textmarke("Projektlang", rKV.raProjektlang)        ' Projektname
                Word_Textmarke("Projektkurz", rKV.raProjektkurz)        ' Projektcode
                Word_Textmarke("Vertragsdatum", Format(xKVT.KVKdatum, VELLENIA.syKonstanten.gDatfmt))       ' Feld zur Aufnahme des Vertragsdatum
                Word_Textmarke("Vertragsdatum2", Format(xKVT.KVKdatum, VELLENIA.syKonstanten.gDatfmt))       ' Feld zur Aufnahme des Vertragsdatum

                Word_Textmarke("Briefanrede1", rKV.raBanrede1)        ' Feld zur Aufnahme der Briefanrede
                Word_Textmarke("Briefanrede2", rKV.raBanrede2)        ' Feld zur Aufnahme der Briefanrede
                Word_Textmarke("Briefanrede", rKV.raBanrede)          ' Kontaktperson
                Word_Textmarke("Treuhänder", rKV.raTreuhänder)   ' Treuhänderin
                Word_Textmarke("fällig", Format(xAR.ARKfaellig, VELLENIA.syKonstanten.gDatfmt))  ' Fälligkeitsdatum
                Word_Textmarke("fällig2", Format(xAR.ARKfaellig, VELLENIA.syKonstanten.gDatfmt))  ' Fälligkeitsdatum
                ' This pattern, used for every amount, gives grouping and two decimals. For
                ' example, 12345.6 becomes "12,345.60", with separators taken from the current
                ' culture.
                Word_Textmarke("Anzahlung", Format(xAR.ARKbrutto, "#,###,##0.00"))
                If Abruftyp = "MP" Then
                    ' For "MP" only the P variants are written. The second bank bookmarks and the
                    ' wording bookmarks stay untouched.
                    Word_Textmarke("Bankverbindung", rKV.raBankP)             ' Bank des Treuhänders
                    Word_Textmarke("Konto", rKV.raKontoP)                     ' Kontonummer des Treuhänders
                Else
                    Word_Textmarke("Bankverbindung", rKV.raBank)              ' Bank des Treuhänders
                    Word_Textmarke("Konto", rKV.raKonto)                      ' Kontonummer des Treuhänders
                    Word_Textmarke("KontoWortlaut", rKV.raKontoWortlaut)
                    Word_Textmarke("Bankverbindung2", rKV.raBank)              ' Bank des Treuhänders
                    Word_Textmarke("Konto2", rKV.raKonto)                      ' Kontonummer des Treuhänders
                    Word_Textmarke("KontoWortlaut2", rKV.raKontoWortlaut)

                End If

                Word_Textmarke("Treuhänder2", rKV.raTreuhänder)   ' Treuhänderin für Unterschrift
                Word_Textmarke("BankverbindungKunde", rKV.kaBank)         ' Bankverbindung des Kunden
                Word_Textmarke("KontoKunde", rKV.kaKonto)         ' Kontonummer des Kunden

                Word_Textmarke("KontoKomplett", rKV.raKontoKomplett)
                Word_Textmarke("KontoBezeichnung", rKV.raKontobezeichnung)
                ' The unit list is filled only for "IR" with contract IR status 0 or 2 and
                ' Abrufart not "N". The status is raised by one on the main pass even when the
                ' template has no TopListe bookmark. So 0 becomes 1, which blocks the list next
                ' time, and 2 becomes 3.
                If Abruftyp = "IR" And (rKV.kaStatusIR = 0 Or rKV.kaStatusIR = 2) And Abrufart <> "N" Then
                    If WordDoc.Bookmarks.Exists("TopListe") Then
                        Try
                            Dim rTOP As New GBO.TOPS
                            Dim rKVT_TOP As New GBO.KVERTRAG_TOP
                            ' The typing below starts at the current Word selection, which is
                            ' wherever this call leaves it.
                            Word_Textmarke("TopListe", "")
                            ' kaTops is read zero-based through Item(i - 1). The first unit fills
                            ' the existing row; each further unit inserts a row below and starts
                            ' at the beginning of it. Each row gets unit type label, "Top " plus
                            ' parification, rPJ.PJwcd and net amount, in that order.
                            For i As Long = 1 To rKV.kaTops.Count

                                rKVT_TOP = rKV.kaTops.Item(i - 1)
                                rTOP = rTOP.Read_TOPS(rKV.kaProjektnr, rKVT_TOP.KVTeinheitennr, "")
                                If i > 1 Then
                                    WordApp.Selection.InsertRowsBelow(1)      ' Eine Tabellenzeile einfügen
                                    WordApp.Selection.MoveStart(10)
                                End If
                                WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rTOP.TOPeinheitenart, "A"))
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText("Top " & rTOP.TOPparifizierung)
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(rPJ.PJwcd)
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(rKVT_TOP.KVTnetto, "#,###,##0.00"))

                            Next

                        Catch ex As Exception
                            ' Shown as information only; filling goes on with the remaining
                            ' bookmarks.
                            MsgBox("Fehler bei Verarbeitung der Textmarke »TopListe«" & vbNewLine & vbNewLine & ex.ToString, vbInformation, "Microsoft Word")
                        End Try
                    End If
                    If aArt = "RE" Then
                        xKVT.KVKstatusIR += 1
                        xKVT.Update_KVERTRAG(xKVT)
                    End If
                End If

                VELLENIA.syKonstanten.gSQLlimit = ""                   ' SQL-Parameter anlegen
                ' The list loader reads these shared global SQL fields, so they must be set right
                ' before the call. Ordering by position type keeps each type together, which the
                ' heading logic for manual positions relies on.
                VELLENIA.syKonstanten.gSQLwhere = "WHERE ARParechnungsnr = " & nRechnungsnr & " ORDER BY ARPpositionsart, ARPmwstkz, ARParechnungspos"

                xARPOSliste.Load_AR_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)     ' Lade Rechnungspositionsliste

                x = 0      ' Start des Zählers
                ZA = 0      ' Start des Zählers
                rRV = 0      ' Start des Zählers
                ManuellPos = 0      ' Start des Zählers
                Nettobetrag = 0.0 ' Startwert der Variable für die Summenbildung
                TopNettosumme = 0.0 ' Startwert der Variable für die Summenbildung

                For x = 1 To xARPOSliste.Count_AR_POS ' Durchlaufen der eingelesenen Positionsliste
                    ' Get_AR_POS is addressed 1-based, matching the loop bounds.
                    xAR_POS = xARPOSliste.Get_AR_POS(x)  ' Objekt mit der Position [x] laden (entspricht der Zeilennummer im Rechnungsformular)

                    ' Im Vertrag stehende Positionen:

                    If xAR_POS.ARPpositionsart = "V" And Abruftyp.StartsWith("ZA") Then
                        ' Contract positions are written only for call types beginning with "ZA".
                        ' The first one selects the PosVertrag bookmark. Later ones move on from
                        ' where the previous one ended, and no rows are inserted, so they continue
                        ' into the template's following cells.
                        Dim PP As String
                        If WordDoc.Bookmarks.Exists("PosVertrag") Then
                            Try
                                ' Textmarke »PosVertrag«
                                ZA += 1
                                If ZA = 1 Then
                                    WordApp.ActiveDocument.Range.Bookmarks.Item("PosVertrag").Select()               ' Anfang der neuen Zeile
                                End If
                                If ZA > 1 Then
                                    WordApp.Selection.MoveRight(12)
                                End If
                                WordApp.Selection.TypeText(Format(xAR_POS.ARPanteilproz, "#0.0") & "%")    ' eintragen der restlichen Textmarken
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(xAR_POS.ARPtext)    ' eintragen der restlichen Textmarken
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(rPJ.PJwcd)    ' eintragen der restlichen Textmarken
                                WordApp.Selection.MoveRight(12)
                                ' With option "ZA" the net amount is printed and added to
                                ' TopNettosumme; any other value prints gross. For example, net
                                ' 1000 and gross 1200 under "ZA" print "1,000.00" and raise
                                ' TopNettosumme by 1000.
                                PP = GBO.Programmoptionen.PARVK1.x2
                                Select Case PP

                                    Case "ZA"
                                        WordApp.Selection.TypeText(Format(xAR_POS.ARPnetto, "#,###,##0.00"))    ' eintragen der restlichen Textmarken
                                        TopNettosumme += xAR_POS.ARPnetto

                                    Case "ZAx"
                                        WordApp.Selection.TypeText(Format(xAR_POS.ARPbrutto, "#,###,##0.00"))    ' eintragen der restlichen Textmarken

                                    Case Else
                                        WordApp.Selection.TypeText(Format(xAR_POS.ARPbrutto, "#,###,##0.00"))    ' eintragen der restlichen Textmarken
                                End Select


                            Catch ex As Exception
                                MsgBox("Fehler bei Verarbeitung der Textmarke »PosVertrag«" & vbNewLine & vbNewLine & ex.ToString, vbInformation, "Microsoft Word")
                            End Try

                        End If
                    End If

                    ' Rest der möglichen Positionen:

                    If xAR_POS.ARPpositionsart <> "V" And xAR_POS.ARPmwstkz = -1 Then         ' Bei den Projektmanuellen Positionen, keine Vertragspositionen !

                        ' Manual positions are those not of type "V" with ARPmwstkz = -1. rRV
                        ' counts positions within one type and restarts when the type changes. The
                        ' first position of a type inserts an italic heading row with the type's
                        ' code description, then another row for the entry. Types A, A, B give
                        ' heading A, two lines, heading B, one line.
                        If WordDoc.Bookmarks.Exists("PosManuell") Then
                            Try
                                ' Textmarke »PosManuell«
                                ManuellPos += 1
                                If ManuellPos = 1 Then
                                    WordApp.ActiveDocument.Range.Bookmarks.Item("PosManuell").Select()               ' Anfang der neuen Zeile
                                End If
                                If ManuellPos > 1 Then
                                    WordApp.Selection.MoveRight(12)
                                End If

                                If NebenkostenAlt <> xAR_POS.ARPpositionsart Then
                                    NebenkostenAlt = xAR_POS.ARPpositionsart
                                    rRV = 0
                                End If
                                rRV += 1 ' Anfang der neuen Zeile
                                If rRV = 1 Then

                                    WordApp.Selection.InsertRowsBelow(1)      ' Eine Tabellenzeile einfügen
                                    WordApp.Selection.MoveStart(10)

                                    WordApp.Selection.MoveRight(12)

                                    WordApp.Selection.Font.Italic = True

                                    WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung("POSITIONSART", NebenkostenAlt, "A"))
                                    WordApp.Selection.InsertRowsBelow(1)      ' Eine Tabellenzeile einfügen
                                    WordApp.Selection.MoveStart(10)
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.Font.Italic = False
                                End If

                                WordApp.Selection.TypeText(xAR_POS.ARPtext)    ' eintragen der restlichen Textmarken
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(rPJ.PJwcd)    ' eintragen der restlichen Textmarken
                                WordApp.Selection.MoveRight(12)

                                ' Net is printed except for "ZA" and "ZAb", which print net only
                                ' under option "ZA" and gross otherwise. "ZAn" therefore always
                                ' prints net here.
                                If Abruftyp <> "ZA" And Abruftyp <> "ZAb" Then
                                    WordApp.Selection.TypeText(Format(xAR_POS.ARPnetto, "#,###,##0.00"))    ' eintragen der restlichen Textmarken
                                Else
                                    If GBO.Programmoptionen.PARVK1.x2 = "ZA" Then
                                        WordApp.Selection.TypeText(Format(xAR_POS.ARPnetto, "#,###,##0.00"))    ' eintragen der restlichen Textmarken
                                    Else
                                        WordApp.Selection.TypeText(Format(xAR_POS.ARPbrutto, "#,###,##0.00"))    ' eintragen der restlichen Textmarken
                                    End If
                                End If

                            Catch ex As Exception
                                MsgBox("Fehler bei Verarbeitung der Textmarke »PosManuell«" & vbNewLine & vbNewLine & ex.ToString, vbInformation, "Microsoft Word")
                            End Try
                        End If

                    End If

                    ' Nettobetrag gesamt bilden
                    If xAR_POS.ARPpositionsart <> "V" And xAR_POS.ARPmwstkz = 0 Then
                        ' Untaxed amounts are only summed in this loop. They are listed later,
                        ' after the tax line, in the Summen block.
                        Nettobetrag += xAR_POS.ARPnetto
                    End If

                    ' Wenn Mwst = 0 gleich alles als Netto
                Next


                If WordDoc.Bookmarks.Exists("Summen") Then
                    Try
                        ' Textmarke »Summen«
                        WordApp.ActiveDocument.Range.Bookmarks.Item("Summen").Select()             ' Anfang der neuen Zeile

                        ' Net and tax rows appear only for "IR" or "MP", when the option equals
                        ' the call type, or when the option is "ZAx". Abruftyp "ZAb" under option
                        ' "ZA" skips them and goes straight to the untaxed positions and GESAMT.
                        If Abruftyp = "IR" Or Abruftyp = "MP" Or GBO.Programmoptionen.PARVK1.x2 = Abruftyp Or GBO.Programmoptionen.PARVK1.x2 = "ZAx" Then

                            ' A fresh row is needed only if position rows were written; otherwise
                            ' the Summen bookmark row itself is used.
                            If ZA > 0 Or ManuellPos > 0 Then
                                WordApp.Selection.InsertRowsBelow(1)      ' Eine Tabellenzeile einfügen
                                WordApp.Selection.MoveStart(10)
                                WordApp.Selection.MoveRight(12)
                            End If

                            ' With no tax amount on the invoice, the net and tax rows are left out
                            ' entirely.
                            If xAR.ARKmwst <> 0 Then
                                WordApp.Selection.TypeText("Nettobetrag")         ' eintragen der restlichen Textmarken
                                WordApp.Selection.MoveRight(12)

                                ' Mit oberem Rahmen (Rahmen oben = -1, einfache Linie = 1)
                                WordApp.Selection.Borders(-1).LineStyle = 1

                                WordApp.Selection.TypeText(rPJ.PJwcd)         ' eintragen der restlichen Textmarken
                                WordApp.Selection.MoveRight(12)

                                ' Mit oberem Rahmen
                                WordApp.Selection.Borders(-1).LineStyle = 1

                                ' Shows only the taxed net. For example, ARKnetto 1,100 with 100
                                ' of untaxed positions prints "1,000.00".
                                WordApp.Selection.TypeText(Format(CDbl(xAR.ARKnetto) - Nettobetrag, "#,###,##0.00")) ' NettoSumme

                                WordApp.Selection.MoveRight(12)

                                ' An invoice rate of 0 falls back to the default SteuerProz. Whole
                                ' rates print without decimals (20 gives "20 %") and others with
                                ' one (5.5 gives "5.5 %").
                                If xAR.ARKmwstproz = 0 Then


                                    If (Int(SteuerProz) = SteuerProz) Then
                                        WordApp.Selection.TypeText(Format(SteuerProz, "#0") & " % " & VELLENIA.syKonstanten.gMwStTextKurz) ' eintragen des Steuersatzes
                                    Else
                                        WordApp.Selection.TypeText(Format(SteuerProz, "#0.0") & " % " & VELLENIA.syKonstanten.gMwStTextKurz) ' eintragen des Steuersatzes
                                    End If

                                Else

                                    If Int(xAR.ARKmwstproz) = xAR.ARKmwstproz Then
                                        WordApp.Selection.TypeText(Format(xAR.ARKmwstproz, "#0") & " % " & VELLENIA.syKonstanten.gMwStTextKurz) ' eintragen des Steuersatzes
                                    Else
                                        WordApp.Selection.TypeText(Format(xAR.ARKmwstproz, "#0.0") & " % " & VELLENIA.syKonstanten.gMwStTextKurz) ' eintragen des Steuersatzes
                                    End If

                                End If
                                WordApp.Selection.MoveRight(12)

                                ' Ohne oberen Rahmen, mit unterem Rahmen (Rahmen unten = -3, keine Linie = 0)
                                WordApp.Selection.Borders(-1).LineStyle = 0
                                ' The tax row is closed with a single bottom line.
                                WordApp.Selection.Borders(-3).LineStyle = 1

                                WordApp.Selection.TypeText(rPJ.PJwcd)         ' eintragen der restlichen Textmarken
                                WordApp.Selection.MoveRight(12)

                                ' Ohne oberen Rahmen, mit unterem Rahmen
                                WordApp.Selection.Borders(-1).LineStyle = 0
                                WordApp.Selection.Borders(-3).LineStyle = 1

                                WordApp.Selection.TypeText(Format(xAR.ARKmwst, "#,###,##0.00")) ' Mehrwertsteuer

                                ' Ende der Summenzeile
                                WordApp.Selection.InsertRowsBelow(1)      ' Eine Tabellenzeile einfügen

                                ' After the new row, the selection walks right to give two later
                                ' cells a top border. The two MoveLeft calls then bring it back to
                                ' where the next text is typed.
                                WordApp.Selection.MoveStart(10)
                                WordApp.Selection.MoveRight(12)

                                WordApp.Selection.MoveRight(12)
                                ' Mit oberem Rahmen
                                WordApp.Selection.Borders(-1).LineStyle = 1

                                WordApp.Selection.MoveRight(12)
                                ' Mit oberem Rahmen
                                WordApp.Selection.Borders(-1).LineStyle = 1

                                WordApp.Selection.MoveLeft(12)
                                WordApp.Selection.MoveLeft(12)
                            End If
                        End If

                        ' Wenn Mwst 0 alle Positione in das Netto nehmen
                        ManuellPos = 0 ' Start des Zählers
                        ' A second pass over the same list prints the untaxed positions, with
                        ' ManuellPos now counting only these. Unlike the first loop, the amount
                        ' here does not consult the option: "ZA" and "ZAb" print gross, all others
                        ' net.
                        For x = 1 To xARPOSliste.Count_AR_POS ' Durchlaufen der eingelesenen Positionsliste
                            xAR_POS = xARPOSliste.Get_AR_POS(x)  ' Objekt mit der Position [x] laden (entspricht der Zeilennummer im Rechnungsformular)

                            ' Rest der möglichen Positionen:

                            If xAR_POS.ARPpositionsart <> "V" And xAR_POS.ARPmwstkz = 0 Then         ' Bei den Projektmanuellen Positionen, keine Vertragspositionen !
                                ManuellPos += 1
                                If ManuellPos = 1 Then
                                    WordApp.Selection.InsertRowsBelow(1)      ' Eine Tabellenzeile einfügen

                                    WordApp.Selection.MoveStart(10)
                                    WordApp.Selection.MoveRight(12)
                                End If


                                WordApp.Selection.Font.Bold = False

                                WordApp.Selection.TypeText(xAR_POS.ARPtext)    ' eintragen der restlichen Textmarken
                                WordApp.Selection.MoveRight(12)

                                WordApp.Selection.Borders(-1).LineStyle = 0

                                WordApp.Selection.Font.Bold = False

                                WordApp.Selection.TypeText(rPJ.PJwcd)    ' eintragen der restlichen Textmarken
                                WordApp.Selection.MoveRight(12)

                                WordApp.Selection.Borders(-1).LineStyle = 0

                                WordApp.Selection.Font.Bold = False

                                If Abruftyp <> "ZA" And Abruftyp <> "ZAb" Then
                                    WordApp.Selection.TypeText(Format(xAR_POS.ARPnetto, "#,###,##0.00"))    ' eintragen der restlichen Textmarken
                                Else
                                    WordApp.Selection.TypeText(Format(xAR_POS.ARPbrutto, "#,###,##0.00"))    ' eintragen der restlichen Textmarken
                                End If

                                WordApp.Selection.InsertRowsBelow(1)      ' Eine Tabellenzeile einfügen

                                WordApp.Selection.MoveStart(10)
                                WordApp.Selection.MoveRight(12)
                            End If

                        Next

                        ' Adds a spacer row after the untaxed positions, if there were any.
                        If ManuellPos > 0 Then

                            WordApp.Selection.InsertRowsBelow(1)      ' Eine Tabellenzeile einfügen

                            WordApp.Selection.MoveStart(10)
                            WordApp.Selection.MoveRight(12)

                        End If


                        ' Earlier payment requests of the same contract are listed only for option
                        ' "ZA", call type "ZA" and Steuertyp "2". Only other invoices with status
                        ' '1' count.
                        If GBO.Programmoptionen.PARVK1.x2 = "ZA" And Abruftyp = "ZA" And Steuertyp = "2" Then

                            ' Bisherige Zahlungsanforderungen laden
                            Dim xARlisteZA As New GBO.ARListe
                            Dim xARZA As New GBO.AR
                            Dim BrutoZA As Double

                            VELLENIA.syKonstanten.gSQLlimit = ""                   ' SQL-Parameter anlegen
                            VELLENIA.syKonstanten.gSQLwhere = "WHERE ARKvertragsnr = " & xAR.ARKvertragsnr & " AND ARKarechnungsnr <> " & xAR.ARKarechnungsnr & " AND ARKstatus = '1' ORDER BY ARKarechnungsnr"

                            xARlisteZA.Load_AR_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)     ' Lade Rechnungsliste
                            ' Tabellenvorspann wird nur  Wenn mindestens eine Zahlungsanforderung vorhanden ist eingedruckt.

                            If xARlisteZA.Count_AR > 0 Then

                                Dim Text As String
                                BrutoZA = CDbl(xAR.ARKbrutto)

                                WordApp.Selection.InsertRowsBelow(1)
                                WordApp.Selection.MoveStart(10)
                                WordApp.Selection.MoveRight(12)

                                For x = 1 To xARlisteZA.Count_AR

                                    xARZA = xARlisteZA.Get_AR(x)

                                    If Int(xARZA.ARKmwstproz) = xARZA.ARKmwstproz Then
                                        ' ToShortDateString follows the current culture, unlike
                                        ' the gDatfmt format used for the bookmarks.
                                        Text = Format(xARZA.ARKmwstproz, "#0") & " % " & VELLENIA.syKonstanten.gMwStTextKurz & " von EUR " & Format(xARZA.ARKnetto, "#,###,##0.00") & "  (Rechnung " & xARZA.ARKbelegnummer & " vom " & xARZA.ARKdatum.ToShortDateString & ")"
                                    Else
                                        Text = Format(xARZA.ARKmwstproz, "#0.0") & " % " & VELLENIA.syKonstanten.gMwStTextKurz & " von EUR " & Format(xARZA.ARKnetto, "#,###,##0.00") & "  (Rechnung " & xARZA.ARKbelegnummer & " vom " & xARZA.ARKdatum.ToShortDateString & ")"
                                    End If

                                    WordApp.Selection.Font.Bold = False
                                    WordApp.Selection.TypeText(Text)    ' eintragen der restlichen Textmarken
                                    WordApp.Selection.MoveRight(12)

                                    WordApp.Selection.Borders(-1).LineStyle = 0

                                    WordApp.Selection.Font.Bold = False
                                    WordApp.Selection.TypeText(rPJ.PJwcd)    ' eintragen der restlichen Textmarken
                                    WordApp.Selection.MoveRight(12)

                                    WordApp.Selection.Borders(-1).LineStyle = 0
                                    WordApp.Selection.Font.Bold = False

                                    WordApp.Selection.TypeText(Format(xARZA.ARKmwst, "#,###,##0.00"))    ' eintragen der restlichen Textmarken
                                    WordApp.Selection.InsertRowsBelow(1)      ' Eine Tabellenzeile einfügen

                                    WordApp.Selection.MoveStart(10)
                                    WordApp.Selection.MoveRight(12)

                                    ' Speichern der neuen MwSteuersumme
                                    BrutoZA += CDbl(xARZA.ARKmwst)
                                    ' The status change is written at once, before the document is
                                    ' printed or saved.
                                    If aArt = "RE" Then
                                        xARZA.ARKstatus = "2"
                                        xARZA.Update_AR(xARZA)
                                    End If

                                Next
                                If aArt = "RE" Then
                                    ' The open amount is stored with the update. ARKbrutto is
                                    ' raised only in memory afterwards, for the GESAMT row.
                                    xAR.ARKoffen = CDec(BrutoZA)
                                    xAR.Update_AR(xAR)
                                    xAR.ARKbrutto = CDec(BrutoZA)
                                End If
                                WordApp.Selection.InsertRowsBelow(1)      ' Eine Tabellenzeile einfügen

                                WordApp.Selection.MoveStart(10)
                                WordApp.Selection.MoveRight(12)
                            End If
                        End If

                        WordApp.Selection.Font.Bold = True

                        WordApp.Selection.TypeText("GESAMT")                ' eintragen der restlichen Textmarken
                        WordApp.Selection.MoveRight(12)

                        WordApp.Selection.Font.Bold = True
                        ' Mit oberem Rahmen, unten doppelte Linie (= 7)
                        WordApp.Selection.Borders(-1).LineStyle = 1
                        ' The GESAMT row gets a single top line and a double bottom line in both
                        ' amount cells.
                        WordApp.Selection.Borders(-3).LineStyle = 7

                        WordApp.Selection.TypeText(rPJ.PJwcd)                        ' eintragen der restlichen Textmarken

                        WordApp.Selection.MoveRight(12)

                        WordApp.Selection.Font.Bold = True
                        ' Mit oberem Rahmen, unten doppelte Linie
                        WordApp.Selection.Borders(-1).LineStyle = 1
                        WordApp.Selection.Borders(-3).LineStyle = 7


                        ' "ZAn" totals the summed contract nets. All other types print ARKbrutto,
                        ' which includes earlier requests' tax when that block ran.
                        If Abruftyp = "ZAn" Then
                            WordApp.Selection.TypeText(Format(TopNettosumme, "#,###,##0.00"))    ' eintragen der restlichen Textmarken
                        Else
                            WordApp.Selection.TypeText(Format(xAR.ARKbrutto, "#,###,##0.00"))    ' eintragen der restlichen Textmarken
                        End If
                    Catch ex As Exception
                        ' Errors in the sum block are shown, and printing and saving still follow.
                        MsgBox("Fehler bei Verarbeitung der Textmarke »Summen«" & vbNewLine & vbNewLine & ex.ToString, vbInformation, "Microsoft Word")
                    End Try
                End If


                ' ****************************

                If nCopies >= 0 Then

                    ' The active printer is switched to the requested printer name before the
                    ' original is printed.
                    WordApp.ActivePrinter = nDrucker
                    WordApp.PrintOut(, , 0)

                End If
                ' Saving happens before the KOPIE mark is set, so the filed document never carries
                ' it.
                WordDoc.Save()
                ' Update_AR_GF writes only the filing fields, so the gross amount raised for the
                ' print above stays out of the record.
                If aArt = "RE" Then
                    ' Only the main pass files the document. From here on this invoice takes the
                    ' reprint branch.
                    xAR.ARKstoreid = xGF.aaStoreid
                    If Not xAR.Update_AR_GF(xAR) Then
                        Me.Cursor = Cursors.Default
                        Word_Cleanup()
                        Return False
                    End If
                End If
                If aArt = "RE" And nCopies >= 0 Then
                    ' Copies are printed with the KOPIE bookmark set. Close(False) then discards
                    ' that change, keeping the saved file unmarked.
                    Word_Textmarke("Kopie", "KOPIE")
                    For i As Integer = 1 To nCopies
                        WordApp.PrintOut(, , 0)
                    Next
                End If
                WordDoc.Close(False)
                WordDoc = Nothing
                ' After the main pass, a three-character Dokument reruns the fill for a second
                ' case with aArt "ZD". That pass prints and saves but writes nothing back and
                ' prints no copies. Because aArt is then "ZD", this check ends the loop after the
                ' second pass.
                If aArt = "RE" And Dokument <> "" Then
                    If Dokument.Length = 3 Then
                        aArt = "ZD"
                        GoTo Restart
                    End If

                    If nCopies >= 0 Then
                        ' The project and contract numbers are concatenated into the filter text
                        ' handed to the report viewer.
                        Dim xTitel As String = "WHERE PJprojektnr = " & xAR.ARKprojektnr & " AND KVKvertragsnr = " & xAR.ARKvertragsnr
                        Dim pTitel As String = xAR.ARKprojektnr & "  |  " & GBO.PROJEKT.GetF_PJname(xAR.ARKprojektnr)

                        Dim aReportViewer As New ReportViewer

                        Dim aBildschirm As String = "D"
                        Dim xTeile() As String = Dokument.Split("|"c)
                        ' An optional "|flag" suffix selects the output. "Abc|V" shows report
                        ' "Abc" on screen, non-modal. Any other flag, or no suffix, prints to
                        ' txtDrucker.Text and disposes the viewer.
                        If xTeile.Length = 2 Then
                            Dokument = xTeile(0)
                            aBildschirm = xTeile(1)
                        End If
                        If aBildschirm = "V" Then
                            aReportViewer.ReportShow("", Nothing, Dokument, ZusatzDokument, pTitel, "", xTitel, "J", "Bildschirm", txtDrucker.Text, "", "", "")
                            aReportViewer.ShowInTaskbar = True
                            aReportViewer.Show()
                        Else
                            aReportViewer.ReportShow("", Nothing, Dokument, ZusatzDokument, pTitel, "", xTitel, "J", "Drucker", txtDrucker.Text, "", "", "")
                            aReportViewer.Dispose()
                        End If
                    End If
                End If

                ' ****************************

            Catch ex As Exception
                ' Any error in the generating path resets the cursor, shows the full exception,
                ' runs Word_Cleanup and reports failure.
                Me.Cursor = Cursors.Default
                MsgBox(ex.ToString, vbCritical, "Fehler bei Druck Rechnung")
                Word_Cleanup()
                Return False
            End Try
        Else

            ' Gespeichertes Dokument drucken
            Try
                ' The store id leads to the file record. Its filename is joined to the global file
                ' path before opening.
                xMIVILOR = xMIVILOR.Read_MIVILOR(xAR.ARKstoreid)

                WordDoc = WordApp.Documents.Open(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & xMIVILOR.STfilename))

                Try
                    WordDoc.ActiveWindow.View.Type = 3
                Catch
                End Try

                ' Drucken
                WordApp.ActivePrinter = nDrucker
                ' The original is printed whatever nCopies is, even when negative. Copies follow
                ' only for nCopies >= 1, and Close(False) keeps the stored file free of the KOPIE
                ' mark.
                WordApp.PrintOut(, , 0)
                If nCopies >= 1 Then
                    Word_Textmarke("Kopie", "KOPIE")
                    For i As Integer = 1 To nCopies
                        WordApp.PrintOut(, , 0)
                    Next
                End If
                WordDoc.Close(False)
                WordDoc = Nothing

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox(ex.ToString, vbCritical, "Fehler bei Druck Rechnung")
                Word_Cleanup()
                Return False
            End Try

        End If
        ' Both branches end here on success, so Word_Cleanup runs once before True is returned.
        Word_Cleanup()
        Return True

    End Function

End Class
