' Handles the OK button of a user detail control: it validates the form, then saves a user record,
' its area rows and its option record from the controls. Validation collects all messages into one
' string and moves focus to the first failing control. If any message exists, it shows them and
' returns without saving. Otherwise it builds or re-reads a BENUTZER, inserts or updates it, then
' writes the BENUTZER_OPT row and, in personal mode, an add-in XML file. It then applies
' deactivation or project-user regeneration, releases Outlook COM objects and closes the host.
Imports GBO.BENUTZER_WAN
Imports VELLENIA
Imports GBO
Imports System.Net.Mail

Imports System.Web
Imports Infragistics

Imports System.Text
Imports System.Xml
Imports Infragistics.Win

Partial Public Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The whole body runs inside one Try. Any exception not caught locally shows its full text in
    ''' a critical message box, and the control stays open.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        ' s gathers the validation messages. It starts as Nothing, and Len(Nothing) is 0, so the
        ' first failing check both moves focus and starts the text. Later failures only append,
        ' because Len(s) is then above 0.
        Dim s As String
        ' x builds pipe-joined lists of checked values, first for areas and then for the bererbuch
        ' selection.
        Dim x As String
        Dim K As BENUTZER_OPT
        Dim D As Exception
        Dim B As New BENUTZER

        Try

            If Len(TxtUSRbenutzer.Text) = 0 Then
                If Len(s) = 0 Then TxtUSRbenutzer.Focus()
                s += "- BenutzerId muss eingegeben werden" & vbCrLf
            End If
            If Len(TxtUSRname.Text) = 0 Then
                If Len(s) = 0 Then TxtUSRname.Focus()
                s += "- Benutzername muss eingegeben werden" & vbCrLf
            End If
            ' A password is required only when gPassword is set.
            If gPassword Then
                If Len(TxtUSRpassword.Text) = 0 Then
                    If Len(s) = 0 Then TxtUSRpassword.Focus()
                    s += "- Kennwort muss eingegeben werden" & vbCrLf
                End If
            End If
            If Len(TxtUSRemail.Text) > 0 Then
                Try
                    TxtUSRemail.Text = New MailAddress(TxtUSRemail.Text).Address
                Catch ex As Exception
                    D = ex
                    If Len(s) = 0 Then TxtUSRemail.Focus()
                    s += "- eMail-Adresse ist ungültig" & vbCrLf
                End Try

            End If
            ' In personal mode a contact folder is required whenever txtUSOols3 holds any value
            ' other than "00".
            If PersonalOptions Then
                If txtUSOols3.SelectedItem.DataValue <> "00" And txtUSRcontactFolder.Text = "" Then
                    If Len(s) = 0 Then txtUSRcontactFolder.Focus()
                    s += "- Kontaktordner muss angegeben werden" & vbCrLf
                End If
            End If

            If txtUSRland.SelectedItem Is Nothing Then
                If Len(s) = 0 Then txtUSRland.Focus()
                s += "- Landkennzeichen ungültig" & vbCrLf
            End If

            If txtUSRpdf.SelectedItem Is Nothing Then
                If Len(s) = 0 Then txtUSRpdf.Focus()
                s += "- PDF-Druckertreiber ist ungültig" & vbCrLf
            End If


            ' The permission combos and the license-key check are validated only outside personal
            ' mode. The save step later reads every combo's SelectedItem unconditionally, so in
            ' personal mode those combos must already hold a selection.
            If PersonalOptions = False Then

                If TxtUSRbersystem.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRbersystem.Focus()
                    s += "- Berechtigung Systemverwaltung ungültig" & vbCrLf
                End If
                If TxtUSRberbenutzer.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRberbenutzer.Focus()
                    s += "- Berechtigung Benutzer ungültig" & vbCrLf
                End If
                If TxtUSRberbasis.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRberbasis.Focus()
                    s += "- Berechtigung Basisdaten ungültig" & vbCrLf
                End If
                If TxtUSRberadresse.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRberadresse.Focus()
                    s += "- Berechtigung Adressen ungültig" & vbCrLf
                End If
                If TxtUSRbercrm.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRbercrm.Focus()
                    s += "- Berechtigung CRM ungültig" & vbCrLf
                End If
                If TxtUSRberkvertrag.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRberkvertrag.Focus()
                    s += "- Berechtigung Kaufverträge ungültig" & vbCrLf
                End If
                If TxtUSRberar.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRberar.Focus()
                    s += "- Berechtigung Ausgangsrechnungen ungültig" & vbCrLf
                End If
                If TxtUSRberprojekt.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRberprojekt.Focus()
                    s += "- Berechtigung Projekte ungültig" & vbCrLf
                End If
                If TxtUSRberwvertrag.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRberwvertrag.Focus()
                    s += "- Berechtigung Werkverträge ungültig" & vbCrLf
                End If
                If TxtUSRberer.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRberer.Focus()
                    s += "- Berechtigung Eingangsrechnungen ungültig" & vbCrLf
                End If
                If TxtUSRbermaengel.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRbermaengel.Focus()
                    s += "- Berechtigung Mängelverwaltung ungültig" & vbCrLf
                End If
                If TxtUSRbermietverwaltung.SelectedItem Is Nothing Then
                    If Len(s) = 0 Then TxtUSRbermietverwaltung.Focus()
                    s += "- Berechtigung Mietverwaltung ungültig" & vbCrLf
                End If

                Dim I_USR2 As New BENUTZERListe
                ' The check runs if either key is filled. It loads every user whose USRlickey or
                ' USRlickey2 equals an entered key. Quotes are doubled so the keys fit inside SQL
                ' string literals. With only key 1 the query tests that key alone; otherwise both
                ' keys are tested against both columns.
                If Len(txtUSRlickey.Value) > 0 Or Len(txtUSRlickey2.Value) > 0 Then

                    If Len(txtUSRlickey2.Value) = 0 Then
                        I_USR2.Load_BENUTZER_Liste("", "WHERE USRlickey = '" & Replace(CStr(txtUSRlickey.Value), "'", "''") & "' OR " _
                                                & "USRlickey2 = '" & Replace(CStr(txtUSRlickey.Value), "'", "''") & "'")
                    Else
                        I_USR2.Load_BENUTZER_Liste("", "WHERE USRlickey = '" & Replace(CStr(txtUSRlickey.Value), "'", "''") & "' OR " _
                                                & "USRlickey2 = '" & Replace(CStr(txtUSRlickey.Value), "'", "''") & "' OR " _
                                                & "USRlickey = '" & Replace(CStr(txtUSRlickey2.Value), "'", "''") & "' OR " _
                                                & "USRlickey2 = '" & Replace(CStr(txtUSRlickey2.Value), "'", "''") & "'")
                    End If
                    ' On update only the first match returned is compared, and a match owned by
                    ' the same user id is accepted. For example, re-saving user "MUE" with a key
                    ' already stored on MUE gives no message. For a new user any match is an error
                    ' that names the holder.
                    If Me.Tag = "UPD" And I_USR2.Count_BENUTZER > 0 Then
                        Dim U_USR2 As New BENUTZER
                        U_USR2 = I_USR2.Get_BENUTZER(1)
                        If U_USR2.USRbenutzer <> TxtUSRbenutzer.Value Then
                            If Len(s) = 0 Then txtUSRlickey.Focus()
                            s += "- Lizenzschlüssel wurde bereits bei " & U_USR2.USRname & " verwendet" & vbCrLf
                        End If
                    Else
                        If I_USR2.Count_BENUTZER > 0 Then
                            Dim U_USR2 As New BENUTZER
                            U_USR2 = I_USR2.Get_BENUTZER(1)
                            If Len(s) = 0 Then txtUSRlickey.Focus()
                            s += "- Lizenzschlüssel wurde bereits bei " & U_USR2.USRname & " verwendet" & vbCrLf
                        End If
                    End If
                End If


            End If

            ' A heading is prepended and the messages are shown under the parent form's caption.
            ' Nothing has been written at this point.
            If Len(s) > 0 Then
                s = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & s
                MsgBox(s, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Sub
            End If


            ' On update the stored record is re-read so that fields not shown on the form keep
            ' their values. For a new user, the empty BENUTZER created at declaration is filled
            ' instead.
            If Me.Tag = "UPD" Then B = B.Read_BENUTZER(TxtUSRbenutzer.Value, False)
            B.USRbenutzer = TxtUSRbenutzer.Value
            B.USRname = TxtUSRname.Value
            B.USRpassword = TxtUSRpassword.Value
            B.USRemail = TxtUSRemail.Value
            B.USRbersystem = TxtUSRbersystem.SelectedItem.DataValue
            B.USRberbenutzer = TxtUSRberbenutzer.SelectedItem.DataValue
            B.USRberbasis = TxtUSRberbasis.SelectedItem.DataValue
            B.USRberadresse = TxtUSRberadresse.SelectedItem.DataValue
            B.USRbercrm = TxtUSRbercrm.SelectedItem.DataValue
            B.USRberkvertrag = TxtUSRberkvertrag.SelectedItem.DataValue
            B.USRberar = TxtUSRberar.SelectedItem.DataValue
            B.USRberprojekt = TxtUSRberprojekt.SelectedItem.DataValue
            B.USRberwvertrag = TxtUSRberwvertrag.SelectedItem.DataValue
            B.USRberer = TxtUSRberer.SelectedItem.DataValue
            B.USRberelba = txtUSRberelba.SelectedItem.DataValue
            B.USRberERctl = txtUSRberERctl.SelectedItem.DataValue
            B.USRberERfrei = txtUSRberERfrei.SelectedItem.DataValue
            B.USRbermaengel = TxtUSRbermaengel.SelectedItem.DataValue
            B.USRbermietverwaltung = TxtUSRbermietverwaltung.SelectedItem.DataValue
            B.USRbersperreVK = txtUSRbersperreVK.SelectedItem.DataValue
            B.USRbersperrePR = txtUSRbersperrePR.SelectedItem.DataValue
            B.USRberdb1 = txtUSRberdb1.SelectedItem.DataValue
            B.USRberreport = txtUSRberreport.SelectedItem.DataValue
            B.USRberportal = txtUSRberportal.SelectedItem.DataValue
            ' CInt of a Boolean gives -1 for True and 0 for False, so a checked box is stored as
            ' -1.
            B.USRwvoutlook = CInt(chkUSRwvoutlook.Checked)
            B.USRmailsig = TxtUSRmailsig.Value
            B.USRinfo = txtUSRinfo.Value
            B.USRunterschrift = txtUSRunterschrift.Text
            B.USRland = txtUSRland.SelectedItem.DataValue
            B.USRpdf = txtUSRpdf.SelectedItem.DataValue
            B.USRwvctl = txtUSRwvctl.SelectedItem.DataValue
            B.USRmailsubject = txtUSRmailsubject.SelectedItem.DataValue
            B.USRkategorie = txtUSRkategorie.SelectedItem.DataValue
            ' A missing selection and the value "0" both store Nothing as the document class.
            If Not txtUSRdokklasse.SelectedItem Is Nothing Then
                B.USRdokklasse = txtUSRdokklasse.SelectedItem.DataValue
                If B.USRdokklasse = "0" Then B.USRdokklasse = Nothing
            Else
                B.USRdokklasse = Nothing
            End If

            ' The user's BENUTZER_BER rows are deleted and one row is inserted per checked area.
            ' This happens before the user row itself is inserted or updated, so it is done even
            ' if that save later fails. With areas "A" and "C" checked, x becomes "A|C" and two
            ' rows are written. With none checked, x is "0" and no rows are written.
            GBO.A_BO.Delete_ALL("BENUTZER_BER", "USBbenutzer = '" & Replace(B.USRbenutzer, "'", "''") & "'")
            If txtUSRbereich.CheckedItems.Count = 0 Then x = "0"
            For Each O_Item As ValueListItem In txtUSRbereich.CheckedItems
                ' While x is still Nothing, the comparison with "" is True in VB, so no separator
                ' is placed before the first value.
                If x <> "" Then
                    x += "|"
                End If
                x &= O_Item.DataValue
                Dim B_USR As New BENUTZER_BER
                B_USR.USBbenutzer = B.USRbenutzer
                B_USR.USBbereich = O_Item.DataValue
                B_USR.Insert_BENUTZER_BER(B_USR)
            Next

            B.USRbereich = x
            B.USRbereichStd = txtUSRbereichStd.SelectedItem.DataValue
            ' x is reset before the next list. Unlike the areas, an empty bererbuch selection
            ' stores an empty string, not "0".
            x = ""
            For Each O_Item As ValueListItem In txtUSRbererbuch.CheckedItems
                If x <> "" Then
                    x += "|"
                End If
                x &= O_Item.DataValue
            Next
            B.USRbererbuch = x
            B.USRvertraulich = txtUSRvertraulich.SelectedItem.DataValue

            B.USRinaktiv = CInt(chkUSRinaktiv.Checked)
            B.USRabteilung = txtUSRabteilung.SelectedItem.DataValue


            ' Colors are stored as the decimal text of the signed ARGB integer, so opaque white is
            ' stored as "-1".
            B.USRchdr1 = TxtUSRchdr1.Color.ToArgb.ToString
            B.USRchdr2 = TxtUSRchdr2.Color.ToArgb.ToString
            B.USRcgridh1 = TxtUSRcgridh1.Color.ToArgb.ToString
            B.USRcgridh2 = TxtUSRcgridh2.Color.ToArgb.ToString
            B.USRcgridr = TxtUSRcgridr.Color.ToArgb.ToString
            B.USRcbot1 = TxtUSRcbot1.Color.ToArgb.ToString
            B.USRcbot2 = TxtUSRcbot2.Color.ToArgb.ToString
            B.USRctab1 = TxtUSRctab1.Color.ToArgb.ToString
            B.USRctab2 = TxtUSRctab2.Color.ToArgb.ToString
            B.USRctaba1 = TxtUSRctaba1.Color.ToArgb.ToString
            B.USRctaba2 = TxtUSRctaba2.Color.ToArgb.ToString
            B.USRctabc1 = TxtUSRctabc1.Color.ToArgb.ToString
            B.USRctabc2 = TxtUSRctabc2.Color.ToArgb.ToString

            ' The selections "0", "1", "Blau" and "Silber" all store the style "Pelvetor". Any
            ' other value is stored as selected.
            If txtColorDefault.SelectedItem.DataValue = "0" _
                Or txtColorDefault.SelectedItem.DataValue = "1" _
                Or txtColorDefault.SelectedItem.DataValue = "Blau" _
                Or txtColorDefault.SelectedItem.DataValue = "Silber" Then
                B.USRstyle = "Pelvetor"
            Else
                B.USRstyle = txtColorDefault.SelectedItem.DataValue
            End If
            ' Printer and tapiline are taken from the form only in personal mode, and tapiline
            ' only while pTAPI is False. Otherwise the values already on B stay as they are.
            If PersonalOptions Then
                B.USRdrucker = TxtUSRdrucker.Value
                If pTAPI = False Then B.USRtapiline = txtUSRtapiline.Value
            End If
            B.USRkurzz = txtUSRkurzz.Value
            B.USRlickey = txtUSRlickey.Value
            B.USRlickey2 = txtUSRlickey2.Value
            B.USRcontactFolder = txtUSRcontactFolder.Text

            B.USRloek = TxtUSRloek.Value

            ' A short code is derived when none is entered: the first character of the name, plus
            ' the character after the first space. The second character is added only if that
            ' space is neither at index 0 nor the last character. "Anna Berger" gives "AB", while
            ' "Anna" and "Anna " both give "A". The name is non-empty here because validation
            ' required it.
            If B.USRkurzz = "" Then
                B.USRkurzz = B.USRname.Substring(0, 1)
                If B.USRname.IndexOf(" ") > 0 And B.USRname.IndexOf(" ") < B.USRname.Length - 1 Then
                    B.USRkurzz += B.USRname.Substring(B.USRname.IndexOf(" ") + 1, 1)
                End If
            End If

            ' Tag "NEU" inserts the record; any other tag updates it, carrying USRaeda from its
            ' text box. If either call returns False the handler returns, leaving the form open
            ' and skipping the options, project and Outlook steps.
            If Me.Tag = "NEU" Then
                If B.Insert_BENUTZER(B) = False Then
                    Exit Sub
                End If
            Else
                B.USRaeda = TxtUSRaeda.Text
                If B.Update_BENUTZER(B) = False Then
                    Exit Sub
                End If
            End If

            ' Under project security "2", the user's project assignments are cleared here. They
            ' are regenerated further down only if the user is active.
            If syKonstanten.gProjektSicherheit = "2" Then PROJEKT_USR.Del_PROJEKT_USR(B.USRbenutzer)

            ' If no option record exists, one holding only the user key is inserted first. Both
            ' paths then assign all fields and persist them through Update_BENUTZER_OPT.
            K = New BENUTZER_OPT
            K = K.Read_BENUTZER_OPT(B.USRbenutzer)
            If K Is Nothing Then
                K = New BENUTZER_OPT
                K.USObenutzer = B.USRbenutzer
                K.Insert_BENUTZER_OPT(K)
            End If

            K.USOcrm1 = txtUSOcrm1.SelectedItem.DataValue
            K.USOcrm2 = txtUSOcrm2.Text
            K.USOcrm3 = txtUSOcrm3.SelectedItem.DataValue
            K.USOcrm4 = txtUSOcrm4.SelectedItem.DataValue
            K.USOcrm5 = txtUSOcrm5.Text
            K.USOcrm6 = txtUSOcrm6.SelectedItem.DataValue
            K.USOvkm1 = txtUSOvkm1.SelectedItem.DataValue

            K.USOout1 = txtUSOout1.SelectedItem.DataValue
            K.USOout2 = txtUSOout2.SelectedItem.DataValue
            K.USOout3 = txtUSOout3.SelectedItem.DataValue
            K.USOout4 = txtUSOout4button.Text
            K.USOtap1 = txtUSOtap1.SelectedItem.DataValue
            K.USOtap2 = txtUSOtap2.SelectedItem.DataValue
            K.USOtap3 = txtUSOtap3.SelectedItem.DataValue

            K.USOft01 = txtUSOft01.SelectedItem.DataValue
            K.USOft02 = txtUSOft02.SelectedItem.DataValue
            K.USOft03 = txtUSOft03.SelectedItem.DataValue
            K.USOft04 = txtUSOft04.SelectedItem.DataValue
            K.USOft05 = txtUSOft05.SelectedItem.DataValue
            K.USOft06 = txtUSOft06.SelectedItem.DataValue
            K.USOft07 = txtUSOft07.SelectedItem.DataValue
            K.USOft08 = txtUSOft08.SelectedItem.DataValue
            K.USOft09 = txtUSOft09.SelectedItem.DataValue
            K.USOft10 = txtUSOft10.SelectedItem.DataValue
            K.USOft11 = txtUSOft11.SelectedItem.DataValue
            K.USOft12 = txtUSOft12.SelectedItem.DataValue

            K.USOols2 = txtUSOols2.SelectedItem.DataValue
            K.USOols3 = txtUSOols3.SelectedItem.DataValue
            K.USOvkm2 = txtUSOvkm2.SelectedItem.DataValue
            K.Update_BENUTZER_OPT(K)

            If PersonalOptions Then
                ' The add-in config file in the user's application path is rewritten as UTF-8 XML.
                ' Finally closes the writer even if writing fails.
                Dim wrt As New XmlTextWriter(gUserApplPath & "\" & "Pelvetor OutlookAddin.config", System.Text.Encoding.UTF8)
                Try
                wrt.Formatting = Xml.Formatting.Indented

                wrt.WriteStartDocument(True)
                wrt.WriteStartElement("Config")

                ' "J" writes True and "N" writes False. Any other value leaves the OutgoingMail
                ' element out. The same mapping applies to CheckReceivedByProp.
                If AddInConfig1.SelectedItem.DataValue = "J" Then
                    wrt.WriteElementString("OutgoingMail", "True")
                End If
                If AddInConfig1.SelectedItem.DataValue = "N" Then
                    wrt.WriteElementString("OutgoingMail", "False")
                End If
                wrt.WriteElementString("PelvetorContactsOnly", "True")

                If AddInConfig2.SelectedItem.DataValue = "J" Then
                    wrt.WriteElementString("CheckReceivedByProp", "True")
                End If
                If AddInConfig2.SelectedItem.DataValue = "N" Then
                    wrt.WriteElementString("CheckReceivedByProp", "False")
                End If
                ' DoneBox receives the same text that was stored in USOout4 above.
                wrt.WriteElementString("DoneBox", txtUSOout4button.Text)

                wrt.WriteElementString("Outbox1", txtCFGout1button.Text)
                wrt.WriteElementString("Outbox2", txtCFGout2button.Text)
                wrt.WriteElementString("Outbox3", txtCFGout3button.Text)

                wrt.WriteEndElement()
                wrt.WriteEndDocument()
                Finally
                    wrt.Close()
                End Try

            End If

            ' Deactivating a user deletes all of their project assignments. If Benutzer_Check
            ' returns True, the user is asked whether assigned objects should move to another
            ' user.
            If chkUSRinaktiv.Checked Then
                GBO.A_BO.Delete_ALL("PROJEKT_USR", "PJUbenutzer ='" & Replace(CStr(TxtUSRbenutzer.Value), "'", "''") & "'")
                If GBO.A_BO.Benutzer_Check(TxtUSRbenutzer.Text) Then
                    If MsgBox("Sollen dem Benutzer »" & TxtUSRbenutzer.Text & "« zugeordnete Objekte " & vbCrLf _
                        & "einem anderen Benutzer zugeordnet werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Benutzer deaktivieren") = MsgBoxResult.Yes Then

                        ' The cursor position is stored in the shared constants before the
                        ' selection dialog is created.
                        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
                        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y
                        Dim USRchange As New Benutzer_SEL_USRname_show("")
                        ' An empty result means no target was chosen, and nothing is reassigned.
                        If Len(USRchange.ErgUSRbenutzer) <> 0 Then
                            GBO.A_BO.Benutzer_umbuchen(TxtUSRbenutzer.Text, USRchange.ErgUSRbenutzer)

                        End If
                    End If
                End If
            Else
                If syKonstanten.gProjektSicherheit = "2" Then
                    PROJEKT_USR.Gen_PROJEKT_USR(B.USRbenutzer)
                End If
            End If


            ' If an Outlook session is held, it logs off and both COM objects are released, with
            ' release errors ignored. The fields are then cleared, and a forced collection plus
            ' waiting for finalizers lets the COM wrappers be freed right away.
            If OutlookNs IsNot Nothing Then
                OutlookNs.Logoff()
                Try
                    Runtime.InteropServices.Marshal.ReleaseComObject(OutlookApp)
                    Runtime.InteropServices.Marshal.ReleaseComObject(OutlookNs)
                Catch ex As Exception

                End Try
                OutlookApp = Nothing
                OutlookNs = Nothing
                GC.Collect()
                GC.WaitForPendingFinalizers()
            End If

            ' gCmdRC set to "ok" marks a successful save, and disposing the parent closes the
            ' hosting container.
            gCmdRC = "ok"
            Me.Parent.Dispose()

        Catch ex As Exception
            ' The title names the handler, so the full exception text can be traced to this save
            ' step.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in BENUTZER_cmdOK_Click")
        End Try
    End Sub


End Class
