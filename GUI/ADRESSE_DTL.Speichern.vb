' Validates and saves the contact edited in this address detail control when OK is clicked. The
' handler first gathers every failed required-field check into one message, then warns about a
' contact with no group or sales status and, for a new contact, about a possible duplicate. It
' copies the form controls into a GBO.ADRESSE object and inserts, updates or deletes it depending
' on the control's Tag. It then creates a pending sales status held in rTST2insert, writes the
' INT11 plugin data, links the company partner and, for a new contact, can register Outlook sync
' and send a privacy info mail. Paths that get past the save end at ENDE_ADdtl, which hands the
' new number and short name to the caller and disposes the hosting window.
Imports System.Text

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors

Imports VELLENIA.syKonstanten 'Gemeinsame Konstanten
Imports VELLENIA.syFunktionen 'Gemeinsame Funktionen
Imports OleDb

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    'Kontakt speichern
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Collects one error line per failed check. It starts as Nothing, so Len returns 0 and
        ' only the first failing check moves the focus to its control.
        Dim bFEHLER As String
        ' Holds the record that is written. For an update it is replaced by the stored record, so
        ' fields not set from the form keep their stored values.
        Dim AD_neu As GBO.ADRESSE = New GBO.ADRESSE
        ' Company record linked through txtADfadnr. It stays a fresh, unread object when no
        ' company number is set, and the partner link after saving depends on its ADadnr.
        Dim AD_fad6 As GBO.ADRESSE = New GBO.ADRESSE
        Dim i As Long
        '---------------------------------------------------------------------------

        Try
            'Prüfen ob alle Pflichtfelder gefüllt sind
            If txtADanrede.SelectedItem Is Nothing Then
                If Len(bFEHLER) = 0 Then txtADanrede.Focus()
                bFEHLER = bFEHLER & "- Anrede ungültig" & vbCrLf
            End If

            If Len(txtADznf1.Text) = 0 Then
                If Len(bFEHLER) = 0 Then txtADznf1.Focus()
                bFEHLER = bFEHLER & "- Zuname/Firmenname-1 fehlt" & vbCrLf
            End If

            If txtADland.SelectedItem Is Nothing Then
                If Len(bFEHLER) = 0 Then txtADland.Focus()
                bFEHLER = bFEHLER & "- Land ungültig" & vbCrLf
            End If

            If txtADzuskennz.SelectedItem Is Nothing Then
                If Len(bFEHLER) = 0 Then txtADzuskennz.Focus()
                bFEHLER = bFEHLER & "- Zusendekennzeichen ungültig" & vbCrLf
            End If

            If Len(txtADemail.Text) > 0 Then
                Try
                    Dim m As New System.Net.Mail.MailAddress(txtADemail.Text)
                    txtADemail.Text = m.Address
                Catch ex As Exception
                    If Len(bFEHLER) = 0 Then txtADemail.Focus()
                    bFEHLER = bFEHLER & "- eMail-Adresse ist ungültig" & vbCrLf
                End Try
            End If

            ' Customer option 03 makes the address source mandatory. Because that field sits on
            ' another tab, the tab is activated first so that the focus call reaches a visible
            ' control.
            If gCustOpt03 = "J" Then
                'Pflichtfeld
                If txtADquelle.SelectedItem Is Nothing Then
                    If Len(bFEHLER) = 0 Then
                        TabControl.Tabs("Zusatzinformationen").Active = True
                        TabControl.Tabs("Zusatzinformationen").Selected = True
                        txtADquelle.Focus()
                    End If
                    bFEHLER = bFEHLER & "- Adressherkunft muss angegeben werden." & vbCrLf
                End If
            End If

            'Check Plugin INT11 
            If PlugInInt = True Then
                ' The plugin's Check result is appended unchanged, so it must be empty when valid
                ' or end with its own line break.
                bFEHLER = bFEHLER & Adresse_INT11.Check()
            End If

            ' All validation errors are shown together and nothing is saved while any check has
            ' failed.
            If Len(bFEHLER) > 0 Then
                bFEHLER = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & bFEHLER
                MsgBox(bFEHLER, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Sub
            End If

            'Prüfen ob Adresse einen Newslettergruppe oder Verkaufsstatus zugeordnet werden muss
            If GBO.Programmoptionen.PARSY5.x4 = "J" And GBO.A_BO.LadeCodebezeichnung_4("ANREDE", CType(Me.txtADanrede.SelectedItem.DataValue, String), "A") <> "F" Or GBO.Programmoptionen.PARSY5.x4 = "A" Then
                Dim oGRUPPEliste_G As GBO.GRUPPE_MBRListe = New GBO.GRUPPE_MBRListe
                ' Only the count matters here. The address number is passed through Val and CLng,
                ' so an empty number on a new contact becomes 0.
                oGRUPPEliste_G.Load_GRUPPE_MBR_Liste("", "WHERE GRMadnr = " & CLng(Val(Me.txtADadnr.Text)), "NO")
                If oGRUPPEliste_G.Count_GRUPPE_MBR = 0 Then
                    Dim oSTATUSliste As GBO.TOP_STATUSListe = New GBO.TOP_STATUSListe
                    oSTATUSliste.Load_TOP_STATUS_Liste("", "WHERE TSTadnr = " & CLng(Val(Me.txtADadnr.Text)) & " AND TSTvkstatus <> '5'", Nothing)
                    ' Sales states with TSTvkstatus '5' are ignored. A status still waiting in
                    ' rTST2insert counts as an assignment, so the user is not asked in that case.
                    If oSTATUSliste.Count_TOP_STATUS = 0 And rTST2insert Is Nothing Then
                        If MsgBox("Kontakt ist weder einer Gruppe zugeordnet" & vbCrLf & "noch verfügt er über einen Verkaufsstatus." & vbCrLf & vbCrLf & "Speichern ohne Zuordnung fortsetzen?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, "Kontakt ohne Gruppenzuordnung") = MsgBoxResult.Cancel Then
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' When a cancellation is being recorded while the Interessent tab is active and its
            ' group data flag is not set, the user is sent to the Gruppen tab and the save stops.
            If xAbsage = True Then
                If Me.TabControl.ActiveTab.Key = "Interessent" And TabdataGRM = False Then
                    MsgBox("Bitte Newslettergruppen überprüfen.", , "Absage")
                    Me.TabControl.Tabs("Gruppen").Active = True
                    Me.TabControl.Tabs("Gruppen").Selected = True
                    Exit Sub
                End If
            End If

            ' Tag "UPD" loads the stored record. Any other Tag runs the duplicate check, while the
            ' save step further down treats only "NEU" as an insert.
            If Me.Tag = "UPD" Then
                AD_neu = AD_neu.Read_ADRESSE(CLng(txtADadnr.Text), False)
            Else
                'Dublettentest
                i = GBO.ADRESSE.Dublette_prüfen(CStr(txtADznf1.Value), CStr(txtADvnf2.Value), CStr(txtADland.Value), CStr(txtADplz.Value))
                ' Dublette_prüfen returns a number, and any nonzero value counts as a duplicate.
                ' The user may still confirm and create the address.
                If i Then
                    bFEHLER = "Es existiert bereits eine Adresse" & vbCrLf & vbCrLf & _
                                txtADznf1.Value & " " & txtADvnf2.Value & " in " & txtADland.Value & "-" & txtADplz.Value & vbCrLf & _
                                vbCrLf & "Adresse trotzdem anlegen?"

                    rC = MsgBox(bFEHLER, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Dublettenprüfung")
                    If rC = vbCancel Then
                        Exit Sub
                    End If
                End If
            End If

            'Summen Subjekt generieren
            If Len(txtADsube.Text) = 0 Then
                ' Builds the short name only when none was entered, e.g. "Muster Hans" plus the
                ' title's display text gives "Muster Hans, Dr.", cut to 50 characters.
                txtADsube.Text = Trim(txtADznf1.Text & " " & txtADvnf2.Text)
                If Len(txtADtitel.Text) > 1 Then
                    txtADsube.Text = Trim(txtADsube.Text & ", " & txtADtitel.SelectedItem.DisplayText)
                End If
                If Len(txtADsube.Text) > 50 Then txtADsube.Text = txtADsube.Text.Substring(0, 50)
                '----------------------------------------------------------------------
            End If

            'Firmendaten laden, falls leer
            If txtADfadnr.Value <> 0 Then
                ' Phone, fax and second mobile number are copied from the company only into empty
                ' fields and only when the linked record's ADadtype is "F".
                AD_fad6 = AD_fad6.Read_ADRESSE(CLng(txtADfadnr.Value), False)
                If Not AD_fad6 Is Nothing Then
                    If AD_fad6.ADadtype = "F" Then
                        If txtADtelf.Text = "" Then txtADtelf.Text = AD_fad6.ADtelf
                        If txtADfaxf.Text = "" Then txtADfaxf.Text = AD_fad6.ADfaxf
                        If txtADmobil2.Text = "" Then txtADmobil2.Text = AD_fad6.ADmobil2
                    End If
                Else
                    ' A missing company record is replaced by an empty object, so the later
                    ' partner link is skipped.
                    AD_fad6 = New GBO.ADRESSE
                End If
            End If

            ' When the street is blank, the object line moves into the street field so that the
            ' address still has a street line.
            If Trim(txtADstrasse.Text) = "" Then
                txtADstrasse.Text = txtADstrobjekt.Text
                txtADstrobjekt.Text = ""
            End If

            AD_neu.ADadnr = CLng(txtADadnr.Value)
            AD_neu.ADadtype = CStr(txtADadtype.Value)
            ' The salutation, country and delivery flag combos were checked above. Title, letter
            ' title and language are read without a null check and must have a selection.
            AD_neu.ADanrede = CStr(txtADanrede.SelectedItem.DataValue)
            AD_neu.ADbriefa = txtADbriefa.Text
            AD_neu.ADtitel = CStr(txtADtitel.SelectedItem.DataValue)
            AD_neu.ADtitelB = CStr(txtADtitelB.SelectedItem.DataValue)
            AD_neu.ADsprache = CStr(txtADsprache.SelectedItem.DataValue)
            AD_neu.ADznf1 = CStr(txtADznf1.Value)
            AD_neu.ADvnf2 = CStr(txtADvnf2.Value)
            AD_neu.ADsube = CStr(txtADsube.Value)
            AD_neu.ADstrasse = CStr(txtADstrasse.Value)
            AD_neu.ADstrobjekt = CStr(txtADstrobjekt.Value)
            AD_neu.ADland = CStr(txtADland.SelectedItem.DataValue)
            AD_neu.ADplz = CStr(txtADplz.Value)
            AD_neu.ADort = CStr(txtADort.Value)
            AD_neu.ADzuskennz = CStr(txtADzuskennz.SelectedItem.DataValue)
            ' CInt of a Boolean gives -1 for checked and 0 for unchecked in Visual Basic.
            AD_neu.ADnomail = CInt(ChkADnomail.Checked)
            AD_neu.ADledname = CStr(txtADledname.Value)
            AD_neu.ADberuf = CStr(txtADberuf.Value)
            AD_neu.ADgebort = CStr(txtADgebort.Value)
            AD_neu.ADsvnr = CStr(txtADsvnr.Value)
            AD_neu.ADtelp = CStr(txtADtelp.Value)
            AD_neu.ADfaxp = CStr(txtADfaxp.Value)
            AD_neu.ADtelf = CStr(txtADtelf.Value)
            AD_neu.ADfaxf = CStr(txtADfaxf.Value)
            AD_neu.ADsipnr = CStr(txtADsipnr.Value)
            AD_neu.ADmobil1 = CStr(txtADmobil1.Value)
            AD_neu.ADmobil2 = CStr(txtADmobil2.Value)
            AD_neu.ADgebdatum = txtADgebdatum.Value

            If Not txtADfamstand.SelectedItem Is Nothing Then
                AD_neu.ADfamstand = CStr(txtADfamstand.SelectedItem.DataValue)
            Else
                AD_neu.ADfamstand = Nothing
            End If

            If Not txtADstaatsb.SelectedItem Is Nothing Then
                AD_neu.ADstaatsb = CStr(txtADstaatsb.SelectedItem.DataValue)
            Else
                AD_neu.ADstaatsb = Nothing
            End If

            ' The address from the MailAddress step is saved in lower case.
            AD_neu.ADemail = CStr(txtADemail.Text.ToLower)
            AD_neu.ADinternet = CStr(txtADinternet.Value)
            AD_neu.ADfadnr = CLng(txtADfadnr.Value)
            AD_neu.ADbemerkung = CStr(txtADbemerkung.Value)
            AD_neu.ADfoto = CLng(txtADfoto.Value)
            AD_neu.ADbankblz = CStr(txtADbankblz.Value)
            AD_neu.ADbank = CStr(txtADbank.Value)
            AD_neu.ADbankbic = CStr(txtADbankbic.Value)
            AD_neu.ADbankkonto = CStr(txtADbankkonto.Value)
            AD_neu.ADbankiban = CStr(txtADbankiban.Value)
            AD_neu.ADfinummer = CStr(txtADfinummer.Value)
            AD_neu.ADuid = CStr(txtADuid.Value)
            AD_neu.ADxid = CStr(txtADxid.Value)
            AD_neu.ADxname = CStr(txtADxname.Value)

            If Not txtADfunktion.SelectedItem Is Nothing Then
                AD_neu.ADfunktion = CStr(txtADfunktion.SelectedItem.DataValue)
            Else
                AD_neu.ADfunktion = Nothing
            End If

            If Not txtADquelle.SelectedItem Is Nothing Then
                AD_neu.ADquelle = CStr(txtADquelle.SelectedItem.DataValue)
            Else
                AD_neu.ADquelle = Nothing
            End If

            ' Falls back to the logged-in user's CRM setting USOcrm5 and then to the Windows user
            ' name when no responsible person is entered.
            AD_neu.ADzustaendig = txtADzustaendig.Value
            If AD_neu.ADzustaendig = "" Then AD_neu.ADzustaendig = GBO.A_BO.gUSO.USOcrm5
            If AD_neu.ADzustaendig = "" Then AD_neu.ADzustaendig = gWinUser

            AD_neu.ADdoklink = CStr(txtADdoklink.Value)
            AD_neu.ADkonto = CStr(txtADkonto.Value)
            AD_neu.ADkontoDeb = CStr(txtADkontoDeb.Value)
            AD_neu.ADdgnr = CStr(txtADdgnr.Value)

            ' Both flags are stored as "J" when set and as an empty string otherwise.
            AD_neu.ADrevCharge = ""
            If chkADrevCharge.Checked = True Then AD_neu.ADrevCharge = "J"

            AD_neu.ADdsgvo = ""
            If chkADdsgvo.Checked = True Then AD_neu.ADdsgvo = "J"

            AD_neu.ADloek = CStr(txtADloek.Value)
            ' A failed insert or update ends the handler and leaves the dialog open so that the
            ' user can correct the data.
            If Me.Tag = "NEU" Then
                If AD_neu.Insert_ADRESSE(AD_neu) Then
                Else
                    Exit Sub
                End If
            Else

                ' The update carries the change date shown in the form as ADaeda.
                AD_neu.ADaeda = CDate(txtADaeda.Text)

                ' A deletion flag of "*" deletes the address through Adresse_löschen instead of
                ' updating it. The jump skips the sales status, plugin write, partner link and
                ' new-contact steps.
                If AD_neu.ADloek = "*" Then
                    GBO.A_BO.Adresse_löschen(AD_neu.ADadnr, True)
                    GoTo ENDE_ADdtl
                Else
                    If AD_neu.Update_ADRESSE(AD_neu) Then
                    Else
                        Exit Sub
                    End If
                End If
            End If

            ' rTST2insert is a pending sales status shared with the rest of the control. With a
            ' unit number it is created for that unit, and the unit's sales status is refreshed.
            If Not rTST2insert Is Nothing Then
                Dim rTST_new As GBO.TOP_STATUS = rTST2insert
                '------------------------------------------
                'VK Status erzeugen
                If rTST_new.TSTeinheitennr <> "" Then
                    rC = MsgBox("Verkaufsstatus für Top " & CStr(rTST_new.TSTprojektnr) & "-" & rTST_new.TSTeinheitennr & " erstellen?", MsgBoxStyle.YesNo, "XML-Import")
                    If rC = vbYes Then
                        rTST_new.Insert_TOP_STATUS(rTST2insert)

                        GBO.A_BO.TOPS_UpdateVKstatus(rTST_new.TSTprojektnr, rTST_new.TSTeinheitennr)

                        ' The status is read back after inserting so that the detail dialog opens
                        ' on the stored row.
                        rTST2insert = rTST_new.Read_TOP_STATUS(rTST_new.TSTprojektnr, rTST_new.TSTeinheitennr, rTST_new.TSTadnr)
                        Dim rDetails2 As TOP_STATUS_Args = New TOP_STATUS_Args(rTST2insert)

                        Dim TOP_STATUS_New = New FormWindow
                        Dim TOP_STATUS_D As TOP_STATUS_DTL = New TOP_STATUS_DTL

                        ' The detail control is filled before it is placed in the modal window.
                        ' The window is disposed once the dialog closes.
                        TOP_STATUS_D.TOP_STATUS_DTL_show("", rDetails2, rTST_new.TSTprojektnr, rTST_new.TSTeinheitennr, rTST_new.TSTadnr, "", #12/30/1899#, "VK")

                        TOP_STATUS_New.Controls.Add(TOP_STATUS_D)
                        TOP_STATUS_New.Text = "   " & "Ändern"
                        '------------------------------------------
                        TOP_STATUS_New.ShowDialog()
                        TOP_STATUS_New.Dispose()
                        '-----------------------

                    End If
                Else
                    ' Without a unit number the status belongs to the whole project, so no unit
                    ' status refresh is needed.
                    rC = MsgBox("Verkaufsstatus für Projekt " & CStr(rTST_new.TSTprojektnr) & " erstellen?", MsgBoxStyle.YesNo, "XML-Import")
                    If rC = vbYes Then
                        rTST_new.Insert_TOP_STATUS(rTST2insert)

                        rTST2insert = rTST_new.Read_TOP_STATUS(rTST_new.TSTprojektnr, rTST_new.TSTeinheitennr, rTST_new.TSTadnr)
                        Dim rDetails2 As TOP_STATUS_Args = New TOP_STATUS_Args(rTST2insert)

                        Dim TOP_STATUS_New = New FormWindow
                        Dim TOP_STATUS_D As TOP_STATUS_DTL = New TOP_STATUS_DTL

                        TOP_STATUS_D.TOP_STATUS_DTL_show("", rDetails2, rTST_new.TSTprojektnr, rTST_new.TSTeinheitennr, rTST_new.TSTadnr, "", #12/30/1899#, "VK")

                        TOP_STATUS_New.Controls.Add(TOP_STATUS_D)
                        TOP_STATUS_New.Text = "   " & "Ändern"
                        '------------------------------------------
                        TOP_STATUS_New.ShowDialog()
                        TOP_STATUS_New.Dispose()
                        '-----------------------

                    End If
                End If
                rTST_new = Nothing
                ' Clearing the shared field stops the same pending status from being offered again
                ' on a later save.
                rTST2insert = Nothing
            End If

            'INT11 speichern
            If PlugInInt = True Then
                ' Plugin data is written only after the address exists, using the saved address
                ' number.
                Adresse_INT11.Write(CLng(txtADadnr.Value))
            End If

            'Partner verknüpfen
            '-------------------------------
            If AD_fad6.ADadnr > 0 Then GBO.A_BO.Partner_verknüpfen(AD_neu, AD_fad6)

            ' The following steps run only for newly inserted contacts.
            If Me.Tag = "NEU" Then
                'MAIL-Account: der angemeldete User wird als "Manuell" gebucht
                '-------------------------------
                If GBO.A_BO.gUSO.USOols2 <> "N" Then
                    If GBO.A_BO.gUSO.USOols2 = "A" Then
                        rC = MsgBox("Kontakt für Synchronisation mit Outlook übernehmen?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Kontakt synchronisieren?")
                        If rC = vbNo Then
                            GoTo ENDE_ADdtl
                        End If
                    End If

                    ' Links the current Windows user to the new address with the manual marker
                    ' "M".
                    Dim xBENUTZER_AD2load As New GBO.BENUTZER_AD
                    xBENUTZER_AD2load.USAbenutzer = gWinUser
                    xBENUTZER_AD2load.USAadnr = CLng(txtADadnr.Value)
                    xBENUTZER_AD2load.USAmanuell = "M"
                    xBENUTZER_AD2load.Insert_BENUTZER_AD(xBENUTZER_AD2load, gCnn)

                    '-----------------------------------------
                End If

                ' The privacy info mail is offered only when customer option 26 is set and the
                ' contact has an email address.
                If gCustOpt26 <> "" And AD_neu.ADemail <> "" Then
                    If MsgBox("Infomail Datenschutzverordnung senden?", MsgBoxStyle.YesNo, "Infomail DSGVO") = MsgBoxResult.Yes Then
                        Try
                            ' Reads the mail template from the document path using the system
                            ' default encoding.
                            Dim objStreamReader As New IO.StreamReader(gDokPath & "\DSGVO.html", System.Text.Encoding.Default)
                            Dim myMsg As String = objStreamReader.ReadToEnd()
                            objStreamReader.Close()
                            objStreamReader = Nothing

                            ' Line feeds become spaces before the placeholders are filled.
                            myMsg = myMsg.Replace(vbLf, " ")
                            ' Both placeholders get the entered letter salutation, or one built by
                            ' BriefAnrede from salutation, titles, surname and language when that
                            ' field is empty.
                            myMsg = myMsg.Replace("[Briefanrede]", IIf(txtADbriefa.Text <> "", txtADbriefa.Text, BriefAnrede(CStr(txtADanrede.Value), CStr(txtADtitelB.Value), CStr(txtADtitel.Value), txtADznf1.Text, CStr(txtADsprache.Value))))
                            myMsg = myMsg.Replace("[Anrede]", IIf(txtADbriefa.Text <> "", txtADbriefa.Text, BriefAnrede(CStr(txtADanrede.Value), CStr(txtADtitelB.Value), CStr(txtADtitel.Value), txtADznf1.Text, CStr(txtADsprache.Value))))

                            SendEmail(0, CStr(0), 0, CStr(AD_neu.ADadnr), AD_neu.ADemail, "", "", gCustOpt26, myMsg, New ArrayList, "MG:0", "", "0", True, "", "0", "", "", "", "", Nothing)

                            '---------------------------------------------------------------------
                        Catch ex As Exception
                            ' A mail failure is reported, but the contact is already saved and the
                            ' dialog still closes.
                            MsgBox("Fehler bei der Verarbeitung" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "DSGVO-Email")
                            GoTo ENDE_ADdtl
                        End Try
                    End If
                End If
            End If
' Common exit for normal completion, deletion and skipped follow-up steps.
ENDE_ADdtl:

            ' gCmdRC "ok" tells the caller that the save succeeded. Disposing Parent closes the
            ' hosting window.
            gCmdRC = "ok"
            Me.Parent.Dispose()
            newADNR = CLng(txtADadnr.Value)
            ' The short name keeps only the first two words, e.g. "Muster Hans Peter" becomes
            ' "Muster Hans".
            newSUBE = Trim(txtADznf1.Text & " " & txtADvnf2.Text)
            Dim myWords As String() = newSUBE.Split(New Char() {" "c})
            If myWords.Length > 2 Then newSUBE = myWords(0) & " " & myWords(1)

        Catch ex As Exception
            ' Any unexpected error is shown with its full text, and the dialog stays open.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ADRESSE_cmdOK_Click")
        End Try
    End Sub

End Class
