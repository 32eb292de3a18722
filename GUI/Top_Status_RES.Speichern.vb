' Records reservations of units of one project for one or two addresses and then sends a
' confirmation by mail. TOP_STATUS_RES_show must run first: it stores the project number in
' lTSTprojektnr, reads the project and presets the form, and the later handlers rely on that
' stored number. The OK handler checks the addresses and the ticked grid rows, then writes one
' status row per unit and address and calls TOPS_UpdateVKstatus for each unit. It builds the
' confirmation document, passes it to a mail dialog and closes the host. Before closing, OK and
' Exit set gCmdRC so the caller can tell which one was used.
Imports System.Drawing
Imports Infragistics.Win
Imports VELLENIA.Systemfunktionen
Imports GCON.Standardfunktionen
Imports VELLENIA.syKonstanten
Imports GBO.Mandantenkonfiguration
Imports GBO.Programmoptionen
Imports GBO
Imports GBO.Verbindung
Imports GBO.Wertelisten
Imports GBO.A_BO
Imports GBO.Sicherheit


Partial Public Class TOP_STATUS_RES
    Inherits System.Windows.Forms.UserControl

#Region "Sub - Funktionen - Module - allgemein"

	''' <summary>
	''' Entry point that the host calls after creating the control; nTSTprojektnr becomes the
	''' project for every later save, follow-up entry and mail.
	''' </summary>
	Public Sub TOP_STATUS_RES_show(ByVal nTSTprojektnr As Long)
		
		Try
			' Kept in a field because cmdOK_Click and the unit lookups read it long after this
			' method returns.
			lTSTprojektnr = nTSTprojektnr

			TOP_STATUS_RES_colors()

			lblHeader.Text = "Reservierung erfassen"
			txtTSTprojektnr.Text = lTSTprojektnr
			' The project is fixed for this dialog, so the field only displays it.
			txtTSTprojektnr.Enabled = False
			txtTSTprojektnr.Appearance = gAppDisabled

			' If the read yields Nothing, the next line throws, and the catch reports it; the
			' remaining presets below are then skipped.
			rPJ = rPJ.Read_PROJEKT(lTSTprojektnr)
			txtPJNAME.Text = rPJ.PJname

			' Zero means no address chosen; OK treats a second address of zero as absent and skips
			' it.
			txtTSTadnr.Value = 0
			txtTSTadnr2.Value = 0
			' Proposed reservation end is 21 days after the current moment; the user can change it
			' before saving.
			txtTSTresdat.Text = DateAdd(DateInterval.Day, 21, Now)

            Einheiten_laden()

            txtTSTaeda.Text = Nothing
			txtTSTaeuser.Text = gWinUser
			txtTSTerda.Text = Nothing
			txtTSTeruser.Text = gWinUser

		Catch ex As Exception
			' Err is filled from the caught exception, so number and text describe whatever failed
			' above.
			MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_STATUS_RES_show")
		End Try
		
	End Sub

	Private Sub TOP_STATUS_RES_colors()
		
		grpHeader.Appearance = gAppHeader
		
		With TabControl
			.Appearance = gAppTab
			.ActiveTabAppearance = gAppTabActiv
			.ClientAreaAppearance = gAppTabClient
		End With
		
		grpBottom.Appearance = gAppBottom
		
	End Sub

#End Region

#Region "Button-Funktionen"

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' sFehler starts as Nothing, and Len(Nothing) is 0, so the first failing check is the one
        ' that receives focus.
        Dim sFehler As String
        Dim iPos As Integer

        Dim rTOP_STATUS As New TOP_STATUS

        Try
            Dim rADRESSE As New ADRESSE
            rADRESSE = rADRESSE.Read_ADRESSE(txtTSTadnr.Value, False)
            If rADRESSE Is Nothing Then
                If Len(sFehler) = 0 Then txtTSTadnr.Focus()
                sFehler = sFehler & "- Adressnummer ist ungülig" & vbNewLine
            End If

            If txtTSTadnr2.Value > 0 Then
                rADRESSE = New ADRESSE
                rADRESSE = rADRESSE.Read_ADRESSE(txtTSTadnr2.Value, False)
                If rADRESSE Is Nothing Then
                    If Len(sFehler) = 0 Then txtTSTadnr2.Focus()
                    sFehler = sFehler & "- Adressnummer ist ungülig" & vbNewLine
                End If
            End If

            ' Both collections are emptied so that a second click on OK does not keep the rows
            ' from the previous click.
            colTops.Clear()
            retTops.Clear()
            ' Walks Count_TOPS rows by zero-based grid index, so the grid must hold at least that
            ' many rows in the same order as the list.
            For iPos = 1 To mTOPListe.Count_TOPS
                If UltraGrid1.Rows(iPos - 1).Cells("Ausw").Value = True Then
                    colTops.Add(UltraGrid1.Rows(iPos - 1))
                    ' retTops holds the unit numbers in the same order as the rows in colTops.
                    retTops.Add(UltraGrid1.Rows(iPos - 1).Cells("Einheit").Value)
                End If
            Next
            If colTops.Count > 0 Then
            Else
                If Len(sFehler) = 0 Then UltraGrid1.Focus()
                sFehler = sFehler & "- es wurden keine Einheiten ausgewählt" & vbNewLine
            End If

            ' All collected errors are shown together; nothing is written unless every check
            ' passed.
            If Len(sFehler) > 0 Then
                sFehler = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & sFehler
                MsgBox(sFehler, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Sub
            End If

            For lPos As Long = 1 To colTops.Count
                Dim rTOP As New TOPS
                rTOP = rTOP.Read_TOPS(lTSTprojektnr, colTops.Item(lPos - 1).Cells("Einheit").Value, "")

                rTOP_STATUS = New TOP_STATUS
                ' A status row is keyed by project, unit and address; an existing row is updated
                ' and a missing one is inserted.
                rTOP_STATUS = rTOP_STATUS.Read_TOP_STATUS(lTSTprojektnr, rTOP.TOPeinheitennr, txtTSTadnr.Value)
                If rTOP_STATUS Is Nothing Then
                    rTOP_STATUS = New TOP_STATUS
                    With rTOP_STATUS
                        .TSTprojektnr = lTSTprojektnr
                        .TSTeinheitennr = rTOP.TOPeinheitennr
                        .TSTadnr = txtTSTadnr.Value
                        ' A new row starts with status "3", the chosen reservation date and "0" or
                        ' empty values for the remaining flags.
                        .TSTvkstatus = "3"
                        .TSTbemerkung = ""
                        .TSTvertragsnr = 0
                        .TSTloek = ""
                        .TSTresdat = txtTSTresdat.Value
                        .TSTbindung = "0"
                        .TSTbonitaet = "0"
                        .TSTvkstatusEH = "0"
                        .Insert_TOP_STATUS_quiet(rTOP_STATUS)
                    End With
                Else
                    ' Only the status and the reservation date change here; remark, contract
                    ' number and the other fields of the existing row stay as they were.
                    With rTOP_STATUS
                        .TSTvkstatus = "3"
                        .TSTresdat = txtTSTresdat.Value
                        .Update_TOP_STATUS(rTOP_STATUS, rTOP_STATUS.TSTprojektnr, rTOP_STATUS.TSTeinheitennr, rTOP_STATUS.TSTadnr)
                    End With
                End If

                ' The second address gets the same insert-or-update treatment, but only when one
                ' was entered.
                If txtTSTadnr2.Value > 0 Then
                    rTOP_STATUS = New TOP_STATUS
                    rTOP_STATUS = rTOP_STATUS.Read_TOP_STATUS(lTSTprojektnr, rTOP.TOPeinheitennr, txtTSTadnr2.Value)
                    If rTOP_STATUS Is Nothing Then
                        rTOP_STATUS = New TOP_STATUS
                        With rTOP_STATUS
                            .TSTprojektnr = lTSTprojektnr
                            .TSTeinheitennr = rTOP.TOPeinheitennr
                            .TSTadnr = txtTSTadnr2.Value
                            .TSTvkstatus = "3"
                            .TSTbemerkung = ""
                            .TSTvertragsnr = 0
                            .TSTloek = ""
                            .TSTresdat = txtTSTresdat.Value
                            .TSTbindung = "0"
                            .TSTbonitaet = "0"
                            .TSTvkstatusEH = "0"
                            .Insert_TOP_STATUS_quiet(rTOP_STATUS)
                        End With
                    Else
                        With rTOP_STATUS
                            .TSTvkstatus = "3"
                            .TSTresdat = txtTSTresdat.Value
                            .Update_TOP_STATUS(rTOP_STATUS, rTOP_STATUS.TSTprojektnr, rTOP_STATUS.TSTeinheitennr, rTOP_STATUS.TSTadnr)
                        End With
                    End If
                End If

                rTOP_STATUS = New TOP_STATUS
                ' Looks up the row stored with an empty unit number for the first address and
                ' deletes it if present; this runs once per selected unit.
                rTOP_STATUS = rTOP_STATUS.Read_TOP_STATUS(lTSTprojektnr, "", txtTSTadnr.Value)
                If rTOP_STATUS Is Nothing Then
                Else
                    rTOP_STATUS.Delete_TOP_STATUS(rTOP_STATUS)
                End If

                rTOP_STATUS = New TOP_STATUS
                ' This lookup uses the second address value as it stands, without the
                ' greater-than-zero test used above.
                rTOP_STATUS = rTOP_STATUS.Read_TOP_STATUS(lTSTprojektnr, "", txtTSTadnr2.Value)
                If rTOP_STATUS Is Nothing Then
                Else
                    rTOP_STATUS.Delete_TOP_STATUS(rTOP_STATUS)
                End If

                ' Runs after both addresses are written, so it sees the new status rows of this
                ' unit.
                TOPS_UpdateVKstatus(lTSTprojektnr, rTOP.TOPeinheitennr)

                ' Only the first qualifying unit is taken, because Einheit1 must still be empty.
                ' For example, with two ticked units that both return "1", the first one fills
                ' Einheit1 and the second is ignored.
                If LadeCodebezeichnung_3("EINHEITENART", rTOP.TOPeinheitenart, "A") = "1" And lMSGparms.Einheit1 = "" Then
                    lMSGparms.Einheit1 = rTOP.TOPeinheitennr
                    lMSGparms.Einheit1Art = LadeCodebezeichnung("EINHEITENART", rTOP.TOPeinheitenart, "A")
                End If

                ' Same first-match rule for Einheit2, chosen by the value "P" from
                ' LadeCodebezeichnung_5.
                If LadeCodebezeichnung_5("EINHEITENART", rTOP.TOPeinheitenart) = "P" And lMSGparms.Einheit2 = "" Then
                    lMSGparms.Einheit2 = rTOP.TOPeinheitennr
                    lMSGparms.Einheit2Art = LadeCodebezeichnung("EINHEITENART", rTOP.TOPeinheitenart, "A")
                End If
            Next

            Dim sDocPath As String
            ' An empty path stops here: no mail is sent and the dialog stays open, although the
            ' status rows above are already saved.
            sDocPath = Reservierung_erstellen()
            If sDocPath = "" Then
                Exit Sub
            End If

            Dim nForm As New FormWindow
            Dim nMAIL As New eMailversand
            Dim mailEmpfaenger As New ArrayList
            Dim nEmpfaenger As New ArrayList
            ' Only addresses greater than zero become mail recipients, so one or two entries.
            If txtTSTadnr.Value > 0 Then mailEmpfaenger.Add(txtTSTadnr.Value)
            If txtTSTadnr2.Value > 0 Then mailEmpfaenger.Add(txtTSTadnr2.Value)
            Dim nAttachments As New ArrayList
            nAttachments.Add(sDocPath)
            lMSGparms.Projektnr = lTSTprojektnr
            ' The mail parameters carry the project and the reservation date as short date text,
            ' in addition to the unit fields set in the loop.
            lMSGparms.Resdat = txtTSTresdat.DateTime.ToShortDateString
            nMAIL.eMailversand_show(Me, "RES", lTSTprojektnr, mailEmpfaenger, Nothing, nAttachments, "Reservierungsbestätigung", "MG:0", "", nEmpfaenger, 0, "", lMSGparms)
            nForm.Controls.Add(nMAIL)
            nForm.Text = "   Mailversand"
            nForm.BringToFront()
            ' Modal, so the control is only closed after the mail dialog ends.
            nForm.ShowDialog()
            nForm.Dispose()

            ' The caller reads gCmdRC after the host is gone; "ok" marks a completed save.
            gCmdRC = "ok"
            Me.Parent.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "TOP_STATUS_cmdOK_click")
        End Try

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' "exit" tells the caller that nothing was confirmed; status rows written by an earlier OK
        ' that stopped early are not undone.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub cmdWVcreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWVcreate.Click
        Dim sFehler As String

        ' Only checks for a non-zero number; unlike OK, the address is not read here.
        If txtTSTadnr.Value = 0 Then
            If Len(sFehler) = 0 Then txtTSTadnr.Focus()
            sFehler = sFehler & "- Adressnummer ist ungülig" & vbNewLine
        End If

        If Len(sFehler) > 0 Then
            sFehler = "Folgende Fehler sind aufgetreten: " & vbNewLine & vbNewLine & sFehler
            MsgBox(sFehler, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else
            Dim WV_Args As New WIEDERVORLAGE_Args(Nothing)
            Dim nForm As New FormWindow
            Dim nCtrl As New WIEDERVORLAGE_DTL
            ' The follow-up note is the address name shown in txtSUBE with " | Reservierung"
            ' appended.
            Dim sBemerkung As String = txtSUBE.Text & " | Reservierung"
            ' The follow-up is proposed for the reservation date and is linked to the project and
            ' the first address.
            nCtrl.WIEDERVORLAGE_DTL_show("", WV_Args, "V", gWinUser, txtTSTresdat.Value, sBemerkung, "", 0, 0, txtTSTprojektnr.Value, "", txtTSTadnr.Value, 0, Nothing)
            nForm.Controls.Add(nCtrl)
            nForm.Text = "   Wiedervorlage"
            nForm.ShowDialog()
            nForm.Dispose()
        End If

    End Sub

#End Region

    Private Sub cmdADshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow.Click

        ' The instance is not kept; creating it with the address number and mouse position is the
        ' whole action.
        Dim nAD_show As New Adresse_DTL_show(txtTSTadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)

    End Sub

    Private Sub cmdAD2show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAD2show.Click

        Dim nAD_show As New Adresse_DTL_show(txtTSTadnr2.Value, gSec, MousePosition.X, MousePosition.Y, False)

    End Sub

    ''' <summary>
    ''' F4 opens the contact picker for whichever contact field has focus. The key is then passed
    ''' on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If (keyData = Keys.F4) Then
            If txtTSTadnr.Focused Then txtTSTadnr_EditorButtonClick(txtTSTadnr, Nothing)
            If txtTSTadnr2.Focused Then txtTSTadnr2_EditorButtonClick(txtTSTadnr2, Nothing)
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtTSTadnr_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTSTadnr.EditorButtonClick

        ' The picker reads its position from these globals, so they are set before it is created.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim nAD_SEL_SUBE As New Adresse_SEL_ADsube_show
        ' The result is read right after construction, so the selection has finished inside the
        ' constructor; an empty ErgADsube means nothing was chosen and both fields keep their
        ' values.
        If Len(nAD_SEL_SUBE.ErgADsube) > 0 Then
            txtTSTadnr.Text = nAD_SEL_SUBE.ErgADadnr
            txtSUBE.Text = nAD_SEL_SUBE.ErgADsube
        End If

    End Sub

    Private Sub txtTSTadnr2_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTSTadnr2.EditorButtonClick

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim nAD_SEL_SUBE As New Adresse_SEL_ADsube_show
        If Len(nAD_SEL_SUBE.ErgADsube) > 0 Then
            txtTSTadnr2.Text = nAD_SEL_SUBE.ErgADadnr
            txtSUBE2.Text = nAD_SEL_SUBE.ErgADsube
        End If

    End Sub

    ''' <summary>
    ''' Shared by both address fields; SelectAll is called late-bound on sender, so that typing
    ''' replaces the whole number.
    ''' </summary>
    Private Sub txtTSTadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTSTadnr.GotFocus, txtTSTadnr2.GotFocus
        sender.SelectAll()
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Const S_FORM As String = "Toolbar_ToolClick"

        ' Any error in the tool handling jumps to subError and is shown as a message instead of
        ' being thrown.
        On Error GoTo subError

        ' Only the "Spalten" tool has an action; it opens the column selection for UltraGrid1.
        Select Case e.Tool.Key
            Case "Spalten"
                ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
        End Select

        Exit Sub

subError:

        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    Private Sub txtTSTadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTSTadnr.KeyDown

        'nur Ziffern von der Tastatur zulassen 
        If e.KeyValue <> "48" And e.KeyValue <> "96" Then
            ' When PARSY9.z1 is 0, every key with a KeyValue other than 48 or 96 has its keypress
            ' suppressed; with any other value of z1, this handler suppresses nothing.
            If PARSY9.z1 = 0 Then
                'PARSY9.z1 - erlauben von negativen Zahlen 
                e.SuppressKeyPress = True
            End If
        End If
    End Sub

    Private Sub txtTSTadnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTSTadnr.Leave
        ' A cleared address also clears the displayed name, so no name from an earlier selection
        ' is left beside an empty number.
        If txtTSTadnr.Value = 0 Then
            txtSUBE.Text = ""
        End If

    End Sub

    Private Sub txtTSTadnr2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTSTadnr2.KeyDown

        'nur Ziffern von der Tastatur zulassen 
        If e.KeyValue <> "48" And e.KeyValue <> "96" Then
            ' Same rule as for the first field: suppression depends only on KeyValue 48 or 96 and
            ' on PARSY9.z1 being 0.
            If PARSY9.z1 = 0 Then
                'PARSY9.z1 - erlauben von negativen Zahlen 
                e.SuppressKeyPress = True
            End If
        End If
    End Sub

    Private Sub txtTSTadnr2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTSTadnr2.Leave
        ' Keeps txtSUBE2 in step with the second address, as the first field does with txtSUBE.
        If txtTSTadnr2.Value = 0 Then
            txtSUBE2.Text = ""
        End If
    End Sub

End Class
