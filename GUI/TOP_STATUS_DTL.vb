' Creates or edits one status record that links a project, an optional unit and an address, and
' afterwards recalculates the status of every unit it touched. TOP_STATUS_DTL_show must run first.
' It reads the access code and picks new or edit mode from the record carried in the event args.
' It fills the code lists and fields, stores the loaded key in the SAV fields and sets which tabs
' are visible. cmdOK_Click validates the input, inserts or updates the record with that saved key
' as the old key, recalculates unit status and can open a follow-up case, then closes the host
' window with gCmdRC set to "ok". Picker buttons, F4 and the Leave handlers keep rPJ, xxProjektart
' and the display fields in step with the typed numbers, and each tab loads its content only once,
' the first time it is activated.
Imports VELLENIA

Public Class TOP_STATUS_DTL
    ''' <summary>
    ''' Access code from GetSecurity for "TOP_STATUS". "0" leaves the form unfilled, "1" makes it
    ''' read-only with no OK button. It is also passed on to the address views this form opens.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Record handed in through the event args; Nothing means new mode ("NEU"), anything else means
    ''' edit mode ("UPD"). cmdINFINA_Click uses its key in preference to the edited fields.
    ''' </summary>
    Dim mRec As GBO.TOP_STATUS

    ''' <summary>
    ''' Key as it was when the form opened. cmdOK_Click uses it as the old key for Update_TOP_STATUS
    ''' and Read_TOP_STATUS, and to recalculate the unit the record is leaving.
    ''' </summary>
    Dim SAVprojektnr As Long
    Dim SAVeinheitennr As String
    Dim SAVadnr As Long

    ''' <summary>
    ''' Filled only after a successful save, from the fields as they were entered, so the caller can
    ''' read the final key.
    ''' </summary>
    Public retProjektnr As String
    Public retEinheitennr As String
    Public retAdnr As Long


    ''' <summary>
    ''' Project type of the current project; "M" selects the full "VKSTATUS" code list instead of
    ''' the list from LadeCodetabelle_VKSTATUS.
    ''' </summary>
    Dim xxProjektart As String

    ''' <summary>
    ''' True when option PARSY5.x6 is "J". It controls whether the "Interessent" tab can appear and
    ''' whether Adresse_INT11.Write runs on save.
    ''' </summary>
    Dim PlugInInt As Boolean

    ''' <summary>
    ''' Set once a tab's content has been loaded, so each tab fills only on its first activation; a
    ''' later address change does not reload it.
    ''' </summary>
    Dim TabdataGF As Boolean
    Dim TabdataINT As Boolean
    Dim TabdataFLD As Boolean

    ''' <summary>
    ''' Current project, replaced whenever the project number changes; its PJname being empty is
    ''' what fails the project check on save.
    ''' </summary>
    Dim rPJ As New GBO.PROJEKT
    ''' <summary>
    ''' Area passed to the show method; "MV" switches the headers and the unit filter of the unit
    ''' pickers.
    ''' </summary>
    Dim lBereich As String


    ''' <summary>
    ''' Set to "GF" only in cmdOK_Click, when an existing record moves to status "5" while
    ''' gCustOpt32 is "2"; it then triggers creation of the "Absage" case after the save.
    ''' </summary>
    Dim xAbgesagt As String
    Dim FlagInfina As String

    ''' <summary>
    ''' xErstdat defaults to 12/30/1899, which is not after the 1/1/1900 cut-off used below, so an
    ''' omitted date leaves the field blank; the same cut-off hides empty dates read from the
    ''' record.
    ''' </summary>
    Public Sub TOP_STATUS_DTL_show(sender As Object, e As EventArgs, lTSTprojektnr As Long, lTSTeinheitennr As String, lTSTadnr As Long, Optional xBemerkung As String = "", Optional xErstdat As Date = #12/30/1899#, Optional nBereich As String = "")

        lBereich = nBereich
        Try
            TOP_STATUS_DTL_colors()

            ' "0" exits before any field is filled. "1" disables the key, status, remark and date
            ' fields and hides OK, so nothing can be saved.
            gSec = GBO.A_BO.GetSecurity(gWinUser, "TOP_STATUS")
            Select Case gSec
                Case "0"
                    Exit Sub
                Case "1"
                    txtTSTprojektnr.Enabled = False
                    txtTSTprojektnr.Appearance = gAppDisabled
                    txtTSTeinheitennr.Enabled = False
                    txtTSTeinheitennr.Appearance = gAppDisabled
                    txtTSTadnr.Enabled = False
                    txtTSTadnr.Appearance = gAppDisabled
                    txtTSTvkstatus.Enabled = False
                    txtTSTvkstatus.Appearance = gAppDisabled
                    txtTSTbemerkung.Enabled = False
                    txtTSTbemerkung.Appearance = gAppDisabled
                    txtTSTerstdat.Enabled = False
                    txtTSTerstdat.Appearance = gAppDisabled
                    txtTSTresdat.Enabled = False
                    txtTSTresdat.Appearance = gAppDisabled
                    txtTSTloek.Enabled = False
                    txtTSTloek.Appearance = gAppDisabled
                    txtTSTvkstatusEH.Enabled = False
                    txtTSTvkstatusEH.Appearance = gAppDisabled
                    cmdOK.Visible = False
            End Select

            ' e must be a TOP_STATUS_Args; any other type throws, and the outer Catch reports it
            ' in a message box.
            Dim mTOP_STATUS_args = CType(e, TOP_STATUS_Args)
            mRec = mTOP_STATUS_args.TOP_STATUS_Get

            If mRec Is Nothing Then
                Me.Tag = "NEU"
                lblHeader.Text = "Verkaufsstatus erfassen"
                If lBereich = "MV" Then lblHeader.Text = "Mietstatus erfassen"
                SAVprojektnr = lTSTprojektnr
                SAVeinheitennr = lTSTeinheitennr
                SAVadnr = lTSTadnr

                txtTSTprojektnr.Text = lTSTprojektnr
                txtTSTeinheitennr.Text = lTSTeinheitennr
                txtTSTadnr.Text = lTSTadnr

                ' A project number passed in is locked and its project is read at once. With 0 the
                ' field stays open, and rPJ is set later by the picker or by leaving the field.
                If CDbl(txtTSTprojektnr.Text) > 0 Then
                    txtTSTprojektnr.Enabled = False
                    txtTSTprojektnr.Appearance = gAppDisabled

                    rPJ = rPJ.Read_PROJEKT(lTSTprojektnr)
                    xxProjektart = rPJ.PJprojektart
                End If
                ' An address number passed in is locked, and its display text is looked up for
                ' txtSUBE.
                If CDbl(txtTSTadnr.Text) > 0 Then
                    txtTSTadnr.Enabled = False
                    txtTSTadnr.Appearance = gAppDisabled
                    txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(CLng(txtTSTadnr.Text), False)
                End If

                ' Only new records offer the second and third unit fields; cmdOK_Click writes one
                ' extra record per filled field.
                txtTSTeinheitennr2.Visible = True
                txtTSTeinheitennr3.Visible = True
                LblTSTeinheitennr.Text = "Einheiten / -Wunsch"

                ' SelectedIndex 0 preselects the first code of each freshly loaded list as the
                ' default.
                txtTSTvkstatusEH.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS_ART", "A")
                txtTSTvkstatusEH.SelectedIndex = 0


                If GBO.Programmoptionen.PARVK0.x3 = "J" Or xxProjektart = "M" Then
                    'Interessent und Einzelvermietung
                    txtTSTvkstatus.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS", "A")
                Else
                    'Eigentümer
                    txtTSTvkstatus.DataSource = GBO.A_BO.LadeCodetabelle_VKSTATUS("VKSTATUS")
                End If
                txtTSTvkstatus.SelectedIndex = 0

                txtTSTerstdat.Text = Nothing
                ' Example: the default 12/30/1899 fails the test and the field stays empty; a real
                ' date such as 3/5/2024 is shown.
                If xErstdat > #1/1/1900# Then txtTSTerstdat.Text = xErstdat

                txtTSTbindung.DataSource = GBO.A_BO.LadeCodetabelle("BINDUNG", "A")
                txtTSTbindung.SelectedIndex = 0
                txtTSTbonitaet.DataSource = GBO.A_BO.LadeCodetabelle("ZUSATZINFO", "A")
                txtTSTbonitaet.SelectedIndex = 0

                txtTSTresdat.Text = Nothing
                txtTSTbemerkung.Text = xBemerkung
                txtTSTloek.Text = Nothing

                TxtTSTaeda.Text = Nothing
                txtTSTaeuser.Text = gWinUser
                TxtTSTerda.Text = Nothing
                TxtTSTeruser.Text = gWinUser

                ' New records start with the address button and all three tabs hidden. Later steps
                ' here only re-show tabs in edit mode, so after this only
                ' TxtTSTadnr_AfterExitEditMode can show them.
                cmdADshow.Visible = False
                TabControl.Tabs("Geschäftsfälle").Visible = False
                TabControl.Tabs("Eigene Daten").Visible = False
                TabControl.Tabs("Interessent").Visible = False
            Else
                Me.Tag = "UPD"
                lblHeader.Text = "Verkaufsstatus ändern"
                If lBereich = "MV" Then lblHeader.Text = "Mietstatus ändern"
                SAVprojektnr = mRec.TSTprojektnr
                SAVeinheitennr = mRec.TSTeinheitennr
                SAVadnr = mRec.TSTadnr

                txtTSTprojektnr.Text = mRec.TSTprojektnr
                rPJ = rPJ.Read_PROJEKT(mRec.TSTprojektnr)
                ' A missing project is replaced by an empty one, so the PJname and PJland reads
                ' later on do not hit Nothing.
                If rPJ Is Nothing Then rPJ = New GBO.PROJEKT
                xxProjektart = rPJ.PJprojektart

                txtTSTeinheitennr.Text = mRec.TSTeinheitennr
                SAVeinheitennr = mRec.TSTeinheitennr
                ' Edit mode handles a single unit, so the extra unit fields are hidden and the
                ' secondary status list is moved to a fixed position.
                txtTSTeinheitennr2.Visible = False
                txtTSTeinheitennr3.Visible = False
                LblTSTeinheitennr.Text = "Einheit / -Wunsch"

                txtTSTvkstatusEH.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS_ART", "A")
                txtTSTvkstatusEH.Text = mRec.TSTvkstatusEH
                txtTSTvkstatusEH.Location = New Point(384, 44)

                txtTSTadnr.Text = mRec.TSTadnr
                txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(CLng(txtTSTadnr.Text), False)

                ' Stored status "4". The status list is locked unless option PARVK0.x3 is "J" or
                ' the project type is "M", and locked in any case when a contract number exists.
                ' The full code list is loaded so the stored code can still be shown, and the key
                ' fields are locked.
                If mRec.TSTvkstatus = "4" Then
                    ' bei Absage darf VKStatus nicht geändert werden
                    If GBO.Programmoptionen.PARVK0.x3 <> "J" And xxProjektart <> "M" Then
                        txtTSTvkstatus.Enabled = False
                        txtTSTvkstatus.Appearance = gAppDisabled
                    End If
                    If mRec.TSTvertragsnr <> 0 Then
                        txtTSTvkstatus.Enabled = False
                        txtTSTvkstatus.Appearance = gAppDisabled
                    End If

                    txtTSTvkstatus.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS", "A")

                    txtTSTprojektnr.Enabled = False
                    txtTSTprojektnr.Appearance = gAppDisabled

                    If Len(txtTSTeinheitennr.Text) > 0 Then
                        txtTSTeinheitennr.Enabled = False
                        txtTSTeinheitennr.Appearance = gAppDisabled
                    End If

                    txtTSTadnr.Enabled = False
                    txtTSTadnr.Appearance = gAppDisabled
                    ' Removing the editor buttons also stops the address picker from being opened,
                    ' not only typing.
                    txtTSTadnr.ButtonsRight.Clear()
                Else
                    ' Statuses "6" and "7" with a contract number lock project, unit, address and
                    ' status. The status list is then still chosen by the usual option rule below.
                    If mRec.TSTvertragsnr <> 0 And (mRec.TSTvkstatus = "6" Or mRec.TSTvkstatus = "7") Then
                        txtTSTprojektnr.Enabled = False
                        txtTSTprojektnr.Appearance = gAppDisabled

                        If Len(txtTSTeinheitennr.Text) > 0 Then
                            txtTSTeinheitennr.Enabled = False
                            txtTSTeinheitennr.Appearance = gAppDisabled
                        End If
                        txtTSTadnr.Enabled = False
                        txtTSTadnr.Appearance = gAppDisabled
                        txtTSTadnr.ButtonsRight.Clear()
                        txtTSTvkstatus.Enabled = False
                        txtTSTvkstatus.Appearance = gAppDisabled

                    End If
                    If GBO.Programmoptionen.PARVK0.x3 = "J" Or xxProjektart = "M" Then
                        'Interessent und Einzelvermietung
                        txtTSTvkstatus.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS", "A")
                    Else
                        'Eigentümer
                        txtTSTvkstatus.DataSource = GBO.A_BO.LadeCodetabelle_VKSTATUS("VKSTATUS")
                    End If
                End If
                ' Runs after the matching list has been bound, so setting Text can find the stored
                ' code in that list.
                txtTSTvkstatus.Text = mRec.TSTvkstatus
                If mRec.TSTerstdat > #1/1/1900# Then txtTSTerstdat.Text = mRec.TSTerstdat
                If mRec.TSTresdat > #1/1/1900# Then txtTSTresdat.Text = mRec.TSTresdat

                txtTSTbemerkung.Text = mRec.TSTbemerkung

                txtTSTbindung.DataSource = GBO.A_BO.LadeCodetabelle("BINDUNG", "A")
                txtTSTbindung.Text = mRec.TSTbindung
                txtTSTbonitaet.DataSource = GBO.A_BO.LadeCodetabelle("ZUSATZINFO", "A")
                txtTSTbonitaet.Text = mRec.TSTbonitaet

                txtTSTloek.Text = mRec.TSTloek

                If mRec.TSTaeda > #1/1/1900# Then TxtTSTaeda.Text = mRec.TSTaeda
                txtTSTaeuser.Text = mRec.TSTaeuser
                If mRec.TSTerda > #1/1/1900# Then TxtTSTerda.Text = mRec.TSTerda
                TxtTSTeruser.Text = mRec.TSTeruser
            End If
            ' Runs in both modes; in new mode with project 0 this is the name of the initial empty
            ' PROJEKT.
            txtPJNAME.Text = rPJ.PJname

            'Eigene Datenfelder
            If gPgmEF = False Then
                Adresse_Zusatzfelder1.Visible = False
                GBO.Programmoptionen.PARVK4.x4 = "0"
            End If
            ' An empty PARSY3.x5 hides the own-data tab; otherwise its value becomes the tab
            ' caption.
            If GBO.Programmoptionen.PARSY3.x5 = "" Then
                TabControl.Tabs("Eigene Daten").Visible = False
            Else
                TabControl.Tabs("Eigene Daten").Text = GBO.Programmoptionen.PARSY3.x5
            End If
            If GBO.Programmoptionen.PARSY5.x6 = "J" Then
                PlugInInt = True
                If Me.Tag <> "NEU" Then TabControl.Tabs("Interessent").Visible = True
                Adresse_INT11.Init()
            Else
                PlugInInt = False
                TabControl.Tabs("Interessent").Visible = False
            End If

            ' This is a string comparison: "0" and "1" are below "2", and so is "10", because text
            ' is compared character by character.
            If gGFcontrol < "2" Then
                TabControl.Tabs("Geschäftsfälle").Visible = False
            End If
            ' "0" hides the own-data tab, "1" leaves it as set above, and "2" shows it for
            ' existing records, but only when a caption exists.
            Select Case GBO.Programmoptionen.PARVK4.x4
                Case "0"
                    TabControl.Tabs("Eigene Daten").Visible = False
                Case "1"
                Case "2"
                    If Me.Tag <> "NEU" And GBO.Programmoptionen.PARSY3.x5 <> "" Then TabControl.Tabs("Eigene Daten").Visible = True
            End Select
            ' Comes last, so an address of 0 hides all three tabs whatever the earlier steps
            ' decided.
            If txtTSTadnr.Value = 0 Then
                TabControl.Tabs("Geschäftsfälle").Visible = False
                TabControl.Tabs("Eigene Daten").Visible = False
                TabControl.Tabs("Interessent").Visible = False
            End If

            lblTSTvkstatus.Text = "Status / " & gCustOpt01

            Try
                ' The code description for the project's area is split at "|", and its fifth field
                ' decides the button. A missing entry or fewer than five fields throws into the
                ' empty Catch, and the button stays hidden.
                FlagInfina = GBO.A_BO.LadeCodebezeichnung_2("BEREICH", rPJ.PJbereich, "A").Split("|"c)(4)
                If FlagInfina = "J" Then cmdINFINA.Visible = True
            Catch
            End Try

        Catch ex As Exception
            ' Any failure while filling the form is reported by number and description, and the
            ' form stays open as far as it got filled.
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_STATUS_DTL_show")
        End Try

    End Sub
    Private Sub TOP_STATUS_DTL_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom
    End Sub
    ''' <summary>
    ''' Validation collects every error into one message. xMessage starts as Nothing, for which Len
    ''' is 0, so only the first failing check moves the focus. Example: an invalid unit and address
    ''' 0 give two lines, with the focus on the unit field. Nothing is written until every check
    ''' passes.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim xMessage As String
        Dim xTSTrec As New GBO.TOP_STATUS

        Try
            txtPJNAME.Text = rPJ.PJname
            If Len(txtPJNAME.Text) = 0 Then
                If Len(xMessage) = 0 Then txtTSTprojektnr.Focus()
                xMessage = xMessage & "- Projekt ist ungülig" & vbNewLine
            End If

            ' Each filled unit field is checked against the project with Check_TOPS; empty unit
            ' fields are allowed.
            If txtTSTeinheitennr.Value <> "" Then
                If GBO.TOPS.Check_TOPS(CLng(txtTSTprojektnr.Text), txtTSTeinheitennr.Text) = False Then
                    If Len(xMessage) = 0 Then txtTSTeinheitennr.Focus()
                    xMessage = xMessage & "- Einheit ist ungülig" & vbNewLine
                End If
            End If
            If txtTSTeinheitennr2.Value <> "" Then
                If GBO.TOPS.Check_TOPS(CLng(txtTSTprojektnr.Text), txtTSTeinheitennr2.Text) = False Then
                    If Len(xMessage) = 0 Then txtTSTeinheitennr2.Focus()
                    xMessage = xMessage & "- Einheit ist ungülig" & vbNewLine
                End If
            End If
            If txtTSTeinheitennr3.Value <> "" Then
                If GBO.TOPS.Check_TOPS(CLng(txtTSTprojektnr.Text), txtTSTeinheitennr3.Text) = False Then
                    If Len(xMessage) = 0 Then txtTSTeinheitennr3.Focus()
                    xMessage = xMessage & "- Einheit ist ungülig" & vbNewLine
                End If
            End If

            If txtTSTadnr.Value = 0 Then
                If Len(xMessage) = 0 Then txtTSTadnr.Focus()
                xMessage = xMessage & "- Adressnummer ist ungülig" & vbNewLine
            End If

            If txtTSTvkstatus.SelectedItem Is Nothing Then
                If Len(xMessage) = 0 Then txtTSTvkstatus.Focus()
                xMessage = xMessage & "- Verkaufsstatus ungültig" & vbNewLine
            Else
                ' Status "4" requires a unit in the first unit field.
                If txtTSTvkstatus.SelectedItem.DataValue = "4" Then
                    If txtTSTeinheitennr.Value = "" Then
                        If Len(xMessage) = 0 Then txtTSTeinheitennr.Focus()
                        xMessage = xMessage & "- für diesen Status muss eine Einheit angegeben werden" & vbNewLine
                    End If
                End If
                ' With gCustOpt32 "1" a remark is required for any selected status, not only for
                ' status "4".
                If gCustOpt32 = "1" Then
                    If txtTSTbemerkung.Value = "" Then
                        If Len(xMessage) = 0 Then txtTSTbemerkung.Focus()
                        xMessage = xMessage & "- Grund für Absage muss eingegeben werden" & vbNewLine
                    End If
                End If
            End If

            If Len(xMessage) > 0 Then
                xMessage = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & xMessage
                MsgBox(xMessage, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Sub
            End If

            ' Uses the same "reserviert" text rule as the status change handler. A missing
            ' reservation date only warns; OK continues and saves without the date.
            If txtTSTvkstatus.SelectedItem.DisplayText.Contains("reserviert") = True Then
                If Not txtTSTresdat.Value > #12/31/1899# Then
                    If MsgBox("Hinweis: Datum reserviert bis fehlt", MsgBoxStyle.OkCancel, Me.ParentForm.Text) = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If
            End If

            If Me.Tag = "UPD" Then
                ' Edit mode starts from the stored record under the old key, so its TSTvkstatus is
                ' the status before this edit. Example: stored "3", chosen "5" and gCustOpt32 "2"
                ' set xAbgesagt to "GF".
                xTSTrec = xTSTrec.Read_TOP_STATUS(SAVprojektnr, SAVeinheitennr, SAVadnr)
                If xTSTrec.TSTvkstatus <> "5" And txtTSTvkstatus.SelectedItem.DataValue = "5" Then
                    If gCustOpt32 = "2" Then xAbgesagt = "GF"
                End If
            End If

            ' In edit mode these overwrite the fields read above, and the remaining stored fields
            ' are passed on unchanged to the update.
            xTSTrec.TSTprojektnr = txtTSTprojektnr.Value
            xTSTrec.TSTeinheitennr = txtTSTeinheitennr.Value
            xTSTrec.TSTadnr = txtTSTadnr.Value
            xTSTrec.TSTvkstatus = txtTSTvkstatus.SelectedItem.DataValue

            If txtTSTvkstatusEH.SelectedItem IsNot Nothing Then xTSTrec.TSTvkstatusEH = txtTSTvkstatusEH.SelectedItem.DataValue
            xTSTrec.TSTbemerkung = txtTSTbemerkung.Value
            xTSTrec.TSTerstdat = txtTSTerstdat.Value
            xTSTrec.TSTresdat = txtTSTresdat.Value
            ' Bindung and Bonität fall back to "0" when their list has no selection.
            xTSTrec.TSTbindung = "0"
            If txtTSTbindung.SelectedItem IsNot Nothing Then xTSTrec.TSTbindung = txtTSTbindung.SelectedItem.DataValue
            xTSTrec.TSTbonitaet = "0"
            If txtTSTbonitaet.SelectedItem IsNot Nothing Then xTSTrec.TSTbonitaet = txtTSTbonitaet.SelectedItem.DataValue
            xTSTrec.TSTloek = txtTSTloek.Value

            If Me.Tag = "NEU" Then
                ' If the insert fails the method returns and the window stays open. Once a unit is
                ' given, the record for the same project and address with an empty unit is
                ' deleted. Example: project 10, address 55, units "A1", "B2" and empty: insert
                ' (10,A1,55), delete (10,"",55), quietly insert (10,B2,55).
                If xTSTrec.Insert_TOP_STATUS(xTSTrec) = False Then Exit Sub
                If xTSTrec.TSTeinheitennr <> "" Then
                    xTSTrec.TSTeinheitennr = ""
                    xTSTrec.Delete_TOP_STATUS(xTSTrec)
                End If
                If txtTSTeinheitennr2.Value <> "" Then
                    xTSTrec.TSTeinheitennr = txtTSTeinheitennr2.Value
                    xTSTrec.Insert_TOP_STATUS_quiet(xTSTrec)
                End If
                If txtTSTeinheitennr3.Value <> "" Then
                    xTSTrec.TSTeinheitennr = txtTSTeinheitennr3.Value
                    xTSTrec.Insert_TOP_STATUS_quiet(xTSTrec)
                End If
                ' Restores the first unit after the extra inserts changed it, because the
                ' recalculation and the Absage case below use this field.
                xTSTrec.TSTeinheitennr = txtTSTeinheitennr.Value
            Else
                xTSTrec.TSTaeda = TxtTSTaeda.Text
                ' The SAV key identifies the row to change, so project, unit and address can all
                ' be edited.
                If xTSTrec.Update_TOP_STATUS(xTSTrec, SAVprojektnr, SAVeinheitennr, SAVadnr) = False Then Exit Sub
            End If

            ' When the key moved, the old unit is recalculated before the new one. Example: moving
            ' from (10,A1) to (10,A2) recalculates A1, then A2. Clearing the unit recalculates
            ' only the old unit.
            If xTSTrec.TSTeinheitennr <> "" Then
                If SAVprojektnr <> xTSTrec.TSTprojektnr Or SAVeinheitennr <> xTSTrec.TSTeinheitennr Then
                    'Vorherigen Status berechnen
                    GBO.A_BO.TOPS_UpdateVKstatus(SAVprojektnr, SAVeinheitennr)
                End If
                'neuen Status berechnen
                GBO.A_BO.TOPS_UpdateVKstatus(xTSTrec.TSTprojektnr, xTSTrec.TSTeinheitennr)
            Else
                If SAVeinheitennr <> "" Then
                    'vorherigen Status berechnen
                    GBO.A_BO.TOPS_UpdateVKstatus(SAVprojektnr, SAVeinheitennr)
                End If
            End If
            ' The extra units of a new record are recalculated as well; in edit mode these fields
            ' are hidden.
            If txtTSTeinheitennr2.Value <> "" Then
                'neuen Status berechnen
                GBO.A_BO.TOPS_UpdateVKstatus(xTSTrec.TSTprojektnr, txtTSTeinheitennr2.Value)
            End If
            If txtTSTeinheitennr3.Value <> "" Then
                'neuen Status berechnen
                GBO.A_BO.TOPS_UpdateVKstatus(xTSTrec.TSTprojektnr, txtTSTeinheitennr3.Value)
            End If

            'PlugIns Update
            If PlugInInt Then Adresse_INT11.Write(txtTSTadnr.Value)

            'Return Values
            retProjektnr = txtTSTprojektnr.Value
            retEinheitennr = txtTSTeinheitennr.Value
            retAdnr = txtTSTadnr.Value

            ' Abgesagte OE kopieren und Interessent übertragen
            If xAbgesagt = "GF" Then
                Dim TopADrec As New GBO.ADRESSE
                TopADrec = TopADrec.Read_ADRESSE(xTSTrec.TSTadnr, False)
                Dim GFrec As New GBO.GFALL
                GFrec.GFgfnummer = GBO.A_BO.GetNewRecordID("GF")
                GFrec.GFprojektnr = xTSTrec.TSTprojektnr
                GFrec.GFeinheitennr = xTSTrec.TSTeinheitennr
                GFrec.GFbezeichnung = "Absage"
                GFrec.Insert_GFALL(GFrec)
                Dim GFVTLrec As New GBO.GFALL_VTL
                GFVTLrec.GFVgfnummer = GFrec.GFgfnummer
                GFVTLrec.GFVzuskennz = TopADrec.ADzuskennz
                GFVTLrec.GFVadnr = TopADrec.ADadnr
                GFVTLrec.GFVsort = TopADrec.ADsube
                GFVTLrec.Insert_GFALL_VTL(GFVTLrec)
                ' And binds tighter than Or, so this reads gKopieVtlFirma Or (ADfadnr > 0 And
                ' _ADadtype <> "F"). The inner test then requires a company number in every case,
                ' and adds the company as a copy participant with the same sort text.
                If VELLENIA.gKopieVtlFirma Or TopADrec.ADfadnr > 0 And TopADrec._ADadtype <> "F" Then
                    If (TopADrec.ADadtype <> "F" And TopADrec.ADzuskennz <> "P" And TopADrec.ADfadnr <> 0) Or (TopADrec.ADfadnr > 0 And TopADrec._ADadtype <> "F") Then
                        Dim GFVTLrec2 As New GBO.GFALL_VTL
                        GFVTLrec2.GFVgfnummer = GFrec.GFgfnummer
                        GFVTLrec2.GFVadnr = TopADrec.ADfadnr
                        GFVTLrec2.GFVsort = GFVTLrec.GFVsort
                        'kopie
                        GFVTLrec2.GFVkopie = -1
                        GFVTLrec2.Insert_GFALL_VTL_nocheck(GFVTLrec2)
                    End If
                End If
                Dim gf_args As New GFALL_Args(GFrec)
                Dim winFRM As New FormWindow
                Dim DTL As New GFALL_DTLnotiz
                DTL.GFALL_DTLnotiz_show("", gf_args, True)
                winFRM.Controls.Add(DTL)
                winFRM.Text = "   Neuanlage"
                winFRM.ShowDialog()
                winFRM.Dispose()
                ' gCmdRC is the global result left by the closed dialog; "exit" means cancelled.
                If gCmdRC = "exit" Then GBO.A_BO.Geschäftsfall_löschen(GFrec.GFgfnummer, 0)

                rC = MsgBox("Interessent als Vormerker beibehalten?", MsgBoxStyle.YesNo, "Absage")
                If rC = vbYes Then
                    Dim ADentry As Adresse_DTL_show
                    ADentry = New Adresse_DTL_show(txtTSTadnr.Value, gSec, 0, 0, True)
                Else
                    If MsgBox("Suchprofil und Newslettergruppen löschen?", MsgBoxStyle.YesNo, "Absage") = vbYes Then
                        Dim AD_INTrec As New GBO.AD_INT
                        AD_INTrec.ADIadnr = txtTSTadnr.Value
                        AD_INTrec.Delete_AD_INT(AD_INTrec)
                        Dim GRPMBRListe As New GBO.GRUPPE_MBRListe

                        ' The filter is built from the address number after CLng, and
                        ' VELLENIA.gSQLlimit limits how many members are loaded.
                        GRPMBRListe.Load_GRUPPE_MBR_Liste(VELLENIA.gSQLlimit, "WHERE GRMadnr = " & CLng(txtTSTadnr.Value), "NO")

                        Dim max As Long = GRPMBRListe.Count_GRUPPE_MBR
                        ' Members are fetched by 1-based position; with a count of 0 the loop does
                        ' not run. Only memberships with a non-empty _GRPauto are deleted, and
                        ' each deletion is logged with "-".
                        For X As Long = 1 To max
                            Dim GRPMBRrec As New GBO.GRUPPE_MBR
                            GRPMBRrec = GRPMBRListe.Get_GRUPPE_MBR(X)
                            If GRPMBRrec._GRPauto <> "" Then
                                GRPMBRrec.Delete_GRUPPE_MBR(GRPMBRrec)
                                GBO.A_BO.Newsletter_Log(GRPMBRrec._GRPauto, GRPMBRrec.GRMadnr, "-")
                            End If
                        Next X
                    End If
                End If
            End If

            ' "ok" tells the caller that a save happened; disposing the parent closes the window
            ' that hosts this control.
            gCmdRC = "ok"
            Me.Parent.Dispose()

        Catch ex As Exception
            ' Any failure is shown with its full exception text and the window stays open; the
            ' writes done before the failure are not undone here.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "TOP_STATUS_cmdOK_click")
            Exit Sub
        End Try

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' "exit" tells the caller that nothing was saved.
        gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub

    ''' <summary>
    ''' Repeats the project, first-unit and address checks of the save, then opens a follow-up
    ''' entry. Its subject is joined from the address text, the status text, the project name and
    ''' the unit when present. Example: "S | T | P / Top 12", or "S | T | P" without a unit. Nothing
    ''' from that dialog flows back into this form.
    ''' </summary>
    Private Sub cmdWVcreate_Click(sender As Object, e As EventArgs) Handles cmdWVcreate.Click

        txtPJNAME.Text = rPJ.PJname
        Dim xMessage As String
        If Len(txtPJNAME.Text) = 0 Then
            If Len(xMessage) = 0 Then txtTSTprojektnr.Focus()
            xMessage = xMessage & "- Projekt ist ungülig" & vbNewLine
        End If
        If txtTSTeinheitennr.Value <> "" Then
            If GBO.TOPS.Check_TOPS(CLng(txtTSTprojektnr.Text), txtTSTeinheitennr.Text) = False Then
                If Len(xMessage) = 0 Then txtTSTeinheitennr.Focus()
                xMessage = xMessage & "- Einheit ist ungülig" & vbNewLine
            End If
        End If
        If txtTSTadnr.Value = 0 Then
            If Len(xMessage) = 0 Then txtTSTadnr.Focus()
            xMessage = xMessage & "- Adressnummer ist ungülig" & vbNewLine
        End If

        If Len(xMessage) > 0 Then
            xMessage = "Folgende Fehler sind aufgetreten: " & vbNewLine & vbNewLine & xMessage
            MsgBox(xMessage, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        Dim wv_args As New WIEDERVORLAGE_Args(Nothing)
        Dim winFRM As New FormWindow
        Dim DTL As New WIEDERVORLAGE_DTL

        Dim axBetreff As String
        If txtTSTeinheitennr.Value <> "" Then
            axBetreff = txtSUBE.Text & " | " & txtTSTvkstatus.SelectedItem.DisplayText & " | " & txtPJNAME.Text & " / Top " & txtTSTeinheitennr.Value
        Else
            axBetreff = txtSUBE.Text & " | " & txtTSTvkstatus.SelectedItem.DisplayText & " | " & txtPJNAME.Text
        End If
        DTL.WIEDERVORLAGE_DTL_show("", wv_args, "V", VELLENIA.gWinUser, Nothing, axBetreff, txtTSTbemerkung.Text, 0, 0, txtTSTprojektnr.Value, txtTSTeinheitennr.Value, txtTSTadnr.Value, 0, Nothing)

        winFRM.Controls.Add(DTL)
        winFRM.Text = "   Wiedervorlage"
        winFRM.ShowDialog()
        winFRM.Dispose()

    End Sub

    Private Sub cmdADshow_Click(sender As Object, e As EventArgs) Handles cmdADshow.Click

        Dim ADentry As Adresse_DTL_show
        ' Opens the address detail at the mouse position; the final False differs from the True
        ' used after an "Absage".
        ADentry = New Adresse_DTL_show(txtTSTadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)

    End Sub

    ''' <summary>
    ''' Uses the stored record's key (mRec), not the edited fields; a new record, having none yet,
    ''' uses its entered fields. The case is inserted before the dialog opens and deleted again if
    ''' the dialog is cancelled.
    ''' </summary>
    Private Sub cmdINFINA_Click(sender As Object, e As EventArgs) Handles cmdINFINA.Click

        Dim xKey As GBO.TOP_STATUS = mRec
        If xKey Is Nothing Then
            xKey = New GBO.TOP_STATUS
            xKey.TSTprojektnr = txtTSTprojektnr.Value
            xKey.TSTeinheitennr = txtTSTeinheitennr.Value
            xKey.TSTadnr = txtTSTadnr.Value
        End If
        Dim TopADrec As New GBO.ADRESSE
        TopADrec = TopADrec.Read_ADRESSE(xKey.TSTadnr, False)
        ' Without a readable address no case is created.
        If TopADrec Is Nothing Then Exit Sub
        Dim GFrec As New GBO.GFALL
        GFrec.GFgfnummer = GBO.A_BO.GetNewRecordID("GF")
        GFrec.GFprojektnr = xKey.TSTprojektnr
        GFrec.GFeinheitennr = xKey.TSTeinheitennr
        GFrec.GFbezeichnung = "Lead-Meldung INFINA "
        GFrec.GFAart = "N"
        ' These fixed values are written to the new case as they stand.
        GFrec.GFgfvorlagenr = -6
        GFrec.GFsortierung = "0"
        GFrec.GFkategorie = "0"
        GFrec.GFklasse = "0"
        GFrec.Insert_GFALL(GFrec)
        Dim GFVTLrec As New GBO.GFALL_VTL
        GFVTLrec.GFVgfnummer = GFrec.GFgfnummer
        GFVTLrec.GFVzuskennz = TopADrec.ADzuskennz
        GFVTLrec.GFVadnr = TopADrec.ADadnr
        GFVTLrec.GFVsort = TopADrec.ADsube
        GFVTLrec.Insert_GFALL_VTL(GFVTLrec)

        ' Same company-copy rule as in the save, read with the same operator precedence.
        If VELLENIA.gKopieVtlFirma Or TopADrec.ADfadnr > 0 And TopADrec._ADadtype <> "F" Then
            If (TopADrec.ADadtype <> "F" And TopADrec.ADzuskennz <> "P" And TopADrec.ADfadnr <> 0) Or (TopADrec.ADfadnr > 0 And TopADrec._ADadtype <> "F") Then
                Dim GFVTLrec2 As New GBO.GFALL_VTL
                GFVTLrec2.GFVgfnummer = GFrec.GFgfnummer
                GFVTLrec2.GFVadnr = TopADrec.ADfadnr
                GFVTLrec2.GFVsort = GFVTLrec.GFVsort
                'kopie
                GFVTLrec2.GFVkopie = -1
                GFVTLrec2.Insert_GFALL_VTL_nocheck(GFVTLrec2)
            End If
        End If

        Dim gf_args As New GFALL_Args(GFrec)
        Dim winFRM As New FormWindow
        Dim DTL As New GFALL_DTLinfina
        DTL.GFALL_DTLinfina_show("", gf_args, True)
        winFRM.Controls.Add(DTL)
        winFRM.Text = "   Lead-Meldung INFINA "
        winFRM.ShowDialog()
        winFRM.Dispose()
        If gCmdRC = "exit" Then
            GBO.A_BO.Geschäftsfall_löschen(GFrec.GFgfnummer, 0)
            Exit Sub
        End If
        ' The note only changes the remark field; it is stored when OK is pressed. An empty remark
        ' gets "<date> Lead-Meldung INFINA", and an existing one gets a separator line before that
        ' text.
        If Len(Trim(txtTSTbemerkung.Text)) = 0 Then
            txtTSTbemerkung.Text = Now.ToShortDateString & " Lead-Meldung INFINA"
        Else
            txtTSTbemerkung.Text &= Environment.NewLine & "________" & Environment.NewLine & Now.ToShortDateString & " Lead-Meldung INFINA"
        End If

    End Sub


    ''' <summary>
    ''' F4 opens the picker of the focused lookup field by calling its handler directly with dummy
    ''' arguments, which those handlers do not read. The key still goes to the base class
    ''' afterwards.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If txtTSTprojektnr.Focused = True Then txtTSTprojektnr_EditorButtonClick("", Nothing)
            If txtTSTeinheitennr.Focused = True Then txtTSTeinheitennr_EditorButtonClick("", Nothing)
            If txtTSTeinheitennr2.Focused = True Then TxtTSTeinheitennr2_EditorButtonClick("", Nothing)
            If txtTSTeinheitennr3.Focused = True Then TxtTSTeinheitennr3_EditorButtonClick("", Nothing)
            If txtTSTadnr.Focused = True Then txtTSTadnr_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The picker shows itself when it is created; an empty returned name means nothing was chosen
    ''' and the fields stay as they are.
    ''' </summary>
    Private Sub txtTSTprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTSTprojektnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim SEL_PJname = New Projekt_SEL_PJname_show
        If Len(SEL_PJname.ErgPJname) = 0 Then Exit Sub
        txtTSTprojektnr.Text = SEL_PJname.ErgPJprojektnr
        txtPJNAME.Text = SEL_PJname.ErgPJname

        xxProjektart = SEL_PJname.ErgProjektart
        ' Type "M" switches to the full status list. Other types keep whichever list is loaded,
        ' and the Leave handler does not reload it.
        If xxProjektart = "M" Then
            txtTSTvkstatus.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS", "A")
        End If
        rPJ = SEL_PJname.ErgPJ
    End Sub

    Private Sub txtTSTeinheitennr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTSTeinheitennr.EditorButtonClick
        ' CDbl needs the project field to hold a number; with 0 the user is sent back to the
        ' project field.
        If CDbl(txtTSTprojektnr.Text) = 0 Then
            txtTSTprojektnr.Focus()
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.OkOnly, "Einheit auswählen")
            Exit Sub
        End If

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim WAStop As String
        ' The extra condition is passed to the unit picker. Outside "MV" it excludes units with
        ' TOPehstatus '4'; in "MV" it keeps only units with a non-zero TOPmiete.
        If lBereich <> "MV" Then WAStop = "AND TOPehstatus <> '4'"
        If lBereich = "MV" Then WAStop = "AND TOPmiete <> 0"
        Dim SEL_TOPeinheitennr = New Top_SEL_TOPprojektnr_show(CLng(txtTSTprojektnr.Text), WAStop, lBereich)
        If Len(SEL_TOPeinheitennr.ErgTOPeinheitennr) = 0 Then Exit Sub
        txtTSTeinheitennr.Text = SEL_TOPeinheitennr.ErgTOPeinheitennr

    End Sub

    ''' <summary>
    ''' Same rules as the first unit picker, but the result goes to the second unit field.
    ''' </summary>
    Private Sub TxtTSTeinheitennr2_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTSTeinheitennr2.EditorButtonClick
        If CDbl(txtTSTprojektnr.Text) = 0 Then
            txtTSTprojektnr.Focus()
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.OkOnly, "Einheit auswählen")
            Exit Sub
        End If

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim WAStop As String
        If lBereich <> "MV" Then WAStop = "AND TOPehstatus <> '4'"
        If lBereich = "MV" Then WAStop = "AND TOPmiete <> 0"
        Dim SEL_TOPeinheitennr = New Top_SEL_TOPprojektnr_show(CLng(txtTSTprojektnr.Text), WAStop, lBereich)
        If Len(SEL_TOPeinheitennr.ErgTOPeinheitennr) = 0 Then Exit Sub
        txtTSTeinheitennr2.Text = SEL_TOPeinheitennr.ErgTOPeinheitennr

    End Sub

    ''' <summary>
    ''' Same rules as the first unit picker, but the result goes to the third unit field.
    ''' </summary>
    Private Sub TxtTSTeinheitennr3_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTSTeinheitennr3.EditorButtonClick
        If CDbl(txtTSTprojektnr.Text) = 0 Then
            txtTSTprojektnr.Focus()
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.OkOnly, "Einheit auswählen")
            Exit Sub
        End If
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim WAStop As String
        If lBereich <> "MV" Then WAStop = "AND TOPehstatus <> '4'"
        If lBereich = "MV" Then WAStop = "AND TOPmiete <> 0"
        Dim SEL_TOPeinheitennr = New Top_SEL_TOPprojektnr_show(CLng(txtTSTprojektnr.Text), WAStop, lBereich)
        If Len(SEL_TOPeinheitennr.ErgTOPeinheitennr) = 0 Then Exit Sub
        txtTSTeinheitennr3.Text = SEL_TOPeinheitennr.ErgTOPeinheitennr

    End Sub

    ''' <summary>
    ''' Only a selection with a non-empty display text replaces the address number and txtSUBE.
    ''' </summary>
    Private Sub txtTSTadnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTSTadnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim SEL_ADsube As New Adresse_SEL_ADsube_show

        If Len(SEL_ADsube.ErgADsube) > 0 Then
            txtTSTadnr.Text = SEL_ADsube.ErgADadnr
            txtSUBE.Text = SEL_ADsube.ErgADsube
        End If

    End Sub

    ''' <summary>
    ''' Selecting all the text lets a new number overwrite the old one in one go.
    ''' </summary>
    Private Sub txtTSTprojektnr_GotFocus(sender As Object, e As EventArgs) Handles txtTSTprojektnr.GotFocus
        txtTSTprojektnr.SelectAll()
    End Sub

    Private Sub txtTSTadnr_GotFocus(sender As Object, e As EventArgs) Handles txtTSTadnr.GotFocus
        txtTSTadnr.SelectAll()
    End Sub

    ''' <summary>
    ''' Re-reads the project from the typed number. A project that is not found becomes an empty
    ''' PROJEKT, which clears the name and makes the save's project check fail.
    ''' </summary>
    Private Sub TxtTSTprojektnr_Leave(sender As Object, e As EventArgs) Handles TxtTSTprojektnr.Leave
        rPJ = rPJ.Read_PROJEKT(txtTSTprojektnr.Value)
        If rPJ Is Nothing Then rPJ = New GBO.PROJEKT
        txtPJNAME.Text = rPJ.PJname
        xxProjektart = rPJ.PJprojektart
    End Sub
    ''' <summary>
    ''' Only the two zero keys (48 on the main row, 96 on the keypad) always pass. With PARSY9.z1 at
    ''' 0 every other key is suppressed, so an address can then only be set through the picker.
    ''' </summary>
    Private Sub TxtTSTadnr_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTSTadnr.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" Then
            If GBO.Programmoptionen.PARSY9.z1 = 0 Then
                e.SuppressKeyPress = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' An address of 0 clears the display text, so no stale text is left behind.
    ''' </summary>
    Private Sub TxtTSTadnr_Leave(sender As Object, e As EventArgs) Handles txtTSTadnr.Leave
        If txtTSTadnr.Value = 0 Then txtSUBE.Text = ""
    End Sub

    ''' <summary>
    ''' Each tab refuses activation while the address is 0, and loads its content only on first
    ''' activation. The case list shows the address, project and unit from one year before now.
    ''' </summary>
    Private Sub TabControl_ActiveTabChanging(sender As Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TabControl.ActiveTabChanging
        Select Case e.Tab.Key
            Case "Geschäftsfälle"
                If txtTSTadnr.Value = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                If TabdataGF = False Then
                    Gfall_vtl_LST_GFVadnr3.Gfall_vtl_LST_GFVadnr_show("H", CLng(txtTSTadnr.Value), CLng(txtTSTprojektnr.Value), DateAdd(DateInterval.Year, -1, Now), "", txtTSTeinheitennr.Value, 0)
                End If
                TabdataGF = True
            Case "Eigene Daten"
                If txtTSTadnr.Value = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                If TabdataFLD = False Then
                    Adresse_Zusatzfelder1.Adresse_Zusatzfelder_show(CLng(txtTSTadnr.Value))
                End If
                TabdataFLD = True
            Case "Interessent"
                If txtTSTadnr.Value = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                If TabdataINT = False Then
                    Adresse_INT11.Show(gSec, CLng(txtTSTadnr.Value))
                End If
                TabdataINT = True
        End Select

    End Sub

    ''' <summary>
    ''' Recalculates tab visibility after the address is edited. This matters most in new mode,
    ''' where the show method left all tabs hidden. With gGFcontrol below "2" the case tab is left
    ''' as it is.
    ''' </summary>
    Private Sub TxtTSTadnr_AfterExitEditMode(sender As Object, e As EventArgs) Handles txtTSTadnr.AfterExitEditMode
        If gPgmEF = False Then
            Adresse_Zusatzfelder1.Visible = False
            GBO.Programmoptionen.PARVK4.x4 = "0"
        End If
        If gGFcontrol < "2" Then
        Else
            If txtTSTadnr.Value = 0 Then
                TabControl.Tabs("Geschäftsfälle").Visible = False
            Else
                TabControl.Tabs("Geschäftsfälle").Visible = True
            End If
        End If

        If txtTSTadnr.Value > 0 And PlugInInt = True Then
            TabControl.Tabs("Interessent").Visible = True
        Else
            TabControl.Tabs("Interessent").Visible = False
        End If

        ' A string comparison: "1" and "2" pass and "0" does not. For "2" with an address, the
        ' own-data control follows gPgmEF; for "1" with an address nothing changes.
        If GBO.Programmoptionen.PARVK4.x4 > "0" Then
            If txtTSTadnr.Value = 0 Then
                TabControl.Tabs("Eigene Daten").Visible = False
            Else
                If GBO.Programmoptionen.PARVK4.x4 = "2" Then Adresse_Zusatzfelder1.Visible = gPgmEF
            End If
        End If
    End Sub

    Private Sub TxtTSTbemerkung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTSTbemerkung.KeyDown
        ' Ctrl+D rewrites the remark through CtrlDtext. With an empty PARSY7.x4 the caret is
        ' placed at the user name length plus 23; for example, a 6-character name gives position
        ' 29.
        If e.Control = True And e.KeyCode = Keys.D Then
            txtTSTbemerkung.Text = GBO.A_BO.CtrlDtext(GBO.Programmoptionen.PARSY7.x4, txtTSTbemerkung.Text)
            If GBO.Programmoptionen.PARSY7.x4 = "" Then txtTSTbemerkung.SelectionStart = Len(GBO.A_BO.gUSR.USRname) + 23
        End If

    End Sub

    Private Sub TxtTSTvkstatus_ValueChanged(sender As Object, e As EventArgs) Handles txtTSTvkstatus.ValueChanged

        ' Uses the same "reserviert" text rule as the save check. Bindung is offered only for
        ' projects with PJland "IT". Elsewhere it is hidden and reset to "0", and leaving a
        ' reserved status also clears the reservation date so none is saved. Without a selection,
        ' for example after the list is reloaded, nothing changes.
        If txtTSTvkstatus.SelectedItem Is Nothing Then Exit Sub
        If txtTSTvkstatus.SelectedItem.DisplayText.Contains("reserviert") = True Then
            lblTSTresdat.Visible = True
            txtTSTresdat.Visible = True

            If rPJ.PJland = "IT" Then
                lblTSTbindung.Visible = True
                txtTSTbindung.Visible = True
            Else
                lblTSTbindung.Visible = False
                txtTSTbindung.Visible = False
                txtTSTbindung.Text = "0"
            End If

        Else
            lblTSTresdat.Visible = False
            txtTSTresdat.Visible = False
            txtTSTresdat.Value = Nothing

            lblTSTbindung.Visible = False
            txtTSTbindung.Visible = False
            txtTSTbindung.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Works only when the secondary status list has the focus. It opens the code table editor for
    ''' "VKSTATUS_ART" near the mouse, using the position CalcWindowPos leaves in gMousePosX and
    ''' gMousePosY.
    ''' </summary>
    Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup
        Dim selCTP As String
        Dim selWert As String
        Dim winFRM As New FormWindow
        Dim DTL As New GUI.Code_pos_LST_CTPcodename

        Select Case Me.ActiveControl.Name
            Case "txtTSTvkstatusEH"
                selCTP = "VKSTATUS_ART"
                selWert = txtTSTvkstatusEH.Value
            Case Else
                Exit Sub
        End Select

        DTL.Code_pos_LST_CTPcodename_show(selCTP)
        DTL.Dock = DockStyle.Fill
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        syFunktionen.CalcWindowPos()
        winFRM.StartPosition = FormStartPosition.Manual
        winFRM.Top = gMousePosY
        winFRM.Left = gMousePosX

        winFRM.Controls.Add(DTL)
        winFRM.Height = 488
        winFRM.Width = 384

        winFRM.Text = "   Codetabelle verwalten - " + selCTP
        winFRM.ShowDialog()
        winFRM.Dispose()
        ' After editing, the cached table is refreshed and the list reloaded, and the value chosen
        ' before the dialog is restored so the edit does not lose the current selection.
        GBO.A_BO.RefreshCodetabelle(selCTP)
        Select Case Me.ActiveControl.Name
            Case "txtTSTvkstatusEH"
                txtTSTvkstatusEH.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS_ART", "A")
                txtTSTvkstatusEH.Value = selWert
            Case Else
                Exit Sub

        End Select

    End Sub

End Class
