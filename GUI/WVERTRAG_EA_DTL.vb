''' <summary>
''' A detail form that shows, creates or edits one position record of type GBO.WVERTRAG_EA for a
''' given contract number. WVERTRAG_EA_DTL_show runs first: it checks security, fills the controls
''' from the record passed in the event args (or with defaults when there is none), and marks the
''' form "NEU" or "UPD" in Me.Tag. The two ValueChanged handlers show or hide fields, reload the
''' Berechnungsbasis lists and preset their codes. cmdOK_Click reads Me.Tag to decide between insert
''' and update, and then closes the host. cmdOK_Click and cmdExit_Click report the outcome through
''' syKonstanten.gCmdRC.
''' </summary>
Public Class WVERTRAG_EA_DTL

    ''' <summary>
    ''' Security level returned by GetSecurity for this form. Only "0" (no access) and "1"
    ''' (read-only) change behaviour; any other value leaves the form fully editable.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record handed in through the event args; Nothing means a new position. It is only read in
    ''' the show method; cmdOK_Click builds its own record.
    ''' </summary>
    Private mRec As GBO.WVERTRAG_EA

    ''' <summary>
    ''' Must run before any user interaction, because it sets Me.Tag, which cmdOK_Click and the
    ''' Abzugsart handler depend on. e must be a WVERTRAG_EA_Args, otherwise CType fails and the
    ''' error handler shows a message.
    ''' </summary>
    Public Sub WVERTRAG_EA_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal lWVEwvnr As Long)

        ' Any runtime error jumps to the message box below, which can leave the form only partly
        ' filled.
        On Error GoTo Err_

        WVERTRAG_EA_DTL_colors() 'Set Colors

        '-------------
        'Security Prüfen
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "WVERTRAG_EA")
        ' "0" leaves before any data is loaded, so Me.Tag stays unset. "1" disables every input
        ' and hides OK, but the data below is still loaded for viewing.
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                'Set control status
                TxtWVEwvnr.Enabled = False : TxtWVEwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtWVEeanr.Enabled = False : TxtWVEeanr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtWVEbezeichnung.Enabled = False : TxtWVEbezeichnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtWVEabzugsart.Enabled = False : TxtWVEabzugsart.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtWVEbetrag.Enabled = False : TxtWVEbetrag.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtWVEprozent.Enabled = False : TxtWVEprozent.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtWVEbezugsgroesse.Enabled = False : TxtWVEbezugsgroesse.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtWVEberbastr.Enabled = False : TxtWVEberbastr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtWVEberbassr.Enabled = False : TxtWVEberbassr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtWVEtage.Enabled = False : txtWVEtage.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtWVEtageTR.Enabled = False : txtWVEtageTR.Appearance = VELLENIA.syKonstanten.gAppDisabled
                cmdOK.Visible = False
        End Select
        '-------------

        'Datenrecord holen
        Dim oArgs As WVERTRAG_EA_Args = CType(e, WVERTRAG_EA_Args)
        ' Returns Nothing when a new position is to be entered, which selects the "NEU" branch.
        mRec = oArgs.WVERTRAG_EA_Get()

        'Datenrecord fehlt
        If mRec Is Nothing Then
            Me.Tag = "NEU" 'Form Tagged
            lblHeader.Text = "Werkvertrag » " & lWVEwvnr & " « - Neue Pos."

            'Set control status
            TxtWVEwvnr.Enabled = False : TxtWVEwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled 'Primary Key

            'Set control contents
            TxtWVEwvnr.Text = lWVEwvnr
            ' The next free position number is fetched here for display. cmdOK_Click fetches it
            ' again only if the field does not hold a value above 0.
            TxtWVEeanr.Text = GBO.A_BO.WVERTRAG_EA_GetPosnr(lWVEwvnr)
            TxtWVEbezeichnung.Text = Nothing
            TxtWVEbetrag.Value = 0
            TxtWVEprozent.Value = 0
            ' Both day fields start at 0; cmdOK_Click copies one into the other when only one of
            ' them is filled.
            txtWVEtage.Value = 0
            txtWVEtageTR.Value = 0

            'Bezugsgrösse
            TxtWVEbezugsgroesse.DataSource = GBO.A_BO.LadeCodetabelle("BEZUGSGROESSE", "A")

            'Berechnungsbasis TR
            TxtWVEberbastr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
            'Berechnungsbasis SR
            TxtWVEberbassr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
            'Abzugsart
            TxtWVEabzugsart.DataSource = GBO.A_BO.LadeCodetabelle_ABZUGSART("WV")
            ' Selecting the first Abzugsart gives the combo a value. When that value changes,
            ' TxtWVEabzugsart_ValueChanged runs and presets the description, the visible fields
            ' and the Berechnungsbasis codes.
            TxtWVEabzugsart.SelectedIndex = 0

            '-----------------------------------------------------------------------------
            'Security/Audit
            TxtWVEaeda.Text = Nothing : txtWVEaeuser.Text = VELLENIA.syKonstanten.gWinUser
            ' For a new record both audit users show the current Windows user, and the dates stay
            ' blank.
            TxtWVEerda.Text = Nothing : txtWVEeruser.Text = VELLENIA.syKonstanten.gWinUser
            '-----------------------------------------------------------------------------

        Else
            'Form Data
            Me.Tag = "UPD" 'Form Tagged
            lblHeader.Text = "Werkvertrag » " & lWVEwvnr & " « - Pos. " & mRec.WVEeanr

            'Set control status
            TxtWVEwvnr.Enabled = False : TxtWVEwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled   'Primary Key
            TxtWVEeanr.Enabled = False : TxtWVEeanr.Appearance = VELLENIA.syKonstanten.gAppDisabled 'Primary Key

            'Set control contents
            TxtWVEwvnr.Text = mRec.WVEwvnr
            TxtWVEeanr.Text = mRec.WVEeanr
            TxtWVEbezeichnung.Text = mRec.WVEbezeichnung
            ' The list is loaded before Text is set so the stored code can match an entry. Setting
            ' it can fire the Abzugsart handler, which resets the Berechnungsbasis lists and
            ' codes; for "S" it also overwrites the description with "Skonto", even here. The
            ' stored Berechnungsbasis values are assigned afterwards so they win.
            TxtWVEabzugsart.DataSource = GBO.A_BO.LadeCodetabelle_ABZUGSART("WV")
            TxtWVEabzugsart.Text = mRec.WVEabzugsart
            TxtWVEbetrag.Text = mRec.WVEbetrag
            TxtWVEprozent.Text = mRec.WVEprozent
            txtWVEtage.Text = mRec.WVEtage
            txtWVEtageTR.Text = mRec.WVEtageTR

            'Bezugsgrösse
            TxtWVEbezugsgroesse.DataSource = GBO.A_BO.LadeCodetabelle("BEZUGSGROESSE", "A")
            ' Set after Abzugsart, so the Bezugsgroesse handler already sees the stored Abzugsart
            ' when it decides whether "Z" hides both Berechnungsbasis fields.
            TxtWVEbezugsgroesse.Text = mRec.WVEbezugsgroesse
            'Berechnungsbasis TR
            TxtWVEberbastr.Text = mRec.WVEberbastr
            'Berechnungsbasis SR
            TxtWVEberbassr.Text = mRec.WVEberbassr
            '-----------------------------------------------------------------------------
            'Security/Audit
            If mRec.WVEaeda > #1/1/1900# Then TxtWVEaeda.Text = mRec.WVEaeda
            txtWVEaeuser.Text = mRec.WVEaeuser
            If mRec.WVEerda > #1/1/1900# Then TxtWVEerda.Text = mRec.WVEerda
            txtWVEeruser.Text = mRec.WVEeruser
            '-----------------------------------------------------------------------------
        End If

        Exit Sub

Err_:
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in WVERTRAG_EA_DTL_show")

    End Sub

    ''' <summary>
    ''' Applies the shared appearance constants to the header, tab control and bottom group; it is
    ''' called at the start of the show method.
    ''' </summary>
    Private Sub WVERTRAG_EA_DTL_colors()
        'All colors from Sytem_Constants
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    ''' <summary>
    ''' Validates the input, copies the controls into a record, inserts or updates it depending on
    ''' Me.Tag, and closes the host only when saving succeeds.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim sREPLY As String
        Dim hPos As GBO.WVERTRAG_EA = New GBO.WVERTRAG_EA

        On Error GoTo Err_

        ' Each day field falls back to the other. Example: Tage 0 and TageTR 10 give 10 and 10; if
        ' both are 0, both stay 0. The second line sees the result of the first.
        If txtWVEtage.Value = 0 Then txtWVEtage.Value = txtWVEtageTR.Value
        If txtWVEtageTR.Value = 0 Then txtWVEtageTR.Value = txtWVEtage.Value

        '-----------------------------------------------------------------------------
        'Prüfungen durchführen
        If Len(TxtWVEbezeichnung.Text) = 0 Then
            If Len(sREPLY) = 0 Then
                TxtWVEbezeichnung.Focus()
            End If
            sREPLY = sREPLY & "- Bezeichnung fehlt" & vbNewLine
        End If

        If TxtWVEabzugsart.SelectedItem Is Nothing Then
            If Len(sREPLY) = 0 Then
                TxtWVEabzugsart.Focus()
            End If
            sREPLY = sREPLY & "- Einbehalt/Abzug ungültig" & vbNewLine
        End If

        If TxtWVEbezugsgroesse.SelectedItem Is Nothing Then
            If Len(sREPLY) = 0 Then
                TxtWVEbezugsgroesse.Focus()
            End If
            sREPLY = sREPLY & "- Bezugsgroesse ungültig" & vbNewLine
        End If

        ' Berechnungsbasis is only required while visible, which the Bezugsgroesse and Abzugsart
        ' handlers decide.
        If TxtWVEberbastr.Visible = True Then
            If TxtWVEberbastr.SelectedItem Is Nothing Then
                If Len(sREPLY) = 0 Then
                    TxtWVEberbastr.Focus()
                End If
                sREPLY = sREPLY & "- Berechnungsbasis TR ungültig" & vbNewLine
            End If
        End If

        If TxtWVEberbassr.Visible = True Then
            If TxtWVEberbassr.SelectedItem Is Nothing Then
                If Len(sREPLY) = 0 Then
                    TxtWVEberbassr.Focus()
                End If
                sREPLY = sREPLY & "- Berechnungsbasis SR ungültig" & vbNewLine
            End If
        End If

        ' A negative percentage is accepted only for Abzugsart "A" or "R". Example: -5 with "E" is
        ' rejected, while -5 with "R" passes. AndAlso stops before DataValue is read when no
        ' Abzugsart is selected; that case is already reported above.
        If TxtWVEprozent.Value < 0 AndAlso Not TxtWVEabzugsart.SelectedItem Is Nothing AndAlso TxtWVEabzugsart.SelectedItem.DataValue <> "A" AndAlso TxtWVEabzugsart.SelectedItem.DataValue <> "R" Then
            If Len(sREPLY) = 0 Then
                TxtWVEprozent.Focus()
            End If
            sREPLY = sREPLY & "- ein negativer Prozentsatz ist nur bei Abzug oder Rabatt möglich" & vbNewLine
        End If

        ' All errors are shown together in one message, and the form stays open for correction.
        If Len(sREPLY) > 0 Then
            sREPLY = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & sREPLY
            MsgBox(sREPLY, vbOKOnly, Me.ParentForm.Text)
            Exit Sub
        End If
        '-----------------------------------------------------------------------------

        If Me.Tag = "UPD" Then hPos = hPos.Read_WVERTRAG_EA(TxtWVEwvnr.Value, TxtWVEeanr.Value)

        '-----------------------------------------------------------------------------
        'Daten in den Record verschieben - BO Nachschauen!
        hPos.WVEwvnr = TxtWVEwvnr.Value
        ' An existing or prefilled position number above 0 is kept; otherwise a number is fetched
        ' now.
        If TxtWVEeanr.Value > 0 Then
            hPos.WVEeanr = TxtWVEeanr.Value
        Else
            'Insert Position
            hPos.WVEeanr = GBO.A_BO.WVERTRAG_EA_GetPosnr(hPos.WVEwvnr)
        End If

        hPos.WVEbezeichnung = TxtWVEbezeichnung.Value
        ' The checks above guarantee that Abzugsart and Bezugsgroesse have a selected item here.
        hPos.WVEabzugsart = TxtWVEabzugsart.SelectedItem.DataValue
        hPos.WVEbetrag = TxtWVEbetrag.Value
        hPos.WVEprozent = TxtWVEprozent.Value
        hPos.WVEtage = txtWVEtage.Value
        hPos.WVEtageTR = txtWVEtageTR.Value
        hPos.WVEbezugsgroesse = TxtWVEbezugsgroesse.SelectedItem.DataValue
        ' A Berechnungsbasis can be hidden and left unselected; it is then stored as Nothing.
        If Not TxtWVEberbastr.SelectedItem Is Nothing Then
            hPos.WVEberbastr = TxtWVEberbastr.SelectedItem.DataValue
        Else
            hPos.WVEberbastr = Nothing
        End If
        If Not TxtWVEberbassr.SelectedItem Is Nothing Then
            hPos.WVEberbassr = TxtWVEberbassr.SelectedItem.DataValue
        Else
            hPos.WVEberbassr = Nothing
        End If
        '-----------------------------------------------------------------------------
        'Speicher neue Position
        '-----------------------------------------------------------------------------
        If Me.Tag = "NEU" Then
            ' If the insert or update fails, the method leaves with the form open and gCmdRC
            ' untouched.
            If hPos.Insert_WVERTRAG_EA(hPos) = False Then Exit Sub
        Else
            hPos.WVEaeda = TxtWVEaeda.Text 'wird beim Tabellen-Update gesetzt
            If hPos.Update_WVERTRAG_EA(hPos) = False Then Exit Sub
        End If
        '-----------------------------------------------------------------------------

        'Return
        VELLENIA.syKonstanten.gCmdRC = "ok"
        ' Disposing the parent closes the host; the caller tells saving ("ok") from cancelling
        ' ("exit") by gCmdRC.
        Me.Parent.Dispose()

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in WVERTRAG_EA_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Cancels without saving; the caller sees "exit" in gCmdRC.
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose() 'Return to queryview
    End Sub

    ''' <summary>
    ''' Each GotFocus handler selects the whole content, so typing replaces the value instead of
    ''' inserting into it.
    ''' </summary>
    Private Sub txtWVEwvnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWVEwvnr.GotFocus
        TxtWVEwvnr.SelectAll()
    End Sub

    Private Sub txtWVEeanr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWVEeanr.GotFocus
        TxtWVEeanr.SelectAll()
    End Sub

    Private Sub txtWVEbetrag_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWVEbetrag.GotFocus
        TxtWVEbetrag.SelectAll()
    End Sub

    Private Sub txtWVEprozent_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWVEprozent.GotFocus
        TxtWVEprozent.SelectAll()
    End Sub

    Private Sub txtWVEtage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWVEtage.GotFocus
        txtWVEtage.SelectAll()
    End Sub

    Private Sub txtWVEtageTR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWVEtageTR.GotFocus
        txtWVEtageTR.SelectAll()
    End Sub
    ''' <summary>
    ''' "1" shows only Berechnungsbasis TR and clears SR. "2" shows only SR and clears TR. "3" and
    ''' "4" show both. Any other value leaves visibility as it was. The assignments of 1 and 0 to
    ''' Visible convert to True and False.
    ''' </summary>
    Private Sub TxtWVEbezugsgroesse_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWVEbezugsgroesse.ValueChanged

        'liegenschaft = 1
        'bauvorhaben = 2
        'Auftrag = 3
        'Konto = 4

        Select Case TxtWVEbezugsgroesse.Value
            Case "1" ' liegenschaft
                LblWVEberbastr.Visible = 1
                TxtWVEberbastr.Visible = True
                LblWVEberbassr.Visible = False
                TxtWVEberbassr.Visible = False
                TxtWVEberbassr.Value = Nothing

            Case "2" 'bauvorhaben
                LblWVEberbastr.Visible = 0
                TxtWVEberbastr.Visible = False
                TxtWVEberbastr.Value = Nothing
                LblWVEberbassr.Visible = True
                TxtWVEberbassr.Visible = True

            Case "3", "4" ' Auftrag, Konto
                LblWVEberbastr.Visible = True
                TxtWVEberbastr.Visible = True
                LblWVEberbassr.Visible = True
                TxtWVEberbassr.Visible = True

        End Select

        ' Abzugsart "Z" overrides the cases above and hides both Berechnungsbasis fields, whatever
        ' the Bezugsgroesse is.
        If TxtWVEabzugsart.Value = "Z" Then 'ZUSATZ
            LblWVEberbastr.Visible = 0
            TxtWVEberbastr.Visible = False
            LblWVEberbassr.Visible = 0
            TxtWVEberbassr.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the description, the visible fields and the Berechnungsbasis lists and default codes
    ''' for the chosen deduction type. The description is set only on new records, except "S", which
    ''' always writes "Skonto". An unknown code gets only the reset below, and the lists stay
    ''' unchanged.
    ''' </summary>
    Private Sub TxtWVEabzugsart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWVEabzugsart.ValueChanged

        ' Days, amount, percentage and its width are reset first, so switching types does not keep
        ' fields left over from the previous type.
        lblWVEtage.Visible = False
        txtWVEtage.Visible = False
        txtWVEtageTR.Visible = False
        LblWVEbetrag.Visible = True
        TxtWVEbetrag.Visible = True
        LblWVEprozent.Visible = True
        TxtWVEprozent.Visible = True
        ' The percentage field returns to its default width and a mask with two decimals; only "R"
        ' may widen it.
        TxtWVEprozent.Size = New System.Drawing.Size(43, 20)
        TxtWVEprozent.MaskInput = "-nn.nn"

        Select Case TxtWVEabzugsart.Value
            ' With customer option gCustOpt30 = "J", discounts allow four decimal places, and the
            ' field is widened to fit them.
            Case "R"
                If Me.Tag = "NEU" Then TxtWVEbezeichnung.Text = "Rabatt"
                TxtWVEberbastr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Rabatt")
                TxtWVEberbassr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Rabatt")
                TxtWVEberbastr.Text = "1"
                TxtWVEberbassr.Text = "1"
                If VELLENIA.syKonstanten.gCustOpt30 = "J" Then
                    TxtWVEprozent.Size = New System.Drawing.Size(95, 20)
                    TxtWVEprozent.MaskInput = "-nn.nnnn"
                End If
            ' Skonto has no amount but uses the day fields; both bases default to code "4".
            Case "S"
                TxtWVEbezeichnung.Text = "Skonto"
                lblWVEtage.Visible = True
                txtWVEtage.Visible = True
                txtWVEtageTR.Visible = True
                LblWVEbetrag.Visible = False
                TxtWVEbetrag.Visible = False
                TxtWVEberbastr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Skonto")
                TxtWVEberbassr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Skonto")
                TxtWVEberbastr.Text = "4" 'Prozent
                TxtWVEberbassr.Text = "4" 'Prozent
            ' For "A", "E" and "H" both bases default to code "3". "E" and "H" also hide the
            ' amount.
            Case "A"
                If Me.Tag = "NEU" Then TxtWVEbezeichnung.Text = "Abzug"
                TxtWVEberbastr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Abzug")
                TxtWVEberbassr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Abzug")
                TxtWVEberbastr.Text = "3"
                TxtWVEberbassr.Text = "3"
            Case "E"
                If Me.Tag = "NEU" Then TxtWVEbezeichnung.Text = "Einbehalt"
                LblWVEbetrag.Visible = False
                TxtWVEbetrag.Visible = False
                TxtWVEberbastr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtWVEberbassr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtWVEberbastr.Text = "3"
                TxtWVEberbassr.Text = "3"
            Case "H"
                If Me.Tag = "NEU" Then TxtWVEbezeichnung.Text = "Haftrücklass"
                LblWVEbetrag.Visible = False
                TxtWVEbetrag.Visible = False
                TxtWVEberbastr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Haftrücklass")
                TxtWVEberbassr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Haftrücklass")
                TxtWVEberbastr.Text = "3"
                TxtWVEberbassr.Text = "3"
            Case "HB"
                If Me.Tag = "NEU" Then TxtWVEbezeichnung.Text = "Haftungsbetrag"
                TxtWVEberbastr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Haftungsbetrag")
                TxtWVEberbassr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Haftungsbetrag")
                TxtWVEberbastr.Text = "4" 'Prozent
                TxtWVEberbassr.Text = "4" 'Prozent
            ' "Z" and "ZS" are amount-only: the percentage is hidden, and both base combos are
            ' preset to "3" and then hidden. Their labels stay visible.
            Case "Z"
                If Me.Tag = "NEU" Then TxtWVEbezeichnung.Text = "Abzug"
                LblWVEprozent.Visible = False
                TxtWVEprozent.Visible = False
                TxtWVEberbastr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtWVEberbassr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtWVEberbastr.Text = "3"
                TxtWVEberbassr.Text = "3"
                TxtWVEberbastr.Visible = False
                TxtWVEberbassr.Visible = False
            Case "ZS"
                If Me.Tag = "NEU" Then TxtWVEbezeichnung.Text = "Steuerrückbehalt"
                LblWVEprozent.Visible = False
                TxtWVEprozent.Visible = False
                TxtWVEberbastr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtWVEberbassr.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtWVEberbastr.Text = "3"
                TxtWVEberbassr.Text = "3"
                TxtWVEberbastr.Visible = False
                TxtWVEberbassr.Visible = False
        End Select

    End Sub

End Class
