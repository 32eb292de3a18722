' Lets users act on outgoing invoices picked in UltraGrid1: they can exclude invoices from the
' accounting hand-over or export them as Italian electronic-invoice XML files. Invoices are chosen
' with the "Auswahl" check column, and each row's "ARobjekt" cell holds its GBO.AR object. Both
' functions first commit pending grid edits, then walk the rows by index. The XML export runs in
' two passes. The first pass validates every checked invoice and leaves before any file exists if
' one fails. The second pass writes one indented UTF-8 file per invoice into a temp "xml" folder,
' then opens that folder.
Imports Infragistics.Win
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports System.Xml
Imports VELLENIA

Partial Public Class AR_LST_FIBU
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets ARKbuchkz to "9" and saves through Update_AR_FB, either on every checked row or, when
    ''' none is checked, on the active row only. Leaving through Exit Function returns the default
    ''' False.
    ''' </summary>
    Private Function AR_nichtuebergeben() As Boolean
        Dim myAR As New GBO.AR
        Dim ckctr As Long
        Dim x As Long

        Try
            ' Commits a checkbox the user has just clicked but not yet left, so the counts below
            ' see it.
            UltraGrid1.UpdateData()

            ' The loop runs 1..Count and indexes with x - 1 because the grid's row collection is
            ' zero-based.
            For x = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(x - 1).Cells("Auswahl").Value = True Then
                    ckctr = ckctr + 1
                End If
            Next x

            ' Stops only when there is neither a checked row nor an active row. A focused row
            ' alone is enough to continue.
            If ckctr = 0 And UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Keine Rechnungen ausgewählt", MsgBoxStyle.Critical, "Rechnungen von Übergabe ausschließen")
                Exit Function
            End If

            Cursor = Cursors.WaitCursor

            ' Checked rows take precedence: if at least one is checked, the active row is ignored
            ' even when it is unchecked.
            If ckctr > 0 Then
                For x = 1 To UltraGrid1.Rows.Count
                    If UltraGrid1.Rows(x - 1).Cells("Auswahl").Value = True Then
                        myAR = UltraGrid1.Rows(x - 1).Cells("ARobjekt").Value
                        myAR.ARKbuchkz = "9"
                        ' Update_AR_FB is called on the invoice object itself and is passed that
                        ' same object.
                        myAR.Update_AR_FB(myAR)
                    End If
                Next
            Else
                If Not UltraGrid1.ActiveRow Is Nothing Then
                    myAR = UltraGrid1.ActiveRow.Cells("ARobjekt").Value
                    myAR.ARKbuchkz = "9"
                    myAR.Update_AR_FB(myAR)
                End If
            End If
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox("Fehler aufgetreten" & Chr(13) + Chr(10) &
                ex.ToString, MsgBoxStyle.Critical, "Rechnungen von Übergabe ausschließen")

            ' The error path returns True just like the success path. Only the nothing-selected
            ' exit yields False.
            Return True
        End Try

    End Function

    ''' <summary>
    ''' Builds one FatturaPA file per checked invoice. It returns False on any validation stop, on
    ''' an exception, or when nothing is checked. Unlike AR_nichtuebergeben, it ignores the active
    ''' row.
    ''' </summary>
    Private Function AR_XML_Rechnung() As Boolean
        Dim myAR As New GBO.AR
        Dim myADabsender As New GBO.ADRESSE
        Dim myADempfaenger As New GBO.ADRESSE
        Dim ckctr As Long
        Dim x As Long
        ' The next three values hold state for one invoice. They are declared outside the row loop
        ' and so are reset after each file is written.
        Dim isGruppe As Boolean = False
        ' Sentinel -1 means "no line rate seen yet". It later becomes the single shared VAT rate,
        ' or 0 once two different rates occur.
        Dim anzmwst As Double = -1.0#
        Dim ARKmwstproz As Double
        Dim ARgw As Double

        ' Files go to gTempPath\xml\. The folder is created up front so the writer below can open
        ' files in it.
        Dim PfadBase As String = syKonstanten.gTempPath & "\xml\"
        syFunktionen.CreateDirectory(PfadBase)

        Dim MyRTF As XmlTextWriter

        Try
            UltraGrid1.UpdateData()

            ' Validation pass: it reads the same data the writing pass uses and stops at the first
            ' checked invoice that fails. No file is produced for any invoice in that case.
            For x = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(x - 1).Cells("Auswahl").Value = True Then
                    myAR = UltraGrid1.Rows(x - 1).Cells("ARobjekt").Value
                    ' A single checked invoice whose project country is not "IT" aborts the whole
                    ' export, including the other valid rows.
                    If myAR._PJland <> "IT" Then
                        MsgBox("XML-Rechnung ist nur für Italien implementiert", MsgBoxStyle.Critical, "XML-Rechnung")
                        Exit Function
                    Else
                        Dim myProjekt As New GBO.PROJEKT
                        myProjekt = myProjekt.Read_PROJEKT(myAR.ARKprojektnr)
                        If myProjekt Is Nothing Then
                            MsgBox("Projekt nicht gefunden", MsgBoxStyle.Critical, "XML-Rechnung")
                            Exit Function
                        Else
                            ' The recipient address is the project's PJadbauherr. It must carry
                            ' both ADuid and ADfinummer, because the writing pass splits ADuid and
                            ' uses ADfinummer as NumeroREA.
                            myADempfaenger = myADempfaenger.Read_ADRESSE(myProjekt.PJadbauherr, False)
                            If Not myADempfaenger Is Nothing Then
                                If myADempfaenger.ADuid = "" Then
                                    MsgBox(myADempfaenger.ADsube & ": Steuernummer fehlt.", MsgBoxStyle.Critical, "XML-Rechnung")
                                    Exit Function
                                End If
                                If myADempfaenger.ADfinummer = "" Then
                                    MsgBox(myADempfaenger.ADsube & ": Empfängerkodex fehlt.", MsgBoxStyle.Critical, "XML-Rechnung")
                                    Exit Function
                                End If
                            Else
                                MsgBox("Bauherr nicht in Projekt angegeben", MsgBoxStyle.Critical, "XML-Rechnung")
                                Exit Function
                            End If

                            Dim myCodePos As New GBO.CODE_POS
                            ' The MANDANT code entry is looked up by the project's PJmandant text.
                            ' Its CTPtxt6 must hold two "|"-separated parts.
                            myCodePos = GBO.A_BO.CODE_POS_GetObjectByText("MANDANT", myProjekt.PJmandant)
                            If myCodePos Is Nothing Then
                                MsgBox("Mandant in Projekt fehlt oder ungültig.", MsgBoxStyle.Critical, "XML-Rechnung")
                                Exit Function
                            Else
                                Dim CapitaleSociale As String
                                Dim SocioUnico As String
                                Try
                                    ' For example, "A | B" yields "A" and "B". A value without "|"
                                    ' throws on index 1, and a null CTPtxt6 throws on Split;
                                    ' either case lands in this Catch.
                                    CapitaleSociale = Trim(myCodePos.CTPtxt6.Split("|")(0))
                                    SocioUnico = Trim(myCodePos.CTPtxt6.Split("|")(1))
                                Catch ex As Exception
                                    MsgBox("CapitaleSociale und/oder SocioUnico im Mandant fehlen oder ungültig.", MsgBoxStyle.Critical, "XML-Rechnung")
                                    Exit Function
                                End Try
                            End If

                            myADabsender = New GBO.ADRESSE
                            myADabsender = myADabsender.Read_ADRESSE(myAR.ARKadnr, False)
                            With myADabsender
                                ' Addresses of type "F" need both ADuid and ADfinummer. Every
                                ' other type needs ADsvnr instead.
                                If (.ADadtype = "F" And (.ADuid = "" Or .ADfinummer = "")) Or
                                    (.ADadtype <> "F" And .ADsvnr = "") Then
                                    MsgBox(.ADsube & ": Steuernummer fehlt.", MsgBoxStyle.Critical, "XML-Rechnung")
                                    Exit Function
                                End If
                            End With

                        End If

                    End If
                End If
            Next

            Cursor = Cursors.WaitCursor

            ' Writing pass. It re-reads project, addresses, contract and mandant for each row and
            ' counts files in ckctr.
            For x = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(x - 1).Cells("Auswahl").Value = True Then
                    ckctr = ckctr + 1
                    myAR = UltraGrid1.Rows(x - 1).Cells("ARobjekt").Value
                    myADabsender = New GBO.ADRESSE
                    myADabsender = myADabsender.Read_ADRESSE(myAR.ARKadnr, False)
                    ' isGruppe selects the VAT-id and company-name form for the
                    ' CessionarioCommittente block further down.
                    If myADabsender._ADadtype = "F" Then
                        isGruppe = True
                    End If

                    Dim myProjekt As New GBO.PROJEKT
                    myProjekt = myProjekt.Read_PROJEKT(myAR.ARKprojektnr)
                    myADempfaenger = New GBO.ADRESSE
                    myADempfaenger = myADempfaenger.Read_ADRESSE(myProjekt.PJadbauherr, False)
                    Dim myKVertrag As New GBO.KVERTRAG
                    myKVertrag = myKVertrag.Read_KVERTRAG(myAR.ARKvertragsnr)
                    ' A missing contract is replaced by an empty one, so the IBAN lookup below
                    ' reads an empty KVKthiban instead of throwing.
                    If Not myKVertrag Is Nothing Then
                    Else
                        myKVertrag = New GBO.KVERTRAG
                    End If


                    Dim myCodePos As New GBO.CODE_POS
                    myCodePos = GBO.A_BO.CODE_POS_GetObjectByText("MANDANT", myProjekt.PJmandant)
                    ' No Try here. The validation pass has already shown that this split yields
                    ' two parts.
                    Dim CapitaleSociale As String = Trim(myCodePos.CTPtxt6.Split("|")(0))
                    Dim SocioUnico As String = Trim(myCodePos.CTPtxt6.Split("|")(1))


                    Dim vsztid As String
                    Dim vsznummer As String
                    ' The first two characters become the country prefix and the trimmed rest
                    ' becomes the number. For example, "IT01234567890" gives "IT" and
                    ' "01234567890". If ADuid is empty, both variables stay unset.
                    If myADempfaenger.ADuid <> "" Then
                        vsztid = myADempfaenger.ADuid.Substring(0, 2)
                        vsznummer = Trim(myADempfaenger.ADuid.Substring(2))

                    End If

                    Dim clztid As String
                    Dim clznummer As String
                    ' Same split for the invoice's own address. It is used only in the
                    ' CessionarioCommittente block.
                    If myADabsender.ADuid <> "" Then
                        clztid = myADabsender.ADuid.Substring(0, 2)
                        clznummer = Trim(myADabsender.ADuid.Substring(2))
                    End If

                    Dim bankiban As String
                    'BankIban
                    If myAR.ARKrechart = "SR" Then
                        bankiban = myKVertrag.KVKthiban
                        If Len(myKVertrag.KVKthiban) = 0 Then bankiban = myProjekt.PJbankibanTH
                    Else
                        bankiban = myProjekt.PJbankiban
                    End If
                    If Len(bankiban) > 0 Then
                        ' Spaces are stripped, so "IT60 X054 2811" becomes "IT60X0542811". Len
                        ' also treats Nothing as 0, so a null IBAN skips this step.
                        bankiban = bankiban.Replace(" ", "")
                    End If

                    ' Each file name is the trimmed recipient UID plus a new "XML" record id
                    ' padded to five digits. For example, id 42 gives "<uid>_00042.xml", so
                    ' repeated exports do not overwrite earlier files.
                    MyRTF = New System.Xml.XmlTextWriter(PfadBase & Trim(myADempfaenger.ADuid) & "_" & GBO.A_BO.GetNewRecordID("XML").ToString("00000") & ".xml", System.Text.Encoding.UTF8)
                    MyRTF.Formatting = System.Xml.Formatting.Indented
                    With MyRTF
                        'preparare il documento
                        .WriteStartDocument(True)

                        ' The "p" prefix in the element name is bound by the xmlns:p attribute
                        ' written just after it. The version attribute matches FormatoTrasmissione
                        ' below.
                        .WriteStartElement("p:FatturaElettronica")
                        .WriteAttributeString("xmlns:ds", "http://www.w3.org/2000/09/xmldsig#")
                        .WriteAttributeString("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")
                        .WriteAttributeString("versione", "FPR12")
                        'copiato dal documento originale Fatture.xml
                        .WriteAttributeString("xmlns:p", "http://ivaservizi.agenziaentrate.gov.it/docs/xsd/fatture/v1.2")

                        'FatturaElettronicaHeader
                        .WriteStartElement("FatturaElettronicaHeader")
                        'DatiTrasmissione
                        .WriteStartElement("DatiTrasmissione")
                        'IdTrasmittente
                        .WriteStartElement("IdTrasmittente")
                        ' IdTrasmittente is filled from the project recipient's UID parts.
                        .WriteElementString("IdPaese", vsztid)
                        .WriteElementString("IdCodice", vsznummer)
                        .WriteEndElement() 'end IdTrasmittente
                        ' The internal invoice number is padded to seven digits, so 123 becomes
                        ' "0000123".
                        .WriteElementString("ProgressivoInvio", Format(myAR.ARKarechnungsnr, "0000000"))
                        .WriteElementString("FormatoTrasmissione", "FPR12")
                        ' Uses the invoice address's ADfinummer when it is non-blank, otherwise
                        ' "0000000". IIf evaluates both branches, which is harmless here.
                        .WriteElementString("CodiceDestinatario", IIf(Len(Trim(myADabsender.ADfinummer)) > 0, myADabsender.ADfinummer, "0000000"))
                        .WriteEndElement() 'end DatiTrasmissione

                        'CedentePrestattore
                        .WriteStartElement("CedentePrestatore")
                        'DatiAnagrafici
                        .WriteStartElement("DatiAnagrafici")
                        'IdFiscaleIVA
                        .WriteStartElement("IdFiscaleIVA")
                        ' CedentePrestatore is built entirely from the project recipient address,
                        ' and its number part is reused as CodiceFiscale.
                        .WriteElementString("IdPaese", vsztid)
                        .WriteElementString("IdCodice", vsznummer)
                        .WriteEndElement() 'end IdFiscaleIVA
                        .WriteElementString("CodiceFiscale", vsznummer)
                        'Anagrafica
                        .WriteStartElement("Anagrafica")
                        .WriteElementString("Denominazione", Trim(myADempfaenger.ADznf1) + " " + Trim(myADempfaenger.ADvnf2))
                        .WriteEndElement() 'end Anagrafica
                        .WriteElementString("RegimeFiscale", "RF01")
                        .WriteEndElement() 'end Dati Anagrafici

                        'Sede
                        .WriteStartElement("Sede")
                        'Indirizzo
                        .WriteElementString("Indirizzo", Trim(myADempfaenger.ADstrasse))
                        'CAP
                        .WriteElementString("CAP", Trim(myADempfaenger.ADplz))
                        'Comune
                        .WriteElementString("Comune", Trim(myADempfaenger.ADort))
                        'Nazione
                        .WriteElementString("Nazione", Trim(myADempfaenger.ADland))
                        .WriteEndElement() 'end Sede
                        'IscrizioneREA
                        .WriteStartElement("IscrizioneREA")
                        ' Ufficio, RegimeFiscale and StatoLiquidazione are fixed values. NumeroREA
                        ' comes from the recipient's ADfinummer.
                        .WriteElementString("Ufficio", "BZ")
                        .WriteElementString("NumeroREA", Trim(myADempfaenger.ADfinummer))
                        ' The mandant parts are written only when non-empty, so "|X" emits
                        ' SocioUnico but no CapitaleSociale.
                        If CapitaleSociale <> "" Then
                            .WriteElementString("CapitaleSociale", CapitaleSociale)
                        End If
                        If SocioUnico <> "" Then
                            .WriteElementString("SocioUnico", SocioUnico)
                        End If
                        .WriteElementString("StatoLiquidazione", "LN")
                        .WriteEndElement() 'end IscrizioneREA

                        .WriteStartElement("Contatti")
                        .WriteElementString("Email", Trim(myADempfaenger.ADemail))
                        .WriteEndElement() 'Contatti

                        .WriteEndElement() 'end CedentePrestatore


                        'CessionarioCommitente
                        .WriteStartElement("CessionarioCommittente")
                        'DatiAnagrafici
                        .WriteStartElement("DatiAnagrafici")

                        ' The IdFiscaleIVA block is emitted only for type "F" addresses that have
                        ' a UID number.
                        If isGruppe = True And Not clznummer = "" Then
                            'IdFiscaleIVA
                            .WriteStartElement("IdFiscaleIVA")
                            .WriteElementString("IdPaese", clztid)
                            .WriteElementString("IdCodice", clznummer)
                            .WriteEndElement() 'end IdFiscaleIVA
                        End If

                        ' CodiceFiscale prefers ADsvnr. When that is empty, it uses the number
                        ' part of the address UID.
                        .WriteElementString("CodiceFiscale", IIf(myADabsender.ADsvnr = "", clznummer, myADabsender.ADsvnr))

                        .WriteStartElement("Anagrafica")
                        'Denominazione
                        If isGruppe = True Then
                            .WriteElementString("Denominazione", Trim(myADabsender.ADznf1 + " " + myADabsender.ADvnf2))
                        Else
                            .WriteElementString("Nome", Trim(myADabsender.ADvnf2))
                            .WriteElementString("Cognome", Trim(myADabsender.ADznf1))
                        End If

                        .WriteEndElement() 'end Anagrafica

                        .WriteEndElement() 'end Dati Anagrafici


                        'Sede
                        .WriteStartElement("Sede")
                        'Indirizzo
                        .WriteElementString("Indirizzo", Trim(myADabsender.ADstrasse))
                        'CAP
                        .WriteElementString("CAP", Trim(myADabsender.ADplz))
                        'Comune
                        .WriteElementString("Comune", Trim(myADabsender.ADort))
                        'Nazione
                        .WriteElementString("Nazione", Trim(myADabsender.ADland))
                        .WriteEndElement() 'end Sede


                        .WriteEndElement() 'end CessionarioCommittente

                        .WriteEndElement() 'end FatturaElettronicaHeader

                        'FatturaElettronicaBody
                        .WriteStartElement("FatturaElettronicaBody")
                        'DatiGenerali
                        .WriteStartElement("DatiGenerali")
                        'DatiGeneraliDocumento
                        .WriteStartElement("DatiGeneraliDocumento")

                        ' Maps invoice type to TipoDocumento. "A" and "TR" give TD02 and "SR"
                        ' gives TD01. "X" gives TD01 for contract type "R" and TD04 otherwise. Any
                        ' other type writes no TipoDocumento.
                        Select Case myAR.ARKrechart
                            Case "A"
                                .WriteElementString("TipoDocumento", "TD02")
                            Case "TR"
                                .WriteElementString("TipoDocumento", "TD02")
                            Case "SR"
                                .WriteElementString("TipoDocumento", "TD01")
                            Case "X"
                                If myAR.ARKvertragsart = "R" Then
                                    .WriteElementString("TipoDocumento", "TD01")
                                Else
                                    .WriteElementString("TipoDocumento", "TD04")
                                End If
                        End Select


                        .WriteElementString("Divisa", "EUR")
                        .WriteElementString("Data", myAR.ARKdatum.ToString("yyyy-MM-dd"))
                        .WriteElementString("Numero", myAR.ARKbelegnummer)
                        ' The format follows the current culture, so the comma is replaced to
                        ' force a decimal point. For example, 1234.5 under a German culture gives
                        ' "1234,50", which becomes "1234.50".
                        .WriteElementString("ImportoTotaleDocumento", myAR.ARKbrutto.ToString("########0.00").Replace(",", "."))
                        .WriteEndElement() 'end DatiGeneraliDocumento
                        .WriteEndElement() 'end DatiGenerali

                        'DatiBeniServizi
                        .WriteStartElement("DatiBeniServizi")
                        ' "X" invoices take their lines from AR_TXT. Each line's rate is looked up
                        ' by its ARTmwst code, and the tax and rate state is tracked. Other types
                        ' read stored AR_POSXML lines with explicit rates.
                        If myAR.ARKrechart = "X" Then
                            Dim myARTListe As New GBO.AR_TXTListe
                            myARTListe.Load_AR_TXT_Liste("", "WHERE ARTarechnungsnr = " & myAR.ARKarechnungsnr & " ORDER BY ARTarechnungspos")
                            For pos As Long = 1 To myARTListe.Count_AR_TXT
                                Dim myARPOS As New GBO.AR_TXT
                                myARPOS = myARTListe.Get_AR_TXT(pos)
                                .WriteStartElement("DettaglioLinee")
                                ' NumeroLinea is the 1-based position in the loaded list, not a
                                ' stored position number. Every line has quantity 1, so unit and
                                ' total price are equal.
                                .WriteElementString("NumeroLinea", pos)
                                .WriteElementString("Descrizione", myARPOS.ARTtext)
                                .WriteElementString("Quantita", "1.00")
                                .WriteElementString("PrezzoUnitario", myARPOS.ARTbetrag.ToString("########0.00").Replace(",", "."))
                                .WriteElementString("PrezzoTotale", myARPOS.ARTbetrag.ToString("########0.00").Replace(",", "."))
                                .WriteElementString("AliquotaIVA", GBO.A_BO.LadeCodeNum1("MWST", myARPOS.ARTmwst).ToString("########0.00").Replace(",", "."))
                                .WriteEndElement()

                                ARKmwstproz = CDbl(GBO.A_BO.LadeCodeNum1("MWST", myARPOS.ARTmwst))
                                ' Tax is rounded to two decimals per line before summing. For
                                ' example, 10.01 at 22% gives 2.2022, rounded to 2.20.
                                ARgw = ARgw + syFunktionen.MathRound(CDbl(myARPOS.ARTbetrag) * ARKmwstproz / 100, 2)

                                ' The first line stores its rate, and any later differing rate
                                ' forces 0. For example, rates 22, 22 leave 22, while 22, 10 give
                                ' 0. Once 0, the value stays 0.
                                If anzmwst = -1.0# Then
                                    anzmwst = ARKmwstproz
                                End If
                                If Not anzmwst = ARKmwstproz Then
                                    anzmwst = 0.0#
                                End If
                            Next

                        Else
                            Dim myARPOSXMLListe As New GBO.AR_POSXMLListe
                            myARPOSXMLListe.Load_AR_POSXML_Liste("", "WHERE ARXarechnungsnr = " & myAR.ARKarechnungsnr & " ORDER BY ARXarechnungspos")
                            For pos As Long = 1 To myARPOSXMLListe.Count_AR_POSXML
                                Dim myARPOSXML As New GBO.AR_POSXML
                                myARPOSXML = myARPOSXMLListe.Get_AR_POSXML(pos)
                                .WriteStartElement("DettaglioLinee")
                                .WriteElementString("NumeroLinea", pos)
                                .WriteElementString("Descrizione", myARPOSXML.ARXtext)
                                .WriteElementString("Quantita", "1.00")
                                .WriteElementString("PrezzoUnitario", myARPOSXML.ARXnetto.ToString("########0.00").Replace(",", "."))
                                .WriteElementString("PrezzoTotale", myARPOSXML.ARXnetto.ToString("########0.00").Replace(",", "."))
                                .WriteElementString("AliquotaIVA", myARPOSXML.ARXmwstp.ToString("########0.00").Replace(",", "."))
                                ' Zero-rate lines get Natura N1. The same rule is applied in both
                                ' summary branches below.
                                If myARPOSXML.ARXmwstp = 0 Then
                                    .WriteElementString("Natura", "N1")
                                End If
                                .WriteEndElement()
                            Next
                        End If

                        ' Per-line summaries are used only when an "X" invoice mixed rates and
                        ' produced non-zero tax. Non-"X" invoices keep the sentinel -1, and
                        ' single-rate or all-zero "X" invoices write one summary from the header
                        ' totals.
                        If anzmwst = 0 And Not ARgw = 0 Then
                            Dim myARTList As New GBO.AR_TXTListe
                            myARTList.Load_AR_TXT_Liste_MWST("", "WHERE ARTarechnungsnr = " & myAR.ARKarechnungsnr)
                            If myARTList.Count_AR_TXT > 0 Then
                                For pos As Long = 1 To myARTList.Count_AR_TXT
                                    Dim ARKrbetrag As Double = CDbl(myARTList.Get_AR_TXT(pos).ARTbetrag)
                                    Dim mwstproz As Double = CDbl(GBO.A_BO.LadeCodeNum1("MWST", myARTList.Get_AR_TXT(pos).ARTmwst))
                                    ' Each summary row computes its tax from its own amount and
                                    ' rate, rounded to cents, rather than using the running ARgw.
                                    Dim ARKmwst As Double = syFunktionen.MathRound(ARKrbetrag * mwstproz / 100, 2)
                                    .WriteStartElement("DatiRiepilogo")
                                    .WriteElementString("AliquotaIVA", mwstproz.ToString("########0.00").Replace(",", "."))
                                    If mwstproz = 0 Then
                                        .WriteElementString("Natura", "N1")
                                    End If
                                    .WriteElementString("ImponibileImporto", ARKrbetrag.ToString("########0.00").Replace(",", "."))
                                    .WriteElementString("Imposta", ARKmwst.ToString("########0.00").Replace(",", "."))
                                    .WriteElementString("EsigibilitaIVA", "I")
                                    .WriteEndElement()
                                Next
                            End If
                        Else
                            ' A single summary taken from the invoice header's net amount, tax
                            ' amount and rate.
                            .WriteStartElement("DatiRiepilogo")
                            'DatiRiepilogo
                            .WriteElementString("AliquotaIVA", myAR.ARKmwstproz.ToString("########0.00").Replace(",", "."))
                            If myAR.ARKmwstproz = 0 Then
                                .WriteElementString("Natura", "N1")
                            End If
                            .WriteElementString("ImponibileImporto", myAR.ARKnetto.ToString("########0.00").Replace(",", "."))
                            .WriteElementString("Imposta", myAR.ARKmwst.ToString("########0.00").Replace(",", "."))
                            .WriteElementString("EsigibilitaIVA", "I")
                            .WriteEndElement()
                        End If


                        .WriteEndElement() 'end DatiBeniServizi

                        'DatiPagamento
                        .WriteStartElement("DatiPagamento")
                        .WriteElementString("CondizioniPagamento", "TP02")
                        'DettaglioPagamento
                        .WriteStartElement("DettaglioPagamento")
                        ' A payment text containing "scheck", matched case-insensitively, gives
                        ' MP02. Anything else gives MP05.
                        .WriteElementString("ModalitaPagamento", IIf(myAR.ARKlzr.ToLower.Contains("scheck"), "MP02", "MP05"))
                        .WriteElementString("DataScadenzaPagamento", myAR.ARKfaellig.ToString("yyyy-MM-dd"))
                        .WriteElementString("ImportoPagamento", myAR.ARKbrutto.ToString("########0.00").Replace(",", "."))
                        .WriteElementString("IBAN", bankiban)
                        .WriteEndElement() 'end DettaglioPagamento
                        .WriteEndElement() 'end DatiPagamento

                        .WriteEndElement() 'end FatturaElettronicaBody
                        .WriteEndElement() 'end FatturaElettronica

                        .WriteEndDocument()
                        ' Closing flushes the file. The writer must be closed before the next row
                        ' reassigns MyRTF.
                        .Close()
                    End With

                    ' Clears the state for one invoice so the next row starts with no group flag,
                    ' the rate sentinel and zero summed tax.
                    isGruppe = False
                    anzmwst = -1.0#
                    ARgw = 0
                End If
            Next

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox("Fehler aufgetreten" & Chr(13) + Chr(10) &
                ex.ToString, MsgBoxStyle.Critical, "XML-Rechnung")

            ' Any exception stops the remaining rows. Files already written stay in the folder.
            Return False
        Finally
            ' Closes the most recent writer, so a file left half-written by an exception is
            ' released.
            If Not MyRTF Is Nothing Then MyRTF.Close()
        End Try

        Cursor = Cursors.Default
        ' ckctr is 0 when no row was checked, because the validation pass returns nothing in that
        ' case.
        If ckctr = 0 Then
            MsgBox("Keine Rechnungen ausgewählt", MsgBoxStyle.Critical, "XML-Rechnung")
            Return False
        Else
            If ckctr = 1 Then
                MsgBox("1 XML-Rechnung wurde erstellt", MsgBoxStyle.Critical, "XML-Rechnung")
            End If
            If ckctr > 1 Then
                MsgBox(ckctr & " XML-Rechnungen wurden erstellt", MsgBoxStyle.Critical, "XML-Rechnung")
            End If
            ' Opens the output folder, wrapping the path in gAZ on both sides, and runs only after
            ' at least one file was written.
            syFunktionen.P_OpenFile(syKonstanten.gAZ & PfadBase & syKonstanten.gAZ, "VIEW")
            Return True
        End If

    End Function

End Class
