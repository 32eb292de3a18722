' Saves the defect record edited in this control and drives the follow-up actions around it.
' cmdOK_Click validates project, description and responsible user, copies the form fields into a
' MAENGEL object, and inserts or updates it depending on Tag ("NEU" or "UPD"). For defect types
' whose code lookup yields "J" it then creates or refreshes a linked GFALL record and its
' GFALL_VTL rows. It stages mail recipient, subject and HTML body in the gMangelMail globals
' rather than sending anything, then either resets the form for another entry or sets gCmdRC and
' disposes the parent. cmdWVcreate_Click builds an unsaved MAENGEL from the same fields and opens
' a follow-up dialog with it.
Imports System.Data.SqlClient
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid

Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Validation gathers every message into cerror and focuses only the first failing field,
    ''' because Focus is called only while cerror is still empty.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim x As New GBO.MAENGEL
        Dim cerror As String, cmail As String
        Dim user As New GBO.BENUTZER

        ' A runtime error from here on skips all remaining steps and shows the error number and
        ' text; a record already inserted or updated stays saved.
        On Error GoTo LOKError

        ' The project name lookup doubles as the project check: an empty name means the number is
        ' invalid. The name is reused later in the mail table and subject.
        txtPJNAME.Text = PROJEKT.GetF_PJname(TxtMNGprojektnr.Value)
        If Len(txtPJNAME.Text) = 0 Then
            If Len(cerror) = 0 Then TxtMNGprojektnr.Focus()
            cerror &= "- Projektnummer ist ungülig" & vbCrLf
        End If
        If Len(TxtMNGbeschreibung.Text) = 0 Then
            If Len(cerror) = 0 Then TxtMNGbeschreibung.Focus()
            cerror &= "- Beschreibung fehlt" & vbCrLf
        End If

        ' An empty responsible field falls back to the Windows user in gWinUser before the lookup,
        ' so the check below fails only for a name Read_BENUTZER cannot find.
        If Len(txtMNGzustaendig.Text) = 0 Then
            txtMNGzustaendig.Text = gWinUser
        End If
        ' cmail receives the responsible user's mail address only when the lookup succeeds; it
        ' decides later whether the assignment mail is staged.
        user = user.Read_BENUTZER(txtMNGzustaendig.Text, False)
        If user Is Nothing = True Then
            If Len(cerror) = 0 Then txtMNGzustaendig.Focus()
            cerror &= "- Zuständig ungültig" & vbCrLf
        Else
            cmail = user.USRemail
        End If
        If Len(cerror) > 0 Then
            cerror = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & cerror
            MsgBox(cerror, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' Runs the unit field's Leave handler with no sender before values are copied, so whatever
        ' it refreshes on leaving the field is in place even if the user never left it.
        Call TxtMNGeinheitennr_Leave(Nothing, Nothing)

        ' For an update the stored record is loaded first, so properties not assigned below keep
        ' their stored values; for a new record x stays a fresh object.
        If Me.Tag = "UPD" Then x = x.Read_MAENGEL(CLng(TxtMNGid.Value))
        x.MNGid = TxtMNGid.Value
        x.MNGprojektnr = TxtMNGprojektnr.Value
        x.MNGeinheitennr = TxtMNGeinheitennr.Value
        x.MNGwvnr = TxtMNGwvnr.Value
        ' The first row of dT supplies MNGadnrWV and the name shown in txtLIEF; with no rows both
        ' become 0 and blank. The remaining rows are handled separately below.
        If dT.Rows.Count > 0 Then
            x.MNGadnrWV = dT.Rows(0).Item("ADNR")
            txtLIEF.Text = ADRESSE.GetF_ADsube(x.MNGadnrWV, False)
        Else
            x.MNGadnrWV = 0
            txtLIEF.Text = ""
        End If
        x.MNGadnrEH = TxtMNGadnrEH.Value
        x.MNGadnr2EH = TxtMNGadnr2EH.Value

        x.MNGadnr = txtMNGadnr.Value
        If TxtMNGmangelart.SelectedItem Is Nothing Then
            x.MNGmangelart = Nothing
        Else
            x.MNGmangelart = TxtMNGmangelart.SelectedItem.DataValue
        End If
        x.MNGkurztext = txtMNGkurztext.Value
        x.MNGweiterv = txtMNGweiterv.Value
        x.MNGbeschreibung = TxtMNGbeschreibung.Value
        x.MNGfestgest_am = TxtMNGfestgest_am.Value
        x.MNGfestgest_von = TxtMNGfestgest_von.Value
        x.MNGgemeldet_am = TxtMNGgemeldet_am.Value
        x.MNGgemeldet_von = txtMNGgemeldet_von.Value
        x.MNGweiterl_am = txtMNGweiterl_am.Value
        x.MNGweiterl_an = txtMNGweiterl_an.Value
        x.MNGabnahmedatum = TxtMNGabnahmedatum.Value
        x.MNGabnahme_von = txtMNGabnahme_von.Value
        x.MNGfaellig = txtMNGfaellig.Value
        x.MNGerledigt = ChkMNGerledigt.Checked
        x.MNGgfnummer = txtMNGgfnummer.Value
        x.MNGgfnrpos = txtMNGgfnrpos.Value
        x.MNGzustaendig = txtMNGzustaendig.Value
        x.MNGmailto = txtMNGmailto.Value
        x.MNGadnrERL = txtMNGadnrERL.Value
        x.MNGloek = TxtMNGloek.Value
        x.MNGversnr = txtMNGversnr.Value
        x.MNGschaden = TxtMNGschaden.Value
        x.MNGgutachten = chkMNGgutachten.Checked
        ' SelectedItem is read without a Nothing check here and for archive, floor, room and work,
        ' so these combos are expected to have a selection; without one the handler at LOKError
        ' runs before anything is saved.
        x.MNGzustbereich = txtMNGzustbereich.SelectedItem.DataValue
        Dim iAnz As Long = dT.Rows.Count
        ' Starts at 2 and reads row i - 1, so the first row is skipped. With 3 rows, rows 1 and 2
        ' become "B" & vbCrLf & "C". With 0 or 1 rows the loop does not run and MNGweitere stays
        ' empty.
        x.MNGweitere = ""
        For i As Long = 2 To iAnz
            If i = 2 Then
                x.MNGweitere = dT.Rows(i - 1)("SUBE")
            Else
                x.MNGweitere = x.MNGweitere & vbCrLf & dT.Rows(i - 1)("SUBE")
            End If
        Next
        x.MNGarchiviert = txtMNGarchiviert.SelectedItem.DataValue
        x.MNGkdbrief = chkMNGkdbrief.Checked
        x.MNGlage = txtMNGlage.Text
        x.MNGgeschoss = txtMNGgeschoss.SelectedItem.DataValue
        x.MNGraum = txtMNGraum.SelectedItem.DataValue
        x.MNGarbeiten = txtMNGarbeiten.SelectedItem.DataValue

        ' The trade value has the form "group.number": "12.3" sets MNGgewgruppe to "12" and
        ' MNGgewerknr to "3". No selection or "0" leaves both unchanged.
        If txtMNGgewerk.SelectedItem Is Nothing = False Then
            If txtMNGgewerk.SelectedItem.DataValue <> "0" Then
                x.MNGgewgruppe = txtMNGgewerk.SelectedItem.DataValue.ToString.Split(".")(0)
                x.MNGgewerknr = txtMNGgewerk.SelectedItem.DataValue.ToString.Split(".")(1)
            End If
        End If

        ' After an insert the new id and description are copied into MNGid and MNGbeschreibung of
        ' this control. If Insert or Update returns False, the handler exits and none of the
        ' follow-up steps run.
        If Me.Tag = "NEU" Then
            If x.Insert_MAENGEL(x) = False Then Exit Sub
            MNGid = x.MNGid
            MNGbeschreibung = x.MNGbeschreibung
        Else
            x.MNGaeda = txtMNGaeda.Text
            If x.Update_MAENGEL(x) = False Then Exit Sub
        End If

        ' Two lookups on the same "MÄNGELART" code: the _3 result "J" decides whether a GFALL link
        ' is maintained, and the _2 result catyp1 picks special-request wording ("S") over defect
        ' wording.
        Dim catyp As String = A_BO.LadeCodebezeichnung_3("MÄNGELART", x.MNGmangelart, "A")
        Dim catyp1 As String = A_BO.LadeCodebezeichnung_2("MÄNGELART", x.MNGmangelart, "A")

        If catyp = "J" Then
            ' With no linked GFALL yet, GFALL_verlinken_MG may create one, using the first
            ' description line. A returned number of 0 means nothing was linked and LOKSkip
            ' bypasses the linking steps.
            If x.MNGgfnummer = 0 Then
                RTFbeschreibung.Text = TxtMNGbeschreibung.Text
                If x.MNGadnrEH <> 0 Or x.MNGadnr2EH <> 0 Or x.MNGadnrWV <> 0 Then
                    Dim xx As New GBO.GFALL_verlinken_MG("MG", x.MNGprojektnr, x.MNGeinheitennr, x.MNGadnrEH, x.MNGadnr2EH, x.MNGadnrWV, x.MNGid, RTFbeschreibung.Lines(0), x.MNGbeschreibung, Now.Date, nGFnummer, catyp1)           ' hier wird unter Umständen ein GFALL angelegt
                    If xx.aaGfnummer = 0 Then GoTo LOKSkip
                    ' The record is re-read before storing the new GFALL number and position,
                    ' which Update_MAENGEL_GF writes.
                    x = x.Read_MAENGEL(x.MNGid)
                    x.MNGgfnummer = xx.aaGfnummer
                    x.MNGgfnrpos = xx.aaGfnrpos
                    x.Update_MAENGEL_GF(x)
                End If
            Else
                ' RTFbeschreibung is filled only to split the description into lines; Lines(0) is
                ' the first line used in the title.
                RTFbeschreibung.Text = TxtMNGbeschreibung.Text
                Dim gfall As New GBO.GFALL
                gfall = gfall.Read_GFALL(x.MNGgfnummer)
                Select Case catyp1
                    Case Is <> "S"
                        ' Title lengths stay bounded: "Mangel: " (8 chars) plus at most 90 gives
                        ' 98, "Sonderwunsch: " (14 chars) plus at most 85 gives 99.
                        gfall.GFbezeichnung = "Mangel: " & Strings.Left(RTFbeschreibung.Lines(0), 90)
                    Case "S"
                        gfall.GFbezeichnung = "Sonderwunsch: " & Strings.Left(RTFbeschreibung.Lines(0), 85)
                End Select
                gfall.GFbemerkung = x.MNGbeschreibung
                gfall.Update_GFALL(gfall)
                ' Existing distribution rows for this GFALL are deleted and rebuilt from the
                ' current addresses, so repeated saves do not accumulate rows. One gv object
                ' serves every insert, each time with all four fields overwritten.
                A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & x.MNGgfnummer)
                Dim gv As New GBO.GFALL_VTL
                If x.MNGadnrEH > 0 Then
                    gv.GFVgfnummer = x.MNGgfnummer
                    gv.GFVprojektnr = x.MNGprojektnr
                    gv.GFVadnr = x.MNGadnrEH
                    gv.GFVsort = GBO.ADRESSE.GetF_ADsube(x.MNGadnrEH, False)
                    gv.Insert_GFALL_VTL_nocheck(gv)
                End If
                If x.MNGadnr2EH > 0 Then
                    gv.GFVgfnummer = x.MNGgfnummer
                    gv.GFVprojektnr = x.MNGprojektnr
                    gv.GFVadnr = x.MNGadnr2EH
                    gv.GFVsort = GBO.ADRESSE.GetF_ADsube(x.MNGadnr2EH, False)
                    gv.Insert_GFALL_VTL_nocheck(gv)
                End If
                If x.MNGadnrWV > 0 Then
                    gv.GFVgfnummer = x.MNGgfnummer
                    gv.GFVprojektnr = x.MNGprojektnr
                    gv.GFVadnr = x.MNGadnrWV
                    gv.GFVsort = GBO.ADRESSE.GetF_ADsube(x.MNGadnrWV, False)
                    gv.Insert_GFALL_VTL_nocheck(gv)
                End If
                Dim iAnz1 As Long = dT.Rows.Count
                ' Same skip-the-first-row loop as for MNGweitere: rows 2 to n add further
                ' addresses, since the first row's address was already inserted as MNGadnrWV.
                For i As Long = 2 To iAnz1
                    gv.GFVgfnummer = x.MNGgfnummer
                    gv.GFVprojektnr = x.MNGprojektnr
                    gv.GFVadnr = CLng(dT.Rows(i - 1)("ADNR"))
                    gv.GFVsort = CStr(dT.Rows(i - 1)("SUBE"))
                    gv.Insert_GFALL_VTL_nocheck(gv)
                Next
            End If
        End If

LOKSkip:

        ' Runs only with the checkbox set and a mail address found. Nothing is sent here;
        ' recipient, subject and body are left in gMangelMailTo, gMangelMailSubject and
        ' gMangelMailBody.
        If CHKmsgzustaendig.Checked And Len(cmail) > 0 Then        '********  Mail senden ***************
            ' Ensures the Replace calls on txtSUBE1.Text below work on a string.
            If txtSUBE1.Text = Nothing Then
                txtSUBE1.Text = ""
            End If

            Dim cmtext As String
            ' HtmlTabZeile adds one row per label and value; line breaks in buyer and description
            ' become <br> so they survive in HTML.
            cmtext = "<table border = " & gAZ & "1" & gAZ & " style=" & gAZ & "MARGIN-TOP: 0px; FONT-SIZE: 10pt; MARGIN-BOTTOM: 0px; COLOR: #000000; FONT-FAMILY:" & gMailFont & gAZ & ">" &
            HtmlTabZeile("Projekt", x.MNGprojektnr & " - " & txtPJNAME.Text) &
            HtmlTabZeile("Einheit", x.MNGeinheitennr) &
            HtmlTabZeile("Käufer", txtSUBE1.Text.Replace(vbCrLf, "<br>")) &
            HtmlTabZeile("Beschreibung", x.MNGbeschreibung.Replace(vbCrLf, "<br>")) &
            HtmlTabZeile("Unternehmer", txtLIEF.Text) &
            "</table>"

            Dim cbBODY As String
            ' If the current user's signature file exists, BodyMerge combines its content with the
            ' table; otherwise the table is wrapped in a bare HTML document.
            If syFunktionen.FileExists(A_BO.gUSR.USRmailsig) = True Then
                cbBODY = BodyMerge(syFunktionen.SigFileRead(A_BO.gUSR.USRmailsig, ""), cmtext)
            Else
                cbBODY = "<HTML><BODY>" & cmtext & "</BODY></HTML>"
            End If

            Dim alAttachments As New ArrayList()
            gMangelMailTo = cmail
            gMangelMailSubject = "Pelvetor: Neuer Mangel zugewiesen ..."
            gMangelMailBody = cbBODY

        End If

        ' Runs when nclosed is set and a completion address is stored. It overwrites the same
        ' gMangelMail globals, so when both blocks apply only this completion mail remains staged.
        If nclosed And x.MNGadnrERL > 0 Then            '********  Mail senden ERLEDIT ***************
            Dim cmail2 As String = ADRESSE.GetF_ADemail(x.MNGadnrERL)
            If Len(cmail2) > 0 Then
                If txtSUBE1.Text = Nothing Then
                    txtSUBE1.Text = ""
                End If
                Dim cmtext1 As String
                cmtext1 = "<table border = " & gAZ & "1" & gAZ & " style=" & gAZ & "MARGIN-TOP: 0px; FONT-SIZE: 10pt; MARGIN-BOTTOM: 0px; COLOR: #000000; FONT-FAMILY:" & gMailFont & gAZ & ">" &
                HtmlTabZeile("Projekt", x.MNGprojektnr & " - " & txtPJNAME.Text) &
                HtmlTabZeile("Einheit", x.MNGeinheitennr) &
                HtmlTabZeile("Käufer", txtSUBE1.Text.Replace(vbCrLf, "<br>")) &
                HtmlTabZeile("Beschreibung", x.MNGbeschreibung.Replace(vbCrLf, "<br>")) &
                HtmlTabZeile("Unternehmer", txtLIEF.Text) &
                HtmlTabZeile("festgestellt", Format(x.MNGfestgest_am, gDatfmt) & " | " & x.MNGfestgest_von) &
                HtmlTabZeile("gemeldet", Format(x.MNGgemeldet_am, gDatfmt) & " | " & x.MNGgemeldet_von) &
                HtmlTabZeile("abgenommen", Format(x.MNGabnahmedatum, gDatfmt) & " | " & x.MNGabnahme_von) &
                "</table>"
                Dim cbBODY1 As String
                If syFunktionen.FileExists(A_BO.gUSR.USRmailsig) = True Then
                    cbBODY1 = BodyMerge(syFunktionen.SigFileRead(A_BO.gUSR.USRmailsig, ""), cmtext1)
                Else
                    cbBODY1 = "<HTML><BODY>" & cmtext1 & "</BODY></HTML>"
                End If
                Dim alAttachments1 As New ArrayList()
                ' The subject comes from a program option, with a built-in default when empty.
                ' Placeholders are replaced: "&P / &T" with project "Nord" and unit 5 gives "Nord
                ' / 5".
                Dim Betreff As String = Programmoptionen.PARSY7.m1
                If Len(Betreff) = 0 Then
                    Betreff = "Pelvetor: Mangel wurde behoben"
                End If
                Betreff = Betreff.Replace("&P", txtPJNAME.Text)
                Betreff = Betreff.Replace("&T", x.MNGeinheitennr)
                ' With a second owner address the buyer lines are joined with "+", otherwise the
                ' line breaks are simply removed.
                If x.MNGadnr2EH > 0 Then
                    Betreff = Betreff.Replace("&K", txtSUBE1.Text.Replace(vbCrLf, "+"))
                Else
                    Betreff = Betreff.Replace("&K", txtSUBE1.Text.Replace(vbCrLf, ""))
                End If
                gMangelMailTo = cmail2
                gMangelMailSubject = Betreff
                gMangelMailBody = cbBODY1
            End If
        End If

        '- DTL bereinigen + Focus umsetzen
        If CHKweitere.Checked = True Then
            ' With CHKweitere checked the control stays open for a further entry: contractor,
            ' description, damage and insurance fields are cleared, while project, unit and the
            ' other fields keep their values.
            TxtMNGadnrWV.Value = 0
            txtMNGweitere.Text = ""
            TxtMNGbeschreibung.Text = ""
            TxtMNGschaden.Value = 0
            txtMNGversnr.Text = ""
            chkMNGgutachten.Checked = False
            txtLIEF.Text = ""

            '- neue Id generieren
            If Programmoptionen.PARMNG.x2 <> "J" Then
                ' Unless option PARMNG.x2 is "J", a new id is fetched at once and a MAENGEL_AD row
                ' links it to x.MNGadnrWV, the contractor of the record just saved.
                TxtMNGid.Text = A_BO.GetNewRecordID("MNG")
                '- Add Mangel zu mander AD
                Dim xMA As New GBO.MAENGEL_AD
                xMA.MNAid = TxtMNGid.Value
                xMA.MNAadnr = x.MNGadnrWV
                xMA.Insert_MAENGEL_AD(xMA)
            End If

        Else
            ' gCmdRC tells the caller how the dialog ended, "ok" here and "exit" in cmdExit_Click;
            ' disposing Parent closes the hosting window.
            gCmdRC = "ok"
            Me.Parent.Dispose()
        End If

        Exit Sub
LOKError:
        ' The title names this handler so the message can be traced to the save step.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in MAENGEL_cmdOK_Click")

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        ' Closes without saving; any changes on the form are discarded.
        gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub

    Private Sub cmdWVcreate_Click(sender As Object, e As EventArgs) Handles cmdWVcreate.Click

        ' For a new record the id is checked first; when Check_MangelId returns True the dialog is
        ' not opened and the id field gets focus.
        If Me.Tag = "NEU" Then
            If Check_MangelId() = True Then
                TxtMNGid.Focus()
                Exit Sub
            End If
        End If
        ' x is never saved here; it only carries the current form values into the follow-up
        ' dialog. Unlike cmdOK_Click, MNGweitere comes from txtMNGweitere and trade and floor are
        ' not set.
        Dim x As New GBO.MAENGEL
        x.MNGid = TxtMNGid.Value
        x.MNGprojektnr = TxtMNGprojektnr.Value
        x.MNGeinheitennr = TxtMNGeinheitennr.Value
        x.MNGwvnr = TxtMNGwvnr.Value
        If dT.Rows.Count > 0 Then
            x.MNGadnrWV = dT.Rows(0).Item("ADNR")
        Else
            x.MNGadnrWV = 0
        End If
        x.MNGadnrEH = TxtMNGadnrEH.Value
        x.MNGadnr2EH = TxtMNGadnr2EH.Value
        x.MNGadnr = txtMNGadnr.Value
        If TxtMNGmangelart.SelectedItem Is Nothing Then
            x.MNGmangelart = Nothing
        Else
            x.MNGmangelart = TxtMNGmangelart.SelectedItem.DataValue
        End If
        x.MNGkurztext = txtMNGkurztext.Value
        x.MNGbeschreibung = TxtMNGbeschreibung.Value
        x.MNGfestgest_am = TxtMNGfestgest_am.Value
        x.MNGfestgest_von = TxtMNGfestgest_von.Value
        x.MNGgemeldet_am = TxtMNGgemeldet_am.Value
        x.MNGgemeldet_von = txtMNGgemeldet_von.Value
        x.MNGabnahmedatum = TxtMNGabnahmedatum.Value
        x.MNGabnahme_von = txtMNGabnahme_von.Value
        x.MNGfaellig = txtMNGfaellig.Value
        x.MNGerledigt = ChkMNGerledigt.Checked
        x.MNGgfnummer = txtMNGgfnummer.Value
        x.MNGgfnrpos = txtMNGgfnrpos.Value
        x.MNGzustaendig = txtMNGzustaendig.Value
        x.MNGmailto = txtMNGmailto.Value
        x.MNGadnrERL = txtMNGadnrERL.Value
        x.MNGloek = TxtMNGloek.Value
        x.MNGversnr = txtMNGversnr.Value
        x.MNGschaden = TxtMNGschaden.Value
        x.MNGgutachten = chkMNGgutachten.Checked
        x.MNGzustbereich = txtMNGzustbereich.SelectedItem.DataValue
        x.MNGweitere = txtMNGweitere.Value
        x.MNGarchiviert = txtMNGarchiviert.SelectedItem.DataValue
        x.MNGkdbrief = chkMNGkdbrief.Checked
        x.MNGlage = txtMNGlage.Text
        x.MNGraum = txtMNGraum.SelectedItem.DataValue
        x.MNGarbeiten = txtMNGarbeiten.SelectedItem.DataValue

        ' A GF number is reserved once and kept in nGFnummer, so later calls here and the GFALL
        ' link in cmdOK_Click reuse it.
        If nGFnummer = 0 Then
            nGFnummer = A_BO.GetNewRecordID("GF")
        End If
        ' Any code other than "S" is passed as "M", so the dialog receives only these two types.
        Dim catyp As String = A_BO.LadeCodebezeichnung_2("MÄNGELART", x.MNGmangelart, "A")
        If catyp <> "S" Then
            catyp = "M"
        End If
        Dim adnr As Long
        ' The contractor address takes precedence; the owner address is used only when
        ' TxtMNGadnrWV is 0.
        If TxtMNGadnrWV.Value <> 0 Then
            adnr = TxtMNGadnrWV.Value
        Else
            adnr = TxtMNGadnrEH.Value
        End If
        Dim args As New WIEDERVORLAGE_Args(Nothing)
        Dim winf As New FormWindow
        Dim wv As New WIEDERVORLAGE_DTL
        winf.Controls.Add(wv)
        wv.WIEDERVORLAGE_DTL_show("", args, catyp, gWinUser, Nothing, "", TxtMNGbeschreibung.Value, nGFnummer, TxtMNGid.Value,
        TxtMNGprojektnr.Value, "", adnr, 0, x)
        ' The window is sized from the hosted control, 26 pixels taller, and ShowDialog blocks
        ' until it closes before it is disposed.
        winf.Height = wv.Height + 26
        winf.Width = wv.Width
        winf.Text = "   Wiedervorlage"
        winf.ShowDialog()
        winf.Dispose()


    End Sub

    Private Sub cmdADshow_Click(sender As Object, e As EventArgs) Handles cmdADshow.Click
        ' Constructing Adresse_DTL_show with the address and the mouse position is all this
        ' handler does; the object is not kept.
        Dim x2 As New Adresse_DTL_show(txtMNGadnr.Value, gSec, Control.MousePosition.X, Control.MousePosition.Y)
    End Sub


End Class
