' Edits one EINBEHALTE_POS record in a detail form. The host calls EINBEHALTE_POS_DTL_show with
' event args that carry either an existing record or Nothing. That call applies the security
' level, sets Tag to "UPD" or "NEU", and fills the controls. While the user edits, the two
' ValueChanged handlers show or hide fields and reload the Berechnungsbasis lists to match the
' chosen Abzugsart and Bezugsgroesse. cmdOK_Click validates the input, then inserts or updates the
' record. Both OK and exit report their outcome through gCmdRC and dispose the parent container.
#Region "Imports"
Imports System.Data.SqlClient
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports VELLENIA.syKonstanten
Imports GBO.A_BO
#End Region

Public Class EINBEHALTE_POS_DTL
#Region "Declarations"
    ''' <summary>
    ''' Security level from GetSecurity for "EINBEHALTE_POS". "0" stops EINBEHALTE_POS_DTL_show
    ''' before any data is loaded, "1" makes the form read-only, and any other value leaves all
    ''' fields editable.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record handed in through the event args; Nothing means a new position. It is only used to
    ''' fill the form, because cmdOK_Click reads the stored record again before an update.
    ''' </summary>
    Private mRec As GBO.EINBEHALTE_POS
#End Region

    ''' <summary>
    ''' e is converted to EINBEHALTE_POS_Args on the line after the security check. If it is another
    ''' type, that conversion raises an error that the handler below reports. lEAPeavorlagenr is
    ''' only used when a new position is created.
    ''' </summary>
    Public Sub EINBEHALTE_POS_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lEAPeavorlagenr As String)
        On Error GoTo ERR_EINBEHALTE_POS_DTL_show_Click
        EINBEHALTE_POS_DTL_colors()

        gSec = GetSecurity(gWinUser, "EINBEHALTE_POS")
        Select Case gSec
            ' Leaves the form with no data and without setting Tag.
            Case "0"
                Exit Sub
            ' Level "1" disables every input and hides cmdOK, so cmdExit is the only way out; the
            ' record is still loaded below so it can be viewed.
            Case "1"
                TxtEAPeavorlagenr.Enabled = False
                TxtEAPeavorlagenr.Appearance = gAppDisabled
                TxtEAPeanr.Enabled = False
                TxtEAPeanr.Appearance = gAppDisabled
                TxtEAPbezeichnung.Enabled = False
                TxtEAPbezeichnung.Appearance = gAppDisabled
                TxtEAPabzugsart.Enabled = False
                TxtEAPabzugsart.Appearance = gAppDisabled
                txtEAPtage.Enabled = False
                txtEAPtage.Appearance = gAppDisabled
                txtEAPtageTR.Enabled = False
                txtEAPtageTR.Appearance = gAppDisabled
                TxtEAPprozent.Enabled = False
                TxtEAPprozent.Appearance = gAppDisabled
                TxtEAPbetrag.Enabled = False
                TxtEAPbetrag.Appearance = gAppDisabled
                TxtEAPbezugsgroesse.Enabled = False
                TxtEAPbezugsgroesse.Appearance = gAppDisabled
                TxtEAPberbastr.Enabled = False
                TxtEAPberbastr.Appearance = gAppDisabled
                TxtEAPberbassr.Enabled = False
                TxtEAPberbassr.Appearance = gAppDisabled
                TxtEAPloek.Enabled = False
                TxtEAPloek.Appearance = gAppDisabled
                cmdOK.Visible = False
        End Select


        Dim obj As EINBEHALTE_POS_Args = e

        mRec = obj.EINBEHALTE_POS_Get
        If mRec Is Nothing Then
            ' Tag decides what cmdOK_Click does: "NEU" inserts a fresh object, "UPD" reads the
            ' stored record and updates it.
            Me.Tag = "NEU"
            lblHeader.Text = "Vorlage Abzüge » " & lEAPeavorlagenr & " « - Neue Pos."
            TxtEAPeavorlagenr.Text = lEAPeavorlagenr
            TxtEAPeavorlagenr.Enabled = False
            TxtEAPeavorlagenr.Appearance = gAppDisabled
            ' Numeric fields start at zero; cmdOK_Click later copies a nonzero day count into a
            ' day field left at zero.
            TxtEAPeanr.Value = 0
            TxtEAPbezeichnung.Text = Nothing
            TxtEAPabzugsart.DataSource = LadeCodetabelle_ABZUGSART("")
            TxtEAPprozent.Value = 0
            TxtEAPbetrag.Value = 0
            txtEAPtage.Value = 0
            txtEAPtageTR.Value = 0
            TxtEAPbezugsgroesse.DataSource = LadeCodetabelle("BEZUGSGROESSE", "A")
            ' Both Berechnungsbasis combos start with the unfiltered list; choosing an Abzugsart
            ' replaces them with filtered lists.
            TxtEAPberbastr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("")
            TxtEAPberbassr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("")
            TxtEAPloek.Text = Nothing
            TxtEAPaeda.Text = Nothing
            TxtEAPaeuser.Text = gWinUser
            TxtEAPerda.Text = Nothing
            TxtEAPeruser.Text = gWinUser
        Else
            Me.Tag = "UPD"
            lblHeader.Text = "Vorlage Abzüge » " & mRec.EAPeavorlagenr & " « - Pos. " & mRec.EAPeanr
            TxtEAPeavorlagenr.Enabled = False
            TxtEAPeavorlagenr.Appearance = gAppDisabled
            TxtEAPeavorlagenr.Text = mRec.EAPeavorlagenr
            TxtEAPeanr.Enabled = False
            TxtEAPeanr.Appearance = gAppDisabled
            TxtEAPeanr.Text = mRec.EAPeanr
            TxtEAPabzugsart.DataSource = LadeCodetabelle_ABZUGSART("")
            TxtEAPabzugsart.Text = mRec.EAPabzugsart
            ' Bezeichnung and both Berechnungsbasis fields are filled after Abzugsart, so if
            ' TxtEAPabzugsart_ValueChanged runs it cannot leave its defaults in place of the
            ' stored values.
            TxtEAPbezeichnung.Text = mRec.EAPbezeichnung
            TxtEAPprozent.Value = mRec.EAPprozent
            TxtEAPbetrag.Value = mRec.EAPbetrag
            txtEAPtage.Value = mRec.EAPtage
            txtEAPtageTR.Value = mRec.EAPtageTR
            TxtEAPbezugsgroesse.DataSource = LadeCodetabelle("BEZUGSGROESSE", "A")
            ' Bezugsgroesse is filled before the two Berechnungsbasis fields, because its
            ' ValueChanged handler may clear one of them.
            TxtEAPbezugsgroesse.Text = mRec.EAPbezugsgroesse
            TxtEAPberbastr.Text = mRec.EAPberbastr
            TxtEAPberbassr.Text = mRec.EAPberbassr
            TxtEAPloek.Text = mRec.EAPloek
            ' A date not later than NULL_DATE counts as unset, so the text box stays empty.
            If mRec.EAPaeda > NULL_DATE Then TxtEAPaeda.Text = mRec.EAPaeda
            TxtEAPaeuser.Text = mRec.EAPaeuser
            If mRec.EAPerda > NULL_DATE Then TxtEAPerda.Text = mRec.EAPerda
            TxtEAPeruser.Text = mRec.EAPeruser
        End If

        Exit Sub
ERR_EINBEHALTE_POS_DTL_show_Click:
        ' The error is only shown; the form stays open in whatever state it had reached.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in EINBEHALTE_POS_DTL_show")
    End Sub

    ''' <summary>
    ''' Copies the shared header, tab and bottom appearances onto this form.
    ''' </summary>
    Private Sub EINBEHALTE_POS_DTL_colors()
        With Me
            'Header
            .grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

            'Tabs
            .TabControl.Appearance = gAppTab
            .TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
            .TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
            .grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
        End With
    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim lError As String
        Dim mPos As New GBO.EINBEHALTE_POS

        On Error GoTo ERR_cmdOK_Click

        ' Mirrors the two day counts before validation. For example, tage 0 and tageTR 14 become
        ' 14 and 14; if both are 0, both stay 0.
        If txtEAPtage.Value = 0 Then txtEAPtage.Value = txtEAPtageTR.Value
        If txtEAPtageTR.Value = 0 Then txtEAPtageTR.Value = txtEAPtage.Value

        ' Each check adds one line to lError. Focus goes only to the first failing control,
        ' because lError is empty only until the first error is found.
        If Len(TxtEAPbezeichnung.Text) = 0 Then
            If Len(lError) = 0 Then TxtEAPbezeichnung.Focus()
            lError = lError & "- Bezeichnung fehlt" & vbCrLf
        End If
        If TxtEAPabzugsart.SelectedItem Is Nothing Then
            If Len(lError) = 0 Then TxtEAPabzugsart.Focus()
            lError = lError & "- Abzugsart ungültig" & vbCrLf
        End If
        ' Unlike the Berechnungsbasis checks, this one runs even when the combo is hidden. For
        ' "ZS", TxtEAPabzugsart_ValueChanged therefore sets it to "4".
        If TxtEAPbezugsgroesse.SelectedItem Is Nothing Then
            If Len(lError) = 0 Then TxtEAPbezugsgroesse.Focus()
            lError = lError & "- Bezugsgroesse ungültig" & vbCrLf
        End If
        ' Berechnungsbasis is only checked for combos the ValueChanged handlers left visible, so a
        ' hidden combo with no selection does not block saving.
        If TxtEAPberbastr.Visible = True Then
            If TxtEAPberbastr.SelectedItem Is Nothing Then
                If Len(lError) = 0 Then TxtEAPberbastr.Focus()
                lError = lError & "- Berechnungsbasis TR ungültig" & vbCrLf
            End If
        End If
        If TxtEAPberbassr.Visible = True Then
            If TxtEAPberbassr.SelectedItem Is Nothing Then
                If Len(lError) = 0 Then TxtEAPberbassr.Focus()
                lError = lError & "- Berechnungsbasis SR ungültig" & vbCrLf
            End If
        End If

        If Len(lError) > 0 Then
            lError = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & lError
            MsgBox(lError, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        Else
            If Me.Tag = "UPD" Then
                ' For updates the record is read again by template number and position number, so
                ' stored fields that the form does not show keep their values.
                mPos = mPos.Read_EINBEHALTE_POS(TxtEAPeavorlagenr.Value, TxtEAPeanr.Value)
            End If
            mPos.EAPeavorlagenr = TxtEAPeavorlagenr.Value
            mPos.EAPeanr = TxtEAPeanr.Value
            mPos.EAPbezeichnung = TxtEAPbezeichnung.Value
            mPos.EAPabzugsart = TxtEAPabzugsart.SelectedItem.DataValue
            mPos.EAPtage = txtEAPtage.Value
            mPos.EAPtageTR = txtEAPtageTR.Value
            mPos.EAPprozent = TxtEAPprozent.Value
            mPos.EAPbetrag = TxtEAPbetrag.Value
            mPos.EAPbezugsgroesse = TxtEAPbezugsgroesse.SelectedItem.DataValue
            ' A hidden combo can have no selection, and then Nothing is stored.
            If Not TxtEAPberbastr.SelectedItem Is Nothing Then mPos.EAPberbastr = TxtEAPberbastr.SelectedItem.DataValue Else mPos.EAPberbastr = Nothing
            If Not TxtEAPberbassr.SelectedItem Is Nothing Then mPos.EAPberbassr = TxtEAPberbassr.SelectedItem.DataValue Else mPos.EAPberbassr = Nothing
            mPos.EAPloek = TxtEAPloek.Value

            If Me.Tag = "NEU" Then
                ' When Insert or Update returns False, the dialog stays open and gCmdRC is not
                ' set.
                If Not mPos.Insert_EINBEHALTE_POS(mPos) Then Exit Sub
            Else
                ' Only in update mode is the displayed aeda text written back; erda and the user
                ' fields are never copied from the form.
                If Len(TxtEAPaeda.Text) > 0 Then mPos.EAPaeda = TxtEAPaeda.Text
                If Not mPos.Update_EINBEHALTE_POS(mPos) Then Exit Sub
            End If

            'Dialog schliessen und zurück
            gCmdRC = "ok"
            Me.Parent.Dispose()

        End If

        Exit Sub
ERR_cmdOK_Click:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in EINBEHALTE_POS_cmdOK_Click")
    End Sub

    ''' <summary>
    ''' Closes without saving and reports "exit" to the host.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Selecting all text on focus lets typing replace the whole number instead of inserting into
    ''' it.
    ''' </summary>
    Private Sub txtEAPeanr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEAPeanr.GotFocus
        TxtEAPeanr.SelectAll()
    End Sub
    Private Sub txtEAPprozent_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEAPprozent.GotFocus
        TxtEAPprozent.SelectAll()
    End Sub
    Private Sub txtEAPtage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEAPtage.GotFocus
        txtEAPtage.SelectAll()
    End Sub
    Private Sub txtEAPtageTR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEAPtageTR.GotFocus
        txtEAPtageTR.SelectAll()
    End Sub


#Region "ValueChanged"
    ''' <summary>
    ''' For "ZS" the layout set by TxtEAPabzugsart_ValueChanged is kept, so the "4" it assigns to
    ''' Bezugsgroesse does not show the Berechnungsbasis combos again.
    ''' </summary>
    Private Sub TxtEAPbezugsgroesse_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEAPbezugsgroesse.ValueChanged
        If TxtEAPabzugsart.Text = "ZS" Then
            Exit Sub
        End If

        ' "1" shows only the TR combo and clears SR, "2" does the reverse, and "3" or "4" shows
        ' both. Any other value leaves visibility unchanged.
        Select Case TxtEAPbezugsgroesse.Value
            Case "1" 'Netto TR
                LblEAPberbastr.Visible = True
                TxtEAPberbastr.Visible = True
                LblEAPberbassr.Visible = False
                TxtEAPberbassr.Visible = False
                TxtEAPberbassr.Value = Nothing
            Case "2" 'Netto SR
                LblEAPberbastr.Visible = False
                TxtEAPberbastr.Visible = False
                TxtEAPberbastr.Value = Nothing
                LblEAPberbassr.Visible = True
                TxtEAPberbassr.Visible = True
            Case "3", "4" 'Brutto TR und Brutto SR
                LblEAPberbastr.Visible = True
                TxtEAPberbastr.Visible = True
                LblEAPberbassr.Visible = True
                TxtEAPberbassr.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' First resets to a base layout: days and amount hidden; percent, Bezugsgroesse and both
    ''' Berechnungsbasis combos shown. The cases below then adjust it, and an Abzugsart not listed
    ''' keeps the base layout. Because both combos are shown again here, the narrowing from
    ''' TxtEAPbezugsgroesse_ValueChanged only returns when Bezugsgroesse changes again.
    ''' </summary>
    Private Sub TxtEAPabzugsart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEAPabzugsart.ValueChanged
        lblEAPtage.Visible = False
        txtEAPtage.Visible = False
        txtEAPtageTR.Visible = False
        LblEAPberbastr.Visible = True
        TxtEAPberbastr.Visible = True
        LblEAPberbassr.Visible = True
        TxtEAPberbassr.Visible = True
        LblEAPbetrag.Visible = False
        TxtEAPbetrag.Visible = False
        LblEAPprozent.Visible = True
        TxtEAPprozent.Visible = True
        LblEAPbezugsgroesse.Visible = True
        TxtEAPbezugsgroesse.Visible = True

        Select Case TxtEAPabzugsart.Value
            Case "R" 'Rabatt
                ' "R", "S", "H" and "HB" overwrite Bezeichnung with a fixed text; "A" and "E" keep
                ' what the user typed.
                TxtEAPbezeichnung.Text = "Rabatt"
                TxtEAPberbastr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("Rabatt")
                TxtEAPberbassr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("Rabatt")
                TxtEAPberbastr.Text = "1"
                TxtEAPberbassr.Text = "1"
            ' Only "S" shows the day fields, with "4" preselected in both Berechnungsbasis combos.
            ' For example, after choosing "S" the form offers tage and tageTR and saves them.
            Case "S" 'Skonto
                lblEAPtage.Visible = True
                txtEAPtage.Visible = True
                txtEAPtageTR.Visible = True
                TxtEAPbezeichnung.Text = "Skonto"
                TxtEAPberbastr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("Skonto")
                TxtEAPberbassr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("Skonto")
                TxtEAPberbastr.Text = "4"
                TxtEAPberbassr.Text = "4"
            Case "A" 'Abzug
                LblEAPbetrag.Visible = True
                TxtEAPbetrag.Visible = True
                TxtEAPberbastr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("Abzug")
                TxtEAPberbassr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("Abzug")
                TxtEAPberbastr.Text = "3"
                TxtEAPberbassr.Text = "3"
            Case "E" 'Einbehalt
                TxtEAPberbastr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtEAPberbassr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtEAPberbastr.Text = "3"
                TxtEAPberbassr.Text = "3"
            Case "H" 'Haftrücklass
                TxtEAPbezeichnung.Text = "Haftrücklass"
                TxtEAPberbastr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("Haftrücklass")
                TxtEAPberbassr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("Haftrücklass")
                TxtEAPberbastr.Text = "3"
                TxtEAPberbassr.Text = "3"
            Case "HB" 'Haftungsbetrag
                TxtEAPbezeichnung.Text = "Haftungsbetrag"
                TxtEAPberbastr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("Haftungsbetrag")
                TxtEAPberbassr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("Haftungsbetrag")
                TxtEAPberbastr.Text = "4"
                TxtEAPberbassr.Text = "4"
            ' "ZS" leaves only the amount among the value fields. It fixes Bezugsgroesse to "4"
            ' and both Berechnungsbasis values to "1", so the hidden fields still hold selections
            ' when saved.
            Case "ZS"
                LblEAPbetrag.Visible = True
                TxtEAPbetrag.Visible = True
                LblEAPprozent.Visible = False
                TxtEAPprozent.Visible = False
                LblEAPbezugsgroesse.Visible = False
                TxtEAPbezugsgroesse.Visible = False
                TxtEAPbezugsgroesse.Value = "4"
                LblEAPberbastr.Visible = False
                TxtEAPberbastr.Visible = False
                TxtEAPberbastr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtEAPberbastr.Text = "1"
                LblEAPberbassr.Visible = False
                TxtEAPberbassr.Visible = False
                TxtEAPberbassr.DataSource = LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtEAPberbassr.Text = "1"
        End Select

    End Sub
#End Region

End Class
