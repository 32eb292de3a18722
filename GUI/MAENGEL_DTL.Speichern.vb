' Saves a defect record from the edit control's fields, then follows up on the save. It validates
' the input and applies option-driven rules for dates and closing, then inserts or updates the
' record. It then creates or refreshes a linked warranty case and its distribution list, and sends
' notification mails to the responsible user and, once the defect is closed, to the customer.
' Finally it either resets the form for another new defect or closes the hosting container. Global
' option strings and the return code in syKonstanten.gCmdRC are how it talks to the calling form.
Imports Infragistics.Win.UltraWinGrid
Imports System.IO
Imports MsgReader.Outlook

Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Speichern"
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' nmsg starts unassigned, and Len of an unassigned string is 0, so only the first failing
        ' check below moves the focus; later failures only append their line to the message.
        Dim nmsg, ncia As String
        Dim rMNG As New GBO.MAENGEL

        If Check_MangelId() Then
            TxtMNGid.Focus()
            Exit Sub
        End If

        ' The project name is refreshed from rPJ, so an empty name here is what marks the project
        ' number as invalid.
        txtPJNAME.Text = rPJ.PJname

        If Len(txtPJNAME.Text) = 0 Then
            If Len(nmsg) = 0 Then TxtMNGprojektnr.Focus()
            nmsg = nmsg & "- Projektnummer ist ungülig" & vbCrLf
        End If

        ' The unit number is checked against the project only when one was entered; an empty unit
        ' passes.
        If TxtMNGeinheitennr.Value <> "" Then
            If GBO.TOPS.Check_TOPS(TxtMNGprojektnr.Text, TxtMNGeinheitennr.Text) = False Then
                If Len(nmsg) = 0 Then TxtMNGeinheitennr.Focus()
                nmsg = nmsg & "- Einheit ist ungülig" & vbCrLf
            End If
        End If

        If Len(TxtMNGbeschreibung.Text) = 0 Then
            If Len(nmsg) = 0 Then TxtMNGbeschreibung.Focus()
            nmsg = nmsg & "- Beschreibung fehlt" & vbCrLf
        End If

        ' An empty responsible user is filled first from the project's default defect user, then
        ' from the current Windows user, before it is validated.
        If Len(txtMNGzustaendig.Text) = 0 Then
            txtMNGzustaendig.Text = rPJ.PJuserMNG
            If Len(rPJ.PJuserMNG) = 0 Then txtMNGzustaendig.Text = VELLENIA.syKonstanten.gWinUser
        End If
        Dim rUSR As New GBO.BENUTZER
        Dim nEmail As String
        ' Read_BENUTZER yields Nothing for an unknown user; only a known user provides the address
        ' used for the assignment mail further down.
        rUSR = rUSR.Read_BENUTZER(txtMNGzustaendig.Text, False)
        If rUSR Is Nothing Then
            If Len(nmsg) = 0 Then txtMNGzustaendig.Focus()
            nmsg = nmsg & "- Zuständig ungültig" & vbCrLf
        Else
            nEmail = rUSR.USRemail
        End If


        ' All field errors are collected and shown in one message box; nothing is saved while any
        ' are present.
        If Len(nmsg) > 0 Then
            nmsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & nmsg
            MsgBox(nmsg, , Me.ParentForm.Text)
            Exit Sub
        End If

        ' The customer release date in fd6 counts as set only when it is later than the cutoff;
        ' together with a nonzero count of open invoices in xREoffen it blocks the save.
        If txtMNGfd6.Value > #1/1/1900# And xREoffen <> 0 Then
            txtMNGfd6.Focus()
            MsgBox("Freigabe AG ist nicht möglich, wenn offene Rechnungen vorhanden sind.",, Me.ParentForm.Text)
            Exit Sub
        End If

        ' The unit field's leave handler runs here so its side effects are in place before the
        ' form values are copied into the record.
        txtMNGeinheitennr_Leave(Nothing, Nothing)
        ' For an update the stored record is read first, so properties not copied from the form
        ' below, such as MNGfaellig1, keep their saved values.
        If Me.Tag = "UPD" Then rMNG = rMNG.Read_MAENGEL(TxtMNGid.Value)

        ' When the second character of gCustOpt37 is "J", an open defect with a set fd4 date
        ' prompts to close it. Yes checks the done box and fills fu4 with the current user if it
        ' is empty; No saves the defect without closing it.
        If VELLENIA.syKonstanten.gCustOpt37.Substring(1, 1) = "J" And ChkMNGerledigt.Checked = False _
                                    And txtMNGfd4.Value > #1/1/2000# Then
            If MsgBox("Mangel wird abgeschlossen und Email an Kunde gesendet", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Mangel abschliessen?") = MsgBoxResult.Yes Then
                If txtMNGfu4.Value = "" Then txtMNGfu4.Value = VELLENIA.syKonstanten.gWinUser
                ChkMNGerledigt.Checked = True
            End If
        End If
        ' With option x6 the due date is rebuilt as the later of fr1 and fr2. If fr2 is later than
        ' fr1, fr2 wins; if both are empty it stays Nothing. Acceptance date and person are also
        ' mirrored from the fd6 and fu6 fields.
        If GBO.Programmoptionen.PARMNG.x6 = "J" Then
            txtMNGfaellig.Value = Nothing
            If txtMNGfr1.Value > txtMNGfaellig.Value Then txtMNGfaellig.Value = txtMNGfr1.Value
            If txtMNGfr2.Value > txtMNGfaellig.Value Then txtMNGfaellig.Value = txtMNGfr2.Value
            TxtMNGabnahmedatum.Value = txtMNGfd6.Value
            txtMNGabnahme_von.Text = txtMNGfu6.Text
        Else

        End If

        rMNG.MNGid = TxtMNGid.Value
        rMNG.MNGprojektnr = TxtMNGprojektnr.Value
        rMNG.MNGeinheitennr = txtMNGeinheitennr.Value
        rMNG.MNGwvnr = TxtMNGwvnr.Value

        ' Row 0 of dT holds the main contractor, whose address number and short name are used;
        ' with no rows both are cleared.
        If dT.Rows.Count > 0 Then
            rMNG.MNGadnrWV = dT.Rows(0)("ADNR")
            txtLIEF.Text = GBO.ADRESSE.GetF_ADsube(rMNG.MNGadnrWV, False)
        Else
            rMNG.MNGadnrWV = 0
            txtLIEF.Text = ""
        End If

        rMNG.MNGadnrEH = TxtMNGadnrEH.Value
        rMNG.MNGadnr2EH = TxtMNGadnr2EH.Value
        rMNG.MNGadnr = txtMNGadnr.Value
        If TxtMNGmangelart.SelectedItem Is Nothing Then
            rMNG.MNGmangelart = Nothing
        Else
            rMNG.MNGmangelart = TxtMNGmangelart.SelectedItem.DataValue
        End If

        rMNG.MNGkurztext = txtMNGkurztext.Value
        rMNG.MNGweiterv = txtMNGweiterv.Value
        rMNG.MNGabrechnung = txtMNGabrechnung.Value
        rMNG.MNGbeschreibung = TxtMNGbeschreibung.Value
        rMNG.MNGfestgest_am = TxtMNGfestgest_am.Value
        rMNG.MNGfestgest_von = TxtMNGfestgest_von.Value
        rMNG.MNGgemeldet_am = TxtMNGgemeldet_am.Value
        rMNG.MNGgemeldet_von = txtMNGgemeldet_von.Value
        rMNG.MNGweiterl_am = txtMNGweiterl_am.Value
        rMNG.MNGweiterl_an = txtMNGweiterl_an.Value
        rMNG.MNGabnahmedatum = TxtMNGabnahmedatum.Value
        rMNG.MNGabnahme_von = txtMNGabnahme_von.Value
        rMNG.MNGfaellig = txtMNGfaellig.Value
        ' MNGfaellig1 is set only while it is still at or before the cutoff, so the first due date
        ' ever saved is kept on later updates.
        If rMNG.MNGfaellig1 <= #1/1/1900# Then rMNG.MNGfaellig1 = rMNG.MNGfaellig
        ' CInt of a Boolean gives -1 for True and 0 for False, so a checked box is stored as -1;
        ' the same holds for MNGgutachten and MNGkdbrief.
        rMNG.MNGerledigt = CInt(ChkMNGerledigt.Checked)
        rMNG.MNGgfnummer = txtMNGgfnummer.Value
        rMNG.MNGgfnrpos = txtMNGgfnrpos.Value
        rMNG.MNGzustaendig = txtMNGzustaendig.Value
        rMNG.MNGmailto = txtMNGmailto.Value
        rMNG.MNGadnrERL = txtMNGadnrERL.Value
        rMNG.MNGloek = TxtMNGloek.Value
        rMNG.MNGversnr = txtMNGversnr.Value
        rMNG.MNGschaden = TxtMNGschaden.Value
        rMNG.MNGgutachten = CInt(chkMNGgutachten.Checked)
        rMNG.MNGzustbereich = txtMNGzustbereich.SelectedItem.DataValue
        Dim x As Long
        ' Rows 2..n are the other contractors, joined with line breaks. For 3 rows this gives the
        ' SUBE of rows index 1 and 2. With one row or none, the loop does not run and MNGweitere
        ' stays empty.
        rMNG.MNGweitere = ""
        For x = 2 To dT.Rows.Count
            If x = 2 Then
                rMNG.MNGweitere = dT.Rows(x - 1)("SUBE")
            Else
                rMNG.MNGweitere = rMNG.MNGweitere & vbCrLf & dT.Rows(x - 1)("SUBE")
            End If
        Next
        rMNG.MNGarchiviert = txtMNGarchiviert.SelectedItem.DataValue
        rMNG.MNGkdbrief = CInt(chkMNGkdbrief.Checked)
        rMNG.MNGlage = txtMNGlage.Text
        rMNG.MNGgeschoss = txtMNGgeschoss.SelectedItem.DataValue
        rMNG.MNGraum = txtMNGraum.SelectedItem.DataValue
        rMNG.MNGarbeiten = txtMNGarbeiten.Value
        ' Trade values have the form "group.number", e.g. "3.12" gives group "3" and number "12".
        ' The value "0" or no selection leaves both properties unchanged, which on an update means
        ' the values read at the start of this method.
        If txtMNGgewerk.SelectedItem IsNot Nothing Then
            If txtMNGgewerk.SelectedItem.DataValue <> "0" Then
                rMNG.MNGgewgruppe = txtMNGgewerk.SelectedItem.DataValue.ToString.Split(".")(0)
                rMNG.MNGgewerknr = txtMNGgewerk.SelectedItem.DataValue.ToString.Split(".")(1)
            End If
        End If

        rMNG.MNGfd1 = txtMNGfd1.Value
        rMNG.MNGfd2 = txtMNGfd2.Value
        rMNG.MNGfd3 = txtMNGfd3.Value
        rMNG.MNGfd4 = txtMNGfd4.Value
        rMNG.MNGfd5 = txtMNGfd5.Value
        rMNG.MNGfd6 = txtMNGfd6.Value
        rMNG.MNGfd7 = txtMNGfd7.Value
        rMNG.MNGfd8 = txtMNGfd8.Value
        rMNG.MNGfu1 = txtMNGfu1.Value
        rMNG.MNGfu2 = txtMNGfu2.Value
        rMNG.MNGfu3 = txtMNGfu3.Value
        rMNG.MNGfu4 = txtMNGfu4.Value
        rMNG.MNGfu5 = txtMNGfu5.Value
        rMNG.MNGfu6 = txtMNGfu6.Value
        rMNG.MNGfu7 = txtMNGfu7.Value
        rMNG.MNGfa7 = txtMNGfa7.Value
        rMNG.MNGfu8 = txtMNGfu8.Value
        rMNG.MNGfr1 = txtMNGfr1.Value
        rMNG.MNGfr2 = txtMNGfr2.Value
        rMNG.MNGgwl = txtMNGgwl.Value

        ' Tag "NEU" inserts and any other tag updates; the update also carries the change stamp
        ' shown in TxtMNGaeda. A failed insert or update leaves the method with the form still
        ' open.
        If Me.Tag = "NEU" Then
            If rMNG.Insert_MAENGEL(rMNG) = False Then
                Exit Sub
            End If
        Else
            rMNG.MNGaeda = TxtMNGaeda.Text
            If rMNG.Update_MAENGEL(rMNG) = False Then
                Exit Sub
            End If
        End If

        ' The sender is accessed late-bound. A sender whose text is "Formblatt" ends the method
        ' right after the save with return code "done", skipping the warranty case, the mails and
        ' the form reset.
        If sender.text = "Formblatt" Then
            VELLENIA.syKonstanten.gCmdRC = "done"
            Exit Sub
        End If

        Dim nBTAid As String

        ' The MÄNGELART code table drives the follow-up: its third description "J" enables
        ' warranty case handling, and its second description "S" marks a special request.
        nBTAid = GBO.A_BO.LadeCodebezeichnung_3("MÄNGELART", rMNG.MNGmangelart, "A")
        ncia = GBO.A_BO.LadeCodebezeichnung_2("MÄNGELART", rMNG.MNGmangelart, "A")
        If nBTAid = "J" Then
            ' Without a linked warranty case, one is created only if at least one of the two owner
            ' addresses or the contractor is set. The first line of the description, taken through
            ' the rich text box, serves as its short text.
            If rMNG.MNGgfnummer = 0 Then
                RTFbeschreibung.Text = TxtMNGbeschreibung.Text

                If rMNG.MNGadnrEH <> 0 Or rMNG.MNGadnr2EH <> 0 Or rMNG.MNGadnrWV <> 0 Then
                    Dim oGF As New GBO.GFALL_verlinken_MG("MG", rMNG.MNGprojektnr, rMNG.MNGeinheitennr, rMNG.MNGadnrEH, rMNG.MNGadnr2EH, rMNG.MNGadnrWV, rMNG.MNGid, RTFbeschreibung.Lines(0), rMNG.MNGbeschreibung, Now.Date, nGFnummer, ncia)
                    ' A returned case number of 0 means no case was created and the defect stays
                    ' unlinked.
                    If oGF.aaGfnummer = 0 Then
                        ' kein Gewährleistungsfall angelegt
                    Else
                        ' The defect is read again before only the case number and position are
                        ' written through Update_MAENGEL_GF.
                        rMNG = rMNG.Read_MAENGEL(rMNG.MNGid)
                        rMNG.MNGgfnummer = oGF.aaGfnummer
                        rMNG.MNGgfnrpos = oGF.aaGfnrpos
                        rMNG.Update_MAENGEL_GF(rMNG)
                    End If
                End If
            Else
                ' For an existing case the title is rebuilt from the first description line.
                ' "Mangel: " is 8 characters plus up to 90, and "Sonderwunsch: " is 14 plus up to
                ' 85, so both titles stay within 99 characters.
                RTFbeschreibung.Text = TxtMNGbeschreibung.Text
                Dim rGF As New GBO.GFALL
                rGF = rGF.Read_GFALL(rMNG.MNGgfnummer)
                If ncia <> "S" Then rGF.GFbezeichnung = "Mangel: " & Strings.Left(RTFbeschreibung.Lines(0), 90)
                If ncia = "S" Then rGF.GFbezeichnung = "Sonderwunsch: " & Strings.Left(RTFbeschreibung.Lines(0), 85)
                rGF.GFbemerkung = rMNG.MNGbeschreibung
                rGF.Update_GFALL(rGF)

                ' The case's distribution list is deleted and rebuilt on every save: first owner,
                ' second owner, main contractor, then the other contractors. One rVTLG object is
                ' reused, and every field is reassigned before each insert.
                GBO.A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & rMNG.MNGgfnummer)
                Dim rVTLG As New GBO.GFALL_VTL
                If rMNG.MNGadnrEH > 0 Then
                    rVTLG.GFVgfnummer = rMNG.MNGgfnummer
                    rVTLG.GFVprojektnr = rMNG.MNGprojektnr
                    rVTLG.GFVadnr = rMNG.MNGadnrEH
                    rVTLG.GFVsort = GBO.ADRESSE.GetF_ADsube(rMNG.MNGadnrEH, False)
                    rVTLG.Insert_GFALL_VTL_nocheck(rVTLG)
                End If
                If rMNG.MNGadnr2EH > 0 Then
                    rVTLG.GFVgfnummer = rMNG.MNGgfnummer
                    rVTLG.GFVprojektnr = rMNG.MNGprojektnr
                    rVTLG.GFVadnr = rMNG.MNGadnr2EH
                    rVTLG.GFVsort = GBO.ADRESSE.GetF_ADsube(rMNG.MNGadnr2EH, False)
                    rVTLG.Insert_GFALL_VTL_nocheck(rVTLG)
                End If
                If rMNG.MNGadnrWV > 0 Then
                    rVTLG.GFVgfnummer = rMNG.MNGgfnummer
                    rVTLG.GFVprojektnr = rMNG.MNGprojektnr
                    rVTLG.GFVadnr = rMNG.MNGadnrWV
                    rVTLG.GFVsort = GBO.ADRESSE.GetF_ADsube(rMNG.MNGadnrWV, False)
                    rVTLG.Insert_GFALL_VTL_nocheck(rVTLG)

                End If
                ' Rows 2..n of dT are the same additional contractors that were joined into
                ' MNGweitere above, here inserted with their address numbers.
                For x = 2 To dT.Rows.Count
                    rVTLG.GFVgfnummer = rMNG.MNGgfnummer
                    rVTLG.GFVprojektnr = rMNG.MNGprojektnr
                    rVTLG.GFVadnr = dT.Rows(x - 1)("ADNR")
                    rVTLG.GFVsort = dT.Rows(x - 1)("SUBE")
                    rVTLG.Insert_GFALL_VTL_nocheck(rVTLG)
                Next

            End If
        End If


        ' The assignment mail goes out only when the checkbox is set, the responsible user is
        ' someone other than the current Windows user, and that user's record supplied a non-empty
        ' email address.
        If CHKmsgzustaendig.Checked = True And txtMNGzustaendig.Text <> VELLENIA.syKonstanten.gWinUser And Len(nEmail) > 0 Then
            If txtSUBE1.Text = Nothing Then txtSUBE1.Text = ""
            ' The body is an HTML table with one row per field; gAZ is placed around the attribute
            ' values, and line breaks in the buyer and description texts become <br>.
            Dim nMsgbody As String = "<table border = " & VELLENIA.syKonstanten.gAZ & "1" _
                & VELLENIA.syKonstanten.gAZ & " style=" & VELLENIA.syKonstanten.gAZ _
                & "MARGIN-TOP: 0px; FONT-SIZE: 10pt; MARGIN-BOTTOM: 0px; COLOR: #000000; FONT-FAMILY:" & VELLENIA.syKonstanten.gMailFont & VELLENIA.syKonstanten.gAZ & ">" _
                & HtmlTabZeile("Projekt", rMNG.MNGprojektnr & " - " & txtPJNAME.Text) _
                & HtmlTabZeile("Einheit", rMNG.MNGeinheitennr) _
                & HtmlTabZeile("Käufer", txtSUBE1.Text.Replace(vbCrLf, "<br>")) _
                & HtmlTabZeile("Beschreibung", rMNG.MNGbeschreibung.Replace(vbCrLf, "<br>")) _
                & HtmlTabZeile("Unternehmer", txtLIEF.Text) & "</table>"
            Dim psig = ""
            ' When the user's signature file exists, BodyMerge combines the signature with the
            ' table; otherwise the table is wrapped in a bare HTML page.
            If VELLENIA.syFunktionen.FileExists(GBO.A_BO.gUSR.USRmailsig) Then
                psig = BodyMerge(VELLENIA.syFunktionen.SigFileRead(GBO.A_BO.gUSR.USRmailsig, ""), nMsgbody)
            Else
                psig = "<HTML><BODY>" & nMsgbody & "</BODY></HTML>"
            End If
            Dim oAtt As New ArrayList()
            VELLENIA.syFunktionen.SendEmail(0, 0, 0, 0, nEmail, "", "", "Pelvetor: Neuer Mangel zugewiesen ...", psig, oAtt, "MG:0", "", "0", False, "", "0", "", "", "", "", Nothing)
        Else

        End If
        ' A first character of gCustOpt37 other than "J" selects the built-in closing mail; "J"
        ' selects the Outlook template path sent directly over SMTP.
        If VELLENIA.syKonstanten.gCustOpt37.Substring(0, 1) <> "J" Then
            ' Email senden 
            If nclosed = True And rMNG.MNGadnrERL > 0 And rMNG.MNGmailto = "" Then
                Dim temail As String = GBO.ADRESSE.GetF_ADemail(rMNG.MNGadnrERL)
                If Len(temail) > 0 Then
                    If txtSUBE1.Text = Nothing Then txtSUBE1.Text = ""
                    ' The prepared address supplies the salutation that starts the closing mail's
                    ' body.
                    Dim rADR As New GBO.Adresse_aufbereitet(rMNG.MNGadnrERL, "*", False, True)
                    Dim nMsgbody As String = rADR.aaAnredeP & "<br><br><table border = " & VELLENIA.syKonstanten.gAZ & "1" _
                        & VELLENIA.syKonstanten.gAZ & " style=" & VELLENIA.syKonstanten.gAZ _
                        & "MARGIN-TOP: 0px; FONT-SIZE: 10pt; MARGIN-BOTTOM: 0px; COLOR: #000000; FONT-FAMILY:" & VELLENIA.syKonstanten.gMailFont & VELLENIA.syKonstanten.gAZ & ">" _
                        & HtmlTabZeile("Projekt", rMNG.MNGprojektnr & " - " & txtPJNAME.Text) _
                        & HtmlTabZeile("Einheit", rMNG.MNGeinheitennr) _
                        & HtmlTabZeile("Käufer", txtSUBE1.Text.Replace(vbCrLf, "<br>")) _
                        & HtmlTabZeile("Beschreibung", rMNG.MNGbeschreibung.Replace(vbCrLf, "<br>")) _
                        & HtmlTabZeile("Unternehmer", txtLIEF.Text) _
                        & IIf(rMNG.MNGfestgest_am > #1/1/1901#, HtmlTabZeile("festgestellt", Format(rMNG.MNGfestgest_am, VELLENIA.syKonstanten.gDatfmt) & " | " & rMNG.MNGfestgest_von), Nothing) _
                        & IIf(rMNG.MNGgemeldet_am > #1/1/1901#, HtmlTabZeile("gemeldet", Format(rMNG.MNGgemeldet_am, VELLENIA.syKonstanten.gDatfmt) & " | " & rMNG.MNGgemeldet_von), Nothing) _
                        & IIf(rMNG.MNGabnahmedatum > #1/1/1901#, HtmlTabZeile("abgenommen", Format(rMNG.MNGabnahmedatum, VELLENIA.syKonstanten.gDatfmt) & " | " & rMNG.MNGabnahme_von), Nothing) _
                        & "</table>"

                    ' Here the table is passed as the second argument of SigFileRead rather than
                    ' merged through BodyMerge as in the assignment mail.
                    Dim psig = ""
                    If VELLENIA.syFunktionen.FileExists(GBO.A_BO.gUSR.USRmailsig) Then
                        psig = VELLENIA.syFunktionen.SigFileRead(GBO.A_BO.gUSR.USRmailsig, nMsgbody)
                    Else
                        psig = "<HTML><BODY>" & nMsgbody & "</BODY></HTML>"
                    End If
                    Dim oAtt As New ArrayList()
                    ' The subject comes from option PARSY7.m1 with a fixed default. &P becomes the
                    ' project name, &T the unit and &K the buyer text. With a second owner, line
                    ' breaks in the buyer text turn into "+", so "A", break, "B" gives "A+B";
                    ' otherwise the breaks are removed.
                    Dim smsg As String = GBO.Programmoptionen.PARSY7.m1
                    If Len(smsg) = 0 Then smsg = "Pelvetor: Mangel wurde behoben"
                    smsg = smsg.Replace("&P", txtPJNAME.Text)
                    smsg = smsg.Replace("&T", rMNG.MNGeinheitennr)
                    If rMNG.MNGadnr2EH > 0 Then
                        smsg = smsg.Replace("&K", txtSUBE1.Text.Replace(vbCrLf, "+"))
                    Else
                        smsg = smsg.Replace("&K", txtSUBE1.Text.Replace(vbCrLf, ""))
                    End If
                    VELLENIA.syFunktionen.SendEmail(rMNG.MNGprojektnr, 0, 0, rMNG.MNGadnrERL, temail, "", "", smsg, psig, oAtt,
                                                "MG:" & rMNG.MNGid, "", "0", True, "", "0", "", "", "", rMNG.MNGeinheitennr, Nothing)

                    rMNG.Update_MAENGEL_mailto(rMNG)
                End If
            End If
        Else
            If nclosed = True And rMNG.MNGadnrERL > 0 And rMNG.MNGmailto = "" Then
                ' Mangel_Kontakt supplies extra To and Cc addresses for the defect; a message
                ' appears only when neither it nor the prepared address yields an email.
                Dim rMsg As New GBO.Mangel_Kontakt(rMNG)
                Dim rADR As New GBO.Adresse_aufbereitet(rMNG.MNGadnrERL, "P", False, True)

                If rADR.aaEmail = "" And rMsg.EmailTo = "" Then
                    MsgBox("Keine Mailadresse für Benachrichtigung vorhanden", , "Email Kunde")
                Else
                    Dim rCPS As New GBO.CODE_POS
                    ' The template entry is looked up first for the project's country, then
                    ' generically. An empty CODE_POS as last resort makes CTPtxt2 empty, so no
                    ' mail is sent.
                    rCPS = rCPS.Lade_CODE_POS("VORLAGEN_" & rPJ.PJland2, "MNG")
                    If rCPS Is Nothing Then
                        rCPS = New GBO.CODE_POS
                        rCPS = rCPS.Lade_CODE_POS("VORLAGEN", "MNG")
                        If rCPS Is Nothing Then
                            rCPS = New GBO.CODE_POS
                        End If
                    End If
                    If rCPS.CTPtxt2 = "" Then
                        ' Keine Vorlage hinterlegt
                    Else
                        ' CTPtxt2 names an Outlook message file under gDokPath. It is opened
                        ' read-only, and Using disposes it after the mail is built and sent.
                        Using mailTpl As New MsgReader.Outlook.Storage.Message(VELLENIA.syKonstanten.gDokPath & "\" & rCPS.CTPtxt2, FileAccess.Read)
                            If mailTpl.BodyHtml Is Nothing Then
                                MsgBox("Vorlage für Email ist nicht im HTML-Format", , "Email Kunde")
                            Else

                                Dim mail As New System.Net.Mail.MailMessage()
                                With mail
                                    ' The sender is the project's mail address and the main
                                    ' recipient the prepared address's email.
                                    .From = New System.Net.Mail.MailAddress(rPJ.PJpwaemail)
                                    .To.Add(New System.Net.Mail.MailAddress(rADR.aaEmail))
                                    ' Extra contact addresses are added as CC only when they
                                    ' differ from the main recipient, so nobody receives the mail
                                    ' twice.
                                    If rMsg.EmailTo <> "" And rADR.aaEmail <> rMsg.EmailTo Then
                                        .CC.Add(New System.Net.Mail.MailAddress(rMsg.EmailTo))
                                    End If
                                    If rMsg.EmailCc <> "" And rADR.aaEmail <> rMsg.EmailCc Then
                                        .CC.Add(New System.Net.Mail.MailAddress(rMsg.EmailCc))
                                    End If
                                    ' The subject uses plain placeholders (&P, &T, &ID, &R). The HTML
                                    ' body stores the ampersand encoded, so the body replacements
                                    ' below search for "&amp;P", "&amp;T" and so on.
                                    .Subject = mailTpl.Subject.Replace("&P", rPJ.PJname).Replace("&T", rMNG.MNGeinheitennr).Replace("&ID", rMNG.MNGid).Replace("&R", GBO.A_BO.LadeCodebezeichnung("RAUM", rMNG.MNGraum, "A"))
                                    ' Body placeholders: &ID defect id, &A salutation, &P project,
                                    ' &T unit, &R room text, &B description with <br> breaks, &FK
                                    ' the fd5 date in short format. &ID is replaced before &A, and
                                    ' &FK is replaced last.
                                    .Body = mailTpl.BodyHtml.Replace("&amp;ID", rMNG.MNGid).Replace("&amp;A", rADR.aaAnrede).Replace("&amp;P", rPJ.PJname).Replace("&amp;T", rMNG.MNGeinheitennr).Replace("&amp;R", GBO.A_BO.LadeCodebezeichnung("RAUM", rMNG.MNGraum, "A")).Replace("&amp;B", rMNG.MNGbeschreibung.Replace(vbCrLf, "<br>")).Replace("&amp;FK", rMNG.MNGfd5.ToShortDateString)
                                    .IsBodyHtml = True

                                    ' Template attachments are copied as inline parts, keeping
                                    ' their ContentId so images referenced from the HTML body
                                    ' still resolve. The attachment name is set to the text after
                                    ' the last dot ("logo.png" gives "png"), and the full file
                                    ' name goes into the content disposition.
                                    For Each item As Object In mailTpl.Attachments
                                        Dim att As Storage.Attachment = DirectCast(item, Storage.Attachment)
                                        Dim stream As Stream = New System.IO.MemoryStream(att.Data)
                                        Dim attch As New System.Net.Mail.Attachment(stream, att.FileName.Substring(att.FileName.LastIndexOf(".") + 1))
                                        attch.ContentId = att.ContentId
                                        attch.ContentDisposition.FileName = att.FileName
                                        attch.ContentDisposition.Inline = True
                                        .Attachments.Add(attch)
                                    Next
                                End With

                                Dim smtp As New System.Net.Mail.SmtpClient()
                                ' SmtpClient.Timeout is in milliseconds, so 50000 allows 50
                                ' seconds per send.
                                smtp.Timeout = 50000
                                ' PARPC4.x1 holds "host|port|ssl", e.g. "host|587|J" gives port
                                ' 587 with SSL on. PARPC4.x3 supplies user name and password in
                                ' its second and third pipe fields; its first field is not read
                                ' here.
                                smtp.Host = GBO.Programmoptionen.PARPC4.x1.Split("|")(0)
                                smtp.Port = GBO.Programmoptionen.PARPC4.x1.Split("|")(1)
                                smtp.EnableSsl = IIf(GBO.Programmoptionen.PARPC4.x1.Split("|")(2) = "J", True, False)
                                If GBO.Programmoptionen.PARPC4.x3 <> "" Then
                                    smtp.Credentials = New System.Net.NetworkCredential(GBO.Programmoptionen.PARPC4.x3.Split("|")(1), GBO.Programmoptionen.PARPC4.x3.Split("|")(2))
                                End If
                                ' A send error is only shown. Update_MAENGEL_mailto runs only when
                                ' Send succeeded, so a later save can notify again.
                                Try
                                    smtp.Send(mail)

                                    ' Email-Benachrichtigung eintragen
                                    rMNG.Update_MAENGEL_mailto(rMNG)
                                Catch ex As Exception
                                    MsgBox("Fehler beim Senden Abschluss-Email " & vbCrLf & ex.ToString, , "Mängel bearbeiten")
                                End Try
                            End If
                        End Using
                    End If
                End If
            End If
        End If

        ' MangelErstellt tells the caller a defect was saved; the "weitere" branch sets it back to
        ' False because the form starts a new entry.
        MangelErstellt = True
        If CHKweitere.Checked = True Then
            MangelErstellt = False
            ' Resetting Tag to "NEU" makes the next OK insert. Project, unit and the main
            ' contractor stay in place, while dates, users, case links and stamps are cleared.
            Me.Tag = "NEU"
            lblHeader.Text = "Mangel erfassen"

            CHKweitere.Checked = False
            lblCHKweitere.Text = "Weiteren Mangel eingeben"
            nGFnummer = 0
            txtMNGarchiviert.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELSTATUS", "A")
            txtMNGarchiviert.Text = "0"
            TxtMNGwvnr.Text = 0
            TxtMNGadnrWV.Text = rMNG.MNGadnrWV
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
            txtMNGfd3.Value = Nothing
            txtMNGfd4.Value = Nothing
            txtMNGfd5.Value = Nothing
            txtMNGfd6.Value = Nothing
            txtMNGfd7.Value = Nothing
            txtMNGfd8.Value = Nothing
            txtMNGgwl.Value = Nothing
            txtMNGfu1.Text = Nothing
            txtMNGfu2.Text = Nothing
            txtMNGfu3.Text = Nothing
            txtMNGfu4.Text = Nothing
            txtMNGfu5.Text = Nothing
            txtMNGfu6.Text = Nothing
            txtMNGfu7.Text = Nothing
            txtMNGfa7.Text = Nothing
            txtMNGfu8.Text = Nothing
            txtMNGfr1.Text = Nothing
            txtMNGfr2.Text = Nothing
            ' Tabs that need a saved record are disabled until the new defect is stored.
            TabControl.Tabs("Bearbeitung").Enabled = False
            TabControl.Tabs("Anlagen").Enabled = False
            ' With option PARSY7.x2 the assignment-mail checkbox is shown and pre-checked for each
            ' new entry.
            If GBO.Programmoptionen.PARSY7.x2 = "J" Then
                lblmsgzustaendig.Visible = True
                CHKmsgzustaendig.Visible = True
                CHKmsgzustaendig.Checked = True
            End If

            ' Unless option PARMNG.x2 is "J", the new id is fetched at once and the main
            ' contractor is stored against it in MAENGEL_AD, so Unternehmer_einlesen can load it
            ' for the fresh entry.
            If GBO.Programmoptionen.PARMNG.x2 <> "J" Then
                TxtMNGid.Text = GBO.A_BO.GetNewRecordID("MNG")
                Dim rAD As New GBO.MAENGEL_AD
                rAD.MNAid = TxtMNGid.Value
                rAD.MNAadnr = rMNG.MNGadnrWV
                rAD.Insert_MAENGEL_AD(rAD)

            End If
            rMNG = Nothing
            cmdExit.Enabled = True
            Unternehmer_einlesen()
            Exit Sub
        Else
            ' Without another entry the return code "ok" is set and the hosting parent control is
            ' disposed, which closes the editor.
            VELLENIA.syKonstanten.gCmdRC = "ok"
            Me.Parent.Dispose()
            Exit Sub
        End If


    End Sub
#End Region
End Class
