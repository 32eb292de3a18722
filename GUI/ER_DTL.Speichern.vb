' Saves or prepares the detail data behind the cmdOK button, choosing one of two paths by the
' caption of the active tab. On any tab other than "Neuanlage", it validates the detail fields and
' checks for duplicates. It assigns a free position number for new records, copies every form
' control into a record, and inserts or updates it. It then links barcode booking rows, refreshes
' deduction rows, optionally advances the ELO status, fills the ret* fields and disposes the
' parent container. On the "Neuanlage" tab it checks the header selections and a matching cost
' overview position, then prefills and locks the detail controls, writes or removes the skonto
' row, and opens the detail tabs. Me.Tag ("NEU" or "UPD") and the shared fields aERB, nERB, nELO,
' recWV, rPJ and ReverseCharge steer the steps, and the two calculation calls must run before the
' field copy.
Imports VELLENIA.syFunktionen
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win

Partial Public Class Er_DTL
    Inherits UserControl

#Region "Kopfdaten"
    ''' <summary>
    ''' Every validation block appends to meldung and moves focus only while meldung is still empty,
    ''' so the cursor lands on the first failing control while all messages are shown together. Any
    ''' exception is caught at the end and shown with its full text.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' meldung starts as Nothing; Len(Nothing) returns 0 and concatenation treats it as empty,
        ' so the first-error tests and the appends work without initialisation.
        Dim meldung As String
        ' For "UPD" this instance is replaced by the stored record at the Read_ER call below, so
        ' fields that are not copied from the form keep their stored values. For "NEU" it stays a
        ' fresh object.
        Dim recER As New GBO.ER

        Try
            ' Any tab caption other than "Neuanlage" means the detail data is being saved. The
            ' "Neuanlage" path further down only validates the header choices and prepares the
            ' detail tabs, then stays open.
            If TabControl.ActiveTab.Text <> "Neuanlage" Then
                If txtERdatum.Value = Nothing Then
                    If Len(meldung) = 0 Then
                        txtERdatum.Focus()
                    End If
                    meldung &= "- Rechnungsdatum fehlt" & vbCrLf
                End If
                If txtEReindat.Value = Nothing Then
                    If Len(meldung) = 0 Then
                        txtEReindat.Focus()
                    End If
                    meldung &= "- Eingangsdatum fehlt" & vbCrLf
                End If
                If txtERrechnungsart.SelectedItem Is Nothing Then
                    If Len(meldung) = 0 Then
                        txtERrechnungsart.Focus()
                    End If
                    meldung &= "- Rechnungsart ungültig" & vbCrLf
                End If
                ' The order check runs only when a receipt date exists. Example: invoice date 10
                ' March and receipt date 5 March adds the message and, if it is the first error,
                ' focuses the invoice date.
                If Not txtEReindat.Value = Nothing Then
                    If txtEReindat.DateTime < txtERdatum.DateTime Then
                        If Len(meldung) = 0 Then
                            txtERdatum.Focus()
                        End If
                        meldung &= "- Eingangsdatum darf nicht vor Rechnungsdatum liegen." & vbCrLf
                    End If
                End If
                ' The check date counts as set only when it is later than 1 January 1901, so
                ' values at or before that date skip the comparison with the invoice date.
                If txtERfbDatum2.Value > #1/1/1901# Then
                    If txtERdatum.DateTime > txtERfbDatum2.DateTime Then
                        If Len(meldung) = 0 Then
                            txtERfbDatum2.Focus()
                        End If
                        meldung &= "- Prüfdatum darf nicht vor Rechnungsdatum liegen" & vbCrLf
                    End If
                End If
                If Not txtERdatbezahlt.Value = Nothing Then
                    If txtERdatum.DateTime > txtERdatbezahlt.DateTime Then
                        If Len(meldung) = 0 Then
                            txtERdatbezahlt.Focus()
                        End If
                        meldung &= "- Zahldatum darf nicht vor Rechnungsdatum liegen." & vbCrLf
                    End If
                End If
                ' User checks are skipped entirely when ERPrüfenUndFreigeben is "N". txtERfreivon
                ' is checked only when it is not empty, but txtERfbUser2 and txtERfbUser are
                ' passed to ER_UserCheck even when empty.
                If ERPrüfenUndFreigeben <> "N" Then
                    If txtERfreivon.Value <> "" Then
                        If GBO.A_BO.ER_UserCheck(txtERfreivon.Value) = False Then
                            If Len(meldung) = 0 Then
                                txtERfreivon.Focus()
                            End If
                            meldung &= "- Benutzer " & txtERfreivon.Value & " ist ungültig" & vbCrLf
                        End If
                    End If
                    If GBO.A_BO.ER_UserCheck(txtERfbUser2.Value) = False Then
                        If Len(meldung) = 0 Then
                            txtERfbUser2.Focus()
                        End If
                        meldung &= "- Benutzer " & txtERfbUser2.Value & " ist ungültig" & vbCrLf
                    End If

                    If GBO.A_BO.ER_UserCheck(txtERfbUser.Value) = False Then
                        If Len(meldung) = 0 Then
                            txtERfbUser.Focus()
                        End If
                        meldung &= "- Benutzer " & txtERfbUser.Value & " ist ungültig" & vbCrLf
                    End If
                End If
                ' Only in mode "2" with gCustOpt15 set to "J" must the two users differ. The
                ' comparison uses the Text of both controls, so identical text in any case other
                ' than both differing triggers the message.
                If ERPrüfenUndFreigeben = "2" And VELLENIA.syKonstanten.gCustOpt15 = "J" Then
                    If txtERfbUser.Text = txtERfbUser2.Text Then
                        If Len(meldung) = 0 Then
                            txtERfbUser2.Focus()
                        End If
                        meldung &= "- Benutzer für Rechnungsprüfung /-freigabe sind ident" & vbCrLf
                    End If
                End If

                ' For new records with PARKM8.x6 = "J", an existing record with the same barcode
                ' (txtERprojektlfd) leads to a question. This runs before the collected errors are
                ' shown, so a No answer leaves without showing them, and a Yes continues to the
                ' error report.
                If Me.Tag = "NEU" And GBO.Programmoptionen.PARKM8.x6 = "J" Then
                    Dim recERbarcode As New GBO.ER
                    recERbarcode = recERbarcode.Read_ER_Barcode(txtERprojektlfd.Value)
                    If Not recERbarcode Is Nothing Then
                        If MsgBox("Es gibt bereits eine Rechnung mit diesem Barcode." & vbCrLf & "Soll die Rechnung als Duplikat erstellt werden?", vbQuestion + vbYesNo, "Doppelter Barcode") = vbNo Then
                            Exit Sub
                        End If

                    End If
                End If

                ' All collected errors are shown in one box under a common header, and nothing is
                ' written.
                If Len(meldung) > 0 Then
                    meldung = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & meldung
                    MsgBox(meldung, vbOKOnly, Me.ParentForm.Text)
                    Exit Sub
                End If

                ' For updates, the stored record is reloaded to compare against the form. The
                ' duplicate question appears only when supplier, invoice date or invoice number
                ' changed. Its own wvnr and posnr are passed to Read_ER_Dupcheck along with the
                ' new values.
                If Me.Tag = "UPD" Then
                    recER = recER.Read_ER(txtERwvnr.Value, txtERposnr.Value)
                    If txtERadnr.Value <> recER.ERadnr _
                        Or txtERdatum.Value <> recER.ERdatum _
                        Or txtERerechnungsnr.Value <> recER.ERerechnungsnr Then
                        If recER.Read_ER_Dupcheck(txtERadnr.Value, txtERdatum.Value, txtERerechnungsnr.Value, txtERwvnr.Value, txtERposnr.Value) = True Then
                            If MsgBox("Es gibt bereits eine Rechnung mit dieser Rechnungsnummer." & vbCrLf & "Soll die Rechnung trotzdem gespeichert werden?", vbQuestion + vbYesNo, "Eingangsrechnung") = vbNo Then
                                Exit Sub
                            End If
                        End If
                    End If
                    ' Because "Speichern" also differs from "Freigabe neu erstellen", this
                    ' condition holds for every caption except "Freigabe neu erstellen".
                    If sender.text = "Speichern" Or sender.text <> "Freigabe neu erstellen" Then
                        ' A record that already has a business case number (ERgfnummer not 0)
                        ' cannot be saved once its payment amount or paid date changed. Example:
                        ' stored 1000, form 1200, ERgfnummer 55 gives the message and exit. The
                        ' dates are compared by day only.
                        If (recER.ERzahlbetrag <> txtERzahlbetrag.Value Or recER.ERdatbezahlt.Date <> txtERdatbezahlt.DateTime.Date) And recER.ERgfnummer <> 0 Then
                            meldung = "Daten für Zahlungsfreigabe wurden geändert." & vbCrLf & "Zahlungsfreigabebeleg muss aktualisiert werden!"
                            MsgBox(meldung, vbOKOnly, Me.ParentForm.Text)
                            Exit Sub
                        End If
                        If GBO.Programmoptionen.PARKM8.x6 = "J" Then
                            ' When the barcode was changed away from a positive stored barcode,
                            ' the booking row linked to the old barcode and this record is
                            ' detached before the new barcode is linked further down.
                            If recER.ERprojektlfd <> txtERprojektlfd.Value And recER.ERprojektlfd > 0 Then
                                aERB = New GBO.ER_BUCH
                                aERB = aERB.Read_ER_BUCH_Barcode(recER.ERprojektlfd, recER.ERwvnr, recER.ERposnr)
                                With aERB
                                    If Not aERB Is Nothing Then
                                        ' Zeroing wvnr, posnr and adnr and clearing sube detaches
                                        ' the row. With status "2", the second business case is
                                        ' also deleted and its form fields zeroed, so the field
                                        ' copy below stores 0 for ERgfnummer2, ERgfnrpos2 and
                                        ' ERstoreid2.
                                        .ERBwvnr = 0
                                        .ERBposnr = 0
                                        .ERBadnr = 0
                                        .ERBsube = ""
                                        If .ERBstatus = "2" Then
                                            GBO.A_BO.Geschäftsfall_löschen(recER.ERgfnummer2, 0)
                                            txtERstoreid2.Value = 0
                                            txtERgfnummer2.Value = 0
                                            txtERgfnrpos2.Value = 0
                                        End If
                                        ' The remarks keep a running log: each change appends a
                                        ' line with the short date, time and Windows user.
                                        .ERBbemerkungen &= vbCrLf & Now.ToShortDateString & " | " & Now.ToShortTimeString & " - ER-Zuordnung entfernt von " & VELLENIA.syKonstanten.gWinUser
                                        .Update_ER_BUCH(aERB)
                                        Dim reclstERB As New GBO.ER_BUCHListe
                                        ' After detaching, all rows with the old barcode are
                                        ' loaded. If there is more than one, each row with posnr 0
                                        ' and empty mandant is deleted, which includes the row
                                        ' just detached when its mandant is empty. The list is
                                        ' indexed from 1 to Count_ER_BUCH.
                                        reclstERB.Load_ER_BUCH_Liste("", "WHERE ERBbarcode = " & recER.ERprojektlfd)
                                        If reclstERB.Count_ER_BUCH > 1 Then
                                            For iz As Int64 = 1 To reclstERB.Count_ER_BUCH
                                                aERB = reclstERB.Get_ER_BUCH(iz)
                                                If aERB.ERBposnr = 0 And aERB.ERBmandant = "" Then
                                                    aERB.Delete_ER_BUCH(aERB)
                                                End If
                                            Next
                                        End If
                                    End If
                                End With
                            End If
                        End If
                    End If

                End If

                ' New records get the duplicate question here in every case, while updates get it
                ' only when key data changed.
                If Me.Tag = "NEU" Then

                    If recER.Read_ER_Dupcheck(txtERadnr.Value, txtERdatum.Value, txtERerechnungsnr.Value, txtERwvnr.Value, txtERposnr.Value) = True Then
                        If MsgBox("Es gibt bereits eine Rechnung mit dieser Rechnungsnummer." & vbCrLf & "Soll die Rechnung trotzdem gespeichert werden?", vbQuestion + vbYesNo, "Eingangsrechnung") = vbNo Then
                            Exit Sub
                        End If
                    End If
                    ' ll keeps the position number shown on the form. If a record with that wvnr
                    ' and posnr already exists, ER_GetPosnr is asked again (with recWV.WVwvnr, or
                    ' 0 without recWV) until Read_ER finds nothing. ERposnr_Neuvergabe then gets
                    ' the old and new numbers, and a False result aborts the save.
                    Dim ll As Int64
                    Dim recX As New GBO.ER
                    recX = recX.Read_ER(txtERwvnr.Value, txtERposnr.Value)
                    If Not recX Is Nothing Then
                        ll = txtERposnr.Value
NEU_ERposnr:
                        If Not recWV Is Nothing Then
                            txtERposnr.Text = GBO.A_BO.ER_GetPosnr(recWV.WVwvnr)
                        Else
                            txtERposnr.Text = GBO.A_BO.ER_GetPosnr(0)
                        End If
                        recX = New GBO.ER
                        recX = recX.Read_ER(txtERwvnr.Value, txtERposnr.Value)
                        If Not recX Is Nothing Then
                            GoTo NEU_ERposnr
                        End If
                        If GBO.A_BO.ERposnr_Neuvergabe(txtERwvnr.Value, ll, txtERposnr.Value) = False Then
                            Exit Sub
                        Else
                            'Ok
                        End If
                    End If
                    ' A position number of 0 means none could be assigned, so the save stops with
                    ' a message.
                    If txtERposnr.Value = 0 Then
                        MsgBox("Es konnte keine Rechnungssnummer vergeben werden." & vbCrLf & "Bitte Softwarehersteller benachrichtigen.", vbExclamation, "Eingangsrechnung")
                        Exit Sub
                    End If

                End If

                ' A booking row with this barcode and status "0" blocks the save, because the
                ' message requires the document to be scanned first. A missing row or any other
                ' status lets the save continue.
                If GBO.Programmoptionen.PARKM8.x6 = "J" Then
                    If txtERprojektlfd.Value > 0 Then
                        aERB = New GBO.ER_BUCH
                        aERB = aERB.Read_ER_BUCH_Barcode(txtERprojektlfd.Value)
                        If Not aERB Is Nothing Then
                            If aERB.ERBstatus = "0" Then
                                meldung = "Beleg mit Barcode wurde noch nicht gescannt" & vbCrLf & "Bitte zuerst Beleg einscannen."
                                MsgBox(meldung, vbOKOnly, Me.ParentForm.Text)
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                ' Both calculations run before the field copy, so any form values they change are
                ' the ones stored.
                Nettogeprüft_berechnen(sender, e)
                Zahlungsfreigabe_berechnen(False)

                ' From here the record is filled from the form controls. For updates, fields not
                ' assigned here, such as ERebStatus when the payment amount is not 0, keep their
                ' stored values.
                recER.ERwvnr = txtERwvnr.Value
                recER.ERposnr = txtERposnr.Value
                recER.ERprojektnr = txtERprojektnr.Value
                recER.ERbaulos = txtERbaulos.Value
                recER.ERgewgruppe = txtERgewgruppe.Value
                recER.ERgewerknr = txtERgewerknr.Value
                recER.ERprojektlfd = txtERprojektlfd.Value
                recER.ERadnr = txtERadnr.Value
                recER.ERrechnungsart = txtERrechnungsart.SelectedItem.DataValue
                recER.EReavorlagennr = txtEReavorlagennr.Value
                recER.ERerechnungsnr = txtERerechnungsnr.Value
                recER.ERdatum = txtERdatum.Value
                recER.ERnetto = txtERnetto.Value
                recER.ERustproz = txtERustproz.Value
                recER.ERust = txtERust.Value
                recER.ERbrutto = txtERbrutto.Value
                recER.ERskontotage1 = txtERskontotage1.Value
                recER.ERskonto1 = txtERskonto1.Value
                recER.ERskontotage2 = txtERskontotage2.Value
                recER.ERskonto2 = txtERskonto2.Value
                recER.ERzahlziel = txtERzahlziel.Value
                recER.ERprfrist = txtERprfrist.Value
                recER.ERfaellig = txtERfaellig.Value
                recER.ERfaellig2 = txtERfaellig2.Value
                recER.ERnetto2 = txtERnetto2.Value
                recER.ERust2 = txtERust2.Value
                recER.ERbrutto2 = txtERbrutto2.Value
                recER.ERfbUser2 = txtERfbUser2.Value
                recER.ERfbDatum2 = txtERfbDatum2.Value
                recER.ERgeprueft = txtERfbUser2.Value       'zu entfernen - nur für Kompatibilität
                recER.ERgeprueftam = txtERfbDatum2.Value
                recER.ERrueckbehalt = txtERrueckbehalt.Value
                recER.ERverrechnbetr = txtERverrechnbetr.Value
                recER.ERverrechnwv = txtERverrechnwv.Value
                recER.ERverrechnBem = txtERverrechnBem.Value
                recER.ERnetto3 = txtERnetto3.Value
                recER.ERust3 = txtERust3.Value
                recER.ERbrutto3 = txtERbrutto3.Value
                recER.ERnetto4 = txtERnetto4.Value
                recER.ERust4 = txtERust4.Value
                recER.ERbrutto4 = txtERbrutto4.Value
                recER.ERnetto5 = txtERnetto5.Value
                recER.ERust5 = txtERust5.Value
                recER.ERbrutto5 = txtERbrutto5.Value
                recER.ERnetto6 = txtERnetto6.Value
                recER.ERust6 = txtERust6.Value
                recER.ERbrutto6 = txtERbrutto6.Value
                recER.ERnetto7 = txtERnetto7.Value
                recER.ERust7 = txtERust7.Value
                recER.ERbrutto7 = txtERbrutto7.Value
                recER.ER1net = txtER1net.Value
                recER.ER1ust = txtER1ust.Value
                recER.ER2net = txtER2net.Value
                recER.ER2ust = txtER2ust.Value
                recER.ERnavs = txtERnavs.Value
                recER.ERrrBrutto = txtERrrBrutto.Value
                recER.ERrlNetto = txtERrlnetto.Value
                recER.ERrlUst = txtERrlUst.Value
                recER.ERrlBrutto = txtERrlBrutto.Value
                recER.ERskNetto = txtERskNetto.Value
                recER.ERskUst = txtERskUst.Value
                recER.ERskBrutto = txtERskBrutto.Value
                recER.ERhrBrutto = txtERhrBrutto.Value
                recER.ERzahlbetrag = txtERzahlbetrag.Value
                recER.ERdatbezahlt = txtERdatbezahlt.Value
                recER.ERbemerkung = txtERbemerkung.Value
                recER.ERgfnummer = txtERgfnummer.Value
                recER.ERgfnrpos = txtERgfnrpos.Value
                recER.ERstoreid = txtERstoreid.Value
                recER.ERgfnummer2 = txtERgfnummer2.Value
                recER.ERgfnrpos2 = txtERgfnrpos2.Value
                recER.ERstoreid2 = txtERstoreid2.Value
                recER.EReindat = txtEReindat.Value
                ' The booking month defaults to the invoice date and is then moved to the first of
                ' its month by subtracting Day − 1 days. Example: 17 May minus 16 days gives 1
                ' May. The normalised value is written back into the control before it is stored.
                If txtERbuchmon.Value = Nothing Then
                    txtERbuchmon.Value = txtERdatum.Value
                End If
                If txtERbuchmon.DateTime.Day > 1 Then
                    txtERbuchmon.Value = DateAdd(DateInterval.Day, (txtERbuchmon.DateTime.Day - 1) * -1, txtERbuchmon.Value)
                End If
                recER.ERbuchmon = txtERbuchmon.Value
                recER.ERfreidat = txtERfreidat.Value
                recER.ERfreivon = txtERfreivon.Value
                ' The checkbox is stored as "J" when checked and as an empty string otherwise.
                If chkERdgnrchk.Checked Then
                    recER.ERdgnrchk = "J"
                Else
                    recER.ERdgnrchk = ""
                End If
                recER.ERloek = txtERloek.Value
                recER.ERwcode = xxxWcode1.Text
                ' A payment amount of 0 clears ERebStatus. Otherwise the value loaded from the
                ' stored record, or the new object's default, is kept.
                If recER.ERzahlbetrag = 0 Then
                    recER.ERebStatus = ""
                End If
                ' ERrevCharge is reset first and set to "J" only from the ReverseCharge field,
                ' which the "Neuanlage" path sets from chkERrevCharge.
                recER.ERrevCharge = ""
                If ReverseCharge = True Then
                    recER.ERrevCharge = "J"
                End If

                recER.ERfbDatum = txtERfbDatum.Value
                recER.ERfbUser = txtERfbUser.Value
                recER.Erbezahlt = chkERbezahlt.Checked



                ' New records are inserted and existing ones updated, with ERaeda taken from the
                ' form text. A False result from either call leaves the handler without a message
                ' of its own and without the follow-up steps.
                If Me.Tag = "NEU" Then
                    If recER.Insert_ER(recER) = False Then
                        Exit Sub
                    End If
                Else
                    recER.ERaeda = txtERaeda.Text
                    If recER.Update_ER(recER) = False Then
                        Exit Sub
                    End If
                End If

                ' The booking row is looked up first by barcode together with this record's wvnr
                ' and posnr, and only if none is found by barcode alone.
                If GBO.Programmoptionen.PARKM8.x6 = "J" And recER.ERprojektlfd > 0 Then
                    nERB = New GBO.ER_BUCH
                    nERB = nERB.Read_ER_BUCH_Barcode(recER.ERprojektlfd, recER.ERwvnr, recER.ERposnr)
                    If nERB Is Nothing Then
                        nERB = New GBO.ER_BUCH
                        nERB = nERB.Read_ER_BUCH_Barcode(recER.ERprojektlfd)
                    End If
                    With nERB
                        If Not nERB Is Nothing Then
                            ' An unassigned row (posnr 0, empty mandant) with status 1, 2 or 9 is
                            ' bound to this record. Status 9 with a file becomes status 2, and
                            ' only status 2 triggers ERB_ER_zuordnen after the update.
                            If (.ERBstatus = "1" Or .ERBstatus = "2" Or .ERBstatus = "9") And (.ERBposnr = 0 And .ERBmandant = "") Then
                                .ERBwvnr = recER.ERwvnr
                                .ERBposnr = recER.ERposnr
                                .ERBadnr = recER.ERadnr
                                .ERBbemerkungen &= vbCrLf & Now.ToShortDateString & " | " & Now.ToShortTimeString & " - ER-Zuordnung erfasst von " & VELLENIA.syKonstanten.gWinUser
                                If .ERBstatus = "9" And .ERBfile <> "" Then
                                    .ERBstatus = "2"
                                End If
                                .Update_ER_BUCH(nERB)
                                If .ERBstatus = "2" Then
                                    GBO.A_BO.ERB_ER_zuordnen(nERB)
                                End If
                            Else
                                ' In VB, And binds tighter than Or, so this reads as (different
                                ' posnr and empty mandant) or non-empty mandant. For such a row
                                ' with status 1 or 2, a copy under a new ERB id is inserted for
                                ' this record, with storeid 0 and fresh remarks, and the original
                                ' row is left unchanged.
                                If (.ERBstatus = "1" Or .ERBstatus = "2") And (.ERBposnr <> recER.ERposnr And .ERBmandant = "" Or .ERBmandant <> "") Then
                                    .ERBid = GBO.A_BO.GetNewRecordID("ERB")
                                    .ERBwvnr = recER.ERwvnr
                                    .ERBposnr = recER.ERposnr
                                    .ERBadnr = recER.ERadnr
                                    .ERBmandant = ""
                                    .ERBstoreid = 0
                                    .ERBbemerkungen = Now.ToShortDateString & " | " & Now.ToShortTimeString & " - Duplikat erstellt (ER-Zuordnung)" & vbCrLf
                                    .ERBbemerkungen &= Now.ToShortDateString & " | " & Now.ToShortTimeString & " - ER-Zuordnung erfasst von " & VELLENIA.syKonstanten.gWinUser
                                    .Insert_ER_BUCH(nERB)
                                    If .ERBstatus = "2" Then
                                        GBO.A_BO.ERB_ER_zuordnen(nERB)
                                    End If
                                End If
                            End If
                        End If
                    End With
                End If


                ' This overwrites the global gSQLwhere with a filter on this record's wvnr and
                ' posnr. Each matching deduction row gets the current project and supplier. Rows
                ' of kind "E" or "H" get amount 0 when txtBankgarantie shows "vorhanden", and
                ' every row is then updated.
                Dim lstER_EINBEHALTE As New GBO.ER_EINBEHALTEListe
                Dim rec_ER_EINBEHALTE As New GBO.ER_EINBEHALTE
                VELLENIA.syKonstanten.gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value
                lstER_EINBEHALTE.Load_ER_EINBEHALTE_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
                If lstER_EINBEHALTE.Count_ER_EINBEHALTE > 0 Then
                    For i As Int64 = 1 To lstER_EINBEHALTE.Count_ER_EINBEHALTE
                        rec_ER_EINBEHALTE = lstER_EINBEHALTE.Get_ER_EINBEHALTE(i)
                        rec_ER_EINBEHALTE.EREprojektnr = txtERprojektnr.Value
                        rec_ER_EINBEHALTE.EREadnr = txtERadnr.Value
                        'Update
                        If rec_ER_EINBEHALTE.EREabzugsart = "E" Or rec_ER_EINBEHALTE.EREabzugsart = "H" Then
                            If txtBankgarantie.Text = "vorhanden" Then
                                rec_ER_EINBEHALTE.EREbetrag = 0
                            End If
                        End If
                        rec_ER_EINBEHALTE.Update_ER_EINBEHALTE(rec_ER_EINBEHALTE)
                    Next
                End If

                ' For the three release captions, the saved record is reread to refresh the change
                ' date and user on the form, and gCmdRC becomes "done". The exit skips the import,
                ' ELO step and disposal, so the control stays open.
                If sender.text = "Freigabebeleg" Or sender.text = "Freigabe vorläufig" Or sender.text = "Freigabe neu erstellen" Then
                    recER = recER.Read_ER(txtERwvnr.Value, txtERposnr.Value)
                    txtERaeda.Text = recER.ERaeda
                    txtERaeuser.Text = recER.ERaeuser
                    VELLENIA.syKonstanten.gCmdRC = "done"
                    Exit Sub
                End If

                'E-Rech. übernehmen
                If ERBimportfile <> "" Then
                    ERBimport(recER.ERprojektlfd, ERBimportfile)
                End If

                ' The ELO step runs only when ELO is enabled and the record has a storeid above 0.
                ' The ELO record is found by nELO's id when nELO exists, otherwise by this
                ' record's wvnr and posnr.
                If VELLENIA.syKonstanten.gELO Then
                    If recER.ERstoreid > 0 Then
                        Dim recELO As New GBO.ER_ELO
                        If Not nELO Is Nothing Then
                            recELO = recELO.Read_ER_ELO(nELO.ELOid)
                        Else
                            recELO = recELO.Read_ER_ELO_ER(recER.ERwvnr, recER.ERposnr)
                        End If
                        If Not recELO Is Nothing Then
                            With recELO
                                ' Status "0" or "1" asks before approving with True, while status
                                ' "2" approves with False without asking, and any other status
                                ' does nothing. On failure, the form's change date and user are
                                ' refreshed and the handler exits without disposing. On success,
                                ' the ret* values are filled.
                                Select Case .ELOstatus
                                    Case "0", "1"
                                        If MessageBox.Show("Status für ELO auf bearbeitet setzen?", "ELO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                            If GBO.ELO.ERtoELOapprove(recER, recELO, True) = False Then
                                                recER = recER.Read_ER(txtERwvnr.Value, txtERposnr.Value)
                                                txtERaeda.Text = recER.ERaeda
                                                txtERaeuser.Text = recER.ERaeuser
                                                Exit Sub
                                            Else
                                                retELOfreigabe = True
                                                retERdatum = txtERdatum.Value
                                                retERerechnungsnr = txtERerechnungsnr.Value
                                                retERnetto = txtERnetto6.Value
                                                retERfällig = txtERfaellig.Value
                                                retERbemerkung = txtERbemerkung.Text
                                            End If
                                        End If
                                    Case "2"
                                        If GBO.ELO.ERtoELOapprove(recER, recELO, False) = False Then
                                            recER = recER.Read_ER(txtERwvnr.Value, txtERposnr.Value)
                                            txtERaeda.Text = recER.ERaeda
                                            txtERaeuser.Text = recER.ERaeuser
                                            Exit Sub
                                        Else
                                            retELOfreigabe = True
                                            retERdatum = txtERdatum.Value
                                            retERerechnungsnr = txtERerechnungsnr.Value
                                            retERnetto = txtERnetto6.Value
                                            retERfällig = txtERfaellig.Value
                                            retERbemerkung = txtERbemerkung.Text
                                        End If
                                    Case Else
                                        'nichts
                                End Select
                            End With
                        End If
                    End If
                End If

                ' gCmdRC "ok" marks a completed save, as opposed to "done" from the release
                ' captions.
                VELLENIA.syKonstanten.gCmdRC = "ok"

                'WV-Zuweisung prüfen
                retWvnr = recER.ERwvnr
                ' The ret* fields keep the saved keys, because the parent container is disposed
                ' below.
                retProjektnr = recER.ERprojektnr
                retBaulos = recER.ERbaulos
                retGewgruppe = recER.ERgewgruppe
                retGewerknr = recER.ERgewerknr

                ' With ELO enabled, the return values are refilled from the form. A paid date
                ' later than 1 January 2000 replaces the due date in retERfällig.
                If VELLENIA.syKonstanten.gELO Then
                    retERdatum = txtERdatum.Value
                    retERerechnungsnr = txtERerechnungsnr.Value
                    retERnetto = txtERnetto6.Value
                    retERfällig = txtERfaellig.Value
                    If txtERdatbezahlt.Value > #1/1/2000# Then
                        retERfällig = txtERdatbezahlt.Value
                    End If
                    retERbemerkung = txtERbemerkung.Text
                End If

                ' The parent container is disposed, not only this control, which ends the editing
                ' session after a completed save.
                Me.Parent.Dispose()
                Exit Sub
            End If

            ' "Neuanlage" path: project, trade group, trade, supplier and EA template must all be
            ' chosen in the header controls.
            If txtERprojektnr.Value = 0 Then
                If Len(meldung) = 0 Then
                    txtERprojektnr.Focus()
                End If
                meldung &= "- Projektnummer erforderlich" & vbCrLf
            End If

            If xxxERgewgruppe.SelectedItem Is Nothing Then
                If Len(meldung) = 0 Then
                    xxxERgewgruppe.Focus()
                End If
                meldung &= "- Gewerkgruppe ungültig" & vbCrLf
            End If

            If xxxERgewerknr.SelectedItem Is Nothing Then
                If Len(meldung) = 0 Then
                    xxxERgewerknr.Focus()
                End If
                meldung &= "- Gewerk ungültig" & vbCrLf
            End If

            If xxxERadnr.Value = 0 Then
                If Len(meldung) = 0 Then
                    xxxERadnr.Focus()
                End If
                meldung &= "- Lieferant fehlt" & vbCrLf
            End If

            If xxxEReavorlagennr.SelectedItem Is Nothing Then
                If Len(meldung) = 0 Then
                    xxxEReavorlagennr.Focus()
                End If
                meldung &= "- EA-Vorlage ungültig" & vbCrLf
            End If

            ' The cost overview lookup runs only when all header checks passed, because it reads
            ' SelectedItem.DataValue of the trade group and trade, which would fail on Nothing.
            If Len(meldung) > 0 Then
            Else
                Dim rec_GEWERKE As New GBO.GEWERKE

                ' Without a selected lot, vBaulos stays Nothing and is passed as such to
                ' Read_GEWERKE.
                Dim vBaulos As String
                If xxxERbaulos.SelectedItem Is Nothing Then
                    vBaulos = Nothing
                Else
                    vBaulos = xxxERbaulos.SelectedItem.DataValue
                End If

                rec_GEWERKE = rec_GEWERKE.Read_GEWERKE(txtERprojektnr.Value, vBaulos, xxxERgewgruppe.SelectedItem.DataValue, xxxERgewerknr.SelectedItem.DataValue)
                ' A missing project, lot, group and trade combination is reported like the other
                ' errors, with focus on the trade group.
                If rec_GEWERKE Is Nothing Then
                    If Len(meldung) = 0 Then
                        xxxERgewgruppe.Focus()
                    End If
                    meldung &= "- keine entsprechende Position in Kostenübersicht" & vbCrLf

                End If
            End If


            If Len(meldung) > 0 Then
                meldung = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & meldung
                MsgBox(meldung, vbOKOnly, Me.ParentForm.Text)
                Exit Sub
            End If

            ' The new detail record starts with wvnr 0 and a position number from ER_GetPosnr(0),
            ' both locked. If that number is taken by the time of saving, the "NEU" path above
            ' picks another one.
            txtERwvnr.Enabled = False
            txtERwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtERwvnr.Text = 0

            txtERposnr.Enabled = False
            txtERposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtERposnr.Value = GBO.A_BO.ER_GetPosnr(0)

            ' This sets the Tag of the clicked control, not Me.Tag, which the save path reads as
            ' "NEU" or "UPD".
            sender.tag = "Neuanlage"

            txtERrechnungsart_SelectionChanged(sender, e)


            ' Each detail list is reloaded for the chosen project before the header value is
            ' copied in, so the copied value can be matched against the new entries.
            txtERbaulos.DataSource = GBO.A_BO.LadeBaulose(txtERprojektnr.Value)


            If Not xxxERbaulos.SelectedItem Is Nothing Then
                txtERbaulos.Text = xxxERbaulos.SelectedItem.DataValue
            End If

            txtERgewgruppe.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
            txtERgewgruppe.Text = xxxERgewgruppe.SelectedItem.DataValue

            ' Without a lot text, the trades are loaded with Nothing as the lot.
            If txtERbaulos.Text Is Nothing Then
                txtERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtERprojektnr.Text, Nothing, txtERgewgruppe.Value)
            Else
                txtERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtERprojektnr.Text, txtERbaulos.Text, txtERgewgruppe.Value)
            End If
            txtERgewerknr.Text = xxxERgewerknr.SelectedItem.DataValue

            txtERadnr.Text = xxxERadnr.Value

            txtSUBE1.Text = xxxSUBE1.Text

            txtEReavorlagennr.Text = xxxEReavorlagennr.SelectedItem.DataValue

            txtERrechnungsart.DataSource = GBO.A_BO.LadeCodetabelle_RECHNUNGSART("ER")
            txtERerechnungsnr.Text = Nothing

            txtERdatum.Text = Nothing
            txtERnetto.Text = 0
            xxxWcode1.Text = xxxERwcode.Text
            xxxWcode2.Text = xxxERwcode.Text
            xxxWcode3.Text = xxxERwcode.Text

            ' A VAT rate from the header is forced into the detail and locked; a rate of 0 leaves
            ' the field editable.
            If xxxERustproz.Value <> 0 Then
                txtERustproz.Enabled = False
                txtERustproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtERustproz.Value = xxxERustproz.Value
            Else
                txtERustproz.Enabled = True
                txtERustproz.Appearance = Nothing
            End If

            txtERzahlziel.Value = xxxERzahlziel.Value
            txtERprfrist.Value = xxxERprfrist.Value

            txtERust.Text = 0
            txtERbrutto.Text = 0

            txtERskontotage2.Text = 0
            txtERskonto2.Text = 0
            txtERfaellig.Text = Nothing

            ' All amounts, dates and business case references are reset so nothing from an earlier
            ' record carries over into the new one.
            txtERnetto2.Text = 0
            txtERust2.Text = 0
            txtERbrutto2.Text = 0

            txtERnavs.Text = 0

            txtERgeprueft.Text = Nothing
            txtERgeprueftam.Text = Nothing
            txtERrueckbehalt.Text = 0
            txtERverrechnbetr.Text = 0
            txtERverrechnwv.Text = 0

            txtERnetto3.Value = 0
            txtERust3.Value = 0
            txtERbrutto3.Value = 0
            txtERnetto4.Value = 0
            txtERust4.Value = 0
            txtERbrutto4.Value = 0
            txtER1net.Value = 0
            txtER1ust.Value = 0
            txtER1bru.Value = 0
            txtER2net.Value = 0
            txtER2ust.Value = 0
            txtER2bru.Value = 0

            txtERzahlbetrag.Text = 0
            txtERdatbezahlt.Text = Nothing
            txtERbemerkung.Text = Nothing
            txtERgfnummer.Value = 0
            txtERgfnrpos.Value = 0
            txtERstoreid.Value = 0
            txtERgfnummer2.Value = 0
            txtERgfnrpos2.Value = 0
            txtERstoreid2.Value = 0

            txtERloek.Text = Nothing
            txtERaeda.Text = Nothing
            ' Both change user and creating user are preset to the current Windows user.
            txtERaeuser.Text = VELLENIA.syKonstanten.gWinUser
            txtERerda.Text = Nothing
            txtEReruser.Text = VELLENIA.syKonstanten.gWinUser

            xxxERzahlbetrag.Text = 0
            xxxERdatbezahlt.Text = Nothing

            ' ReverseCharge is kept in a field because the save path reads it to set ERrevCharge.
            If chkERrevCharge.Checked = True Then
                ReverseCharge = True
                txtERrevCharge.Text = "J"
            Else
                ReverseCharge = False
                txtERrevCharge.Text = ""
            End If
            LabelReverseCharge.Visible = ReverseCharge

            'ELO/PLUTEXT/ODETTE
            If Not nELO Is Nothing Then
                With nELO
                    If .ELOdatum > #1/1/2000# Then
                        txtEReindat.Value = .ELOdatum
                    End If
                    If .ELOredat > #1/1/2000# Then
                        txtERdatum.Value = .ELOredat
                    End If
                    txtERerechnungsnr.Value = .ELOrenr
                    txtERnetto.Value = .ELOnetto
                    txtERnetto2.Value = .ELOnetto
                    txtERprojektlfd.Value = .ELObarcode
                    txtERbrutto.Value = Runden(txtERnetto.Value + MathRound(txtERnetto.Value * txtERustproz.Value / 100, 2))
                    txtERust.Value = txtERbrutto.Value - txtERnetto.Value
                    txtERbrutto2.Value = Runden(txtERnetto2.Value + MathRound(txtERnetto2.Value * txtERustproz.Value / 100, 2))
                    txtERust2.Value = txtERbrutto2.Value - txtERnetto2.Value
                End With
            End If

            ' When code description 3 of the trade group is "B", the first pair of project users
            ' (PJuserfibu, PJuserZF) is used, otherwise the second pair.
            If GBO.A_BO.LadeCodebezeichnung_3("GEWGRUPPE", txtERgewgruppe.Value, rPJ.PJland3) = "B" Then
                txtERfbUser.Text = rPJ.PJuserfibu
                txtERfbUser2.Text = rPJ.PJuserZF
            Else
                txtERfbUser.Text = rPJ.PJuserfibu2
                txtERfbUser2.Text = rPJ.PJuserZF2
            End If

            txtERbaulos.Enabled = False
            txtERbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtERgewgruppe.Enabled = False
            txtERgewgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled

            txtERgewerknr.Enabled = False
            txtERgewerknr.Appearance = VELLENIA.syKonstanten.gAppDisabled

            ' With a non-zero VAT rate, gross is computed and therefore locked. With rate 0 it
            ' becomes editable, unless gSec is 1, in which case its previous state is kept.
            If txtERustproz.Value <> 0 Then
                txtERbrutto.Enabled = False
                txtERbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtERbrutto2.Enabled = False
                txtERbrutto2.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Else
                If gSec <> 1 Then
                    txtERbrutto.Enabled = True
                    txtERbrutto.Appearance = Nothing
                    txtERbrutto2.Enabled = True
                    txtERbrutto2.Appearance = Nothing
                End If
            End If

            ' Due date and the mirrored payment fields are locked, and the xxx copies show the
            ' values just reset.
            txtERfaellig.Enabled = False
            txtERfaellig.Appearance = VELLENIA.syKonstanten.gAppDisabled
            xxxERzahlbetrag.Enabled = False
            xxxERzahlbetrag.Appearance = VELLENIA.syKonstanten.gAppDisabled
            xxxERzahlbetrag.Text = txtERzahlbetrag.Text
            xxxERdatbezahlt.Enabled = False
            xxxERdatbezahlt.Appearance = VELLENIA.syKonstanten.gAppDisabled
            xxxERdatbezahlt.Text = txtERdatbezahlt.Text

            'Skonto
            If txtERskonto1.Value > 0 Or txtERskontobetrag.Value > 0 Then
                Dim rec_ER_EINBEHALTE As New GBO.ER_EINBEHALTE
                rec_ER_EINBEHALTE.EREwvnr = 0
                rec_ER_EINBEHALTE.EREposnr = txtERposnr.Value
                rec_ER_EINBEHALTE.EREeavorlagenr = "*"
                rec_ER_EINBEHALTE.EREeanr = GBO.A_BO.ER_EINBEHALTE_POS_GetPosnr(0, rec_ER_EINBEHALTE.EREposnr)
                rec_ER_EINBEHALTE.EREprojektnr = txtERprojektnr.Value
                rec_ER_EINBEHALTE.EREadnr = txtERadnr.Value
                rec_ER_EINBEHALTE.EREbezeichnung = "Skonto"
                rec_ER_EINBEHALTE.EREabzugsart = "S"
                If SkontoBasisERohneWV <> "" Then
                    rec_ER_EINBEHALTE.EREberbas = SkontoBasisERohneWV
                Else
                    rec_ER_EINBEHALTE.EREberbas = "4"
                End If
                rec_ER_EINBEHALTE.EREtage = txtERskontotage1.Value
                rec_ER_EINBEHALTE.EREproz = txtERskonto1.Value
                rec_ER_EINBEHALTE.EREbetrag = txtERskontobetrag.Value
                rec_ER_EINBEHALTE.EREerda = Today
                rec_ER_EINBEHALTE.EREeruser = VELLENIA.syKonstanten.gWinUser
                GBO.A_BO.Delete_ALL("ER_EINBEHALTE", "EREwvnr = 0 AND EREabzugsart = 'S' AND EREposnr = " & rec_ER_EINBEHALTE.EREposnr)
                rec_ER_EINBEHALTE.Insert_ER_EINBEHALTE(rec_ER_EINBEHALTE)
            Else
                GBO.A_BO.Delete_ALL("ER_EINBEHALTE", "EREwvnr = 0 AND EREabzugsart = 'S' AND EREposnr = " & txtERposnr.Value)
            End If

            ' The deduction list is shown for the new wvnr and posnr with the current gSec.
            Er_einbehalte_LST_EREwvnr2.Er_einbehalte_LST_EREwvnr_show(txtERwvnr.Value, txtERposnr.Value, gSec)


            ' The detail and payment release tabs and their document buttons appear only after a
            ' successful header check, and focus goes to the invoice date.
            TabControl.Tabs("ER").Visible = True
            TabControl.Tabs("ZF").Visible = True

            TabControl.Tabs("ER").Active = True
            TabControl.Tabs("ER").Selected = True

            cmdERdoc.Visible = True
            cmdZFdoc.Visible = True

            txtERdatum.Focus()


        Catch ex As Exception
            ' The handler only reports the exception, so writes done before it, such as Insert_ER
            ' or Update_ER, stay in place.
            MsgBox(ex.ToString, vbCritical, "Fehler in ER_cmdOK_Click")
        End Try

    End Sub

#End Region

End Class
