' Validates and saves the record edited in this control, and handles its pick-list and focus
' events. cmdOK_Click first calls Positionen_laden. The totals it leaves in pNetto, pMwStProz,
' pMwSt and pBrutto decide whether the header amounts come from the positions or are computed from
' the net field. txtARKmwstproz_ValueChanged reads the same fields. After validation, the screen
' values are copied into a GBO.AR object and written with Update_AR. pNotOk tells callers that
' saving failed, and gCmdRC plus disposing the parent report the outcome when the host closes.
#Region "Imports"
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports GBO
Imports GBO.Programmoptionen
imports GBO.AR_POS
Imports GBO.FIBU
Imports GBO.GEWERKE
Imports GBO.RECHNUNG
Imports GBO.UVA_MELDUNG
Imports Infragistics.Win

Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports GBO.PROJEKT

#End Region

'========================================================================
Partial Public Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

#Region "procedures"
'========================================================================
    Private Sub AR_DTL_direkt_colors()
        '--- header
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        '--- body
        Me.Positionen.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        ' Grid hot-track rows and the tab control take their appearances from the shared
        ' syKonstanten objects, so a change there restyles every screen that uses them.
        Me.Positionen.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        '--- bottom
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

#End Region

#Region "Events"


    '========================================================================
    Private Sub cmdOK_Click(sender As Object, e As System.EventArgs) Handles cmdOK.Click
        ' mErrorText starts as Nothing, and Len(Nothing) is 0. So the first failing check below
        ' moves the focus, and every later failure only appends its line.
        Dim mErrorText As String
        ' A fresh AR is used for a new record; for Tag "UPD" it is replaced by the stored record
        ' before the fields are copied in.
        Dim x As New GBO.AR

        ' Any runtime error below, including a failed conversion or a missing selected item, jumps
        ' to ErrorHandler.
        On Error GoTo ErrorHandler
        ' Reset so that pNotOk only reflects failures from this run.
        pNotOk = False

        '--- Positionen addieren
        Call Positionen_laden()

        '--- Datenübernahme Positionen
        If pNetto <> 0 Or pBrutto <> 0 Then
            ' When the positions add up to anything, their totals override the header. Net amount
            ' and percentage are then locked so they cannot drift from the positions; tax and
            ' gross are only overwritten.
            txtARKnetto.Value = pNetto
            txtARKnetto.Enabled = False
            txtARKnetto.Appearance = syKonstanten.gAppDisabled
            txtARKmwstproz.Value = pMwStProz
            txtARKmwstproz.Enabled = False
            txtARKmwstproz.Appearance = syKonstanten.gAppDisabled
            txtARKmwst.Value = pMwSt
            txtARKbrutto.Value = pBrutto
        Else
            ' Without positions, tax and gross are derived from the header. For example, net 100
            ' at 20 percent gives tax 20.00 and gross 120.00, with tax rounded to two decimals.
            txtARKmwst.Value = syFunktionen.MathRound(txtARKnetto.Value * (txtARKmwstproz.Value / 100), 2)
            txtARKbrutto.Value = txtARKnetto.Value + txtARKmwst.Value
        End If

        '--- Projektname zuweisen
        txtPJNAME.Text = PROJEKT.GetF_PJname(txtARKprojektnr.Text)
        '--- Projekt etwas gefüllt aber nicht gefunden
        If txtARKprojektnr.Value <> 0 Then
            ' A non-zero project number whose name lookup returns empty text counts as an unknown
            ' project.
            If Len(txtPJNAME.Text) = 0 Then
                If Len(mErrorText) = 0 Then txtARKprojektnr.Focus()
                mErrorText = mErrorText & "- Projekt ist ungülig" & vbCrLf
            End If
        End If

        '--- interne Belegnummer gefüllt
        If PARVK1.x1 = "M" And Len(txtARKbelegnummer.Text) = 0 Then
            ' The document number is required only when PARVK1.x1 is "M"; otherwise an empty one
            ' passes.
            If Len(mErrorText) = 0 Then txtARKbelegnummer.Focus()
            mErrorText = mErrorText & "- Belegnummer fehlt" & vbCrLf
        End If

        '--- Dropdown "Belegart" gefüllt
        If txtARKvertragsart.SelectedItem Is Nothing Then
            If Len(mErrorText) = 0 Then txtARKvertragsart.Focus()
            mErrorText = mErrorText & "- Belegart ist ungültig" & vbCrLf
        End If

        '--- Beträge gefüllt
        If txtARKnetto.Value = 0 And txtARKbrutto.Value = 0 Then
            ' Only both amounts being zero is rejected, so a zero net with a non-zero gross still
            ' passes.
            If Len(mErrorText) = 0 Then txtARKnetto.Focus()
            mErrorText = mErrorText & "- Nettobetrag fehlt" & vbCrLf
        End If

        '--- Angaben für Weiterverrechnung gefüllt
        If xxxERgewgruppe.Enabled And xxxERgewgruppe.SelectedItem IsNot Nothing Then
            ' The check applies only when the group combo is enabled and has a selection; a
            ' selected group then needs a selected number.
            If xxxERgewerknr.SelectedItem Is Nothing Then
                If Len(mErrorText) = 0 Then xxxERgewgruppe.Focus()
                mErrorText = mErrorText & "- Angaben für Weiterverrechnung sind ungültig" & vbCrLf
            Else
                ' Read_GEWERKE returns the matching record or Nothing. The lot is optional and is
                ' passed as Nothing when none is selected.
                Dim x1 As New GEWERKE
                If xxxERbaulos.SelectedItem IsNot Nothing Then
                    x1 = x1.Read_GEWERKE(txtARKprojektnr.Value, xxxERbaulos.SelectedItem.DataValue, xxxERgewgruppe.SelectedItem.DataValue, xxxERgewerknr.SelectedItem.DataValue)
                Else
                    x1 = x1.Read_GEWERKE(txtARKprojektnr.Value, Nothing, xxxERgewgruppe.SelectedItem.DataValue, xxxERgewerknr.SelectedItem.DataValue)
                End If
                ' Nothing here means the project, lot, group and number do not match a stored
                ' entry.
                If x1 Is Nothing Then
                    If Len(mErrorText) = 0 Then xxxERgewgruppe.Focus()
                    mErrorText = mErrorText & "- Angaben für Weiterverrechnung sind ungültig" & vbCrLf
                End If
            End If
        End If

        ' All collected messages are shown in one box, and pNotOk is set so callers know nothing
        ' was saved.
        If Len(mErrorText) > 0 Then
            mErrorText = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & mErrorText
            MsgBox(mErrorText, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            pNotOk = True
            Exit Sub
        Else
            '--- READ 
            If Me.Tag = "UPD" Then
                ' Loading the stored record first means properties not assigned below keep their
                ' stored values on update.
                x = x.Read_AR(txtARKarechnungsnr.Value)
            End If

            '--- Fälligkeit automatisch füllen
            If txtARKfaellig.Value = Nothing Then
                ' An empty due date defaults to xFällig days after the document date; with xFällig
                ' = 14 it lands 14 days later. The same rule runs when the due-date field is left
                ' empty.
                txtARKfaellig.Value = DateAdd(DateInterval.Day, xFällig, txtARKdatum.Value).ToShortDateString
            End If

            '--- Zuweisung
            x.ARKarechnungsnr = txtARKarechnungsnr.Value
            x.ARKbelegnummer = txtARKbelegnummer.Value
            x.ARKvertragsnr = txtARKvertragsnr.Value
            x.ARKadnr = txtARKadnr.Value
            x.ARKadnr2 = txtARKadnr2.Value
            x.ARKprojektnr = txtARKprojektnr.Value
            x.ARKvertragsart = txtARKvertragsart.SelectedItem.DataValue
            x.ARKdatum = txtARKdatum.Value
            x.ARKnetto = txtARKnetto.Value
            x.ARKmwstproz = txtARKmwstproz.Value
            x.ARKmwst = txtARKmwst.Value
            x.ARKbrutto = txtARKbrutto.Value
            x.ARKfaelligtext = txtARKfaelligkeit.SelectedItem.DataValue
            x.ARKfaellig = txtARKfaellig.Value
            x.ARKbezahlt = txtARKbezahlt.Value
            x.ARKdatbezahlt = txtARKdatbezahlt.Value
            ' The open amount is gross minus paid; for example, 120 gross with 50 paid leaves 70
            ' open.
            x.ARKoffen = x.ARKbrutto - x.ARKbezahlt
            ' In VB, True converts to -1, so Checked * -1 yields 1 for a checked box and 0
            ' otherwise. The same applies to the two flags below.
            x.ARKausbuchkz = chkARKausbuchkz.Checked * -1
            If x.ARKausbuchkz = -1 Then x.ARKoffen = 0
            x.ARKpm = chkARKpm.Checked * -1
            x.ARKmahnsperre = chkARKmahnsperre.Checked * -1
            x.ARKmahnstufe = txtARKmahnstufe.Value
            x.ARKmahndatum = txtARKmahndatum.Value
            x.ARKstoreid = txtARKstoreid.Value
            x.ARKstoreid2 = txtARKstoreid2.Value
            x.ARKgfnummer = txtARKgfnummer.Value
            x.ARKgfnrpos = txtARKgfnrpos.Value
            x.ARKstatus = txtARKstatus.Value
            x.ARKloek = txtARKloek.Value
            x.ARKrabatt = txtARKrabatt.Value
            x.ARKktext = txtARKktext.Value
            x.ARKftext = txtARKftext.Value
            x.ARKbenutzerfuer = txtARKbenutzerfuer.Value
            x.ARKlzr = txtARKlzr.Text
            x.ARKleistungszeitraum = txtARKleistungszeitraum.Text
            x.ARKrekreis = txtARKrekreis.Value
            x.ARKmandant = txtARKmandant.Value
            x.ARKvbkSF = txtARKvbkSF.Value
            ' CDate raises an error for text that is not a date, which ends in ErrorHandler
            ' without saving.
            x.ARKaeda = CDate(txtARKaeda.Text)
            ' Without a project, the area is forced to "0"; with one, x keeps whatever value it
            ' already holds.
            If x.ARKprojektnr = 0 Then x.ARKbereich = "0"
            x.ARKernr = txtARKernr.Text
            ' A False result leaves the control open with pNotOk set; no message is shown here.
            If x.Update_AR(x) = False Then
                pNotOk = True
                Exit Sub
            Else
                '--- Zeigen
                If sender.name = "cmdAR_Click" Then
                    ' For this sender the control stays open. The record is re-read so the change
                    ' stamp and user written during the save are displayed.
                    x = x.Read_AR(txtARKarechnungsnr.Value)
                    txtARKaeda.Text = x.ARKaeda
                    txtARKaeuser.Text = x.ARKaeuser
                Else
                    '--- Verrechnungsformular automatisch erzeugen
                    If x.ARKernr = 0 And xxxERgewgruppe.SelectedItem IsNot Nothing Then
                        ' Only a record that has no linked number yet but has a group selected
                        ' gets one. The record must be saved first, then the new number is written
                        ' back with a second update.
                        x.ARKernr = Weiterverrechnung_erstellen(x)
                        x.Update_AR_ARKernr(x)
                    End If
                    ' The caller reads gCmdRC after the host is disposed: "ok" here, "exit" on
                    ' cancel.
                    gCmdRC = "ok"
                    Me.Parent.Dispose()
                End If
            End If

        End If

        Exit Sub

ErrorHandler:
        ' Shows the error number and description. pNotOk is not set on this path.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in AR_cmdOK_Click")

    End Sub
    '========================================================================
    Private Sub cmdExit_Click(sender As Object, e As System.EventArgs) Handles cmdExit.Click
        ' Discards unsaved input by closing the host without any write.
        gCmdRC = "exit"
        Parent.Dispose()
    End Sub
    '========================================================================
    Private Sub cmdADshow_Click(sender As Object, e As System.EventArgs) Handles cmdADshow.Click
        ' Constructing the display object is all that is done; its reference is not kept
        ' afterwards.
        Dim xAdresse_DTL_show As New Adresse_DTL_show(txtARKadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    '========================================================================
    Private Sub cmdADshow2_Click(sender As Object, e As System.EventArgs) Handles cmdADshow2.Click
        Dim xAdresse_DTL_show As New Adresse_DTL_show(txtARKadnr2.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The pick list opens for whichever field has focus. Every key is then passed on to base
        ' processing, so F4 still goes on to normal key handling.
        If keyData = Keys.F4 Then
            If txtARKadnr.Focused Then txtARKadnr_EditorButtonClick("", Nothing)
            If txtARKadnr2.Focused Then txtARKadnr2_EditorButtonClick("", Nothing)
            If txtARKbenutzerfuer.Focused Then txtARKbenutzerfuer_EditorButtonClick("", Nothing)
            If txtARKprojektnr.Focused Then txtARKprojektnr_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    '========================================================================
    Private Sub txtARKprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtARKprojektnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim xProjekt_SEL_PJname_show As New Projekt_SEL_PJname_show()
        ' The picker's result is read right after construction. A zero number means nothing was
        ' chosen, so the fields stay unchanged.
        If xProjekt_SEL_PJname_show.ErgPJprojektnr <> 0 Then
            txtARKprojektnr.Text = xProjekt_SEL_PJname_show.ErgPJprojektnr
            txtPJNAME.Text = PROJEKT.GetF_PJname(txtARKprojektnr.Text)
        End If
    End Sub
    '========================================================================
    Private Sub txtARKadnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtARKadnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim pADnr_SEL_ADsube_show As New Adresse_SEL_ADsube_show()
        ' On a pick, the number and its display text are both set here. AfterExitEditMode would
        ' only refresh the text when PARSY9.z1 is above zero.
        If pADnr_SEL_ADsube_show.ErgADadnr <> 0 Then
            txtARKadnr.Text = pADnr_SEL_ADsube_show.ErgADadnr
            txtSUBE1.Text = pADnr_SEL_ADsube_show.ErgADsube
        End If
    End Sub

    Private Sub txtARKadnr2_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtARKadnr2.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim pADnr_SEL_ADsube_show As New Adresse_SEL_ADsube_show()
        If pADnr_SEL_ADsube_show.ErgADadnr <> 0 Then
            txtARKadnr2.Text = pADnr_SEL_ADsube_show.ErgADadnr
            txtSUBE2.Text = pADnr_SEL_ADsube_show.ErgADsube
        End If
    End Sub

    Private Sub txtARKbenutzerfuer_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtARKbenutzerfuer.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim xBenutzer_SEL_USRname_show As New Benutzer_SEL_USRname_show("")
        ' Empty text means no user was chosen, so the field keeps its value.
        If Len(xBenutzer_SEL_USRname_show.ErgUSRbenutzer) <> 0 Then
            txtARKbenutzerfuer.Text = xBenutzer_SEL_USRname_show.ErgUSRbenutzer
        End If
    End Sub
    '========================================================================
    Private Sub txtARKdatum_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKdatum.GotFocus
        ' Each field selects its whole content on focus, so typing replaces the old value instead
        ' of inserting into it.
        txtARKdatum.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKfaellig_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKfaellig.GotFocus
        txtARKfaellig.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKdatbezahlt_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKdatbezahlt.GotFocus
        txtARKdatbezahlt.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKmahndatum_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKmahndatum.GotFocus
        txtARKmahndatum.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKarechnungsnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKarechnungsnr.GotFocus
        txtARKarechnungsnr.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKvertragsnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKvertragsnr.GotFocus
        txtARKvertragsnr.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKadnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKadnr.GotFocus
        txtARKadnr.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKadnr2_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKadnr2.GotFocus
        txtARKadnr2.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKprojektnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKprojektnr.GotFocus
        txtARKprojektnr.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKnetto_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKnetto.GotFocus
        txtARKnetto.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKmwstproz_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKmwstproz.GotFocus
        txtARKmwstproz.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKmwst_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKmwst.GotFocus
        txtARKmwst.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKbrutto_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKbrutto.GotFocus
        txtARKbrutto.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKbezahlt_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKbezahlt.GotFocus
        txtARKbezahlt.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKoffen_GotFocus(sender As Object, e As System.EventArgs) Handles txtARKoffen.GotFocus
        txtARKoffen.SelectAll()
    End Sub
    '========================================================================
    Private Sub txtARKadnr_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtARKadnr.KeyDown
        ' 48 and 96 are the key codes for zero on the main row and the number pad. While PARSY9.z1
        ' is 0, every other key press is suppressed, so only a zero can be typed and other numbers
        ' come from the picker.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    '========================================================================
    Private Sub txtARKadnr2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtARKadnr2.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" And PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    '========================================================================
    Private Sub txtARKadnr_AfterExitEditMode(sender As Object, e As System.EventArgs) Handles txtARKadnr.AfterExitEditMode
        Trace.WriteLine("AfterExitEditMode")
        ' A zero number clears the shown text, while a positive one looks the text up only when
        ' PARSY9.z1 is above zero.
        If txtARKadnr.Value = 0 Then txtSUBE1.Text = ""
        If txtARKadnr.Value > 0 And PARSY9.z1 > 0 Then txtSUBE1.Text = ADRESSE.GetF_ADsube(txtARKadnr.Value, False)
        '--- wird erst beim verlassen des Feldes richtig gesetzt
        cmdADshow.Visible = False
        ' The show button is visible only while a non-zero number is set.
        If txtARKadnr.Value <> 0 Then cmdADshow.Visible = True
    End Sub
    '========================================================================
    Private Sub txtARKadnr2_AfterExitEditMode(sender As Object, e As System.EventArgs) Handles txtARKadnr2.AfterExitEditMode
        Trace.WriteLine("AfterExitEditMode")
        ' Mirrors the first address field, for the second number, its text and its show button.
        If txtARKadnr2.Value = 0 Then txtSUBE2.Text = ""
        If txtARKadnr2.Value > 0 And PARSY9.z1 > 0 Then txtSUBE2.Text = ADRESSE.GetF_ADsube(txtARKadnr2.Value, False)
        '--- wird erst beim verlassen des Feldes richtig gesetzt
        cmdADshow2.Visible = False
        If txtARKadnr2.Value <> 0 Then cmdADshow2.Visible = True
    End Sub
    '========================================================================
    Private Sub txtARKprojektnr_Leave(sender As Object, e As System.EventArgs) Handles txtARKprojektnr.Leave
        ' The project name is refreshed whenever the field is left. dxRE8 is set to 1 before
        ' RE8_Vorlagen runs for the current project number.
        txtPJNAME.Text = PROJEKT.GetF_PJname(txtARKprojektnr.Text)
        dxRE8 = 1
        Call RE8_Vorlagen(txtARKprojektnr.Value)
    End Sub
    '========================================================================
    Private Sub txtARKfaellig_AfterExitEditMode(sender As Object, e As System.EventArgs) Handles txtARKfaellig.AfterExitEditMode
        ' Leaving the due date empty refills it with the same default cmdOK_Click applies.
        If txtARKfaellig.Value = Nothing Then
            txtARKfaellig.Value = DateAdd(DateInterval.Day, xFällig, txtARKdatum.Value).ToShortDateString
        End If
    End Sub
    '========================================================================
    Private Sub txtARKmwstproz_ValueChanged(sender As Object, e As System.EventArgs) Handles txtARKmwstproz.ValueChanged
        '--- Positionen vorhanden
        If pNetto <> 0 Or pBrutto <> 0 Then Return
        ' Recalculated only when the percentage changes and no position totals exist. Changing the
        ' net amount alone does not update tax and gross until OK is pressed.
        txtARKmwst.Value = syFunktionen.MathRound(txtARKnetto.Value * (txtARKmwstproz.Value / 100), 2)
        txtARKbrutto.Value = txtARKnetto.Value + txtARKmwst.Value
    End Sub


#End Region

End Class
