' Builds the outgoing invoice's Word document when the invoice button is clicked, or reopens the
' document already stored for it. The handler first checks the recipient, date and client, assigns
' a document number if none exists, and runs cmdOK_Click before it touches Word. On first
' creation, a GFALL_verlinken_AR object supplies the Word file and its storage ids, which are
' written back to the AR record and to a linked ER record. The file is then opened in Word and
' filled bookmark by bookmark from the project, users, addresses, invoice totals, optional
' contract data in xMV and the invoice's text positions. The document is then saved, closed and
' shown through P_OpenFile. Option Strict Off allows the implicit conversions used below, such as
' a numeric amount used as an If condition.
Option Strict Off
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports System.Math
Imports GBO
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GUI.clsSetLog
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports System.Drawing.Design
Imports System.Globalization
Imports System.Threading

Partial Public Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs on each click of cmdAR. Control passes through validation, number assignment and the
    ''' cmdOK_Click step. It then either creates and fills a new Word document (txtARKstoreid is 0)
    ''' or looks up the stored file, and finally opens the resulting path with P_OpenFile. Early
    ''' exits either show a message box or return silently: the context-menu path, pNotOk and a zero
    ''' link number return without one.
    ''' </summary>
    Private Sub cmdAR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAR.Click
        Dim pAdrnr As Long
        Dim dsCo As New CODE_POS
        Dim dsGf As New GFALL
        Dim dsSto As New MIVILOR
        Dim dsAR As New AR

        Dim Dokumenta As String
        Dim angerecht As Boolean
        Dim a2AdrNr As String
        Dim adrNr As String
        Dim bankKonto As String
        Dim Bankname As String
        Dim bankVerb As String
        Dim bankVerbStrasse As String
        ' Currency code typed next to each amount in the tables. It starts as EUR and is replaced
        ' by the project's PJwcd when that is not empty.
        Dim Wkz As String = "EUR"
        Dim pcNr As String
        Dim i As Long
        Dim adrP As Adresse_aufbereitet
        Dim adrP2 As Adresse_aufbereitet

        ' When the grid vA offers more than one row and no document is stored yet, a plain click
        ' only shows Context_cmdAR below the button and returns. The rest of the method runs only
        ' when Kontextmenu is already True, vA has at most one row, or txtARKstoreid is set.
        If Kontextmenu = False Then
            If vA.Rows.Count > 1 And txtARKstoreid.Value = 0 Then
                Context_cmdAR.Show(cmdAR, New Point(40, 12))
                Exit Sub
            End If
        End If
        ' Reset here, so the next click without Kontextmenu set to True goes through the row check
        ' again.
        Kontextmenu = False
        ' A zero txtARKadnr means no recipient address; in that case nothing is numbered, saved or
        ' written.
        If txtARKadnr.Value = 0 Then
            MsgBox("Rechnungsempfänger fehlt", MsgBoxStyle.Critical, "Rechnung erstellen")
            Exit Sub
        End If
        ' Any date earlier than the cutoff literal in the condition, including an unset one,
        ' counts as missing.
        If txtARKdatum.Value < #1/1/2000# Then
            MsgBox("Rechnungsdatum fehlt", MsgBoxStyle.Critical, "Rechnung erstellen")
            Exit Sub
        End If
        '---- Projekt
        Dim dsP As New PROJEKT
        ' The project is read by txtARKprojektnr. A missing record is replaced by an empty
        ' PROJEKT, so the later field reads on dsP have an object to work on.
        dsP = dsP.Read_PROJEKT(txtARKprojektnr.Value)
        If dsP Is Nothing Then dsP = New PROJEKT
        ' An empty PJrekreis becomes "0", so it compares the same way as the template's circle
        ' below.
        If dsP.PJrekreis = "" Then dsP.PJrekreis = "0"

        '--- Mandant
        If Programmoptionen.PARFB1.x1 <> "N" Then
            ' Applies only when option PARFB1.x1 is not "N". The client comes from the template
            ' row's Codetext4 when there is no project, otherwise from PJmandant; an empty result
            ' stops the run. vA.Rows(dxRE8 - 1) treats dxRE8 as a 1-based row index, here and in
            ' every template lookup below.
            If txtARKprojektnr.Value = 0 Then
                txtARKmandant.Text = vA.Rows(dxRE8 - 1)("Codetext4").ToString
            Else
                txtARKmandant.Text = dsP.PJmandant
            End If
            If txtARKmandant.Text = "" Then
                MsgBox("In der ausgewählten Vorlage bzw. Projekt" & vbNewLine & "ist kein Mandant eingetragen.", MsgBoxStyle.Critical, "Rechnung erstellen")
                Exit Sub
            End If
        End If
        '---- Kreis und Belegnummer bestimmen, falls kein Beleg erstellt
        If txtARKbelegnummer.Value = "" Then
            ' The circle comes from template column Codetext3, and a blank value becomes "0". A
            ' "0" is then overridden by the project's PJrekreis when that is not "0". Example: a
            ' blank template with project circle "2" gives "2"; a template value of "1" keeps "1"
            ' whatever the project holds.
            txtARKrekreis.Text = vA.Rows(dxRE8 - 1)("Codetext3").ToString
            If Len(Trim(txtARKrekreis.Text)) = 0 Then txtARKrekreis.Text = "0"
            If txtARKrekreis.Text = "0" And dsP.PJrekreis <> "0" Then txtARKrekreis.Text = dsP.PJrekreis
            ' The new number depends on the PARVK1 options, the project, the fixed kind "SF", the
            ' circle and the year of the invoice date passed as text.
            txtARKbelegnummer.Value = A_BO.GetARBelegnummer(Programmoptionen.PARVK1.x1, Programmoptionen.PARVK1.x4, txtARKprojektnr.Value, "SF", 0, txtARKrekreis.Text, txtARKdatum.DateTime.Year.ToString)
            ' Stored at once together with the circle, so the number stays assigned to this
            ' invoice even when a later step returns early.
            dsAR.Update_AR_beleg(txtARKarechnungsnr.Value, txtARKbelegnummer.Value, txtARKrekreis.Value)
            ' Client and vbkSF are refilled by the same source rule as above: template columns
            ' Codetext4 and Codetext5 without a project, project fields with one. This branch runs
            ' only right after a number has been assigned.
            If txtARKprojektnr.Value = 0 Then
                txtARKmandant.Text = vA.Rows(dxRE8 - 1)("Codetext4").ToString
                txtARKvbkSF.Text = vA.Rows(dxRE8 - 1)("Codetext5").ToString
            Else
                txtARKmandant.Text = dsP.PJmandant
                txtARKvbkSF.Text = dsP.PJvbkSF
            End If
        End If

        '----- Rechnung Word-Dokument erstellen
        Dim cmd As New Infragistics.Win.Misc.UltraButton
        ' A throwaway button named cmdAR_Click is passed as sender, so cmdOK_Click receives that
        ' name instead of its own button.
        cmd.Name = "cmdAR_Click"
        Me.cmdOK_Click(CType(cmd, Object), e)
        ' pNotOk is read right after cmdOK_Click; when it is True, no document is produced or
        ' opened.
        If pNotOk Then Exit Sub
        Try


            Dim ds1 As New BENUTZER
            Dim ds2 As New BENUTZER

            ' ds1 is the logged-in Windows user gWinUser and fills the author bookmarks. ds2 is
            ' the user named in txtARKbenutzerfuer, or gWinUser again when that box is empty.
            ds1 = ds1.Read_BENUTZER(gWinUser, False)
            'Benutzer für den Rechnungstext
            ds2 = New BENUTZER
            If Len(txtARKbenutzerfuer.Text) > 0 Then
                ds2 = ds2.Read_BENUTZER(txtARKbenutzerfuer.Text, False)
            Else
                ds2 = ds2.Read_BENUTZER(gWinUser, False)
            End If
            ' When no record is found for ds2, the author record is used for both sets of
            ' bookmarks.
            If ds2 Is Nothing Then ds2 = ds1
            '--- Adresse und Projekt holen
            Dim dsA1 As New ADRESSE
            Dim i2 As Long

            ' The recipient address and the stored invoice record are loaded fresh. The invoice
            ' fields used from here on come from the database record, not from the form controls.
            dsA1 = dsA1.Read_ADRESSE(txtARKadnr.Value, False)
            dsAR = dsAR.Read_AR(txtARKarechnungsnr.Value)
            Me.Cursor = Cursors.WaitCursor


            ' A storage id of zero means no document exists yet, so a new one is built; otherwise
            ' the stored file is only opened again.
            If txtARKstoreid.Value = 0 Then
                '--- anlegen von Dokument -----------------
                Try
                Catch ex As Exception

                End Try
                ' An existing WordApp instance is reused, and IstGeladen records whether it was
                ' already present. Otherwise Word is started through COM automation; if it can't
                ' be created, the method stops with a message.
                Try
                    If WordApp Is Nothing Then
                        WordApp = CreateObject("Word.Application")
                        IstGeladen = False
                    Else
                        IstGeladen = True
                    End If
                Catch ex As System.Exception
                    MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Rechnung erstellen")
                    Exit Sub
                End Try
                ' Waits 300 ms after getting Word, before the document link is created and the
                ' file opened.
                Thread.Sleep(300)
                Dim grnum As GFALL_verlinken_AR
                Try
                    ' Contract kind "R" maps to pcNr "SFR" and "G" maps to "SFG". Any other
                    ' selected value leaves pcNr unassigned when it is passed on.
                    Select Case txtARKvertragsart.SelectedItem.DataValue
                        Case "R"
                            pcNr = "SFR"
                        Case "G"
                            pcNr = "SFG"
                    End Select
                    ' Creates the document link from pcNr, the project, both recipient addresses,
                    ' the contract number, the document number and template column Codetext. It
                    ' yields the file to open (aaDocument) and the ids aaStoreid, aaGfnummer and
                    ' aaGfnrpos.
                    grnum = New GFALL_verlinken_AR(pcNr, dsAR.ARKprojektnr, dsAR.ARKadnr, dsAR.ARKadnr2, dsAR.ARKvertragsnr, txtARKbelegnummer.Value, vA.Rows(dxRE8 - 1)("Codetext").ToString)

                    ' A zero aaGfnummer means no link was made. The cursor and Word are released
                    ' and the method returns silently, with txtARKstoreid still 0, so a later
                    ' click takes the creation branch again.
                    If grnum.aaGfnummer = 0 Then
                        Me.Cursor = Cursors.Default
                        Call Word_Cleanup()
                        Exit Sub
                    End If
                    ' The new ids go into the form fields first. A non-zero txtARKstoreid sends
                    ' later clicks down the open-only branch.
                    Dokumenta = grnum.aaDocument
                    txtARKstoreid.Value = grnum.aaStoreid
                    txtARKgfnummer.Value = grnum.aaGfnummer
                    txtARKgfnrpos.Value = grnum.aaGfnrpos

                    '--- AR speichern -----------------------------
                    dsAR = dsAR.Read_AR(txtARKarechnungsnr.Value)
                    ' The reread AR record is stamped with the same three ids and with the area
                    ' from template column Codetext6 ("0" when blank), then saved through
                    ' Update_AR_GF.
                    If Not dsAR Is Nothing Then
                        dsAR.ARKstoreid = grnum.aaStoreid
                        dsAR.ARKgfnummer = grnum.aaGfnummer
                        dsAR.ARKgfnrpos = grnum.aaGfnrpos
                        dsAR.ARKbereich = vA.Rows(dxRE8 - 1)("Codetext6").ToString
                        If dsAR.ARKbereich = "" Then dsAR.ARKbereich = "0"
                        dsAR.Update_AR_GF(dsAR)
                    End If
                    ' When the invoice is tied to an ER record by ARKernr, that record receives
                    ' this document number and the same link ids in its second set of GF fields,
                    ' through Update_ER_GF2.
                    If dsAR.ARKernr > 0 Then
                        Dim dsER As New ER
                        dsER = dsER.Read_ER(0, dsAR.ARKernr)
                        If Not dsER Is Nothing Then
                            dsER.ERerechnungsnr = dsAR.ARKbelegnummer
                            dsER.ERgfnummer2 = dsAR.ARKgfnummer
                            dsER.ERgfnrpos2 = dsAR.ARKgfnrpos
                            dsER.ERstoreid2 = dsAR.ARKstoreid
                            dsER.Update_ER_GF2(dsER)
                        End If
                    End If

                    ' Once a document exists, the project field and cmdExit are disabled in this
                    ' form, so the project behind the generated file stays fixed while the form is
                    ' open.
                    txtARKprojektnr.Enabled = False
                    txtARKprojektnr.Appearance = gAppDisabled
                    Me.cmdExit.Enabled = False

                    ' Word stays hidden except for the Windows user devuser.
                    If gWinUser.ToLower = "devuser" Then WordApp.Visible = True
                    ' Opens the file named by the link; every bookmark operation below works on
                    ' this WordDoc or on WordApp's active document.
                    WordDoc = WordApp.Documents.Open(Dokumenta)

                    Try
                        ' View type 3 is Word's print layout. A failure here is ignored because it
                        ' affects only the display.
                        WordDoc.ActiveWindow.View.Type = 3
                    Catch
                    End Try

                    Dim dok2 As New DOKVL
                    ' Header block: a DOKVL entry of area "998" for the project supplies the file.
                    ' Option PARSY5.x1 is the fallback when there is no entry or its file name is
                    ' empty, and nothing is inserted when both are empty. Both paths are relative
                    ' to gDokPath.
                    dok2 = dok2.Read_DOKVL_Bereich(dsAR.ARKprojektnr, "998")
                    If Not dok2 Is Nothing Then
                        If Len(dok2.DVLfile) > 0 Then
                            Call Word_Baustein("Kopfzeilen", gDokPath & "\" & dok2.DVLfile)
                        Else
                            If Len(Programmoptionen.PARSY5.x1) > 0 Then
                                Call Word_Baustein("Kopfzeilen", gDokPath & "\" & Programmoptionen.PARSY5.x1)
                            End If
                        End If
                    Else
                        If Len(Programmoptionen.PARSY5.x1) > 0 Then
                            Call Word_Baustein("Kopfzeilen", gDokPath & "\" & Programmoptionen.PARSY5.x1)
                        End If
                    End If
                    ' The footer block follows the same rule, with area "999" and fallback
                    ' PARSY5.x2.
                    dok2 = New DOKVL
                    dok2 = dok2.Read_DOKVL_Bereich(dsAR.ARKprojektnr, "999")
                    If Not dok2 Is Nothing Then
                        If Len(dok2.DVLfile) > 0 Then
                            Call Word_Baustein("Fusszeilen", gDokPath & "\" & dok2.DVLfile)
                        Else
                            If Len(Programmoptionen.PARSY5.x2) > 0 Then
                                Call Word_Baustein("Fusszeilen", gDokPath & "\" & Programmoptionen.PARSY5.x2)
                            End If
                        End If
                    Else
                        If Len(Programmoptionen.PARSY5.x2) > 0 Then
                            Call Word_Baustein("Fusszeilen", gDokPath & "\" & Programmoptionen.PARSY5.x2)
                        End If
                    End If
                    If Not dsP Is Nothing Then
                        ' Project data goes into several bookmarks with numbered twins (Projekt
                        ' and Projekt2, four currency marks). A Word bookmark name can exist only
                        ' once per document, so a template repeats a value through distinct names.
                        Wkz = dsP.PJwcd
                        If Wkz = "" Then Wkz = "EUR"
                        Word_Textmarke("Projektnummer", dsP.PJprojektnr)
                        Word_Textmarke("Projektcode", dsP.PJkurzzeichen)
                        Word_Textmarke("Projekt", dsP.PJname)
                        Word_Textmarke("Projektnummer2", dsP.PJprojektnr)
                        Word_Textmarke("Projektcode2", dsP.PJkurzzeichen)
                        Word_Textmarke("Projekt2", dsP.PJname)
                        Word_Textmarke("ProjektStrasse", dsP.PJstrasse)
                        Word_Textmarke("ProjektOrt", Trim(Trim(dsP.PJplz) & " " & dsP.PJort))
                        Word_Textmarke("ProjektWährung", dsP.PJwcd)
                        Word_Textmarke("ProjektWährung2", dsP.PJwcd)
                        Word_Textmarke("ProjektWährung3", dsP.PJwcd)
                        Word_Textmarke("ProjektWährung4", dsP.PJwcd)
                        ' Bank texts: Bankname is one line, "bank (BIC: x)". bankVerb has three
                        ' lines: the holder wording, the bank, then BIC and IBAN.
                        bankKonto = "IBAN: " & dsP.PJbankiban
                        Bankname = Trim(dsP.PJbank) & " (BIC: " & dsP.PJbankbic & ")"
                        bankVerb = dsP.PJbankWortlaut & ControlChars.NewLine & _
                                   dsP.PJbank & ControlChars.NewLine & _
                                   "BIC " & dsP.PJbankbic & ", IBAN " & dsP.PJbankiban
                        ' Texts shorter than 20 characters are treated as no data. With all bank
                        ' fields blank, Bankname is " (BIC: )" (8 characters) and bankVerb is two
                        ' line breaks plus "BIC , IBAN " (15 characters), so both are cleared.
                        If Len(Bankname) < 20 Then Bankname = ""
                        If Len(bankVerb) < 20 Then bankVerb = ""
                        ' When the holder wording is empty, the text begins with a line break;
                        ' removing its two characters avoids a blank first line.
                        If bankVerb.StartsWith(ControlChars.NewLine) Then bankVerb = bankVerb.Substring(2)
                        ' Single-line variant of bankVerb, for the one-line account bookmark used
                        ' with contract kind "R".
                        bankVerbStrasse = bankVerb.Replace(ControlChars.NewLine, ", ")
                        Word_Textmarke("Bankverbindung", Bankname)
                        Word_Textmarke("Konto", bankKonto)

                        ' Formatted address of the project's PJadbauherr; only its two name parts
                        ' are written.
                        Dim adrProjA As New Adresse_aufbereitet(dsP.PJadbauherr, "*", False, True)
                        Word_Textmarke("BauherrN1", adrProjA.aaNName)
                        Word_Textmarke("BauherrN2", adrProjA.aaVName)

                        ' Payload for a payment QR code in the EPC layout used for SEPA credit
                        ' transfers: service tag BCD, version 001, character set 1, identification
                        ' SCT. Then come BIC, beneficiary name, IBAN, amount, an empty line and
                        ' the document number as reference, each ended by a line feed.
                        Dim QRcode As String = "BCD" & ControlChars.Lf _
                        & "001" & ControlChars.Lf _
                        & "1" & ControlChars.Lf _
                        & "SCT" & ControlChars.Lf
                        QRcode &= dsP.PJbankbic & ControlChars.Lf _
                        & dsP.PJbankWortlaut & ControlChars.Lf _
                        & dsP.PJbankiban & ControlChars.Lf
                        ' The amount is always prefixed with EUR, independent of Wkz. It is
                        ' formatted with the invariant culture, so the decimal separator is a dot:
                        ' 1234.5 becomes "EUR1234.5", not padded to two decimals.
                        QRcode &= "EUR" & dsAR.ARKbrutto.ToString(CultureInfo.InvariantCulture) & ControlChars.Lf & ControlChars.Lf _
                        & dsAR.ARKbelegnummer

                        ' The QR payload is placed at bookmark QR. It is built only inside the
                        ' project branch, using the project's bank data.
                        Word_Textmarke_QR("QR", QRcode)
                    Else
                        Word_Textmarke("ProjektWährung", "EUR")
                        Word_Textmarke("ProjektWährung2", "EUR")
                        Word_Textmarke("ProjektWährung3", "EUR")
                        Word_Textmarke("ProjektWährung4", "EUR")
                    End If
                    ' The author bookmarks use ds1 and the "for" bookmarks use ds2; when ds2 fell
                    ' back to ds1, both sets show the same person. The signature images come from
                    ' USRunterschrift.
                    Word_Textmarke("GFnummer", CStr(grnum.aaGfnummer))
                    Word_Textmarke("Benutzer", ds1.USRname)
                    Word_Textmarke("Benutzer2", ds1.USRname)
                    Word_Textmarke("BenutzerKurz", ds1.USRkurzz)
                    Word_Textmarke("BenutzerSignatur", ds1.USRinfo)
                    Word_Textmarke("BenutzerFür", ds2.USRname)
                    Word_Textmarke("BenutzerFür2", ds2.USRname)
                    Word_Textmarke("BenutzerFürKurz", ds2.USRkurzz)
                    Word_Textmarke("BenutzerFürSignatur", ds2.USRinfo)
                    Word_Graphik("BenutzerUnterschrift", ds1.USRunterschrift)
                    Word_Graphik("BenutzerFürUnterschrift", ds2.USRunterschrift)

                    ' Both recipient addresses are formatted with the additional flag of the first
                    ' address. adrP2 is built even when ARKadnr2 is 0.
                    adrP = New Adresse_aufbereitet(dsAR.ARKadnr, dsA1.ADzuskennz, True, True)
                    adrP2 = New Adresse_aufbereitet(dsAR.ARKadnr2, dsA1.ADzuskennz, True, True)


                    ' Without a second recipient, the single-person address and salutation are
                    ' used; otherwise the combined forms.
                    If dsAR.ARKadnr2 = 0 Then
                        Call Word_Textmarke("Anschrift", adrP.aaAnschriftSolo)
                        Call Word_Textmarke("Briefanrede", adrP.aaAnredeP)
                    Else
                        Call Word_Textmarke("Anschrift", adrP.aaAnschrift)
                        Call Word_Textmarke("Briefanrede", adrP.aaAnrede)
                    End If

                    ' Belegart is the description of code ARKvertragsart in list RECHNUNGSTYP.
                    Call Word_Textmarke("Belegart", A_BO.LadeCodebezeichnung("RECHNUNGSTYP", dsAR.ARKvertragsart, "A"))
                    ' The invoice number is padded to seven digits, so 42 becomes "0000042".
                    Call Word_Textmarke("Rechnungsnummer", Format(dsAR.ARKarechnungsnr, "0000000"))
                    Call Word_Textmarke("Belegnummer", dsAR.ARKbelegnummer)
                    ' Dates use the program-wide format gDatfmt, and each date appears under two
                    ' bookmark names.
                    Call Word_Textmarke("Datum", Format(dsAR.ARKdatum, gDatfmt))
                    Call Word_Textmarke("Datum2", Format(dsAR.ARKdatum, gDatfmt))
                    Call Word_Textmarke("DatumFällig", Format(dsAR.ARKfaellig, gDatfmt))
                    Call Word_Textmarke("fällig", Format(dsAR.ARKfaellig, gDatfmt))
                    ' Payment-term texts are set only when a term is selected. They are the
                    ' combo's display text and the second description of that code from list
                    ' FÄLLIGKEIT.
                    If Not txtARKfaelligkeit.SelectedItem Is Nothing Then
                        Call Word_Textmarke("TextFällig", CStr(txtARKfaelligkeit.SelectedItem.DisplayText))
                        Call Word_Textmarke("TextFällig2", A_BO.LadeCodebezeichnung_2("FÄLLIGKEIT", CStr(txtARKfaelligkeit.SelectedItem.DataValue), "A"))
                    End If
                    ' The debtor account and the UID come from the formatted first recipient.
                    Call Word_Textmarke("KontoDebitor", adrP.aaKontoFibuDeb)

                    Call Word_Textmarke("UID", adrP.aaUID)
                    ' The label and number variants of the UID are written only for a non-empty
                    ' UID, so customers without one get no UID label.
                    If adrP.aaUID <> "" Then Call Word_Textmarke("UIDnr", "UID-Nr.: " & adrP.aaUID)
                    If adrP.aaUID <> "" Then Call Word_Textmarke("UIDtext", "UID-NR:")
                    If adrP.aaUID <> "" Then Call Word_Textmarke("UIDit", Trim(adrP.aaUIDsolo))
                    Call Word_Textmarke("BankverbindungKunde", adrP.aaBank)
                    Call Word_Textmarke("SVNR1", adrP.aaSVNR)
                    ' SVNR2 is set only when it differs from the first recipient's number, so it
                    ' stays empty when both numbers are equal, including when both are empty.
                    If adrP.aaSVNR <> adrP2.aaSVNR Then Call Word_Textmarke("SVNR2", adrP2.aaSVNR)
                    Call Word_Textmarke("KontoKunde", adrP.aaKonto)
                    Call Word_Textmarke("Kopftext", dsAR.ARKktext)
                    Call Word_Textmarke("Fusstext", dsAR.ARKftext)
                    ' Endetext repeats the footer text ARKftext.
                    Call Word_Textmarke("Endetext", dsAR.ARKftext)
                    ' Falls back to the invoice date when no service period has been typed.
                    If Len(txtARKleistungszeitraum.Text) > 0 Then
                        Call Word_Textmarke("Leistungszeitraum", txtARKleistungszeitraum.Text)
                    Else
                        Call Word_Textmarke("Leistungszeitraum", Format(dsAR.ARKdatum, gDatfmt))
                    End If
                    ' For contract kind "R", the account bookmarks carry the project's bank
                    ' details and are skipped when those texts were cleared above. For other kinds
                    ' they carry the customer's account, and only when the customer has one.
                    If dsAR.ARKvertragsart = "R" Then
                        If Len(bankVerb) > 0 Then Call Word_Textmarke("Konto3z", bankVerb)
                        If Len(bankVerbStrasse) > 0 Then Call Word_Textmarke("Konto1z", bankVerbStrasse)
                    Else
                        If Len(adrP.aaKonto) > 0 Then Call Word_Textmarke("Konto3z", adrP.aaKonto3z)
                        If Len(adrP.aaKonto) > 0 Then Call Word_Textmarke("Konto1z", adrP.aaKonto1z)
                    End If
                    ' Format applies the current culture's separators: 1234.5 under a German
                    ' culture gives "1.234,50".
                    Call Word_Textmarke("RechnungNetto", Format(dsAR.ARKnetto, "#,###,##0.00"))
                    Call Word_Textmarke("RechnungNetto2", Format(dsAR.ARKnetto, "#,###,##0.00"))
                    ' RechnungMwstproz is left untouched at a zero rate, while the 2 and 0
                    ' variants always receive text. A rate of 20 gives "20,0%" and "20%" under a
                    ' German culture.
                    If dsAR.ARKmwstproz <> 0 Then Call Word_Textmarke("RechnungMwstproz", Format(dsAR.ARKmwstproz, "#0.0") & "%")
                    Call Word_Textmarke("RechnungMwstproz2", Format(dsAR.ARKmwstproz, "#0.0") & "%")
                    Call Word_Textmarke("RechnungMwstproz0", Format(dsAR.ARKmwstproz, "#0") & "%")
                    Call Word_Textmarke("RechnungMwst", Format(dsAR.ARKmwst, "#,###,##0.00"))
                    Call Word_Textmarke("RechnungMwst2", Format(dsAR.ARKmwst, "#,###,##0.00"))
                    Call Word_Textmarke("RechnungBrutto", Format(dsAR.ARKbrutto, "#,###,##0.00"))
                    Call Word_Textmarke("RechnungBrutto2", Format(dsAR.ARKbrutto, "#,###,##0.00"))

                    '--- Vertragsdaten einsetzen, falls vorhanden
                    If Not xMV Is Nothing Then
                        '--- Top-liste
                        Call Word_Textmarke("MieterAnschrift", xMV.kaMieterAnschrift)
                        ' Contract values from xMV, filled only when xMV is set. Lists and amounts
                        ' again use numbered twin bookmarks.
                        Call Word_Textmarke("MieterBriefanrede", xMV.raBanrede)
                        Call Word_Textmarke("ListeTops", xMV.kaTopsListe)
                        Call Word_Textmarke("ListeTops1", xMV.kaTopsListe)
                        Call Word_Textmarke("ListeTopsP", xMV.kaTopsListeP)
                        Call Word_Textmarke("ListeTopsP1", xMV.kaTopsListeP)
                        Call Word_Textmarke("ListeTopsAP", xMV.kaTopsListeAP)
                        Call Word_Textmarke("ListeTopsAP1", xMV.kaTopsListeAP)
                        Call Word_Textmarke("ListeTG", xMV.kaTGListe)
                        Call Word_Textmarke("ListeTG1", xMV.kaTGListe)
                        Call Word_Textmarke("ListeTGP", xMV.kaTGListeP)
                        Call Word_Textmarke("ListeTGP1", xMV.kaTGListeP)
                        Call Word_Textmarke("ListeTGAP", xMV.kaTGListeAP)
                        Call Word_Textmarke("ListeTGAP1", xMV.kaTGListeAP)
                        ' Rent, service-charge and parking amounts share the two-decimal pattern
                        ' used for the invoice totals.
                        Call Word_Textmarke("NettoMiete", Format(xMV.kaTopnetto, "#,###,##0.00"))
                        Call Word_Textmarke("MwstMiete", Format(xMV.kaTopmwst, "#,###,##0.00"))
                        Call Word_Textmarke("BruttoMiete", Format(xMV.kaTopbrutto, "#,###,##0.00"))
                        Call Word_Textmarke("NettoBK", Format(xMV.kaTopnettoBK, "#,###,##0.00"))
                        Call Word_Textmarke("MwstBK", Format(xMV.kaTopmwstBK, "#,###,##0.00"))
                        Call Word_Textmarke("BruttoBK", Format(xMV.kaTopbruttoBK, "#,###,##0.00"))
                        ' Totals add rent and service charges: kaTopnetto 800 with kaTopnettoBK
                        ' 200 gives NettoGesamt "1,000.00" (separators per culture).
                        Call Word_Textmarke("NettoGesamt", Format(xMV.kaTopnetto + xMV.kaTopnettoBK, "#,###,##0.00"))
                        Call Word_Textmarke("MwstGesamt", Format(xMV.kaTopmwst + xMV.kaTopmwstBK, "#,###,##0.00"))
                        Call Word_Textmarke("BruttoGesamt", Format(xMV.kaTopbrutto + xMV.kaTopbruttoBK, "#,###,##0.00"))
                        Call Word_Textmarke("NettoMieteTG", Format(xMV.kaTopnettoTG, "#,###,##0.00"))
                        Call Word_Textmarke("MwstMieteTG", Format(xMV.kaTopmwstTG, "#,###,##0.00"))
                        Call Word_Textmarke("BruttoMieteTG", Format(xMV.kaTopbruttoTG, "#,###,##0.00"))
                        ' Indexed totals add the indexed rent from the kx fields to the
                        ' non-indexed service charges from the ka BK fields.
                        Call Word_Textmarke("NettoGesamtIndexiert", Format(xMV.kxTopnetto + xMV.kaTopnettoBK, "#,###,##0.00"))
                        Call Word_Textmarke("MwstGesamtIndexiert", Format(xMV.kxTopmwst + xMV.kaTopmwstBK, "#,###,##0.00"))
                        Call Word_Textmarke("BruttoGesamtIndexiert", Format(xMV.kxTopbrutto + xMV.kaTopbruttoBK, "#,###,##0.00"))
                        '--- Honorarrechnung
                        Call Word_Textmarke("NettoGesamtIndexiert2", Format(xMV.kxTopnetto + xMV.kaTopnettoBK, "#,###,##0.00"))
                        ' The second set of indexed totals repeats the same sums under other
                        ' bookmark names.
                        Call Word_Textmarke("MwstGesamtIndexiert2", Format(xMV.kxTopmwst + xMV.kaTopmwstBK, "#,###,##0.00"))
                        Call Word_Textmarke("BruttoGesamtIndexiert2", Format(xMV.kxTopbrutto + xMV.kaTopbruttoBK, "#,###,##0.00"))
                        Call Word_Textmarke("NettoMieteIndexiert", Format(xMV.kxTopnetto, "#,###,##0.00"))
                        Call Word_Textmarke("MwstMieteIndexiert", Format(xMV.kxTopmwst, "#,###,##0.00"))
                        Call Word_Textmarke("BruttoMieteIndexiert", Format(xMV.kxTopbrutto, "#,###,##0.00"))
                        ' Fee amounts: the ka fields are the current values and the kx fields go
                        ' to the Neu bookmarks.
                        Call Word_Textmarke("HonorarNetto", Format(xMV.kaHonorarNetto, "#,###,##0.00"))
                        Call Word_Textmarke("HonorarMwstProzent", Format(xMV.kaHonorarMwStp, "#0.00"))
                        Call Word_Textmarke("HonorarMwSt", Format(xMV.kaHonorarMwSt, "#,###,##0.00"))
                        Call Word_Textmarke("HonorarBrutto", Format(xMV.kaHonorarBrutto, "#,###,##0.00"))
                        Call Word_Textmarke("HonorarNeuNetto", Format(xMV.kxHonorarNetto, "#,###,##0.00"))
                        Call Word_Textmarke("HonorarNeuMwstProzent", Format(xMV.kxHonorarMwStp, "#0.00"))
                        Call Word_Textmarke("HonorarNeuMwSt", Format(xMV.kxHonorarMwSt, "#,###,##0.00"))
                        Call Word_Textmarke("HonorarNeuBrutto", Format(xMV.kxHonorarBrutto, "#,###,##0.00"))
                        Call Word_Textmarke("Vertragsgebühr", Format(xMV.kaVertragsgebühr, "#,###,##0.00"))
                        Call Word_Textmarke("Vertragskosten", Format(xMV.kaVertragskosten, "#,###,##0.00"))
                        ' Contract cost tax is a fixed 20 percent, whatever rate the invoice
                        ' carries: Vertragskosten 150 gives 30.00 tax and 180.00 gross.
                        Call Word_Textmarke("VertragskostenUSt", Format(xMV.kaVertragskosten * 0.2, "#,###,##0.00"))
                        Call Word_Textmarke("VertragskostenBrutto", Format(xMV.kaVertragskosten * 1.2, "#,###,##0.00"))
                        Call Word_Textmarke("Stromakonto", Format(xMV.kaStromakonto, "#,###,##0.00"))


                        ' Contract dates use gDatfmt, with twin bookmarks for start and end.
                        Call Word_Textmarke("Vertragsbeginn", Format(xMV.MVKbeginn, gDatfmt))
                        Call Word_Textmarke("Vertragsbeginn2", Format(xMV.MVKbeginn, gDatfmt))
                        Call Word_Textmarke("Vertragsende", Format(xMV.MVKende, gDatfmt))
                        Call Word_Textmarke("Vertragsende2", Format(xMV.MVKende, gDatfmt))
                        ' Pattern "##" prints whole numbers without padding, and a zero prints as
                        ' empty text.
                        Call Word_Textmarke("Laufzeit", Format(xMV.MVKlaufzeit, "##"))
                        Call Word_Textmarke("KündigungMonate", Format(xMV.MVKkuendigung, "##"))
                        Call Word_Textmarke("KündigungErste", Format(xMV.MVKkuendigung1, gDatfmt))
                        Call Word_Textmarke("Kaution", Format(xMV.MVKkaution, "#,###,##0.00"))
                        Call Word_Textmarke("Kautionlaufzeit", Format(xMV.MVKkautionlfz, gDatfmt))
                        Call Word_Textmarke("Mietfälligkeit", Format(xMV.MVKmietfaelligkeit, "##"))
                        ' Index base description from code list MVINDEX, written twice for two
                        ' bookmark names.
                        Call Word_Textmarke("Basisindex", A_BO.LadeCodebezeichnung("MVINDEX", xMV.MVKvpi, "A"))
                        Call Word_Textmarke("Basisindex2", A_BO.LadeCodebezeichnung("MVINDEX", xMV.MVKvpi, "A"))
                        '--- TOP-Daten
                        For i2 = 1 To xMV.kaTops.Count
                            Dim mvto As New MVERTRAG_TOP
                            Dim dsTo As New TOPS
                            mvto = xMV.kaTops(i2 - 1)
                            '--- TOP-Daten ----
                            dsTo = dsTo.Read_TOPS(xMV.kaProjektnr, mvto.MVTeinheitennr, "")
                            ' Per unit of the contract, numbered from 1: kaTops is zero-based, so
                            ' unit i2 is kaTops(i2 - 1). The unit record is read from TOPS by
                            ' project and unit number, and its bookmarks are named TOP1, TOP1a and
                            ' so on.
                            Call Word_Textmarke("TOP" & CStr(i2), dsTo.TOPeinheitennr)
                            Call Word_Textmarke("TOP" & CStr(i2) & "a", dsTo.TOPeinheitennr)
                            Call Word_Textmarke("TOP" & CStr(i2) & "b", dsTo.TOPeinheitennr)
                            Call Word_Textmarke("TOP" & CStr(i2) & "c", dsTo.TOPeinheitennr)
                            Call Word_Textmarke("TOP" & CStr(i2) & "d", dsTo.TOPeinheitennr)

                            ' Unit type description from list EINHEITENART under three names. The
                            ' text bookmarks combine it with " Top " and the unit number.
                            Call Word_Textmarke("TOP" & CStr(i2) & "bezeichnung", A_BO.LadeCodebezeichnung_2("EINHEITENART", dsTo.TOPeinheitenart, "A"))
                            Call Word_Textmarke("TOP" & CStr(i2) & "bezeichnunga", A_BO.LadeCodebezeichnung_2("EINHEITENART", dsTo.TOPeinheitenart, "A"))
                            Call Word_Textmarke("TOP" & CStr(i2) & "bezeichnungb", A_BO.LadeCodebezeichnung_2("EINHEITENART", dsTo.TOPeinheitenart, "A"))

                            Call Word_Textmarke("TOP" & CStr(i2) & "text", A_BO.LadeCodebezeichnung_2("EINHEITENART", dsTo.TOPeinheitenart, "A") & " Top " & dsTo.TOPeinheitennr)
                            Call Word_Textmarke("TOP" & CStr(i2) & "texta", A_BO.LadeCodebezeichnung_2("EINHEITENART", dsTo.TOPeinheitenart, "A") & " Top " & dsTo.TOPeinheitennr)
                            Call Word_Textmarke("TOP" & CStr(i2) & "textb", A_BO.LadeCodebezeichnung_2("EINHEITENART", dsTo.TOPeinheitenart, "A") & " Top " & dsTo.TOPeinheitennr)

                            ' The Par bookmarks carry TOPparifizierung unchanged.
                            Call Word_Textmarke("TOP" & CStr(i2) & "Par", dsTo.TOPparifizierung)
                            Call Word_Textmarke("TOP" & CStr(i2) & "Para", dsTo.TOPparifizierung)
                            Call Word_Textmarke("TOP" & CStr(i2) & "Parb", dsTo.TOPparifizierung)

                            ' Both geschoss bookmarks receive the same description from list
                            ' GESCHOSS.
                            Call Word_Textmarke("TOP" & CStr(i2) & "geschoss", A_BO.LadeCodebezeichnung_2("GESCHOSS", dsTo.TOPgeschoss, "A"))
                            Call Word_Textmarke("TOP" & CStr(i2) & "geschossLang", A_BO.LadeCodebezeichnung_2("GESCHOSS", dsTo.TOPgeschoss, "A"))
                            Call Word_Textmarke("TOP" & CStr(i2) & "sonstigeText", A_BO.LadeCodebezeichnung_2("SONSTFLAECHE", dsTo.TOPsonstflaeche, "A"))
                            ' Description, fittings and remark come straight from the unit record.
                            Call Word_Textmarke("TOP" & CStr(i2) & "beschreibung", dsTo.TOPobjekt)
                            Call Word_Textmarke("TOP" & CStr(i2) & "ausstattung", dsTo.TOPausstattung)
                            Call Word_Textmarke("TOP" & CStr(i2) & "bemerkung", dsTo.TOPvkbemnetto)
                            Call Word_Textmarke("TOP" & CStr(i2) & "EHtgplatz", dsTo.TOPeinheitennrTG)
                            Call Word_Textmarke("TOP" & CStr(i2) & "EHkeller", dsTo.TOPeinheitennrKE)
                            ' The parking and cellar unit numbers and the usage value are passed
                            ' through as stored; the usage value is converted with CStr.
                            Call Word_Textmarke("TOP" & CStr(i2) & "nutzwert", CStr(dsTo.TOPnutzwert))
                            ' Whole room counts print without decimals, so 3 gives "3-Zimmer".
                            ' Others print with one decimal, so 2.5 gives "2.5-Zimmer" with the
                            ' culture's separator. A count of 0 formats as empty text under "#",
                            ' giving just "-Zimmer".
                            If Math.Ceiling(dsTo.TOPzimmer) = Math.Floor(dsTo.TOPzimmer) Then
                                Call Word_Textmarke("TOP" & CStr(i2) & "zimmer", Format(dsTo.TOPzimmer, "#") & "-Zimmer")
                            Else
                                Call Word_Textmarke("TOP" & CStr(i2) & "zimmer", Format(dsTo.TOPzimmer, "#.0") & "-Zimmer")
                            End If
                            '--- Mietvertrag-Top Daten ----
                            With mvto
                                ' Rent amounts of the contract unit: the base values first, then
                                ' the second set (netto2, mwst2, brutto2) under the BK names.
                                Call Word_Textmarke("TOP" & CStr(i2) & "netto", Format(.MVTnetto, "#,###,##0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "mwstproz", Format(.MVTmwstproz, "#0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "mwstproz0", Format(.MVTmwstproz, "#0"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "mwst", Format(.MVTmwst, "#,###,##0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "brutto", Format(.MVTbrutto, "#,###,##0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "nettoBK", Format(.MVTnetto2, "#,###,##0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "mwstprozBK", Format(.MVTmwstproz2, "#0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "mwstproz0BK", Format(.MVTmwstproz2, "#0"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "mwstBK", Format(.MVTmwst2, "#,###,##0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "bruttoBK", Format(.MVTbrutto2, "#,###,##0.00"))

                                ' The A fields go to the Neu bookmarks, for both rent and service
                                ' charges.
                                Call Word_Textmarke("TOP" & CStr(i2) & "nettoNeu", Format(.MVTnettoA, "#,###,##0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "mwstNeu", Format(.MVTmwstA, "#,###,##0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "bruttoNeu", Format(.MVTbruttoA, "#,###,##0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "nettoBKneu", Format(.MVTnetto2A, "#,###,##0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "mwstBKneu", Format(.MVTmwst2A, "#,###,##0.00"))
                                Call Word_Textmarke("TOP" & CStr(i2) & "bruttoBKneu", Format(.MVTbrutto2A, "#,###,##0.00"))
                            End With
                        Next
                    End If

                    '----- Positionen
                    Dim dsTX As New AR_TXTListe

                    ' Positions of this invoice, ordered by position number. The same list feeds
                    ' every table bookmark below.
                    dsTX.Load_AR_TXT_Liste("", "WHERE ARTarechnungsnr = " & CStr(dsAR.ARKarechnungsnr) & " ORDER BY ARTarechnungspos")
                    'Positionen
                    If WordDoc.Bookmarks.Exists("Positionen") And dsTX.Count_AR_TXT > 0 Then
                        ' Table Positionen: the bookmark must sit in the first cell of a row with
                        ' text, currency and amount cells. Nothing is filled when the list is
                        ' empty.
                        Try
                            WordApp.ActiveDocument.Range().Bookmarks.Item("Positionen").Select()
                            Dim wSel = WordApp.Selection
                            Dim dsT As New AR_TXT
                            ' Get_AR_TXT is indexed from 1 here. Each position after the first
                            ' needs its own row: InsertRowsBelow adds it, and MoveStart with unit
                            ' 10 (wdRow) shifts the selection before the text is typed.
                            For i = 1 To dsTX.Count_AR_TXT
                                dsT = dsTX.Get_AR_TXT(i)
                                If i > 1 Then
                                    wSel.InsertRowsBelow(1)
                                    wSel.MoveStart(10)
                                End If
                                wSel.TypeText(dsT.ARTtext)
                                ' MoveRight with unit 12 (wdCell) steps to the next cell. Zero
                                ' amounts leave the currency and amount cells empty, so pure text
                                ' lines show no 0.00.
                                wSel.MoveRight(12)
                                If dsT.ARTbetrag <> 0 Then
                                    wSel.TypeText(Wkz)
                                    wSel.MoveRight(12)
                                    wSel.TypeText(Format(dsT.ARTbetrag, "##,###,##0.00"))

                                End If
                            Next
                        Catch ex As Exception
                            ' An error in one table only shows a message. The remaining bookmarks
                            ' are still processed and the document is still saved.
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Positionen«" & ControlChars.NewLine & ControlChars.NewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    'Positionen mit MWst
                    If WordDoc.Bookmarks.Exists("PositionenM") And dsTX.Count_AR_TXT > 0 Then
                        ' Table PositionenM works like Positionen, with a fourth cell for the VAT
                        ' rate.
                        Try
                            WordApp.ActiveDocument.Range().Bookmarks.Item("PositionenM").Select()
                            Dim wSel = WordApp.Selection
                            Dim dsT As New AR_TXT
                            For i = 1 To dsTX.Count_AR_TXT
                                dsT = dsTX.Get_AR_TXT(i)
                                If i > 1 Then
                                    wSel.InsertRowsBelow(1)
                                    wSel.MoveStart(10)
                                End If
                                wSel.TypeText(dsT.ARTtext)
                                wSel.MoveRight(12)
                                If dsT.ARTbetrag <> 0 Then
                                    wSel.TypeText(Wkz)
                                    wSel.MoveRight(12)
                                    wSel.TypeText(Format(dsT.ARTbetrag, "##,###,##0.00"))
                                    wSel.MoveRight(12)
                                    ' The rate is the numeric value of code ARTmwst in list MWST,
                                    ' printed with pattern "#0", which rounds a rate of 7.5 to 8.
                                    wSel.TypeText(Format(A_BO.LadeCodeNum1("MWST", dsT.ARTmwst), "#0"))
                                End If
                            Next
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Positionen«" & ControlChars.NewLine & ControlChars.NewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    'Summen
                    If WordDoc.Bookmarks.Exists("Summen") Then
                        ' Summen expects a three-column table (label, currency, amount) with rows
                        ' for net, tax and total. The selection walks through it cell by cell with
                        ' unit 12.
                        Try
                            WordApp.ActiveDocument.Range().Bookmarks.Item("Summen").Select()
                            Dim wSel = WordApp.Selection

                            ' Bold is switched off for each cell of the net and tax rows, so the
                            ' template's formatting does not carry over.
                            wSel.Font.Bold = False
                            wSel.TypeText("Nettobetrag")
                            wSel.MoveRight(12)
                            wSel.Font.Bold = False
                            ' Borders index -1 is the cell's top border and -3 its bottom. Line
                            ' style 1 is single, 0 is none and 7 is double. The net row gets a top
                            ' line only when positions were listed above it.
                            If dsTX.Count_AR_TXT > 0 Then wSel.Borders(-1).LineStyle = 1
                            wSel.TypeText(Wkz)
                            wSel.MoveRight(12)
                            wSel.Font.Bold = False
                            If dsTX.Count_AR_TXT > 0 Then wSel.Borders(-1).LineStyle = 1
                            wSel.TypeText(Format(dsAR.ARKnetto, "##,###,##0.00"))
                            wSel.MoveRight(12)
                            ' When xMwstProz is 0 and pMwSt is not, the tax is broken down by
                            ' rate, using the list from Load_AR_TXT_Liste_MWST for this invoice
                            ' number. Otherwise a single row shows the invoice's ARKmwstproz and
                            ' ARKmwst.
                            If xMwstProz = 0 And pMwSt <> 0 Then
                                Dim AItems As New AR_TXTListe
                                Call AItems.Load_AR_TXT_Liste_MWST("", "WHERE ARTarechnungsnr = " & CLng(Me.txtARKarechnungsnr.Value))
                                If AItems.Count_AR_TXT > 0 Then
                                    Dim iMwdoc As Long
                                    Dim iTestnet As Double
                                    Dim iTestmwstp As Double
                                    Dim iTestmwst As Double
                                    For iMwdoc = 1 To AItems.Count_AR_TXT
                                        iTestnet = AItems.Get_AR_TXT(iMwdoc).ARTbetrag
                                        iTestmwstp = A_BO.LadeCodeNum1("MWST", AItems.Get_AR_TXT(iMwdoc).ARTmwst)
                                        ' Tax per entry is net times rate over 100, rounded to two
                                        ' places by MathRound: 1000 at 20 gives 200.00. These
                                        ' rounded parts are printed instead of ARKmwst, so their
                                        ' sum can differ from the stored total by cents.
                                        iTestmwst = MathRound((iTestnet * iTestmwstp / 100), 2)
                                        ' Rates of 0 produce no row. After each written row, a new
                                        ' row is inserted for the next rate or for the total, so
                                        ' the table grows with the number of rates.
                                        If iTestmwstp > 0 Then
                                            wSel.Font.Bold = False
                                            wSel.TypeText(Format(iTestmwstp, "#0.0") & " % " & gMwStTextKurz & " von " & Format(iTestnet, "##,###,##0.00"))
                                            wSel.MoveRight(12)
                                            wSel.Font.Bold = False
                                            wSel.Borders(-1).LineStyle = 0
                                            ' Tax cells get a single bottom line and no top line,
                                            ' separating them from the total below.
                                            wSel.Borders(-3).LineStyle = 1
                                            wSel.TypeText(Wkz)
                                            wSel.MoveRight(12)
                                            wSel.Font.Bold = False
                                            wSel.Borders(-1).LineStyle = 0
                                            wSel.Borders(-3).LineStyle = 1
                                            wSel.TypeText(Format(iTestmwst, "##,###,##0.00"))
                                            wSel.InsertRowsBelow(1)
                                            wSel.MoveStart(10)

                                        End If
                                    Next
                                End If

                            Else
                                wSel.Font.Bold = False
                                ' The label always shows one decimal, for example "20.0 % "
                                ' followed by the short tax text gMwStTextKurz; Summen3 instead
                                ' drops a zero decimal.
                                wSel.TypeText(Format(dsAR.ARKmwstproz, "#0.0") & " % " & gMwStTextKurz)
                                wSel.MoveRight(12)
                                wSel.Font.Bold = False
                                wSel.Borders(-1).LineStyle = 0
                                wSel.Borders(-3).LineStyle = 1
                                wSel.TypeText(Wkz)
                                wSel.MoveRight(12)
                                wSel.Font.Bold = False
                                wSel.Borders(-1).LineStyle = 0
                                wSel.Borders(-3).LineStyle = 1
                                wSel.TypeText(Format(dsAR.ARKmwst, "##,###,##0.00"))
                            End If

                            ' Steps into the total row. The GESAMT cells are bold, with a single
                            ' line above and a double line below.
                            wSel.MoveRight(12)
                            wSel.Font.Bold = True
                            wSel.TypeText("GESAMT")
                            wSel.MoveRight(12)
                            wSel.Font.Bold = True
                            wSel.Borders(-1).LineStyle = 1
                            wSel.Borders(-3).LineStyle = 7
                            wSel.TypeText(Wkz)
                            wSel.MoveRight(12)
                            wSel.Font.Bold = True
                            wSel.Borders(-1).LineStyle = 1
                            wSel.Borders(-3).LineStyle = 7
                            wSel.TypeText(Format(dsAR.ARKbrutto, "##,###,##0.00"))

                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Summen«" & ControlChars.NewLine & ControlChars.NewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    '----Summen3
                    If WordDoc.Bookmarks.Exists("Summen3") Then
                        ' Summen3 fills the same three-column layout with other labels. All three
                        ' net cells get a top line when positions exist.
                        Try
                            WordApp.ActiveDocument.Range().Bookmarks.Item("Summen3").Select()
                            Dim iPosMwst As Boolean = False
                            If dsTX.Count_AR_TXT > 0 Then iPosMwst = True
                            Dim iNetto As Boolean = False
                            If pMwStProz <> 0 Or pMwSt <> 0 Then iNetto = True

                            ' Each cell of the net row gets bold off and, when positions exist, a
                            ' top line before its text is typed.
                            Dim wSel = WordApp.selection
                            wSel.Font.Bold = False
                            If iPosMwst = True Then
                                wSel.Borders(-1).LineStyle = 1
                            End If

                            wSel.TypeText("Rechnungsbetrag netto")
                            wSel.MoveRight(12)
                            wSel.Font.Bold = False
                            If iPosMwst = True Then
                                wSel.Borders(-1).LineStyle = 1
                            End If

                            wSel.TypeText(Wkz)
                            wSel.MoveRight(12)
                            wSel.Font.Bold = False
                            If iPosMwst = True Then
                                wSel.Borders(-1).LineStyle = 1
                            End If
                            wSel.TypeText(Format(dsAR.ARKnetto, "##,###,##0.00"))
                            wSel.MoveRight(12)

                            ' Same rate breakdown as in Summen, using the same condition, rounding
                            ' and zero-rate skip.
                            If xMwstProz = 0 And pMwSt <> 0 Then
                                Dim AItems As New AR_TXTListe
                                Call AItems.Load_AR_TXT_Liste_MWST("", "WHERE ARTarechnungsnr = " & CLng(Me.txtARKarechnungsnr.Value))
                                If AItems.Count_AR_TXT > 0 Then
                                    Dim iMwdoc As Long
                                    Dim iTestnet As Double
                                    Dim iTestmwstp As Double
                                    Dim iTestmwst As Double
                                    Dim iMwProz As String

                                    For iMwdoc = 1 To AItems.Count_AR_TXT
                                        iTestnet = AItems.Get_AR_TXT(iMwdoc).ARTbetrag
                                        iTestmwstp = A_BO.LadeCodeNum1("MWST", AItems.Get_AR_TXT(iMwdoc).ARTmwst)
                                        iTestmwst = MathRound((iTestnet * iTestmwstp / 100), 2)
                                        ' Whole rates drop the decimal, so 20 prints "20%", while
                                        ' 7.5 prints "7.5%" with the culture's separator.
                                        iMwProz = IIf(Int(iTestmwstp) = iTestmwstp, "#0", "#0.0")
                                        If iTestmwstp > 0 Then
                                            wSel.Font.Bold = False
                                            wSel.Borders(-1).LineStyle = 0
                                            wSel.Borders(-3).LineStyle = 1
                                            wSel.TypeText(Format(iTestmwstp, iMwProz) & "% " & gMwStTextKurz & " von " & Format(iTestnet, "##,###,##0.00"))
                                            wSel.MoveRight(12)
                                            wSel.Font.Bold = False
                                            wSel.Borders(-1).LineStyle = 0
                                            wSel.Borders(-3).LineStyle = 1
                                            wSel.TypeText(Wkz)
                                            wSel.MoveRight(12)
                                            wSel.Font.Bold = False
                                            wSel.Borders(-1).LineStyle = 0
                                            wSel.Borders(-3).LineStyle = 1
                                            wSel.TypeText(Format(iTestmwst, "##,###,##0.00"))
                                            wSel.InsertRowsBelow(1)
                                            wSel.MoveStart(10)
                                        End If

                                    Next
                                End If


                            Else
                                ' Single-rate row, applying the same whole-number rule to
                                ' ARKmwstproz.
                                Dim iMwstproz As String = IIf(Int(dsAR.ARKmwstproz) = dsAR.ARKmwstproz, "#0", "#0.0")
                                wSel.Font.Bold = False
                                wSel.Borders(-1).LineStyle = 0
                                wSel.Borders(-3).LineStyle = 1
                                wSel.TypeText(Format(dsAR.ARKmwstproz, iMwstproz) & "% " & gMwStTextKurz)

                                wSel.MoveRight(12)
                                wSel.Font.Bold = False
                                wSel.Borders(-1).LineStyle = 0
                                wSel.Borders(-3).LineStyle = 1
                                wSel.TypeText(Wkz)
                                wSel.MoveRight(12)
                                wSel.Font.Bold = False
                                wSel.Borders(-1).LineStyle = 0
                                wSel.Borders(-3).LineStyle = 1
                                wSel.TypeText(Format(dsAR.ARKmwst, "##,###,##0.00"))
                            End If
                            ' Moves into the gross row, which is bold with a single line above and
                            ' a double line below.
                            wSel.MoveRight(12)

                            Dim iTitel As String = "Rechnungsbetrag brutto"

                            wSel.Font.Bold = True
                            wSel.Borders(-1).LineStyle = 1
                            wSel.Borders(-3).LineStyle = 7
                            wSel.TypeText(iTitel)
                            wSel.MoveRight(12)

                            wSel.Font.Bold = True
                            wSel.Borders(-1).LineStyle = 1
                            wSel.Borders(-3).LineStyle = 7
                            wSel.TypeText(Wkz)
                            wSel.MoveRight(12)
                            wSel.Font.Bold = True
                            wSel.Borders(-1).LineStyle = 1
                            wSel.Borders(-3).LineStyle = 7
                            wSel.TypeText(Format(dsAR.ARKbrutto, "##,###,##0.00"))
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Summen3«" & ControlChars.NewLine & ControlChars.NewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    '----- IT_Positionen
                    If WordDoc.Bookmarks.Exists("ITpositionen") Then
                        ' ITpositionen lists each position with text, rate and net amount. Unlike
                        ' Positionen, it inserts no rows; after each amount the selection is moved
                        ' with MoveStart unit 10 twice. Each position is also written as an
                        ' AR_POSXML record.
                        Try
                            WordApp.ActiveDocument.Range().Bookmarks.Item("ITpositionen").Select()
                            Dim dsT As New AR_TXT
                            Dim iMswRate As Decimal

                            ' iPos numbers the saved records 1, 2, 3 in list order, independent of
                            ' ARTarechnungspos.
                            Dim iPos As Integer = 0
                            For i = 1 To dsTX.Count_AR_TXT
                                dsT = dsTX.Get_AR_TXT(i)
                                iMswRate = A_BO.LadeCodeNum1("MWST", dsT.ARTmwst)
                                Dim wSel = WordApp.Selection()
                                wSel.TypeText(dsT.ARTtext)
                                WordApp.Selection.MoveRight(12)


                                ' The rate prints without decimals when it is whole: 20 gives
                                ' "20%" and 5.5 gives "5.5%".
                                If Int(iMswRate) = iMswRate Then
                                    WordApp.Selection.TypeText(Format(iMswRate, "#0") & "%")
                                Else
                                    WordApp.Selection.TypeText(Format(iMswRate, "#0.0") & "%")
                                End If
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.TypeText(Format(dsT.ARTbetrag, "#,###,##0.00"))
                                WordApp.Selection.MoveStart(10)
                                WordApp.Selection.MoveStart(10)
                                iPos += 1

                                '---  AR-Positionen in XML-Liste für SUM-IT speichern

                                Dim AR_TXX As New AR_POSXML

                                ' Each record holds the invoice number, the running position, the
                                ' text, the net amount and the rate.
                                AR_TXX.ARXarechnungsnr = dsAR.ARKarechnungsnr
                                AR_TXX.ARXarechnungspos = iPos
                                AR_TXX.ARXtext = dsT.ARTtext
                                AR_TXX.ARXnetto = dsT.ARTbetrag
                                AR_TXX.ARXmwstp = iMswRate

                                With AR_TXX
                                    ' The insert runs inside the Word try block, so a Word error
                                    ' at one position also stops the inserts for all later
                                    ' positions.
                                    .Insert_AR_POSXML(AR_TXX)
                                End With


                            Next
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »ITPositionen«" & ControlChars.NewLine & ControlChars.NewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    '----- Alle Positionen in Summenzeile
                    If WordDoc.Bookmarks.Exists("Positionen2") Then
                        ' Positionen2 writes one row per position with text, net, tax, rate and
                        ' gross, all computed per position.
                        Try
                            WordApp.ActiveDocument.Range().Bookmarks.Item("Positionen2").Select()

                            Dim wSel = WordApp.Selection
                            Dim dsT As New AR_TXT

                            For i = 1 To dsTX.Count_AR_TXT
                                dsT = dsTX.Get_AR_TXT(i)
                                Dim iMwstproz As Double = A_BO.LadeCodeNum1("MWST", dsT.ARTmwst)
                                ' Tax is rounded to two places before gross is added: 100 at 20
                                ' gives tax 20.00 and gross 120.00.
                                Dim iMwst As Double = MathRound(dsT.ARTbetrag * iMwstproz / 100, 2)
                                Dim iBrutto As Double = dsT.ARTbetrag + iMwst
                                ' From the second position on, one extra cell step moves past the
                                ' previous row's gross cell before the text is typed.
                                If i > 1 Then
                                    WordApp.Selection.MoveRight(12)
                                End If
                                wSel.TypeText(dsT.ARTtext)
                                wSel.MoveRight(12)
                                ' Under Option Strict Off, a numeric condition is True for any
                                ' non-zero amount. Zero-amount positions therefore get text only,
                                ' and their number cells stay empty while the cell steps still
                                ' run.
                                If dsT.ARTbetrag Then wSel.TypeText(Format(dsT.ARTbetrag, "#,###,##0.00"))
                                wSel.MoveRight(12)
                                If dsT.ARTbetrag Then wSel.TypeText(Format(iMwst, "#,###,##0.00"))
                                wSel.MoveRight(12)
                                If dsT.ARTbetrag Then
                                    If Int(iMwstproz) = iMwstproz Then
                                        wSel.TypeText(Format(iMwstproz, "#0"))
                                    Else
                                        wSel.TypeText(Format(iMwstproz, "#0.0"))
                                    End If
                                End If
                                wSel.MoveRight(12)
                                If dsT.ARTbetrag Then wSel.TypeText(Format(iBrutto, "#,###,##0.00"))
                            Next
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Positionen2«" & ControlChars.NewLine & ControlChars.NewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    '----- Summe in Summenzeile
                    If WordDoc.Bookmarks.Exists("Summen2") Then
                        ' Summen2 is a single totals row matching the Positionen2 columns: option
                        ' text PARVK5.x1 with the currency, then net, tax, a blank rate cell and
                        ' gross.
                        Try
                            WordApp.ActiveDocument.Range().Bookmarks.Item("Summen2").Select()
                            Dim wSel = WordApp.Selection
                            wSel.TypeText(Programmoptionen.PARVK5.x1 & " " & Wkz)
                            wSel.MoveRight(12)
                            wSel.TypeText(Format(dsAR.ARKnetto, "#,###,##0.00"))
                            wSel.MoveRight(12)
                            wSel.TypeText(Format(dsAR.ARKmwst, "#,###,##0.00"))
                            wSel.MoveRight(12)
                            wSel.TypeText(" ")
                            wSel.MoveRight(12)
                            wSel.TypeText(Format(dsAR.ARKbrutto, "#,###,##0.00"))
                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »Summen2«" & ControlChars.NewLine & ControlChars.NewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    '------ abspeichern -------------------------------------------------------------
                    WordDoc.Save()
                    ' Saved first and then closed with SaveChanges False, because the changes are
                    ' already on disk. The reference is dropped before Word_Cleanup.
                    WordDoc.Close(False)
                    WordDoc = Nothing
                Catch ex As Exception
                    ' Any error while creating or filling the document ends the method with the
                    ' exception text. The link ids already written to the form and the AR record
                    ' remain.
                    Me.Cursor = Cursors.Default
                    MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei Erstellen Rechnungsdokument")
                    Call Word_Cleanup()
                    Exit Sub
                End Try
                ' Word is released after a successful fill as well, before the file is opened for
                ' viewing.
                Call Word_Cleanup()
            Else
                ' For an existing document, the storage record gives the file name, which is
                ' appended to gFilePath.
                dsSto = dsSto.Read_MIVILOR(txtARKstoreid.Value)
                If Not dsSto Is Nothing Then
                    Dokumenta = gFilePath & dsSto.STfilename
                End If
            End If
            Me.Cursor = Cursors.Default
            ' The new or stored file is opened in mode VIEW; the wait cursor is reset just before.
            P_OpenFile(Dokumenta, "VIEW")
        Catch ex As Exception
            ' Outer handler for errors outside the inner Word block, for instance while reading
            ' the users, the address or the stored file record.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdAR_click")
        End Try

    End Sub

End Class
