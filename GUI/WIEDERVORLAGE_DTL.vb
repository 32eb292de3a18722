' Shows and edits one WIEDERVORLAGE record inside a host window. WIEDERVORLAGE_DTL_show must run
' first: it fills the fields from the record in the event args, from an open record found for the
' same user and linked object, or from caller defaults, and it stores the mode "NEU" or "UPD" in
' Tag. cmdOK_Click validates, re-reads the stored row for updates, then inserts or updates
' according to Tag and disposes the parent. The fields lTMNart and gSec, set in show, later steer
' cmdExecute_Click and the address popup. The remaining handlers run pickers, printing and mail
' export, and keep the project name, address label and Geschäftsfälle tab in step with the number
' fields.
Imports GBO
Imports VELLENIA
Imports MsgKit.Enums
Imports OutlookDataObject
Public Class WIEDERVORLAGE_DTL

    ''' <summary>
    ''' Filled from GetSecurity in show. "0" stops show before any data is loaded, "1" locks the
    ''' fields and hides OK, and the value is forwarded to Adresse_DTL_show.
    ''' </summary>
    Private gSec As String      ' Sicherheitslevel

    ''' <summary>
    ''' Record found by show, or Nothing for a new entry. cmdOK_Click does not write through it; it
    ''' reads the row again by id.
    ''' </summary>
    Private mRec As WIEDERVORLAGE


    ''' <summary>
    ''' Type code stored by show after "G*" has been reduced to "G". cmdExecute_Click branches on
    ''' it.
    ''' </summary>
    Private lTMNart As String
    Private nTMNkvertragsnr As Long
    Private nTMNwvertragsnr As Long

    ''' <summary>
    ''' The nTMN* arguments are defaults used only when no existing record is found. For type "M"
    ''' the new-record path reads nMNG, so it must then be non-Nothing.
    ''' </summary>
    Public Sub WIEDERVORLAGE_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal nTMNart As String, ByVal nTMNbenutzer As String, ByVal nTMNdatum As Date, ByVal nTMNsubject As String, ByVal nTMNtext As String, ByVal nTMNgfnummer As Long, Optional ByVal nTMNmngid As Long = 0, Optional ByVal nTMNprojektnr As Long = 0, Optional ByVal nTMNeinheitennr As String = "", Optional ByVal nTMNadnr As Long = 0, Optional ByVal nVertragsnr As Long = 0, Optional ByVal nMNG As MAENGEL = Nothing)

        ' The pseudo type "G*" reveals the mail button and then behaves exactly like "G". It is
        ' handled before the error handler is set.
        If nTMNart = "G*" Then
            cmdMAIL.Visible = True
            nTMNart = "G"
        End If

        On Error GoTo Error_

        lTMNart = nTMNart
        Call WIEDERVORLAGE_DTL_colors()

        ' ****************************************************************************
        ' Security
        ' ****************************************************************************
        gSec = GBO.A_BO.GetSecurity(gWinUser, "WIEDERVORLAGE")


        ' "0" leaves the form unfilled. "1" disables every editable field and hides OK, so nothing
        ' can be saved. Any other value leaves the form fully editable.
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                TxtTMNbenutzer.Enabled = False
                TxtTMNbenutzer.Appearance = syKonstanten.gAppDisabled
                TxtTMNid.Enabled = False
                TxtTMNid.Appearance = syKonstanten.gAppDisabled
                TxtTMNprojektnr.Enabled = False
                TxtTMNprojektnr.Appearance = syKonstanten.gAppDisabled
                TxtTMNgfnummer.Enabled = False
                TxtTMNgfnummer.Appearance = syKonstanten.gAppDisabled
                TxtTMNkvertragsnr.Enabled = False
                TxtTMNkvertragsnr.Appearance = syKonstanten.gAppDisabled
                TxtTMNwvertragsnr.Enabled = False
                TxtTMNwvertragsnr.Appearance = syKonstanten.gAppDisabled
                TxtTMNdatum.Enabled = False
                TxtTMNdatum.Appearance = syKonstanten.gAppDisabled
                txtTMNsubject.Enabled = False
                txtTMNsubject.Appearance = syKonstanten.gAppDisabled
                TxtTMNtext.Enabled = False
                TxtTMNtext.Appearance = syKonstanten.gAppDisabled
                TxtTMNloek.Enabled = False
                TxtTMNloek.Appearance = syKonstanten.gAppDisabled

                ChkTMNerledigt.Enabled = False
                ChkTMNerledigt.Appearance = syKonstanten.gAppDisabled

                txtTMNadnr.Enabled = False
                txtTMNadnr.Appearance = syKonstanten.gAppDisabled

                cmdOK.Visible = False
        End Select

        ' e must be a WIEDERVORLAGE_Args, or the cast throws and lands in Error_. A Nothing result
        ' means no record was passed.
        mRec = CType(e, WIEDERVORLAGE_Args).WIEDERVORLAGE_Get

        ' if exist check if datum exist
        If mRec Is Nothing And nTMNart <> "" Then
            ' With no record passed, an open entry (TMNerledigt = 0) for the same user and the
            ' same linked object is reused. For example, a second call for Geschäftsfall 4711
            ' edits the existing reminder instead of creating a duplicate. An unrecognised type
            ' code filters on the user alone.
            Dim rec As New WIEDERVORLAGEListe
            ' Quotes in text values are doubled so they stay inside the SQL literal. Numeric ids
            ' are concatenated as they are.
            Dim vWhere As String = "WHERE TMNbenutzer = '" & Replace(nTMNbenutzer, "'", "''") & "'"
            Select Case nTMNart
                Case "G" ' Geschäftsfall
                    vWhere &= " AND TMNGfnummer = " & nTMNgfnummer & " AND TMNerledigt = 0"
                Case "M" ' Mangel
                    vWhere &= " AND TMNmngid = " & nTMNmngid & " AND TMNerledigt = 0"
                ' Mangel and Sanierungsmaßnahme share the TMNmngid column, so either type can
                ' match a record of the other.
                Case "S" ' Sanierungsmaßnahme
                    vWhere &= " AND TMNmngid = " & nTMNmngid & " AND TMNerledigt = 0"
                Case "V" ' Status
                    vWhere &= " AND TMNprojektnr = " & nTMNprojektnr & " AND TMNeinheitennr = '" & Replace(nTMNeinheitennr, "'", "''") & "' AND TMNadnr = " & nTMNadnr & " AND TMNerledigt = 0"
                Case "A" ' Adresse
                    vWhere &= " AND TMNadnr = " & nTMNadnr & " AND TMNerledigt = 0"
                ' Both contract types take their number from nVertragsnr and differ only in the
                ' column they filter.
                Case "K" ' Kundenvertrag
                    vWhere &= " AND TMNkvertragsnr = " & nVertragsnr & " AND TMNerledigt = 0"
                Case "W" ' Werkvetrag
                    vWhere &= " AND TMNwvertragsnr = " & nVertragsnr & " AND TMNerledigt = 0"
            End Select

            Call rec.Load_WIEDERVORLAGE_Liste("", vWhere, False)

            ' When several open entries match, only the first one loaded (index 1) is used.
            If rec.Count_WIEDERVORLAGE > 0 Then
                mRec = rec.Get_WIEDERVORLAGE(1)
            End If
        End If

        If mRec Is Nothing Then
            ' cmdOK_Click reads this Tag to choose between insert and update.
            Me.Tag = "NEU"
            lblHeader.Text = "Neue Wiedervorlage"
            TxtTMNid.Enabled = False
            TxtTMNid.Appearance = syKonstanten.gAppDisabled
            ' The new id is drawn at once and the field stays locked, so the saved row keeps this
            ' id.
            TxtTMNid.Text = GBO.A_BO.GetNewRecordID("TMN")


            TxtTMNbenutzer.Text = nTMNbenutzer
            ' A missing project (0) becomes the global mProjektnr only when gProjektnrDefault is
            ' "J". Otherwise 0 stays and the project label ends up without a name.
            If nTMNprojektnr = 0 And gProjektnrDefault = "J" Then
                TxtTMNprojektnr.Value = mProjektnr
            Else
                TxtTMNprojektnr.Value = nTMNprojektnr
            End If
            ' Execute is hidden for unsaved records. Later checks in show can only hide it, never
            ' show it again.
            cmdExecute.Visible = False

            TxtTMNgfnummer.Text = nTMNgfnummer
            txtTMNmngid.Text = nTMNmngid

            TxtTMNeinheitennr.Value = nTMNeinheitennr
            txtTMNadnr.Value = nTMNadnr
            txtTMNart.Value = nTMNart
            ' Only the contract field matching the type is filled; the other keeps its designer
            ' value.
            If nTMNart = "K" Then TxtTMNkvertragsnr.Text = nVertragsnr
            If nTMNart = "W" Then TxtTMNwvertragsnr.Text = nVertragsnr
            TxtTMNdatum.Text = nTMNdatum
            txtTMNsubject.Text = nTMNsubject
            TxtTMNtext.Text = nTMNtext
            txtTMNsynch.Text = Nothing
            ChkTMNerledigt.Checked = False
            TxtTMNloek.Text = Nothing

            ' Both audit user fields start as the current Windows user, and the audit dates stay
            ' empty.
            TxtTMNaeda.Text = Nothing
            TxtTMNaeuser.Text = gWinUser
            TxtTMNerda.Text = Nothing
            TxtTMNeruser.Text = gWinUser

            ' For a Mangel, the responsible person and due date of nMNG replace the user and date
            ' passed in. With project "Nord", unit "3" and description "Riss", the subject becomes
            ' "Mangel: Nord TOP 3 | Riss" padded with 46 spaces.
            If nTMNart = "M" Then
                ' Wiedervorlage filled with mangel
                Dim nPRO As New GBO.PROJEKT
                nPRO = nPRO.Read_PROJEKT(TxtTMNprojektnr.Value)
                ' An unknown project yields an empty PROJEKT, so PJname can be read without a
                ' Nothing reference.
                If nPRO Is Nothing Then nPRO = New GBO.PROJEKT

                TxtTMNbenutzer.Text = nMNG.MNGzustaendig
                TxtTMNdatum.Text = nMNG.MNGfaellig
                If Len(nMNG.MNGbeschreibung) > 0 Then
                    If nMNG.MNGeinheitennr <> "" Then
                        txtTMNsubject.Text = "Mangel: " & nPRO.PJname & " TOP " & nMNG.MNGeinheitennr & " | " & nMNG.MNGbeschreibung.PadRight(50)
                    Else
                        txtTMNsubject.Text = "Mangel: " & nPRO.PJname & " | " & nMNG.MNGbeschreibung.PadRight(50)
                    End If
                End If
                ' A description under 50 characters empties the text field, replacing the text
                ' passed in. A longer one keeps that text.
                If Len(nMNG.MNGbeschreibung) < 50 Then
                    TxtTMNtext.Text = ""
                End If
            End If
        Else
            ' In update mode the id and the Geschäftsfall number are locked, since they tie the
            ' row to its origin.
            Me.Tag = "UPD"
            lblHeader.Text = "Wiedervorlage bearbeiten"

            TxtTMNbenutzer.Text = mRec.TMNbenutzer
            TxtTMNid.Enabled = False
            TxtTMNid.Appearance = syKonstanten.gAppDisabled
            TxtTMNid.Text = mRec.TMNid
            TxtTMNprojektnr.Value = mRec.TMNprojektnr

            TxtTMNgfnummer.Enabled = False
            TxtTMNgfnummer.Appearance = syKonstanten.gAppDisabled
            TxtTMNgfnummer.Text = mRec.TMNgfnummer
            txtTMNmngid.Text = mRec.TMNmngid

            TxtTMNeinheitennr.Value = mRec.TMNeinheitennr
            txtTMNadnr.Value = mRec.TMNadnr
            txtTMNart.Value = mRec.TMNart

            ChkTMNerledigt.Checked = mRec.TMNerledigt

            TxtTMNkvertragsnr.Text = mRec.TMNkvertragsnr
            TxtTMNwvertragsnr.Text = mRec.TMNwvertragsnr
            ' Dates not after the cutoff literal count as unset, so the field is left blank
            ' instead of showing the stored value.
            If mRec.TMNdatum > #1/1/1900# Then TxtTMNdatum.Text = mRec.TMNdatum
            txtTMNsubject.Text = mRec.TMNsubject
            TxtTMNtext.Text = mRec.TMNtext
            txtTMNsynch.Text = mRec.TMNsynch

            TxtTMNloek.Text = mRec.TMNloek

            If mRec.TMNaeda > #1/1/1900# Then
                TxtTMNaeda.Text = mRec.TMNaeda
            End If
            TxtTMNaeuser.Text = mRec.TMNaeuser

            If mRec.TMNerda > #1/1/1900# Then
                TxtTMNerda.Text = mRec.TMNerda
            End If
            TxtTMNeruser.Text = mRec.TMNeruser

        End If

        ' Both labels are refreshed in either mode, so a preselected project or address shows its
        ' name.
        txtPJNAME.Text = PROJEKT.GetF_PJname(TxtTMNprojektnr.Value)
        txtSUBE.Text = ADRESSE.GetF_ADsube(txtTMNadnr.Value, False)

        ' Types "" and "A" have no target in cmdExecute_Click.
        If nTMNart = "" Then cmdExecute.Visible = False

        If nTMNart = "A" Then cmdExecute.Visible = False

        If txtTMNadnr.Value = 0 Then cmdADshow.Visible = False

        ' For type "V", project, unit and address identify the TOP_STATUS record that
        ' cmdExecute_Click reads, so two of them are locked.
        If nTMNart = "V" Then
            TxtTMNprojektnr.Enabled = False
            TxtTMNprojektnr.Appearance = syKonstanten.gAppDisabled
            txtTMNadnr.Enabled = False
            txtTMNadnr.Appearance = syKonstanten.gAppDisabled
        End If

        ' The business-case tab needs an address. txtTMNadnr_Leave and
        ' TabControl_ActiveTabChanging keep this rule in force afterwards.
        If txtTMNadnr.Value = 0 Then
            TabControl.Tabs("Geschäftsfälle").Visible = False
        End If

        Exit Sub

Error_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in WIEDERVORLAGE_DTL_show")
    End Sub

    ''' <summary>
    ''' Applies the shared header, tab and bottom appearances. It is called at the start of show.
    ''' </summary>
    Private Sub WIEDERVORLAGE_DTL_colors()
        grpHeader.Appearance = syKonstanten.gAppHeader
        TabControl.Appearance = syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        grpBottom.Appearance = syKonstanten.gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim mError As String

        Dim nRec As New WIEDERVORLAGE

        On Error GoTo Error_

        ' A project number above 0 must resolve to a name. CDbl throws on non-numeric text, which
        ' ends in Error_. Focus moves only to the first failing field, because later checks
        ' already see a non-empty mError.
        If CDbl(TxtTMNprojektnr.Text) > 0 Then
            txtPJNAME.Text = PROJEKT.GetF_PJname(TxtTMNprojektnr.Text)
            If Len(txtPJNAME.Text) = 0 Then
                If Len(mError) = 0 Then TxtTMNprojektnr.Focus()
                mError += "- Projekt ist ungülig" & vbCrLf
            End If
        End If


        If Len(TxtTMNbenutzer.Text) = 0 Then
            If Len(mError) = 0 Then TxtTMNbenutzer.Focus()
            mError += "- Eingabe erforderlich" & vbCrLf
        End If


        ' All collected messages are shown together, and saving stops.
        If Len(mError) > 0 Then
            mError = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & mError
            MsgBox(mError, MsgBoxStyle.OkOnly, ParentForm.Text)
            Exit Sub
        End If


        ' With gWVOutlook set, a failed CHeckOutlook(False) aborts without saving or any message
        ' here.
        If gWVOutlook = True Then
            If CHeckOutlook(False) Then
            Else

                Exit Sub
            End If
        End If


        ' An update starts from the stored row, so columns not on the form keep their saved
        ' values. If the row has vanished, a message is shown and the form closes with "ok", as if
        ' saved.
        If Me.Tag = "UPD" Then
            nRec = nRec.Read_WIEDERVORLAGE(TxtTMNid.Value)
            If nRec Is Nothing Then
                MsgBox("Wiedervorlage wurde mittlerweile aus Outlook entfernt", MsgBoxStyle.Information, "Wiedervorlage gelöscht")
                GoTo L_exit
            End If
        End If

        nRec.TMNprojektnr = TxtTMNprojektnr.Value
        nRec.TMNbenutzer = TxtTMNbenutzer.Value
        nRec.TMNid = TxtTMNid.Value
        nRec.TMNgfnummer = TxtTMNgfnummer.Value
        nRec.TMNmngid = txtTMNmngid.Value
        nRec.TMNeinheitennr = TxtTMNeinheitennr.Value
        nRec.TMNadnr = txtTMNadnr.Value
        ' The address label text is copied along with the number.
        nRec._ADsube = txtSUBE.Text

        nRec.TMNkvertragsnr = TxtTMNkvertragsnr.Value
        nRec.TMNwvertragsnr = TxtTMNwvertragsnr.Value
        nRec.TMNdatum = TxtTMNdatum.Value
        nRec.TMNsubject = txtTMNsubject.Value
        nRec.TMNtext = TxtTMNtext.Value
        nRec.TMNsynch = txtTMNsynch.Value

        nRec.TMNerledigt = ChkTMNerledigt.Checked

        nRec.TMNart = txtTMNart.Value

        nRec.TMNloek = TxtTMNloek.Value


        ' A failed insert or update leaves the form open with the entries intact, so the user can
        ' retry.
        If Me.Tag = "NEU" Then

            If nRec.Insert_WIEDERVORLAGE(nRec) = False Then
                Exit Sub
            End If
        Else

            ' Only updates carry TMNaeda over from the field, which holds the loaded change date.
            nRec.TMNaeda = TxtTMNaeda.Text

            If nRec.Update_WIEDERVORLAGE(nRec) = False Then
                Exit Sub
            End If
        End If


' gCmdRC tells the caller how the dialog ended. Disposing the parent closes the hosting window.
L_exit:
        syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()

        Exit Sub
Error_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in WIEDERVORLAGE_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Closes without saving and reports "exit" to the caller.
        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub


    ''' <summary>
    ''' Opens the object this record points to, chosen by lTMNart. Each branch below hosts a detail
    ''' control in a modal FormWindow and disposes the window after it closes.
    ''' </summary>
    Private Sub cmdExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExecute.Click

        ' Ausführen
        If lTMNart = "G" Then
            ' Geschäftsfall
            Dim nGF As New GFALL_DTL
            ' Runs the Geschäftsfall; only if it yields a document path is that file opened for
            ' viewing.
            nGF.GFALL_durchführen(TxtTMNgfnummer.Text)
            If nGF.GFdokument <> "" Then
                Me.Cursor = Cursors.WaitCursor
                Call VELLENIA.syFunktionen.P_OpenFile(nGF.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If

        End If

        ' Both types read MAENGEL by txtTMNmngid. Nothing opens if the id is not found.
        If lTMNart = "M" Or lTMNart = "S" Then
            ' Mangel

            Dim nRec As New MAENGEL
            nRec = nRec.Read_MAENGEL(txtTMNmngid.Value)
            If nRec IsNot Nothing Then
                Dim sec As New MAENGEL_Args(nRec)

                Dim nFW As New FormWindow
                Dim nC As New MAENGEL_DTL
                Call nC.MAENGEL_DTL_show("", sec, nRec.MNGprojektnr, nRec.MNGeinheitennr)
                nFW.Controls.Add(nC)
                nFW.Text = "   Ändern"
                nFW.ShowDialog()
                nFW.Dispose()
            End If
        End If

        If lTMNart = "V" Then
            ' Status

            Dim nRec As New TOP_STATUS
            ' The status record is read by project, unit and address and handed to the detail form
            ' exactly as read.
            nRec = nRec.Read_TOP_STATUS(TxtTMNprojektnr.Value, TxtTMNeinheitennr.Value, txtTMNadnr.Value)
            Dim sec As New TOP_STATUS_Args(nRec)

            Dim nFW As New FormWindow
            Dim nC As New TOP_STATUS_DTL

            Call nC.TOP_STATUS_DTL_show("", sec, TxtTMNprojektnr.Value, TxtTMNeinheitennr.Value, txtTMNadnr.Value, "", #12/30/1899#, "")

            nFW.Controls.Add(nC)
            nFW.Text = "   Ändern"
            nFW.ShowDialog()
            nFW.Dispose()
        End If

        If lTMNart = "K" Then
            ' Kaufvertrag

            Dim nRec As New KVERTRAG_BG
            ' Read by contract number. A missing contract opens nothing.
            nRec = nRec.Read_KVERTRAG_BG(TxtTMNkvertragsnr.Value, 1)
            If nRec IsNot Nothing Then
                Dim sec As New KVERTRAG_BG_Args(nRec)

                Dim nFW As New FormWindow
                Dim nC As New KVERTRAG_BG_DTL

                Call nC.KVERTRAG_BG_DTL_show("", sec, TxtTMNprojektnr.Value, "")

                nFW.Controls.Add(nC)
                nFW.Text = "   Ändern"
                nFW.ShowDialog()
                nFW.Dispose()
            End If
        End If

        If lTMNart = "W" Then
            ' Werkvertrag

            Dim nRec As New WVERTRAG_BG
            ' Same pattern as the Kaufvertrag branch, using the Werkvertrag number.
            nRec = nRec.Read_WVERTRAG_BG(TxtTMNwvertragsnr.Value, 1)

            If nRec IsNot Nothing Then
                Dim sec As New WVERTRAG_BG_Args(nRec, 0)

                Dim nFW As New FormWindow
                Dim nC As New WVERTRAG_BG_DTL
                Call nC.WVERTRAG_BG_DTL_show("", sec, TxtTMNprojektnr.Value)
                nFW.Controls.Add(nC)
                nFW.Text = "   Ändern"
                nFW.ShowDialog()
                nFW.Dispose()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Creating Adresse_DTL_show is the whole action; the instance is not kept. Address 0 does
    ''' nothing.
    ''' </summary>
    Private Sub cmdADshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow.Click
        If txtTMNadnr.Value > 0 Then
            Dim nC As New Adresse_DTL_show(txtTMNadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the one-row table ZREPORT10 from the form and then opens the report "Notiz" in a
    ''' separate, non-modal viewer.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Me.Cursor = Cursors.WaitCursor

        Dim rec As New GBO.ZREPORT10
        ' Old rows are deleted first, so the report contains only this entry.
        rec.Delete_ZREPORT10()

        rec.Benutzer = ""
        rec.Datum = TxtTMNdatum.Value
        rec.Bezeichnung = txtTMNsubject.Text
        rec.Memotext = TxtTMNtext.Text

        rec.Faellig = CDate(Nothing)

        ' The distribution text is name and street/town, then "Privat:" after a blank line and
        ' "Firma:" on the next line, each added only when that phone number is non-empty.
        If txtTMNadnr.Value <> 0 Then
            Dim nADa As New ADRESSE_AUFBEREITET(txtTMNadnr.Value, "P", False, True)
            rec.Verteiler = nADa.aaNameoA & vbCrLf & nADa.aaStrasseOrt
            If nADa.aaTelefon <> "" Then rec.Verteiler += vbCrLf & vbCrLf & "Privat: " & nADa.aaTelefon
            If nADa.aaTelefonFirma <> "" Then rec.Verteiler += vbCrLf & "Firma: " & nADa.aaTelefonFirma
        End If

        Call rec.Insert_ZREPORT10(rec)

        Dim nSUBtitle As String
        ' For project 12 named "Nord" the subtitle is "12  |  Nord". With no project it stays
        ' Nothing.
        If TxtTMNprojektnr.Value <> 0 Then nSUBtitle = TxtTMNprojektnr.Value & "  |  " & PROJEKT.GetF_PJname(TxtTMNprojektnr.Value)

        Dim nC As New ReportViewer

        nC.Text = "Druck Wiedervorlage"
        nC.ReportShow("", e, "Notiz", "Wiedervorlage", nSUBtitle, "", "", "", "Bildschirm", "", "", "", "")
        nC.ShowInTaskbar = True
        nC.Show()

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Exports the text as a .msg mail to the record's user and opens it. It stops with a message
    ''' if that user is missing or has no address.
    ''' </summary>
    Private Sub cmdMAIL_Click(sender As Object, e As EventArgs) Handles cmdMAIL.Click

        Dim mFile As String

        Dim nBEN As New BENUTZER
        nBEN = nBEN.Read_BENUTZER(TxtTMNbenutzer.Value, False)
        If nBEN Is Nothing Then
            MsgBox("Benutzer nicht gefunden", , "als Email senden")
            Exit Sub
        End If

        If nBEN.USRemail = "" Then
            MsgBox("Benutzer hat keine Mailadresse", , "als Email senden")
            Exit Sub
        End If

        ' A GUID file name keeps repeated exports in gTempPath apart.
        mFile = VELLENIA.syKonstanten.gTempPath & "\" & Guid.NewGuid().ToString() & ".msg"

        Using msg = New MsgKit.Email(New MsgKit.Sender("", String.Empty), "", True, False, False)

            msg.Recipients.AddTo(nBEN.USRemail, "", AddressType.Smtp, MapiObjectType.MAPI_MAILUSER, RecipientRowDisplayType.MessagingUser)

            msg.Subject = txtTMNsubject.Text
            msg.MessageEditorFormat = MessageEditorFormat.EDITOR_FORMAT_HTML
            ' The text is inserted into a single paragraph as it is. Font and size come from the
            ' mail settings, and gAZ encloses the style value.
            msg.BodyHtml = "<HTML><BODY>" &
                "<p style=" & gAZ & "margin-bottom:0pt; margin-top:0pt; font-size:" & VELLENIA.syKonstanten.gMailFontSize &
                "pt;  FONT-FAMILY:" & VELLENIA.syKonstanten.gMailFont & gAZ & ">" & TxtTMNtext.Text & "</p></BODY></HTML>"

            msg.IconIndex = 0
            ' Saving happens inside Using, so the file is complete once msg is disposed and before
            ' it is opened.
            msg.Save(mFile)
        End Using

        ' Windows OS default application
        Call VELLENIA.syFunktionen.P_OpenFile(mFile, "VIEW")

    End Sub


    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' F4 opens the picker of whichever lookup field has focus. The key is then passed on to
        ' the base processing.
        If keyData = Keys.F4 Then
            ' The picker handlers use neither sender nor e, so the dummy arguments are harmless.
            If TxtTMNbenutzer.Focused Then Call TxtTMNbenutzer_EditorButtonClick("", Nothing)
            If TxtTMNprojektnr.Focused Then Call TxtTMNprojektnr_EditorButtonClick("", Nothing)
            If txtTMNadnr.Focused Then Call txtTMNadnr_EditorButtonClick("", Nothing)
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Stores the mouse position in the globals before the picker is created. An empty selection
    ''' leaves the field unchanged.
    ''' </summary>
    Private Sub TxtTMNbenutzer_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtTMNbenutzer.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim nC As New Benutzer_SEL_USRname_show("")
        If Len(nC.ErgUSRbenutzer) <> 0 Then
            TxtTMNbenutzer.Text = nC.ErgUSRbenutzer
        End If
    End Sub

    Private Sub TxtTMNprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtTMNprojektnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        ' Sets both number and name, so no Leave lookup is needed.
        Dim nC As New Projekt_SEL_PJname_show
        If Len(nC.ErgPJname) <> 0 Then
            TxtTMNprojektnr.Text = nC.ErgPJprojektnr
            txtPJNAME.Text = nC.ErgPJname
        End If
    End Sub

    Private Sub txtTMNadnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTMNadnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        ' A chosen address also reveals the address button; the tab is updated on Leave.
        Dim nC As New Adresse_SEL_ADsube_show
        If Len(nC.ErgADsube) > 0 Then
            txtTMNadnr.Text = nC.ErgADadnr
            txtSUBE.Text = nC.ErgADsube
            cmdADshow.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Selecting the whole content on focus lets typing replace the old value.
    ''' </summary>
    Private Sub txtTMNdatum_GotFocus(sender As Object, e As EventArgs) Handles TxtTMNdatum.GotFocus
        TxtTMNdatum.SelectAll()
    End Sub
    Private Sub txtTMNid_GotFocus(sender As Object, e As EventArgs) Handles TxtTMNid.GotFocus
        TxtTMNid.SelectAll()
    End Sub
    Private Sub txtTMNgfnummer_GotFocus(sender As Object, e As EventArgs) Handles TxtTMNgfnummer.GotFocus
        TxtTMNgfnummer.SelectAll()
    End Sub
    Private Sub txtTMNkvertragsnr_GotFocus(sender As Object, e As EventArgs) Handles TxtTMNkvertragsnr.GotFocus
        TxtTMNkvertragsnr.SelectAll()
    End Sub
    Private Sub txtTMNwvertragsnr_GotFocus(sender As Object, e As EventArgs) Handles TxtTMNwvertragsnr.GotFocus
        TxtTMNwvertragsnr.SelectAll()
    End Sub
    Private Sub TxtTMNprojektnr_GotFocus(sender As Object, e As EventArgs) Handles TxtTMNprojektnr.GotFocus
        TxtTMNprojektnr.SelectAll()
    End Sub
    Private Sub txtTMNadnr_GotFocus(sender As Object, e As EventArgs) Handles txtTMNadnr.GotFocus
        txtTMNadnr.SelectAll()
    End Sub

    ''' <summary>
    ''' Keeps the project label in step with a typed number.
    ''' </summary>
    Private Sub TxtTMNprojektnr_Leave(sender As Object, e As EventArgs) Handles TxtTMNprojektnr.Leave
        txtPJNAME.Text = PROJEKT.GetF_PJname(TxtTMNprojektnr.Value)
    End Sub
    Private Sub txtTMNadnr_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTMNadnr.KeyDown
        ' When PARSY9.z1 is 0, every key except the two key codes checked is suppressed, so the
        ' number can only be set through the picker.
        If e.KeyValue <> "48" And e.KeyValue <> "96" Then
            If Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
        End If
    End Sub


    Private Sub txtTMNadnr_Leave(sender As Object, e As EventArgs) Handles txtTMNadnr.Leave
        ' Zero clears the label and hides the button and the tab. A number shows them again, but
        ' the label is looked up only when PARSY9.z1 is above 0.
        If txtTMNadnr.Value = 0 Then
            txtSUBE.Text = ""
            cmdADshow.Visible = False
            TabControl.Tabs("Geschäftsfälle").Visible = False
        Else
            cmdADshow.Visible = True
            If Programmoptionen.PARSY9.z1 > 0 Then
                txtSUBE.Text = ADRESSE.GetF_ADsube(txtTMNadnr.Value, False)
            End If
            TabControl.Tabs("Geschäftsfälle").Visible = True
        End If
    End Sub

    Private Sub TabControl_ActiveTabChanging(sender As Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TabControl.ActiveTabChanging
        ' Without an address the tab cannot be entered. Otherwise the list is loaded with mode
        ' "H", the address, the project and a start date one year before now.
        If e.Tab.Key = "Geschäftsfälle" Then
            If txtTMNadnr.Value = 0 Then
                e.Cancel = True
            Else
                Gfall_vtl_LST_GFVadnr3.Gfall_vtl_LST_GFVadnr_show("H", txtTMNadnr.Value, TxtTMNprojektnr.Value, DateAdd(DateInterval.Year, -1, Now), "", "", 0)
            End If
        End If

    End Sub

    Private Sub TxtTMNtext_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtTMNtext.KeyDown
        ' Ctrl+D replaces the text with the CtrlDtext result. When PARSY7.x4 is empty, the caret
        ' is placed at the user name length plus 23; for a 5-character name that is position 28.
        If e.Control = True And e.KeyCode = Keys.D Then ' STRG+D
            TxtTMNtext.Text = A_BO.CtrlDtext(Programmoptionen.PARSY7.x4, TxtTMNtext.Text)
            If Programmoptionen.PARSY7.x4 = "" Then
                TxtTMNtext.SelectionStart = Len(A_BO.gUSR.USRname) + 23
            End If

        End If
    End Sub
End Class
