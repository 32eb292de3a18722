' Saves the defect record being edited in this control when OK is clicked. Mandatory inputs are
' checked first, and every error is collected into one message box. The form fields are then
' copied into a GBO.MAENGEL object, which is inserted or updated depending on the control's Tag.
' After a successful save, the handler may create or refresh a linked business case (chosen by the
' defect-type code), may mail the responsible user, and may send a closing mail to the completion
' contact by one of two routes picked by gCustOpt37. The labels eror1 and eror2 let failing steps
' skip ahead to the later stages. The form is finally either reset for another entry or its parent
' is disposed.
Imports System.Net.Mail
Imports MsgReader.Outlook
Imports System.IO
Imports Infragistics.Win

Partial Public Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' For updates MNG is replaced at the Read_MAENGEL call by the stored record. Properties
        ' the form never assigns, such as MNGfaellig1 and MNGfd5, therefore keep what that read
        ' supplied; a new record keeps the object's initial values.
        Dim MNG As New GBO.MAENGEL
        ' msg collects one line per failed check. xMailTo is only assigned when the responsible
        ' user resolves; otherwise it stays Nothing, Len returns 0 for it, and the
        ' responsible-user notification further down is skipped.
        Dim msg = "", xMailTo As String

        '----------------------------- Mandatory ------------------------------
        If Check_MangelId() Then TxtMNGid.Focus() : Exit Sub

        ' The project name comes from rPJ rather than from typing, so an empty name means the
        ' entered project number did not resolve to a project.
        txtPJNAME.Text = rPJ.PJname
        If Len(txtPJNAME.Text) = 0 Then
            ' Focus moves only while msg is still empty, so the cursor lands on the first failing
            ' field, not the last.
            If Len(msg) = 0 Then TxtMNGprojektnr.Focus()
            msg = msg & "- Projektnummer ist ungülig" & vbCrLf
        End If
        ' An empty unit number is accepted; only a non-empty one is checked against the project
        ' with Check_TOPS.
        If TxtMNGeinheitennr.Value <> "" Then
            If Not GBO.TOPS.Check_TOPS(TxtMNGprojektnr.Text, TxtMNGeinheitennr.Text) Then
                If Len(msg) = 0 Then TxtMNGeinheitennr.Focus()
                msg = msg & "- Einheit ist ungülig" & vbCrLf
            End If
        End If
        If Len(TxtMNGbeschreibung.Text) = 0 Then
            If Len(msg) = 0 Then TxtMNGbeschreibung.Focus()
            msg = msg & "- Beschreibung fehlt" & vbCrLf
        End If
        ' Defaulting order for the responsible user: the project's PJuserMNG first, then the
        ' current Windows user. For example, with both the field and PJuserMNG empty, the field
        ' becomes gWinUser.
        If Len(txtMNGzustaendig.Text) = 0 Then
            txtMNGzustaendig.Text = rPJ.PJuserMNG
            If Len(rPJ.PJuserMNG) = 0 Then txtMNGzustaendig.Text = VELLENIA.syKonstanten.gWinUser
        End If
        Dim USF As New GBO.BENUTZER
        ' Read_BENUTZER's result replaces USF. Nothing marks an unknown user and becomes an error;
        ' otherwise that user's USRemail is the notification address.
        USF = USF.Read_BENUTZER(txtMNGzustaendig.Text, False)
        If USF Is Nothing Then
            If Len(msg) = 0 Then txtMNGzustaendig.Focus()
            msg = msg & "- Zuständig ungültig" & vbCrLf
        Else
            xMailTo = USF.USRemail
        End If
        ' All collected errors are shown together under one heading, and the save stops before
        ' anything is written.
        If Len(msg) > 0 Then
            msg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & msg
            MsgBox(msg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' xREoffen is refreshed from the billing grid only when option x6 is "J" and the billing
        ' tab is visible; otherwise it keeps whatever value it already had.
        If GBO.Programmoptionen.PARMNG.x6 = "J" And TabControl.Tabs("Verrechnung").Visible Then xREoffen = ER_VERR_LST1.Ultragrid1_einlesen

        '----------------------------- Plausi Freimeldung ------------------------------
        If txtMNGfd6.Value > #1/1/1900# And (xREoffen <> 0 Or txtMNGkurztext.Text = "") Then
            ' Reached when a release date after 1900 is set and either xREoffen is nonzero or the
            ' short text is empty. The save stops here with nothing written.
            txtMNGfd6.Focus()
            MsgBox("Freimeldung ist nicht möglich ohne Beschreibung oder wenn offene Rechnungen vorhanden sind.", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' The Leave handler is invoked directly with Nothing for sender and e, so its effects on
        ' the unit fields apply before the closing check and the field copy below.
        TxtMNGeinheitennr_Leave(Nothing, Nothing)        ' vor Abschluss ausführen

        ' Only the Tag "UPD" loads the stored record; any other Tag works on the fresh object.
        If Me.Tag = "UPD" Then MNG = MNG.Read_MAENGEL(TxtMNGid.Value)
        '----------------------------- Mangel abschliessen ------------------------------
        If VELLENIA.syKonstanten.gCustOpt37.Substring(1, 1) = "J" And Not ChkMNGerledigt.Checked And txtMNGfd6.Value > #1/1/2000# Then
            ' Only asked when the second character of gCustOpt37 is "J" (Substring(1, 1) needs at
            ' least two characters), the done box is unchecked and the release date is after 2000.
            ' On Yes the releasing user defaults to the Windows user and the record is marked
            ' done; on No it is saved still open.
            If MsgBox("Mangel wird abgeschlossen und Email an Kunde gesendet", vbYesNo + vbQuestion, "Mangel abschliessen?") = vbYes Then
                If txtMNGfu6.Value = "" Then txtMNGfu6.Value = VELLENIA.syKonstanten.gWinUser
                ChkMNGerledigt.Checked = True
            End If
        End If

        '----------------------------- Frist neu berechnen ------------------------------
        txtMNGfaellig.Value = Nothing
        ' The due date is cleared and then set to the later of the two deadlines. With fr1 on 10
        ' March and fr2 on 5 April, the due date becomes 5 April.
        If txtMNGfr1.Value > txtMNGfaellig.Value Then txtMNGfaellig.Value = txtMNGfr1.Value
        If txtMNGfr2.Value > txtMNGfaellig.Value Then txtMNGfaellig.Value = txtMNGfr2.Value

        '----------------------------- Abnahme ------------------------------
        TxtMNGabnahmedatum.Value = txtMNGfd6.Value
        ' The acceptance date and person simply mirror release date fd6 and user fu6. In the same
        ' way, the forwarded-on date and recipient mirror fd7 and fa7.
        txtMNGabnahme_von.Text = txtMNGfu6.Text


        '----------------------------- Weitergeleitet ------------------------------
        txtMNGweiterl_am.Value = txtMNGfd7.Value
        txtMNGweiterl_an.Value = txtMNGfa7.Value

        MNG.MNGid = TxtMNGid.Value
        MNG.MNGprojektnr = TxtMNGprojektnr.Value
        MNG.MNGeinheitennr = TxtMNGeinheitennr.Value
        MNG.MNGwvnr = TxtMNGwvnr.Value
        ' The first row's ADNR becomes MNGadnrWV, and its label from GetF_ADsube fills txtLIEF for
        ' the mails below. With no rows, both are reset to 0 and empty.
        If dT.Rows.Count > 0 Then
            MNG.MNGadnrWV = dT.Rows(0)("ADNR")
            txtLIEF.Text = GBO.ADRESSE.GetF_ADsube(MNG.MNGadnrWV, False)
        Else
            MNG.MNGadnrWV = 0
            txtLIEF.Text = ""
        End If
        MNG.MNGadnrEH = TxtMNGadnrEH.Value
        MNG.MNGadnr2EH = TxtMNGadnr2EH.Value
        MNG.MNGadnr = txtMNGadnr.Value

        ' With no defect type selected, Nothing is stored, which the MÄNGELART lookups further
        ' down then receive.
        If TxtMNGmangelart.SelectedItem Is Nothing Then MNG.MNGmangelart = Nothing Else MNG.MNGmangelart = TxtMNGmangelart.SelectedItem.DataValue
        MNG.MNGkurztext = txtMNGkurztext.Value
        MNG.MNGweiterv = txtMNGweiterv.Value
        MNG.MNGabrechnung = txtMNGabrechnung.Value
        MNG.MNGbeschreibung = TxtMNGbeschreibung.Value
        MNG.MNGfestgest_am = TxtMNGfestgest_am.Value
        MNG.MNGfestgest_von = TxtMNGfestgest_von.Value
        MNG.MNGgemeldet_am = TxtMNGgemeldet_am.Value
        MNG.MNGgemeldet_von = txtMNGgemeldet_von.Value
        MNG.MNGweiterl_am = txtMNGweiterl_am.Value
        MNG.MNGweiterl_an = txtMNGweiterl_an.Value
        MNG.MNGabnahmedatum = TxtMNGabnahmedatum.Value
        MNG.MNGabnahme_von = txtMNGabnahme_von.Value
        MNG.MNGfaellig = txtMNGfaellig.Value
        ' MNGfaellig1 is filled only while still unset (not after 1900). It therefore keeps the
        ' first computed due date, and later deadline changes do not overwrite it.
        If MNG.MNGfaellig1 <= #1/1/1900# Then MNG.MNGfaellig1 = MNG.MNGfaellig
        MNG.MNGerledigt = ChkMNGerledigt.Checked
        MNG.MNGgfnummer = txtMNGgfnummer.Value
        MNG.MNGgfnrpos = txtMNGgfnrpos.Value
        MNG.MNGzustaendig = txtMNGzustaendig.Value
        MNG.MNGmailto = txtMNGmailto.Value
        MNG.MNGadnrERL = txtMNGadnrERL.Value
        MNG.MNGloek = TxtMNGloek.Value
        MNG.MNGversnr = txtMNGversnr.Value
        MNG.MNGschaden = TxtMNGschaden.Value
        MNG.MNGgutachten = chkMNGgutachten.Checked

        MNG.MNGzustbereich = txtMNGzustbereich.SelectedItem.DataValue

        Dim r As Long
        ' Row 1 of dT feeds MNGadnrWV. Rows 2 onward are joined into MNGweitere with line breaks.
        ' With three rows it becomes SUBE of row 2, a break, then SUBE of row 3. With zero or one
        ' row MNGweitere stays empty.
        MNG.MNGweitere = ""
        For r = 2 To dT.Rows.Count
            If r = 2 Then MNG.MNGweitere = dT.Rows(r - 1)("SUBE") Else MNG.MNGweitere = MNG.MNGweitere & vbCrLf & dT.Rows(r - 1)("SUBE")
        Next
        MNG.MNGarchiviert = txtMNGarchiviert.SelectedItem.DataValue
        MNG.MNGkdbrief = chkMNGkdbrief.Checked

        MNG.MNGlage = txtMNGlage.Text

        MNG.MNGgeschoss = txtMNGgeschoss.SelectedItem.DataValue
        MNG.MNGraum = txtMNGraum.SelectedItem.DataValue

        MNG.MNGarbeiten = txtMNGarbeiten.Value
        If txtMNGgewerk.SelectedItem IsNot Nothing Then
            If txtMNGgewerk.SelectedItem.DataValue <> "0" Then
                ' The trade DataValue holds group and number separated by a dot: "3.12" gives
                ' group "3" and number "12". The value "0", or no selection, leaves both
                ' properties untouched.
                MNG.MNGgewgruppe = txtMNGgewerk.SelectedItem.DataValue.ToString.Split(".")(0)
                MNG.MNGgewerknr = txtMNGgewerk.SelectedItem.DataValue.ToString.Split(".")(1)
            End If
        End If
        MNG.MNGfd1 = txtMNGfd1.Value
        MNG.MNGfd2 = txtMNGfd2.Value
        MNG.MNGfd6 = txtMNGfd6.Value
        MNG.MNGfd7 = txtMNGfd7.Value
        MNG.MNGfu1 = txtMNGfu1.Value
        MNG.MNGfu2 = txtMNGfu2.Value
        MNG.MNGfu6 = txtMNGfu6.Value
        MNG.MNGfu7 = txtMNGfu7.Value
        MNG.MNGfa7 = txtMNGfa7.Value
        MNG.MNGfr1 = txtMNGfr1.Value
        MNG.MNGfr2 = txtMNGfr2.Value

        MNG.MNGvsfall = chkMNGvsfall.Checked
        MNG.MNGbesicht = chkMNGbesicht.Checked
        MNG.MNGvsdat = txtMNGvsdat.Value
        MNG.MNGvsan = txtMNGvsan.Value
        MNG.MNGvszust = txtMNGvszust.Text
        MNG.MNGvsfreidat = txtMNGvsfreidat.Value
        MNG.MNGvsfreivon = txtMNGvsfreivon.Value
        MNG.MNGvssbh = txtMNGvssbh.Value
        MNG.MNGvserst = txtMNGvserst.Value
        MNG.MNGvserstam = txtMNGvserstam.Value
        MNG.MNGvstext = txtMNGvstext.Value
        MNG.MNGvsabger = txtMNGvsabger.Checked

        If Me.Tag = "NEU" Then
            ' A failed insert or update ends the handler. No business case, mail or form reset
            ' follows.
            If Not MNG.Insert_MAENGEL(MNG) Then Exit Sub
        Else
            ' Only the update path carries MNGaeda over from the form into the record passed to
            ' Update_MAENGEL.
            MNG.MNGaeda = TxtMNGaeda.Text
            If Not MNG.Update_MAENGEL(MNG) Then Exit Sub
        End If

        ' When the calling button's text is "Formblatt", the handler stops right after saving with
        ' gCmdRC set to "done". Business case, mails and the form reset or close are all skipped.
        If sender.text = "Formblatt" Then                       ' Dialogcall
            VELLENIA.syKonstanten.gCmdRC = "done"
            Exit Sub
        End If


        ' Both lookups use the MÄNGELART code table. xTAB "J" enables the business-case step.
        ' xTABnummer "S" switches the title prefix and is also passed on when the case is created.
        Dim xTAB = GBO.A_BO.LadeCodebezeichnung_3("MÄNGELART", MNG.MNGmangelart, "A")
        Dim xTABnummer = GBO.A_BO.LadeCodebezeichnung_2("MÄNGELART", MNG.MNGmangelart, "A")

        '------------------------------------------------------- Geschäftsfall anlegen/updaten --------------------------------------------------
        If xTAB = "J" Then
            ' A business-case number of 0 means none is linked yet. One is created only if at
            ' least one of the three addresses is nonzero; otherwise the record stays unlinked.
            If MNG.MNGgfnummer = 0 Then
                RTFbeschreibung.Text = TxtMNGbeschreibung.Text
                If MNG.MNGadnrEH <> 0 Or MNG.MNGadnr2EH <> 0 Or MNG.MNGadnrWV <> 0 Then
                    ' RTFbeschreibung is loaded with the description so that Lines(0), its first
                    ' line, can serve as the short title.
                    Dim GF As New GBO.GFALL_verlinken_MG("MG", MNG.MNGprojektnr, MNG.MNGeinheitennr, MNG.MNGadnrEH, MNG.MNGadnr2EH, MNG.MNGadnrWV, MNG.MNGid, RTFbeschreibung.Lines(0),
                                            MNG.MNGbeschreibung, DateAndTime.Now.Date, nGFnummer, xTABnummer)
                    ' A returned number of 0 means creation failed. The jump skips linking but
                    ' still reaches the mail steps.
                    If GF.aaGfnummer = 0 Then GoTo eror1
                    ' The record is re-read before the new case number and position are stored
                    ' with Update_MAENGEL_GF.
                    MNG = MNG.Read_MAENGEL(MNG.MNGid)
                    MNG.MNGgfnummer = GF.aaGfnummer
                    MNG.MNGgfnrpos = GF.aaGfnrpos
                    MNG.Update_MAENGEL_GF(MNG)
                End If
            Else        'Update vom bestehendem Gfall
                RTFbeschreibung.Text = TxtMNGbeschreibung.Text
                Dim GFL As New GBO.GFALL
                GFL = GFL.Read_GFALL(MNG.MNGgfnummer)
                ' The title is capped at 98 characters: "Mangel: " is 8 characters plus at most 90
                ' of the first line. The "Sonderwunsch: " variant has 14 plus 85, giving 99.
                If xTABnummer <> "S" Then GFL.GFbezeichnung = "Mangel: " & Strings.Left(RTFbeschreibung.Lines(0), 90)
                If xTABnummer = "S" Then GFL.GFbezeichnung = "Sonderwunsch: " & Strings.Left(RTFbeschreibung.Lines(0), 85)
                GFL.GFbemerkung = MNG.MNGbeschreibung
                GFL.Update_GFALL(GFL)

                ' Existing distribution rows for the case are deleted and rebuilt from the current
                ' addresses. That means EH, 2EH and WV, each only if greater than 0, then every
                ' further address row.
                Call GBO.A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & MNG.MNGgfnummer)

                ' One GV object is reused for every insert below. Each insert first overwrites all
                ' four fields, so nothing leaks from the previous row.
                Dim GV As New GBO.GFALL_VTL
                If MNG.MNGadnrEH > 0 Then
                    GV.GFVgfnummer = MNG.MNGgfnummer
                    GV.GFVprojektnr = MNG.MNGprojektnr
                    GV.GFVadnr = MNG.MNGadnrEH
                    GV.GFVsort = GBO.ADRESSE.GetF_ADsube(MNG.MNGadnrEH, False)
                    GV.Insert_GFALL_VTL_nocheck(GV)
                End If
                If MNG.MNGadnr2EH > 0 Then
                    GV.GFVgfnummer = MNG.MNGgfnummer
                    GV.GFVprojektnr = MNG.MNGprojektnr
                    GV.GFVadnr = MNG.MNGadnr2EH
                    GV.GFVsort = GBO.ADRESSE.GetF_ADsube(MNG.MNGadnr2EH, False)
                    GV.Insert_GFALL_VTL_nocheck(GV)
                End If
                If MNG.MNGadnrWV > 0 Then
                    GV.GFVgfnummer = MNG.MNGgfnummer
                    GV.GFVprojektnr = MNG.MNGprojektnr
                    GV.GFVadnr = MNG.MNGadnrWV
                    GV.GFVsort = GBO.ADRESSE.GetF_ADsube(MNG.MNGadnrWV, False)
                    GV.Insert_GFALL_VTL_nocheck(GV)
                End If
                ' Starting at r = 2 reads index 1 onward. The first row already went in above as
                ' MNGadnrWV.
                For r = 2 To dT.Rows.Count
                    GV.GFVgfnummer = MNG.MNGgfnummer
                    GV.GFVprojektnr = MNG.MNGprojektnr
                    GV.GFVadnr = dT.Rows(r - 1)("ADNR")
                    GV.GFVsort = dT.Rows(r - 1)("SUBE")
                    GV.Insert_GFALL_VTL_nocheck(GV)
                Next
            End If
        End If


eror1:
        ' Message an Zuständigen
        If CHKmsgzustaendig.Checked And txtMNGzustaendig.Text <> VELLENIA.syKonstanten.gWinUser And Len(xMailTo) > 0 Then
            ' An empty buyer field is normalised to "" so the Replace call below has a string to
            ' work on.
            If txtSUBE1.Text = Nothing Then txtSUBE1.Text = ""
            ' gAZ wraps each attribute value. Line breaks in the buyer and description text become
            ' <br> so they survive inside the HTML table cells.
            Dim bodyZuständig As String = "<table border = " & VELLENIA.syKonstanten.gAZ & "1" & VELLENIA.syKonstanten.gAZ & " style=" & VELLENIA.syKonstanten.gAZ & "MARGIN-TOP: 0px; FONT-SIZE: 10pt; MARGIN-BOTTOM: 0px; COLOR: #000000; FONT-FAMILY:" & VELLENIA.syKonstanten.gMailFont & VELLENIA.syKonstanten.gAZ & ">" &
                                                HtmlTabZeile("Projekt", MNG.MNGprojektnr & " - " & txtPJNAME.Text) &
                                                HtmlTabZeile("Einheit", MNG.MNGeinheitennr) &
                                                HtmlTabZeile("Käufer", txtSUBE1.Text.Replace(vbCrLf, "<br>")) &
                                                HtmlTabZeile("Beschreibung", MNG.MNGbeschreibung.Replace(vbCrLf, "<br>")) &
                                                HtmlTabZeile("Unternehmer", txtLIEF.Text) &
                                                "</table>"
            Dim body As String
            ' When the user's signature file exists, BodyMerge combines it with the table;
            ' otherwise the table is wrapped in a bare HTML page.
            If VELLENIA.syFunktionen.FileExists(GBO.A_BO.gUSR.USRmailsig) Then
                body = BodyMerge(VELLENIA.syFunktionen.SigFileRead(GBO.A_BO.gUSR.USRmailsig, ""), bodyZuständig)
            Else
                body = "<HTML><BODY>" & bodyZuständig & "</BODY></HTML>"
            End If
            Dim atc As ArrayList = New ArrayList
            Call VELLENIA.syFunktionen.SendEmail(0, 0, 0, 0, xMailTo, "", "", "Pelvetor: Neuer Mangel zugewiesen ...", body, atc, "MG:0", "", "0", False, "", "0", "", "", "", "", Nothing)
        End If

        ' A first character of gCustOpt37 other than "J" selects the SendEmail route for the
        ' closing mail; "J" selects the template-and-SMTP route below. Both routes mail only while
        ' MNGmailto is empty and call Update_MAENGEL_mailto after sending.
        If VELLENIA.syKonstanten.gCustOpt37.Substring(0, 1) <> "J" Then
            '----------------------------- Abschluss-Email an Entritt-Kontakt ------------------------------
            If nclosed And MNG.MNGadnrERL > 0 And MNG.MNGmailto = "" Then
                Dim xMail As String = GBO.ADRESSE.GetF_ADemail(MNG.MNGadnrERL)
                ' Without an email address for the completion contact, the closing mail is skipped
                ' silently.
                If Len(xMail) > 0 Then
                    If txtSUBE1.Text = Nothing Then txtSUBE1.Text = ""
                    Dim mbody As String
                    Dim ADRK As New GBO.Adresse_aufbereitet(MNG.MNGadnrERL, "*", False, True)
                    ' Each date row is added only for dates after 1901. Otherwise IIf yields
                    ' Nothing, which adds nothing to the concatenation.
                    mbody = ADRK.aaAnredeP & "<br><br><table border = " & VELLENIA.syKonstanten.gAZ & "1" & VELLENIA.syKonstanten.gAZ & " style=" & VELLENIA.syKonstanten.gAZ & "MARGIN-TOP: 0px; FONT-SIZE: 10pt; MARGIN-BOTTOM: 0px; COLOR: #000000; FONT-FAMILY:" & VELLENIA.syKonstanten.gMailFont & VELLENIA.syKonstanten.gAZ & ">" &
                                                HtmlTabZeile("Projekt", MNG.MNGprojektnr & " - " & txtPJNAME.Text) &
                                                HtmlTabZeile("Einheit", MNG.MNGeinheitennr) &
                                                HtmlTabZeile("Käufer", txtSUBE1.Text.Replace(vbCrLf, "<br>")) &
                                                HtmlTabZeile("Beschreibung", MNG.MNGbeschreibung.Replace(vbCrLf, "<br>")) &
                                                HtmlTabZeile("Unternehmer", txtLIEF.Text) &
                                                IIf(MNG.MNGfestgest_am > #1/1/1901#, HtmlTabZeile("festgestellt", Format(MNG.MNGfestgest_am, VELLENIA.syKonstanten.gDatfmt) & " | " & MNG.MNGfestgest_von), Nothing) &
                                                IIf(MNG.MNGgemeldet_am > #1/1/1901#, HtmlTabZeile("gemeldet", Format(MNG.MNGgemeldet_am, VELLENIA.syKonstanten.gDatfmt) & " | " & MNG.MNGgemeldet_von), Nothing) &
                                                IIf(MNG.MNGabnahmedatum > #1/1/1901#, HtmlTabZeile("abgenommen", Format(MNG.MNGabnahmedatum, VELLENIA.syKonstanten.gDatfmt) & " | " & MNG.MNGabnahme_von), Nothing) &
                                                "</table>"

                    Dim mbodyh As String
                    If VELLENIA.syFunktionen.FileExists(GBO.A_BO.gUSR.USRmailsig) Then
                        ' Here the body is handed to SigFileRead itself, whereas the
                        ' responsible-user mail combines signature and table with BodyMerge.
                        mbodyh = VELLENIA.syFunktionen.SigFileRead(GBO.A_BO.gUSR.USRmailsig, mbody)
                    Else
                        mbodyh = "<HTML><BODY>" & mbody & "</BODY></HTML>"
                    End If
                    Dim atc As ArrayList = New ArrayList

                    ' The subject template comes from PARSY7.m1, with a fixed default when empty.
                    ' &P becomes the project name, &T the unit and &K the buyer text.
                    Dim msx7 As String = GBO.Programmoptionen.PARSY7.m1
                    If Len(msx7) = 0 Then msx7 = "Pelvetor: Mangel wurde behoben"
                    msx7 = msx7.Replace("&P", txtPJNAME.Text)
                    msx7 = msx7.Replace("&T", MNG.MNGeinheitennr)
                    ' With a second buyer address, the buyer lines are joined with "+", so "line1"
                    ' CRLF "line2" becomes "line1+line2". Without one the breaks are dropped,
                    ' giving "line1line2".
                    If MNG.MNGadnr2EH > 0 Then msx7 = msx7.Replace("&K", txtSUBE1.Text.Replace(vbCrLf, "+")) Else msx7 = msx7.Replace("&K", txtSUBE1.Text.Replace(vbCrLf, ""))
                    Call VELLENIA.syFunktionen.SendEmail(MNG.MNGprojektnr, 0, 0, MNG.MNGadnrERL, xMail, "", "", msx7, mbodyh, atc, "MG:" & MNG.MNGid, "", "0", True, "", "0", "", "", "", MNG.MNGeinheitennr, Nothing)
                    Call MNG.Update_MAENGEL_mailto(MNG)
                End If
            End If
        Else

            If nclosed And MNG.MNGadnrERL > 0 And MNG.MNGmailto = "" Then
                Dim mk As New GBO.Mangel_Kontakt(MNG)
                Dim ADR As New GBO.Adresse_aufbereitet(MNG.MNGadnrERL, "P", False, True)
                ' With no address for either the contact or mk, a message is shown and the jump
                ' skips the mail, but the form reset or close still runs.
                If ADR.aaEmail = "" And mk.EmailTo = "" Then
                    MsgBox("Keine Mailadresse für Benachrichtigung vorhanden", MsgBoxStyle.OkOnly, "Email Kunde")
                    GoTo eror2
                End If

                Dim fp As New GBO.CODE_POS
                ' The template lookup tries the country-specific key "VORLAGEN_" plus PJland2,
                ' then the generic "VORLAGEN", then an empty CODE_POS.
                fp = fp.Lade_CODE_POS("VORLAGEN_" & rPJ.PJland2, "MNG")
                If fp Is Nothing Then
                    fp = New GBO.CODE_POS
                    fp = fp.Lade_CODE_POS("VORLAGEN", "MNG")
                    If fp Is Nothing Then fp = New GBO.CODE_POS
                End If

                ' An empty CTPtxt2 (no template file configured) skips the mail without a message.
                If fp.CTPtxt2 = "" Then GoTo eror2
                ' CTPtxt2 names an Outlook message file under gDokPath, opened read-only. Using
                ' disposes it once the mail has been built and sent.
                Using mg As New Storage.Message(VELLENIA.syKonstanten.gDokPath & "\" & fp.CTPtxt2, FileAccess.Read)
                    If mg.BodyHtml Is Nothing Then
                        MsgBox("Vorlage für Email ist nicht im HTML-Format", MsgBoxStyle.OkOnly, "Email Kunde")
                        GoTo eror2
                    End If

                    Dim msg1 As New MailMessage
                    With msg1
                        .From = New MailAddress(rPJ.PJpwaemail)        ' hier muss PW-Account-Email stehen
                        ' The contact address is the main recipient. mk's addresses are added as
                        ' CC only when set and different from it, so the contact is not copied
                        ' twice.
                        .To.Add(New MailAddress(ADR.aaEmail))
                        If mk.EmailTo <> "" And ADR.aaEmail <> mk.EmailTo Then .CC.Add(New MailAddress(mk.EmailTo))
                        If mk.EmailCc <> "" And ADR.aaEmail <> mk.EmailCc Then .CC.Add(New MailAddress(mk.EmailCc))

                        ' The subject placeholders are &P project name, &T unit, &ID record id and
                        ' &R the room's label from the RAUM code table.
                        .Subject = mg.Subject.Replace("&P", rPJ.PJname).Replace("&T", MNG.MNGeinheitennr).Replace("&ID", MNG.MNGid).Replace("&R", GBO.A_BO.LadeCodebezeichnung("RAUM", MNG.MNGraum, "A"))
                        ' Placeholders in the HTML body are HTML-encoded, so "&P" is searched as
                        ' "&amp;P". The subject is plain text and uses the raw "&P" forms.
                        .Body = mg.BodyHtml.Replace("&amp;ID", MNG.MNGid).Replace("&amp;A", ADR.aaAnrede).Replace("&amp;P", rPJ.PJname).Replace("&amp;T", MNG.MNGeinheitennr) _
                                .Replace("&amp;R", GBO.A_BO.LadeCodebezeichnung("RAUM", MNG.MNGraum, "A")).Replace("&amp;B", MNG.MNGbeschreibung.Replace(vbCrLf, "<br>")) _
                                .Replace("&amp;FK", MNG.MNGfd5.ToShortDateString)
                        ' The body is sent as HTML because it is taken from the template's HTML
                        ' body.
                        .IsBodyHtml = True
                        For Each mgrattach As Storage.Attachment In mg.Attachments
                            Dim attachmentStream As Stream = New MemoryStream(mgrattach.Data)
                            ' Each template attachment is copied into a memory stream. The name
                            ' argument is the text after the last dot: "logo.png" gives "png", and
                            ' a name without a dot is used whole. Keeping ContentId and marking
                            ' the attachment inline lets cid references in the HTML body still
                            ' find embedded images.
                            Dim attachment As System.Net.Mail.Attachment = New System.Net.Mail.Attachment(attachmentStream, mgrattach.FileName.Substring(mgrattach.FileName.LastIndexOf(".") + 1))
                            attachment.ContentId = mgrattach.ContentId
                            attachment.ContentDisposition.FileName = mgrattach.FileName
                            attachment.ContentDisposition.Inline = True
                            .Attachments.Add(attachment)
                        Next
                    End With

                    ' Send-Teil
                    Dim MSGclient As New System.Net.Mail.SmtpClient()
                    ' The timeout is 50000 milliseconds, i.e. 50 seconds.
                    MSGclient.Timeout = 50000
                    ' PARPC4.x1 holds host, port and an SSL flag separated by "|", e.g.
                    ' "host|587|J". Only "J" enables SSL.
                    MSGclient.Host = GBO.Programmoptionen.PARPC4.x1.Split("|")(0)
                    MSGclient.Port = GBO.Programmoptionen.PARPC4.x1.Split("|")(1)
                    MSGclient.EnableSsl = IIf(GBO.Programmoptionen.PARPC4.x1.Split("|")(2) = "J", True, False)

                    If GBO.Programmoptionen.PARPC4.x3 <> "" Then
                        ' Only fields 1 and 2 of PARPC4.x3 are used, as user name and password;
                        ' field 0 is not read here.
                        MSGclient.Credentials = New System.Net.NetworkCredential(GBO.Programmoptionen.PARPC4.x3.Split("|")(1), GBO.Programmoptionen.PARPC4.x3.Split("|")(2))
                    End If

                    ' A send failure is only shown. Update_MAENGEL_mailto runs only after a
                    ' successful send, so a later save can notify again.
                    Try
                        MSGclient.Send(msg1)
                        Call MNG.Update_MAENGEL_mailto(MNG)
                    Catch crn As Exception
                        MsgBox("Fehler beim Senden Abschluss-Email " & vbCrLf & crn.ToString, MsgBoxStyle.OkOnly, "Mängel bearbeiten")
                    End Try
                End Using
            End If
        End If

eror2:
        ' MangelErstellt is set after every save path that gets this far. The follow-up entry
        ' block clears it again.
        MangelErstellt = True
        If CHKweitere.Checked Then      'ein weiterer Mangel

            ' Switching to entry mode for a further defect: the Tag becomes "NEU" and per-record
            ' fields are cleared. Project number, unit and description are not reset here, and the
            ' WV address is carried over.
            MangelErstellt = False
            Me.Tag = "NEU"
            lblHeader.Text = "Mangel erfassen"
            CHKweitere.Checked = False
            lblCHKweitere.Text = "Weiteren Mangel eingeben"
            nGFnummer = 0
            ' The status list is reloaded and set back to "0" for the new entry.
            txtMNGarchiviert.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELSTATUS", "A")
            txtMNGarchiviert.Text = "0"

            TxtMNGwvnr.Text = 0
            TxtMNGadnrWV.Text = MNG.MNGadnrWV
            txtMNGweiterv.Text = Nothing
            txtMNGabrechnung.Text = Nothing
            TxtMNGabnahmedatum.Text = Nothing
            txtMNGgfnummer.Value = 0
            txtMNGgfnrpos.Value = 0
            txtMNGversnr.Text = Nothing
            TxtMNGschaden.Value = 0

            txtMNGweitere.Value = Nothing
            TxtMNGloek.Text = Nothing

            TxtMNGaeda.Text = Nothing
            TxtMNGaeuser.Text = VELLENIA.syKonstanten.gWinUser
            TxtMNGerda.Text = Nothing
            TxtMNGeruser.Text = VELLENIA.syKonstanten.gWinUser
            txtPJNAME.Text = rPJ.PJname
            cmdADshow.Visible = False

            txtMNGfd1.Value = Nothing
            txtMNGfd2.Value = Nothing
            txtMNGfd6.Value = Nothing
            txtMNGfd7.Value = Nothing
            txtMNGfu1.Text = Nothing
            txtMNGfu2.Text = Nothing
            txtMNGfu6.Text = Nothing
            txtMNGfu7.Text = Nothing
            txtMNGfa7.Text = Nothing
            txtMNGfr1.Text = Nothing
            txtMNGfr2.Text = Nothing

            txtMNGvszust.Text = ""
            txtMNGvsan.Text = ""
            txtMNGvsdat.Value = Nothing
            txtMNGvssbh.Value = 0
            txtMNGvserst.Value = 0
            txtMNGvserstam.Value = Nothing
            txtMNGvsfreidat.Value = Nothing
            txtMNGvsfreivon.Text = ""
            txtMNGvstext.Text = ""
            txtMNGvsabger.Checked = False

            ' Tabs tied to an existing record are hidden or disabled until the new defect has been
            ' saved.
            TabControl.Tabs("Versicherung").Visible = False
            TabControl.Tabs("Geschäftsfälle").Enabled = False
            TabControl.Tabs("Bearbeitung").Enabled = False
            TabControl.Tabs("Anlagen").Enabled = False

            ' With PARSY7.x2 set to "J", the notify box is shown again and pre-checked for the
            ' next defect.
            If GBO.Programmoptionen.PARSY7.x2 = "J" Then
                lblmsgzustaendig.Visible = True
                CHKmsgzustaendig.Visible = True
                CHKmsgzustaendig.Checked = True
            End If

            ' When PARMNG.x2 is not "J", a new id is drawn at once. The carried-over WV address is
            ' then stored as an affected party for that id.
            If GBO.Programmoptionen.PARMNG.x2 <> "J" Then               ' check im Mangeldialog ?
                TxtMNGid.Text = GBO.A_BO.GetNewRecordID("MNG")
                ' Eigentümer als Betroffen setzen
                Dim mda As New GBO.MAENGEL_AD
                mda.MNAid = TxtMNGid.Value
                mda.MNAadnr = MNG.MNGadnrWV
                mda.Insert_MAENGEL_AD(mda)
            End If
            ' The saved record object is released before the contractor list is reloaded for the
            ' next entry.
            MNG = Nothing
            cmdExit.Enabled = True
            Call Unternehmer_einlesen()
        Else
            ' Without a follow-up entry, the caller can read "ok" from gCmdRC while the hosting
            ' parent is disposed.
            VELLENIA.syKonstanten.gCmdRC = "ok"
            Me.Parent.Dispose()                        ' ohne Fragen
        End If

    End Sub


End Class
