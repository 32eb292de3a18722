' Saves the address detail form and supports its lookup buttons. The OK handler first validates
' the input and collects every problem into one message. It then runs the contact-group check, the
' duplicate check and the derivation of the search name. Only after that does it copy the controls
' into a GBO.ADRESSE record, insert or update it depending on Me.Tag, and optionally link it to
' the firm address and register it for Outlook synchronisation. The OK and Exit handlers report
' the outcome through gCmdRC before disposing the parent container. The editor-button handlers
' open selection dialogs and copy their results back into the form fields.
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Text.RegularExpressions
Imports GBO
Imports VELLENIA

Partial Public Class ADRESSE_DTL
    Inherits UserControl

#Region "Events"

    ''' <summary>
    ''' Saves the form in fixed stages, and each stage can end the handler early: validation,
    ''' group/status confirmation, duplicate confirmation, field copying, insert/update, then
    ''' follow-up linking. Any exception is shown in a message box and nothing after the failing
    ''' step runs.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim sErrtext As String
        Dim r As Regex
        Dim mRec As New GBO.ADRESSE
        Dim mRecFA As New GBO.ADRESSE

        Try
            ' Eingabe-Check
            If TxtADanrede.SelectedItem Is Nothing Then
                ' Focus goes only to the first invalid control, because sErrtext is still empty
                ' until the first error text has been appended.
                If Len(sErrtext) = 0 Then TxtADanrede.Focus()
                sErrtext += "- Anrede ungültig" & vbCrLf
            End If

            If Len(TxtADznf1.Text) = 0 Then
                If Len(sErrtext) = 0 Then TxtADznf1.Focus()
                sErrtext += "- Zuname/Firmenname-1 fehlt" & vbCrLf
            End If

            If TxtADland.SelectedItem Is Nothing Then
                If Len(sErrtext) = 0 Then TxtADland.Focus()
                sErrtext += "- Land ungültig" & vbCrLf
            End If

            If TxtADzuskennz.SelectedItem Is Nothing Then
                If Len(sErrtext) = 0 Then TxtADzuskennz.Focus()
                sErrtext += "- Zusendekennzeichen ungültig" & vbCrLf
            End If

            If Len(TxtADemail.Text) > 0 Then
                ' Absendeadresse überprüfen, ob Gültigkeitsregeln eingehalten sind
                Dim strRegEx = "^\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*$"
                If Not Regex.IsMatch(TxtADemail.Text, strRegEx) Then
                    If Len(sErrtext) = 0 Then TxtADemail.Focus()
                    sErrtext += "- eMail-Adresse ist ungültig" & vbCrLf
                End If
            End If

            ' All collected errors are shown together and the handler returns before anything is
            ' read or written.
            If Len(sErrtext) > 0 Then
                sErrtext = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sErrtext
                MsgBox(sErrtext, vbOKOnly, ParentForm.Text)
                Return
            End If

            'Kontaktzuordnung-Check f Ausnahme Firma-Kontaktgruppe
            If GBO.Programmoptionen.PARSY5.x4 = "J" And (GBO.A_BO.LadeCodebezeichnung_4("ANREDE", TxtADanrede.SelectedItem.DataValue, "A") <> "F") Then
                Dim lAdNr As Long
                Long.TryParse(TxtADadnr.Text, lAdNr)
                Dim GRpListe As New GBO.GRUPPE_MBRListe
                GRpListe.Load_GRUPPE_MBR_Liste("", "WHERE GRMadnr = " & lAdNr.ToString(), "YES")
                ' A contact without group membership needs at least one TOP_STATUS row. Otherwise
                ' the user must confirm, and Cancel (the default button) aborts the save.
                If GRpListe.Count_GRUPPE_MBR = 0 Then
                    ' Kontakte, die keiner Gruppe angehören, dürfen nur angelegt werden,
                    ' wenn sie auch über einen Status verfügen
                    Dim StListe As New GBO.TOP_STATUSListe
                    StListe.Load_TOP_STATUS_Liste("", "WHERE TSTadnr = " & lAdNr.ToString(), Nothing)
                    If StListe.Count_TOP_STATUS = 0 Then
                        If MsgBox("Kontakt ist weder einer Gruppe zugeordnet" & vbCrLf &
                                  "noch verfügt er über einen Verkaufsstatus." & vbCrLf & vbCrLf &
                                  "Speichern ohne Zuordnung fortsetzen?",
                                  vbOKCancel + vbQuestion + vbDefaultButton2,
                                  "Kontakt ohne Gruppenzuordnung") = vbCancel Then Exit Sub
                    End If
                End If
            End If


            Trace.WriteLine("Me.Tag=" & Me.Tag)
            ' "UPD" loads the stored record so that fields the form does not set keep their
            ' values. Any other tag keeps the fresh record and runs the duplicate check.
            If Me.Tag = "UPD" Then
                mRec = GBO.ADRESSE.Read_ADRESSE(TxtADadnr.Text, False)
            Else
                ' A nonzero return is taken to mean that an address with the same name, first
                ' name, country and postcode exists. The user may still continue.
                Dim sAdNr As Long = GBO.ADRESSE.Dublette_prüfen(TxtADznf1.Value, TxtADvnf2.Value, TxtADland.Value, TxtADplz.Value)
                If sAdNr <> 0 Then
                    sErrtext = "Es existiert bereits eine Adresse" & vbCrLf & vbCrLf &
                        TxtADznf1.Value & " " & TxtADvnf2.Value & " in " & TxtADland.Value & "-" & TxtADplz.Value & vbCrLf &
                        vbCrLf &
                        "Adresse trotzdem anlegen?"
                    rC = MsgBox(sErrtext, vbOKCancel + vbQuestion, "Doublettenprüfung")
                    If rC = vbCancel Then Return
                End If
            End If
            ' An empty search name is built as name plus first name, followed by ", " and the
            ' title's display text when the title text is longer than one character. The result is
            ' cut to 50 characters.
            If Len(TxtADsube.Text) = 0 Then
                TxtADsube.Text = TxtADznf1.Text & " " & TxtADvnf2.Text
                If Len(TxtADtitel.Text) > 1 Then
                    TxtADsube.Text = Trim(TxtADsube.Text & ", " & TxtADtitel.SelectedItem.DisplayText)
                End If
                If Len(TxtADsube.Text) > 50 Then TxtADsube.Text = TxtADsube.Text.Substring(0, 50)
            End If

            ' Übernahme der Daten in den Satzbereich
            If TxtADfadnr.Value <> 0 Then
                mRecFA = GBO.ADRESSE.Read_ADRESSE(CLng(TxtADfadnr.Value), False)
                If mRecFA IsNot Nothing Then
                    If TxtADtelf.Text = "" Then TxtADtelf.Text = mRecFA.ADtelf
                    If TxtADfaxf.Text = "" Then TxtADfaxf.Text = mRecFA.ADfaxf
                    If TxtADmobil2.Text = "" Then TxtADmobil2.Text = mRecFA.ADmobil2
                Else
                    mRecFA = New GBO.ADRESSE
                End If
            End If

            Trace.WriteLine("OK-Button")
            Trace.WriteLine("mRec=" & mRec.ADsube)
            ' From here on every control is copied into mRec. Optional combo boxes without a
            ' selection store Nothing. Anrede, Land and Zusendekennzeichen are read without a
            ' check because validation already required them.
            mRec.ADadnr = TxtADadnr.Value
            mRec.ADadtype = TxtADadtype.Value
            Trace.WriteLine("Anrede=" & TxtADanrede.SelectedItem.DataValue)
            mRec.ADanrede = TxtADanrede.SelectedItem.DataValue
            mRec.ADbriefa = TxtADbriefa.Text
            If TxtADtitel.SelectedItem IsNot Nothing Then
                Trace.WriteLine("Titel=" & TxtADtitel.SelectedItem.DataValue)
                mRec.ADtitel = TxtADtitel.SelectedItem.DataValue
            Else
                mRec.ADtitel = Nothing
            End If
            If TxtADtitelB.SelectedItem IsNot Nothing Then
                Trace.WriteLine("TitelB=" & TxtADtitelB.SelectedItem.DataValue)
                mRec.ADtitelB = TxtADtitelB.SelectedItem.DataValue
            Else
                mRec.ADtitelB = Nothing
            End If
            If txtADsprache.SelectedItem IsNot Nothing Then
                Trace.WriteLine("Sprache=" & txtADsprache.SelectedItem.DataValue)
                mRec.ADsprache = txtADsprache.SelectedItem.DataValue
            Else
                mRec.ADsprache = Nothing
            End If
            mRec.ADznf1 = TxtADznf1.Value
            mRec.ADvnf2 = TxtADvnf2.Value
            mRec.ADsube = TxtADsube.Value
            mRec.ADstrasse = TxtADstrasse.Value
            mRec.ADstrobjekt = TxtADstrobjekt.Value
            Trace.WriteLine("Land=" & TxtADland.SelectedItem.DataValue)
            mRec.ADland = TxtADland.SelectedItem.DataValue
            mRec.ADplz = TxtADplz.Value
            mRec.ADort = TxtADort.Value
            Trace.WriteLine("ZusKZ=" & TxtADzuskennz.SelectedItem.DataValue)
            mRec.ADzuskennz = TxtADzuskennz.SelectedItem.DataValue
            mRec.ADnomail = ChkADnomail.CheckState

            mRec.ADledname = TxtADledname.Value
            mRec.ADberuf = TxtADberuf.Value
            mRec.ADtelp = TxtADtelp.Value
            mRec.ADfaxp = TxtADfaxp.Value
            mRec.ADtelf = TxtADtelf.Value
            mRec.ADfaxf = TxtADfaxf.Value
            mRec.ADsipnr = TxtADsipnr.Value
            mRec.ADmobil1 = TxtADmobil1.Value
            mRec.ADmobil2 = TxtADmobil2.Value
            mRec.ADgebdatum = TxtADgebdatum.Value
            If TxtADfamstand.SelectedItem IsNot Nothing Then
                Trace.WriteLine("Stand=" & TxtADfamstand.SelectedItem.DataValue)
                mRec.ADfamstand = TxtADfamstand.SelectedItem.DataValue
            Else
                mRec.ADfamstand = Nothing
            End If
            If TxtADstaatsb.SelectedItem IsNot Nothing Then
                Trace.WriteLine("Staatsb=" & TxtADstaatsb.SelectedItem.DataValue)
                mRec.ADstaatsb = TxtADstaatsb.SelectedItem.DataValue
            Else
                mRec.ADstaatsb = Nothing
            End If
            ' The e-mail address is stored in lower case, which is the only case normalisation
            ' applied to the saved fields.
            mRec.ADemail = TxtADemail.Text.ToLower
            mRec.ADinternet = TxtADinternet.Value
            mRec.ADfadnr = TxtADfadnr.Value
            mRec.ADbemerkung = TxtADbemerkung.Value
            mRec.ADfoto = TxtADfoto.Value
            mRec.ADbankblz = TxtADbankblz.Value
            mRec.ADbank = TxtADbank.Value
            mRec.ADbankbic = TxtADbankbic.Value
            mRec.ADbankkonto = TxtADbankkonto.Value
            mRec.ADbankiban = TxtADbankiban.Value
            mRec.ADfinummer = TxtADfinummer.Value
            mRec.ADuid = TxtADuid.Value
            mRec.ADxid = txtADxid.Value
            mRec.ADxname = txtADxname.Value

            If txtADfunktion.SelectedItem IsNot Nothing Then
                Trace.WriteLine("Funktion=" & txtADfunktion.SelectedItem.DataValue)
                mRec.ADfunktion = txtADfunktion.SelectedItem.DataValue
            Else
                mRec.ADfunktion = Nothing
            End If
            If txtADquelle.SelectedItem IsNot Nothing Then
                Trace.WriteLine("Herkunft=" & txtADquelle.SelectedItem.DataValue)
                mRec.ADquelle = txtADquelle.SelectedItem.DataValue
            Else
                mRec.ADquelle = Nothing
            End If

            ' When no responsible user is entered, USOcrm5 of the current user options is used
            ' first and then the Windows user name.
            mRec.ADzustaendig = txtADzustaendig.Value
            If mRec.ADzustaendig = "" Then mRec.ADzustaendig = gUSO.USOcrm5
            If mRec.ADzustaendig = "" Then mRec.ADzustaendig = gWinUser
            mRec.ADloek = TxtADloek.Value
            ' aproject-Felder werden nicht bzw. anders gefüllt

            Trace.WriteLine("USOcrm5=" & gUSO.USOcrm5)
            Trace.WriteLine("Me.Tag=" & Me.Tag)
            ' "NEU" inserts and every other tag updates. A False result from either call ends the
            ' handler silently, so gCmdRC is not set and the form stays open.
            If Me.Tag = "NEU" Then
                If Not mRec.Insert_ADRESSE(mRec) Then
                    Exit Sub
                End If
            Else
                ' ADaeda is taken from the form and placed into the record before the update call.
                mRec.ADaeda = TxtADaeda.Text
                If Not mRec.Update_ADRESSE(mRec) Then
                    Exit Sub
                End If
            End If

            ' Partner linking runs only when a firm address was actually read with a positive
            ' address number.
            If mRecFA.ADadnr > 0 Then GBO.A_BO.Partner_verknüpfen(mRec, mRecFA)
            If Me.Tag = "NEU" Then
                ' USOols2 "N" skips synchronisation registration, "A" asks first, and any other
                ' value registers the new contact without asking.
                If gUSO.USOols2 <> "N" Then
                    If gUSO.USOols2 = "A" Then
                        rC = MsgBox("Kontakt für Synchronisation mit Outlook übernehmen?", vbQuestion + vbYesNo,
                                     "Kontakt synchronisieren?")
                        If rC = vbNo Then GoTo exit_before_sel
                    End If

                    Dim USAREC As New GBO.BENUTZER_AD
                    USAREC.USAbenutzer = gWinUser
                    USAREC.USAadnr = TxtADadnr.Value
                    USAREC.USAmanuell = "M"
                    ' The link row ties the current Windows user to the new address and marks it
                    ' with "M".
                    USAREC.Insert_BENUTZER_AD(USAREC, gCnn)
                End If
            End If

' Reached after a successful save, and also when the user declines Outlook synchronisation.
exit_before_sel:
            gCmdRC = "ok"
            ' gCmdRC tells the caller that the save succeeded before the hosting container is
            ' disposed.
            Me.Parent.Dispose()

            ' newSUBE keeps at most the first two space-separated words of the search name. For
            ' example, "Xa Yb, Dr." splits into three parts and becomes "Xa Yb,".
            newSUBE = TxtADsube.Value
            Dim spl() As String = newSUBE.Split(New Char() {" "c})
            If spl.Length > 2 Then
                newSUBE = spl(0) & " " & spl(1)
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, vbCritical, "Fehler in ADRESSE_cmdOK_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Leaves without saving: gCmdRC is set to "exit" and the parent container is disposed.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub txtADort_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) _
        Handles TxtADort.EditorButtonClick

        ' The cursor position is stored in the globals before the dialog is created. The dialog's
        ' result properties are read immediately after construction.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ErgDlg As New Ort_SEL_ORTort_show
        ' Len serves as the condition here, so a nonzero length counts as True and empty results
        ' leave the fields unchanged.
        If Len(ErgDlg.ErgORTort) Then TxtADort.Text = ErgDlg.ErgORTort
        If Len(ErgDlg.ErgORTplz) Then TxtADplz.Text = ErgDlg.ErgORTplz
    End Sub

    Private Sub TxtADfadnr_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) _
        Handles TxtADfadnr.EditorButtonClick

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ErgDlg As New Adresse_SEL_ADsube_show("", "")
        ' A nonzero address number from the dialog counts as a selection. The number and search
        ' name are then copied into the form.
        If ErgDlg.ErgADadnr Then
            TxtADfadnr.Text = ErgDlg.ErgADadnr
            txtSUBE.Text = ErgDlg.ErgADsube
            ' Unless kzFirma is "F", empty phone, fax and mobile-2 fields are filled from the
            ' chosen address. The Zusendekennzeichen becomes "H" when that address has type "F",
            ' and "P" otherwise.
            If kzFirma <> "F" Then
                If TxtADtelf.Text = "" Then TxtADtelf.Text = ErgDlg.ErgADtelf
                If TxtADfaxf.Text = "" Then TxtADfaxf.Text = ErgDlg.ErgADfaxf
                If TxtADmobil2.Text = "" Then TxtADmobil2.Text = ErgDlg.ErgADmobil2
                If ErgDlg.ErgAdadtype = "F" Then
                    TxtADzuskennz.Value = "H"
                Else
                    TxtADzuskennz.Value = "P"
                End If
            End If
        End If
    End Sub

    Private Sub TxtADbank_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) _
        Handles TxtADbank.EditorButtonClick

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        ' Opens the same bank lookup as the BIC button and fills both the bank name and the BIC
        ' from any non-empty results.
        Dim ErgDlg As New Bank_SEL_BLZname1_show
        If Len(ErgDlg.ErgBLZname1) Then TxtADbank.Text = ErgDlg.ErgBLZname1
        If Len(ErgDlg.ErgBLZbic) Then TxtADbankbic.Text = ErgDlg.ErgBLZbic
    End Sub

    Private Sub TxtADbankbic_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) _
        Handles TxtADbankbic.EditorButtonClick

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        ' Mirrors the bank-name button, so a choice made from either field updates both fields.
        Dim ErgDlg As New Bank_SEL_BLZname1_show
        If Len(ErgDlg.ErgBLZname1) Then TxtADbank.Text = ErgDlg.ErgBLZname1
        If Len(ErgDlg.ErgBLZbic) Then TxtADbankbic.Text = ErgDlg.ErgBLZbic
    End Sub

    Private Sub txtADzustaendig_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) _
        Handles txtADzustaendig.EditorButtonClick

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ErgDlg As New Benutzer_SEL_USRname_show
        ' An empty selection leaves the current responsible user unchanged.
        If Len(ErgDlg.ErgUSRbenutzer) Then txtADzustaendig.Text = ErgDlg.ErgUSRbenutzer
    End Sub

    Private Sub txtADgebdatum_GotFocus(sender As Object, e As EventArgs) Handles TxtADgebdatum.GotFocus
        ' Selecting the whole content on focus means the next typed input replaces it.
        TxtADgebdatum.SelectAll()
    End Sub

    Private Sub txtADadnr_GotFocus(sender As Object, e As EventArgs) Handles TxtADadnr.GotFocus
        TxtADadnr.SelectAll()
    End Sub

    Private Sub txtADfadnr_GotFocus(sender As Object, e As EventArgs) Handles TxtADfadnr.GotFocus
        TxtADfadnr.SelectAll()
    End Sub

    Private Sub txtADfoto_GotFocus(sender As Object, e As EventArgs) Handles TxtADfoto.GotFocus
        TxtADfoto.SelectAll()
    End Sub

    Private Sub TxtADfadnr_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtADfadnr.KeyDown
        ' Every key whose KeyValue is neither 48 nor 96 is suppressed, so only those two key codes
        ' reach the field.
        If e.KeyValue <> "48" And e.KeyValue <> "96" Then
            e.SuppressKeyPress = True
        End If
    End Sub
#End Region

End Class
