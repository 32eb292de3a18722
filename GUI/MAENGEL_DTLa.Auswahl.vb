Imports GBO
Imports GBO.Enumerations
Imports VELLENIA
Imports Infragistics.Win.UltraWinEditors

Partial Public Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

#Region "EventHandler"
    ''' <summary>
    ''' Closes the hosting window and leaves the outcome in the global gCmdRC, so the caller can
    ''' tell a saved defect from a cancelled one.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        ' Starts as "exit" and becomes "ok" only when MangelErstellt is True.
        gCmdRC = "exit"
        If MangelErstellt = True Then
            gCmdRC = "ok"
        Else
            ' For a new entry that was not finished, any MAENGEL row stored under the id in
            ' TxtMNGid is deleted, so a cancelled new entry leaves no row under that id.
            If Me.Tag = "NEU" Then
                Dim M As New GBO.MAENGEL
                M.MNGid = TxtMNGid.Value

                M.Delete_MAENGEL(M)

            End If
        End If

        ' The parent container is disposed rather than just this control, which closes the whole
        ' window around it.
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the current screen values into an unsaved MAENGEL object and opens the follow-up
    ''' (Wiedervorlage) dialog modally with it.
    ''' </summary>
    Private Sub cmdWVcreate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdWVcreate.Click
        ' Only a new entry checks its id; Check_MangelId returns True on an error, and the click
        ' is then abandoned with focus on the id field.
        If Me.Tag = "NEU" Then
            If Check_MangelId() = True Then
                TxtMNGid.Focus()
                Exit Sub
            End If
        End If

        ' M is handed to WIEDERVORLAGE_DTL_show below; nothing here writes it to the database.
        Dim M As New GBO.MAENGEL

        M.MNGid = TxtMNGid.Value
        M.MNGprojektnr = TxtMNGprojektnr.Value
        M.MNGeinheitennr = TxtMNGeinheitennr.Value
        M.MNGwvnr = TxtMNGwvnr.Value
        ' The follow-up address comes from the first row of dT, or 0 when dT is empty.
        If dT.Rows.Count > 0 Then
            M.MNGadnrWV = dT.Rows(0).Item("ADNR")
        Else
            M.MNGadnrWV = 0
        End If

        M.MNGadnrEH = TxtMNGadnrEH.Value
        M.MNGadnr2EH = TxtMNGadnr2EH.Value
        M.MNGadnr = txtMNGadnr.Value
        If TxtMNGmangelart.SelectedItem Is Nothing Then
            M.MNGmangelart = Nothing
        Else
            M.MNGmangelart = TxtMNGmangelart.SelectedItem.DataValue
        End If
        M.MNGkurztext = txtMNGkurztext.Value
        M.MNGbeschreibung = TxtMNGbeschreibung.Value

        M.MNGfestgest_am = TxtMNGfestgest_am.Value
        M.MNGfestgest_von = TxtMNGfestgest_von.Value
        M.MNGgemeldet_am = TxtMNGgemeldet_am.Value
        M.MNGgemeldet_von = txtMNGgemeldet_von.Value

        M.MNGabnahmedatum = TxtMNGabnahmedatum.Value
        M.MNGabnahme_von = txtMNGabnahme_von.Value

        M.MNGfaellig = txtMNGfaellig.Value

        M.MNGerledigt = ChkMNGerledigt.Checked

        M.MNGgfnummer = txtMNGgfnummer.Value
        M.MNGgfnrpos = txtMNGgfnrpos.Value
        M.MNGzustaendig = txtMNGzustaendig.Value

        M.MNGmailto = txtMNGmailto.Value
        M.MNGadnrERL = txtMNGadnrERL.Value
        M.MNGloek = TxtMNGloek.Value
        M.MNGversnr = txtMNGversnr.Value
        M.MNGschaden = TxtMNGschaden.Value
        M.MNGgutachten = chkMNGgutachten.Checked
        ' Each combo value is taken from the selected item, or left as Nothing when no item is
        ' selected.
        M.MNGzustbereich = If(txtMNGzustbereich.SelectedItem Is Nothing, Nothing, txtMNGzustbereich.SelectedItem.DataValue)
        M.MNGweitere = txtMNGweitere.Value
        M.MNGarchiviert = If(txtMNGarchiviert.SelectedItem Is Nothing, Nothing, txtMNGarchiviert.SelectedItem.DataValue)
        M.MNGkdbrief = chkMNGkdbrief.Checked
        M.MNGlage = txtMNGlage.Text
        M.MNGraum = If(txtMNGraum.SelectedItem Is Nothing, Nothing, txtMNGraum.SelectedItem.DataValue)
        M.MNGarbeiten = If(txtMNGarbeiten.SelectedItem Is Nothing, Nothing, txtMNGarbeiten.SelectedItem.DataValue)


        M.MNGfd1 = txtMNGfd1.Value
        M.MNGfd2 = txtMNGfd2.Value
        M.MNGfd6 = txtMNGfd6.Value
        M.MNGfd7 = txtMNGfd7.Value
        M.MNGfu1 = txtMNGfu1.Value
        M.MNGfu2 = txtMNGfu2.Value
        M.MNGfu6 = txtMNGfu6.Value
        M.MNGfu7 = txtMNGfu7.Value
        M.MNGfa7 = txtMNGfa7.Value
        M.MNGfr1 = txtMNGfr1.Value
        M.MNGfr2 = txtMNGfr2.Value

        M.MNGvsfall = chkMNGvsfall.Checked
        M.MNGbesicht = chkMNGbesicht.Checked
        M.MNGvsdat = txtMNGvsdat.Value
        M.MNGvsan = txtMNGvsan.Value
        M.MNGvszust = txtMNGvszust.Value
        M.MNGvsfreidat = txtMNGvsfreidat.Value
        M.MNGvsfreivon = txtMNGvsfreivon.Value
        M.MNGvssbh = txtMNGvssbh.Value
        M.MNGvserst = txtMNGvserst.Value
        M.MNGvserstam = txtMNGvserstam.Value
        M.MNGvstext = txtMNGvstext.Value
        M.MNGvsabger = txtMNGvsabger.Checked


        ' The GF number is created once and then reused by later clicks while nGFnummer stays
        ' non-zero.
        If nGFnummer = 0 Then nGFnummer = A_BO.GetNewRecordID("GF")

        ' The code description for the chosen MÄNGELART is reduced to two types: "S" is kept and
        ' any other result, including an empty one, becomes "M".
        Dim BEtyp As String = A_BO.LadeCodebezeichnung_2("MÄNGELART", M.MNGmangelart, "A")
        If BEtyp <> "S" Then BEtyp = "M"

        ' The follow-up address takes priority; for example TxtMNGadnrWV = 0 and TxtMNGadnrEH =
        ' 1234 gives Kontakt = 1234.
        Dim Kontakt As Long
        If TxtMNGadnrWV.Value <> 0 Then
            Kontakt = TxtMNGadnrWV.Value
        Else
            Kontakt = TxtMNGadnrEH.Value

        End If

        ' The dialog window is built by hand: FormWindow hosts the WIEDERVORLAGE_DTL control,
        ' which is filled before it is added.
        Dim WVargs As New WIEDERVORLAGE_Args(Nothing)
        Dim FW As New FormWindow
        Dim WVDtl As New WIEDERVORLAGE_DTL
        WVDtl.WIEDERVORLAGE_DTL_show("", WVargs, BEtyp, gWinUser, CDate(Nothing), "", TxtMNGbeschreibung.Value, _
                                     nGFnummer, TxtMNGid.Value, _
                                     TxtMNGprojektnr.Value, "", Kontakt, _
                                     0, M)
        FW.Controls.Add(WVDtl)
        FW.Text = "   Wiedervorlage"
        ' ShowDialog blocks until the follow-up window closes, and the window is disposed right
        ' after.
        FW.ShowDialog()
        FW.Dispose()
    End Sub
    ''' <summary>
    ''' Only the address number and the cursor position are handed to Adresse_DTL_show; the created
    ''' object is not kept.
    ''' </summary>
    Private Sub cmdADshow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdADshow.Click
        Dim ws As New Adresse_DTL_show(txtMNGadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshow2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdADshow2.Click
        Dim ws As New Adresse_DTL_show(txtMNGadnrERL.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    ''' <summary>
    ''' The cursor position goes into the globals gMousePosX and gMousePosY before the selection
    ''' window is created.
    ''' </summary>
    Private Sub txtMNGprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles TxtMNGprojektnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ws As New Projekt_SEL_PJname_show
        ' A result of 0 means nothing was chosen, so the number and name already on screen stay
        ' unchanged.
        If ws.ErgPJprojektnr <> 0 Then
            TxtMNGprojektnr.Text = ws.ErgPJprojektnr
            txtPJNAME.Text = ws.ErgPJname
        End If
    End Sub

    ''' <summary>
    ''' Units are selected per project, so the choice is refused while the project number is 0.
    ''' </summary>
    Private Sub txtMNGeinheitennr_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles TxtMNGeinheitennr.EditorButtonClick
        If TxtMNGprojektnr.Value = 0 Then
            MsgBox("Zuerst muß ein Projekt ausgewählt werden.", MsgBoxStyle.OkOnly, "Einheit auswählen")
        Else
            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y
            Dim ws As New Top_SEL_TOPprojektnr_show(TxtMNGprojektnr.Value, "", "")
            ' An empty result leaves the current unit number in place.
            If Len(ws.ErgTOPeinheitennr) <> 0 Then TxtMNGeinheitennr.Text = ws.ErgTOPeinheitennr
        End If
    End Sub

    ''' <summary>
    ''' With PARSY9.z1 = 0, every key except 0 on the top row (key code 48) or the number pad (96)
    ''' is suppressed, so the field cannot be typed into and gets its value from the selection
    ''' window.
    ''' </summary>
    Private Sub txtMNGadnrERL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMNGadnrERL.KeyDown
        If Not (e.KeyValue = "48") And Not (e.KeyValue = "96") And Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Fills the address number and its name together from Adresse_SEL_ADsube_show; F4 in
    ''' ProcessCmdKey reaches it too.
    ''' </summary>
    Private Sub txtMNGadnrERL_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles txtMNGadnrERL.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ws As New Adresse_SEL_ADsube_show
        If ws.ErgADadnr <> 0 Then
            txtMNGadnrERL.Value = ws.ErgADadnr
            txtERL.Text = ws.ErgADsube
        End If
    End Sub

    Private Sub txtMNGadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMNGadnr.KeyDown
        If Not (e.KeyValue = "48") And Not (e.KeyValue = "96") And Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub

    Private Sub txtMNGadnr_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles txtMNGadnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ws As New Adresse_SEL_ADsube_show
        If ws.ErgADadnr <> 0 Then
            txtMNGadnr.Value = ws.ErgADadnr
            txtADNR.Text = ws.ErgADsube
        End If
    End Sub

    Private Sub txtMNGzustaendig_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles txtMNGzustaendig.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ws As New Benutzer_SEL_USRname_show("")
        If Len(ws.ErgUSRbenutzer) <> 0 Then txtMNGzustaendig.Text = ws.ErgUSRbenutzer
    End Sub

    Private Sub txtMNGvszust_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles txtMNGvszust.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ws As New Benutzer_SEL_USRname_show("")
        If Len(ws.ErgUSRbenutzer) <> 0 Then txtMNGvszust.Text = ws.ErgUSRbenutzer
    End Sub

    Private Sub txtMNGmailto_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles txtMNGmailto.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ws As New Benutzer_SEL_USRname_show("")
        If Len(ws.ErgUSRbenutzer) <> 0 Then txtMNGmailto.Text = ws.ErgUSRbenutzer
    End Sub

    ''' <summary>
    ''' There is no Handles clause here; ProcessCmdKey calls this when F4 is pressed while txtMNGfu1
    ''' has focus.
    ''' </summary>
    Private Sub txtMNGfu1_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ws As New Benutzer_SEL_USRname_show("")
        If Len(ws.ErgUSRbenutzer) <> 0 Then txtMNGfu1.Text = ws.ErgUSRbenutzer
    End Sub

    Private Sub txtMNGfu2_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim ws As New Benutzer_SEL_USRname_show("")
        If Len(ws.ErgUSRbenutzer) <> 0 Then txtMNGfu2.Text = ws.ErgUSRbenutzer
    End Sub

    ''' <summary>
    ''' Reloads the project name each time the project field is left, so a typed number also shows
    ''' its name.
    ''' </summary>
    Private Sub TxtMNGprojektnr_leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMNGprojektnr.Leave
        txtPJNAME.Text = PROJEKT.GetF_PJname(TxtMNGprojektnr.Value)
    End Sub

    Private Sub TxtMNGeinheitennr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMNGeinheitennr.Leave
        Call GetKäufer()
    End Sub

    ''' <summary>
    ''' When a unit is entered, its floor is taken from the TOPS row of that project and unit, and
    ''' the floor field is locked.
    ''' </summary>
    Private Sub TxtMNGeinheitennr_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMNGeinheitennr.ValueChanged
        If TxtMNGeinheitennr.Value <> "" Then
            Dim T As New GBO.TOPS
            T = T.Read_TOPS(TxtMNGprojektnr.Value, TxtMNGeinheitennr.Text, "")
            ' If no TOPS row exists, the floor field keeps its current text and state.
            If T IsNot Nothing Then
                txtMNGgeschoss.Text = T.TOPgeschoss
                txtMNGgeschoss.Enabled = False
                txtMNGgeschoss.Appearance = gAppDisabled
            End If
        Else
            ' Clearing the unit number sets the floor back to "0" and makes it editable again.
            txtMNGgeschoss.Text = "0"
            txtMNGgeschoss.Enabled = True
            txtMNGgeschoss.Appearance = Nothing
        End If
    End Sub

    ''' <summary>
    ''' A 0 clears the shown name; the name is only looked up when PARSY9.z1 &gt; 0, where typing
    ''' the number is allowed; otherwise the selection window has already set it.
    ''' </summary>
    Private Sub txtMNGadnrERL_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtMNGadnrERL.Leave
        If txtMNGadnrERL.Value = 0 Then txtERL.Text = ""
        If txtMNGadnrERL.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then txtERL.Text = ADRESSE.GetF_ADsube(txtMNGadnrERL.Value, False)
    End Sub
#End Region

#Region "Overrides"
    ''' <summary>
    ''' F4 opens the selection window of whichever lookup field has focus, as if its editor button
    ''' had been clicked.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            ' The handlers are passed "" and Nothing for sender and e, which they do not read.
            If TxtMNGprojektnr.Focused Then txtMNGprojektnr_EditorButtonClick("", Nothing)
            If TxtMNGeinheitennr.Focused Then txtMNGeinheitennr_EditorButtonClick("", Nothing)
            If txtMNGadnrERL.Focused Then txtMNGadnrERL_EditorButtonClick("", Nothing)
            If txtMNGadnr.Focused Then txtMNGadnr_EditorButtonClick("", Nothing)
            If txtMNGzustaendig.Focused Then txtMNGzustaendig_EditorButtonClick("", Nothing)
            If txtMNGfu1.Focused Then txtMNGfu1_EditorButtonClick("", Nothing)
            If txtMNGfu2.Focused Then txtMNGfu2_EditorButtonClick("", Nothing)
            If TxtMNGadnrWV.Focused Then txtMNGadnrWV_EditorButtonClick("", Nothing)
        End If
        ' The key is always passed on to the base class, so F4 is not marked as handled here.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

#Region "Eigene Prozeduren"
    ''' <summary>
    ''' Returns True when the id cannot be used for a new entry (it is 0 or already exists) after
    ''' showing a message; otherwise it returns the default False.
    ''' </summary>
    Private Function Check_MangelId() As Boolean
        Dim Msg As String
        ' Exiting here returns False, so entries that are not new always pass.
        If Me.Tag <> "NEU" Then Exit Function

        If TxtMNGid.Value = 0 Then
            Msg = Msg & "- MangelId darf nicht 0 sein" & vbNewLine
            Msg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & Msg

            MsgBox(Msg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Return True
        Else
            Dim M As New GBO.MAENGEL

            ' Read_MAENGEL returns Nothing when the id is free, which ends the check without an
            ' error.
            M = M.Read_MAENGEL(TxtMNGid.Value)
            If M Is Nothing = True Then Exit Function
            Msg = Msg & "- MangelId ist bereits vergeben" & vbNewLine

            Msg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & Msg

            MsgBox(Msg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Fills the two unit-owner address numbers and their names for the current project and unit.
    ''' </summary>
    Private Sub GetKäufer()
        ' Both keys are required; otherwise both addresses are set to 0 and the names cleared.
        If TxtMNGprojektnr.Value <> 0 And TxtMNGeinheitennr.Value <> "" Then
            Dim KL As New GBO.KVERTRAG_TOPListe
            ' The project number is forced through CLng and quotes in the unit number are doubled
            ' before both go into the WHERE clause.
            KL.Load_KVERTRAG_TOP_Liste("", "WHERE KVTprojektnr = " & CLng(TxtMNGprojektnr.Value) & " AND KVTeinheitennr = '" & Replace(CStr(TxtMNGeinheitennr.Value), "'", "''") & "'", False)
            ' A purchase contract for the unit has priority; its first entry (index 1) is used.
            If KL.Count_KVERTRAG_TOP > 0 Then
                Dim KT As New GBO.KVERTRAG_TOP
                KT = KL.Get_KVERTRAG_TOP(1)
                Dim KV As New GBO.KVERTRAG
                ' If the contract cannot be read, the address fields keep their earlier values.
                KV = KV.Read_KVERTRAG(KT.KVTvertragsnr)
                If KV IsNot Nothing Then
                    TxtMNGadnrEH.Value = KV.KVKadnr
                    TxtMNGadnr2EH.Value = KV.KVKadnr2
                    txtSUBE1.Text = KV._ADsube & vbNewLine & KV._ADsube2
                End If
            Else
                ' With no contract, both addresses are reset first, so a later partial match
                ' leaves the second address at 0.
                TxtMNGadnrEH.Value = 0
                TxtMNGadnr2EH.Value = 0
                txtSUBE1.Text = ""
                Dim T As New GBO.TOPS
                T = T.Read_TOPS(TxtMNGprojektnr.Value, TxtMNGeinheitennr.Value, "")
                If T IsNot Nothing Then
                    ' Only a unit with TOPehstatus "4" falls back to its TOP_STATUS rows with
                    ' TSTvkstatus '4'; any other status leaves both addresses at 0.
                    If T.TOPehstatus = "4" Then
                        Dim TS As New GBO.TOP_STATUSListe
                        TS.Load_TOP_STATUS_Liste("", "WHERE TSTprojektnr = " & CLng(TxtMNGprojektnr.Value) & " AND TSTeinheitennr = '" & Replace(CStr(TxtMNGeinheitennr.Value), "'", "''") & "' AND TSTvkstatus = '4'", Nothing)
                        If TS.Count_TOP_STATUS > 0 Then
                            ' The first status row gives the first address; for example, one row
                            ' sets TxtMNGadnrEH and leaves TxtMNGadnr2EH at 0.
                            TxtMNGadnrEH.Value = TS.Get_TOP_STATUS(1).TSTadnr
                            txtSUBE1.Text = TS.Get_TOP_STATUS(1)._ADsube & vbNewLine
                            ' A second row fills the second address and adds its name after the
                            ' line break, so txtSUBE1 shows both names on two lines.
                            If TS.Count_TOP_STATUS > 1 Then
                                TxtMNGadnr2EH.Value = TS.Get_TOP_STATUS(2).TSTadnr
                                txtSUBE1.Text = txtSUBE1.Text & TS.Get_TOP_STATUS(2)._ADsube
                            End If
                        Else
                            TxtMNGadnrEH.Value = 0
                            TxtMNGadnr2EH.Value = 0
                            txtSUBE1.Text = ""
                        End If
                    Else
                        TxtMNGadnrEH.Value = 0
                        TxtMNGadnr2EH.Value = 0
                        txtSUBE1.Text = ""
                    End If
                End If
            End If
        Else
            TxtMNGadnrEH.Value = 0
            TxtMNGadnr2EH.Value = 0
            txtSUBE1.Text = ""
        End If
    End Sub
#End Region
End Class
