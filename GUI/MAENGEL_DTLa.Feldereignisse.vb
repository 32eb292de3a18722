' Event handlers for a detail user control built around the record in TxtMNGid and
' TxtMNGprojektnr. They keep paired fields in step, fill defaults when the done box is ticked,
' load tab contents on tab switches, compute the insurance amounts and keep the contractor-address
' grid in step with the database through GBO.MAENGEL_AD. While Tag is "NEU", tab switches and grid
' editing are blocked whenever Check_MangelId returns True, and focus goes back to TxtMNGid. Every
' grid change that reaches the database sets cmdExit.Enabled to False. The code-table context menu
' edits a lookup table in a modal dialog and then rebinds the combo that opened it.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinTabControl.UltraTabControl
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Vintasoft.Imaging.UI.Adorners
Imports System.Security.Policy
Imports System.Windows.Forms

Partial Public Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Zero clears txtADNR. A positive number fills it from GBO.ADRESSE.GetF_ADsube, but only while
    ''' PARSY9.z1 is above 0. Negative numbers, or a positive one with PARSY9.z1 at 0 or below,
    ''' leave txtADNR unchanged.
    ''' </summary>
    Private Sub txtMNGadnr_Leave(sender As Object, e As EventArgs) Handles txtMNGadnr.Leave
        If txtMNGadnr.Value = 0 Then txtADNR.Text = ""
        If txtMNGadnr.Value > 0 And PARSY9.z1 > 0 Then txtADNR.Text = GBO.ADRESSE.GetF_ADsube(txtMNGadnr.Value, False)

    End Sub

    ''' <summary>
    ''' Ticking fills only the fields that are still unset. A date counts as unset when it is not
    ''' later than 1/1/1900, and a user field counts as unset when its text is empty. Existing
    ''' entries are kept. Unticking clears only txtMNGmailto and leaves the dates and users in
    ''' place.
    ''' </summary>
    Private Sub ChkMNGerledigt_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMNGerledigt.CheckedChanged
        If ChkMNGerledigt.Checked = True Then
            If Not TxtMNGabnahmedatum.Value > #1/1/1900# Then TxtMNGabnahmedatum.Value = Now
            If txtMNGabnahme_von.Text = "" Then txtMNGabnahme_von.Text = syKonstanten.gWinUser
            ' If txtMNGfd6 changes here, txtMNGfd6_ValueChanged copies its value into
            ' TxtMNGabnahmedatum, so fd6 decides the final acceptance date.
            If Not txtMNGfd6.Value > #1/1/1900# Then txtMNGfd6.Value = Now
            If txtMNGfu6.Text = "" Then txtMNGfu6.Text = syKonstanten.gWinUser
            nclosed = True
        Else
            txtMNGmailto.Text = ""
            nclosed = False
        End If
    End Sub

    ''' <summary>
    ''' This is a one-way link: each change of txtMNGfd6 overwrites TxtMNGabnahmedatum, but edits to
    ''' TxtMNGabnahmedatum are never copied back.
    ''' </summary>
    Private Sub txtMNGfd6_ValueChanged(sender As Object, e As EventArgs) Handles txtMNGfd6.ValueChanged
        TxtMNGabnahmedatum.Value = txtMNGfd6.Value
    End Sub

    ''' <summary>
    ''' This is a one-way link like the one above: txtMNGfu6 overwrites txtMNGabnahme_von, but not
    ''' the other way round.
    ''' </summary>
    Private Sub txtMNGfu6_ValueChanged(sender As Object, e As EventArgs) Handles txtMNGfu6.ValueChanged
        txtMNGabnahme_von.Text = txtMNGfu6.Text

    End Sub

    ''' <summary>
    ''' The button is hidden first, so it stays hidden when nothing is selected or the lookup
    ''' answers anything but exactly "J".
    ''' </summary>
    Private Sub TxtMNGmangelart_ValueChanged(sender As Object, e As EventArgs) Handles TxtMNGmangelart.ValueChanged
        cmdWVcreate.Visible = False
        If TxtMNGmangelart.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim Antwort As String = A_BO.LadeCodebezeichnung_3("MÄNGELART", TxtMNGmangelart.SelectedItem.DataValue, "A")
        If Antwort = "J" Then
            cmdWVcreate.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Setting e.Cancel keeps the current tab, so the user cannot leave it while Tag is "NEU" and
    ''' Check_MangelId returns True.
    ''' </summary>
    Private Sub TabControl_ActiveTabChanging(sender As UltraTabControl, e As ActiveTabChangingEventArgs) Handles TabControl.ActiveTabChanging
        Dim dt As Einheiten_Summen
        With sender
            ' When there is no active tab yet, nothing below runs, including the "NEU" check.
            If .ActiveTab Is Nothing Then Exit Sub

            If Tag = "NEU" Then
                If Check_MangelId() = True Then
                    Me.TxtMNGid.Focus()
                    e.Cancel = True
                    Exit Sub
                End If

                ' In "NEU" mode the attachments reload on every entry to the Anlagen tab. The
                ' returned count goes into the caption, e.g. 3 gives "Anlagen (3)" and 0 gives
                ' plain "Anlagen".
                If e.Tab.Key = "Anlagen" Then
                    Dim hr As Long = Me.Dokument_Anhänge.Dokument_Anhänge_show("MG", TxtMNGprojektnr.Value, TxtMNGid.Value, "")
                    If hr > 0 Then TabControl.Tabs.Item("Anlagen").Text = "Anlagen (" & CStr(hr) & ")"
                    If hr = 0 Then TabControl.Tabs.Item("Anlagen").Text = "Anlagen"

                End If
            End If

            Select Case e.Tab.Key
                Case "Geschäftsfälle"
                    ' TabdataGF becomes True after the first visit, so the list loads only once
                    ' while that flag stays True.
                    If TabdataGF = False Then Gfall_LST_GFmngid2.Gfall_LST_GFmngid_show(TxtMNGid.Value, TxtMNGprojektnr.Value)
                    TabdataGF = True

                Case "Versicherung"
                    ' The totals are built for the project using the country and project type of
                    ' rPJ, with the arguments "1", "" and "Brutto".
                    If TabdataVS = False Then dt = New Einheiten_Summen(TxtMNGprojektnr.Value, rPJ.PJland, rPJ.PJprojektart, "1", "", "Brutto", False)
                    xxxVStabzf.Value = dt.xxAnteilAnleger

                    ' The amounts are computed only while the Verrechnung tab is visible;
                    ' otherwise both fields are set to 0.
                    If TabControl.Tabs("Verrechnung").Visible Then
                        xxxSchadenBrutto.Value = ER_VERR_LST1.xREbrutto
                        ' Gross minus the xxxVStabzf percent of the gross-net difference, rounded
                        ' to 2 places, minus txtMNGvssbh. Example: gross 1190, net 1000, 40 %,
                        ' vssbh 100 gives 1190 - 190*40/100 = 1114, and 1114 - 100 = 1014.
                        xxxErstfähig.Value = syFunktionen.MathRound(ER_VERR_LST1.xREbrutto - ((ER_VERR_LST1.xREbrutto - ER_VERR_LST1.xREnetto) * xxxVStabzf.Value / 100), 2) - txtMNGvssbh.Value
                    Else
                        xxxSchadenBrutto.Value = 0
                        xxxErstfähig.Value = 0
                    End If

                Case "Verrechnung"


                Case "Anlagen"

            End Select

        End With

    End Sub

    ''' <summary>
    ''' The Versicherung tab is shown exactly while the box is ticked.
    ''' </summary>
    Private Sub chkMNGvsfall_CheckedChanged(sender As Object, e As EventArgs) Handles chkMNGvsfall.CheckedChanged
        If chkMNGvsfall.Checked = True Then
            TabControl.Tabs("Versicherung").Visible = True
        Else
            TabControl.Tabs("Versicherung").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A double-click copies the address number from txtMNGadnr, unless that number is 0.
    ''' </summary>
    Private Sub txtMNGadnrERL_DoubleClick(sender As Object, e As EventArgs) Handles txtMNGadnrERL.DoubleClick
        If txtMNGadnr.Value <> 0 Then txtMNGadnrERL.Value = txtMNGadnr.Value
    End Sub

    ''' <summary>
    ''' Uses the same formula as the Versicherung tab, with the xxxVStabzf value left from the last
    ''' time that tab was entered.
    ''' </summary>
    Private Sub txtMNGvssbh_ValueChanged(sender As Object, e As EventArgs) Handles txtMNGvssbh.ValueChanged
        If TabControl.Tabs("Verrechnung").Visible Then
            xxxSchadenBrutto.Value = ER_VERR_LST1.xREbrutto
            xxxErstfähig.Value = syFunktionen.MathRound(ER_VERR_LST1.xREbrutto - ((ER_VERR_LST1.xREbrutto - ER_VERR_LST1.xREnetto) * xxxVStabzf.Value / 100), 2) - txtMNGvssbh.Value
        Else
            xxxSchadenBrutto.Value = 0
            xxxErstfähig.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' On focus the whole content is selected, so typing replaces it. The handlers below do the
    ''' same for the other fields.
    ''' </summary>
    Private Sub txtMNGgemeldet_am_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGgemeldet_am.GotFocus
        TxtMNGgemeldet_am.SelectAll()
    End Sub

    Private Sub txtMNGid_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGid.GotFocus
        TxtMNGid.SelectAll()
    End Sub

    Private Sub txtMNGprojektnr_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGprojektnr.GotFocus
        TxtMNGprojektnr.SelectAll()
    End Sub
    Private Sub txtMNGvssbh_GotFocus(sender As Object, e As EventArgs) Handles txtMNGvssbh.GotFocus
        txtMNGvssbh.SelectAll()
    End Sub

    Private Sub txtMNGvserst_GotFocus(sender As Object, e As EventArgs) Handles txtMNGvserst.GotFocus
        txtMNGvserst.SelectAll()
    End Sub


    Private Sub txtMNGadnrEH_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGadnrEH.GotFocus
        TxtMNGadnrEH.SelectAll()
    End Sub

    Private Sub txtMNGadnr2EH_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGadnr2EH.GotFocus
        TxtMNGadnr2EH.SelectAll()
    End Sub

    Private Sub txtMNGadnrERL_GotFocus(sender As Object, e As EventArgs) Handles txtMNGadnrERL.GotFocus
        txtMNGadnrERL.SelectAll()
    End Sub

    Private Sub txtMNGadnr_GotFocus(sender As Object, e As EventArgs) Handles txtMNGadnr.GotFocus
        txtMNGadnr.SelectAll()
    End Sub

    Private Sub TxtMNGschaden_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGschaden.GotFocus
        TxtMNGschaden.SelectAll()
    End Sub

    Private Sub txtMNGfd1_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfd1.GotFocus
        txtMNGfd1.SelectAll()
    End Sub

    Private Sub txtMNGfd2_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfd2.GotFocus
        txtMNGfd2.SelectAll()
    End Sub

    Private Sub txtMNGfd6_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfd6.GotFocus
        txtMNGfd6.SelectAll()
    End Sub

    Private Sub txtMNGfd7_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfd7.GotFocus
        txtMNGfd7.SelectAll()
    End Sub

    Private Sub txtMNGfr1_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfr1.GotFocus
        txtMNGfr1.SelectAll()
    End Sub

    Private Sub txtMNGfr2_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfr2.GotFocus
        txtMNGfr2.SelectAll()
    End Sub

    ''' <summary>
    ''' Finds the code table for the control that opened the menu and saves its current value. It
    ''' then edits that table in a modal window and afterwards reloads the combo with the saved
    ''' value restored.
    ''' </summary>
    Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup
        Dim fwin As New FormWindow
        Dim ctr As New Code_pos_LST_CTPcodename
        Dim pCode As String
        Dim pCodeblank As String

        Select Case context_Code.SourceControl.Name.ToLower
            Case "txtmngmangelart"
                pCode = "MÄNGELART"
                pCodeblank = TxtMNGmangelart.Value
            Case "txtmngzustbereich"
                pCode = "MÄNGELZUSTÄNDIG"
                pCodeblank = txtMNGzustbereich.Value
            Case "txtmngarchiviert"
                pCode = "MÄNGELSTATUS"
                pCodeblank = txtMNGarchiviert.Value
            Case "txtmngraum"
                pCode = "RAUM"
                pCodeblank = txtMNGraum.Value
            Case "txtmngarbeiten"
                pCode = "ARBEITEN"
                ' The table name gets the project country as a suffix unless the country equals
                ' PARSY8.x4 or "bt". For example, country "xy" gives "ARBEITEN_xy".
                If rPJ.PJland <> PARSY8.x4 And rPJ.PJland <> "bt" Then
                    pCode = "ARBEITEN_" & rPJ.PJland
                End If
                pCodeblank = txtMNGarbeiten.Value
            ' This control uses a separate location dialog instead of a code table and returns
            ' without going on to the steps below.
            Case "txtmnglage"

                syKonstanten.gMousePosX = Control.MousePosition.X
                syKonstanten.gMousePosY = Control.MousePosition.Y
                Dim sel As New PJlagen_update_show(rPJ.PJprojektnr)
                If syKonstanten.gCmdRC = "ok" And Len(sel.xLagen) > 0 Then
                    ' Line feeds are removed and the text is split at carriage returns, so "A" &
                    ' vbCrLf & "B" becomes {"A", "B"}.
                    cmbLagen = sel.xLagen.Replace(vbLf, "").Split(Chr(13))
                    txtMNGlage.DataSource = cmbLagen
                End If
                Exit Sub

            Case Else
                pCode = ""
                pCodeblank = ""
        End Select
        ' Controls not listed above get no dialog.
        If pCode = "" Then Exit Sub

        ctr.Code_pos_LST_CTPcodename_show(pCode)
        ctr.Dock = DockStyle.Fill

        ' These globals are read back after syFunktionen.CalcWindowPos, so any change that call
        ' makes to them decides where the dialog opens.
        syKonstanten.gMousePosX = Control.MousePosition.X
        syKonstanten.gMousePosY = Control.MousePosition.Y
        syFunktionen.CalcWindowPos()
        fwin.StartPosition = FormStartPosition.Manual
        fwin.Top = syKonstanten.gMousePosY
        fwin.Left = syKonstanten.gMousePosX
        fwin.Controls.Add(ctr)

        fwin.Height = 488
        fwin.Width = 384
        fwin.Text = "   Codetabelle verwalten - " & pCode
        ' ShowDialog blocks until the window closes, so the refresh and rebinding below see the
        ' edited table.
        fwin.ShowDialog()
        fwin.Dispose()


        ' The cached table is refreshed before the combos reload, so the reload can pick up the
        ' edits.
        Call A_BO.RefreshCodetabelle(pCode)

        'Comboinhalte neu laden
        Select Case context_Code.SourceControl.Name.ToLower
            Case "txtmngmangelart"
                TxtMNGmangelart.DataSource = A_BO.LadeCodetabelle("MÄNGELART", "A")
                ' Restores the value saved before the dialog opened.
                TxtMNGmangelart.Value = pCodeblank
            Case "txtmngzustbereich"
                txtMNGzustbereich.DataSource = A_BO.LadeCodetabelle("MÄNGELZUSTÄNDIG", "A")

                txtMNGzustbereich.Value = pCodeblank
            Case "txtmngarchiviert"
                txtMNGarchiviert.DataSource = A_BO.LadeCodetabelle("MÄNGELSTATUS", "A")
                txtMNGarchiviert.Value = pCodeblank
            Case "txtmngraum"
                txtMNGraum.DataSource = A_BO.LadeCodetabelle("RAUM", "A")
                txtMNGraum.Value = pCodeblank
            Case "txtmngarbeiten"
                ' pCode is used here because it may carry the country suffix.
                txtMNGarbeiten.DataSource = A_BO.LadeCodetabelle(pCode, "A")
                txtMNGarbeiten.Value = pCodeblank
        End Select
    End Sub

    ''' <summary>
    ''' Sets the Anlagen tab caption from the count in the event arguments, in the same format as
    ''' the "NEU" path in TabControl_ActiveTabChanging.
    ''' </summary>
    Public Sub Anlagen_Update(ByVal sender As Object, ByVal e As EventArgs) Handles Dokument_Anhänge.Dokument_Anhänge_Click
        Dim e0 As Dokument_Anhänge_Args = e

        Dim hr As Long = e0.MIVILOR_Count_Get()
        If hr > 0 Then TabControl.Tabs.Item("Anlagen").Text = "Anlagen (" & CStr(hr) & ")"
        If hr = 0 Then TabControl.Tabs.Item("Anlagen").Text = "Anlagen"
        Exit Sub

    End Sub
    ''' <summary>
    ''' Builds one table row with two top-aligned cells, 100 and 500 wide, and inserts both
    ''' arguments as given.
    ''' </summary>
    Private Function HtmlTabZeile(ByVal z1 As String, z2 As String) As String
        Return "<tr>" &
               "<td valign=top width=100>" & z1 & "</td>" &
               "<td valign=top width=500>" & z2 & "</td>" &
               "</tr>"
    End Function

    ''' <summary>
    ''' Inserts y right after the opening body tag of x. For example, "&lt;html&gt;&lt;body
    ''' class=a&gt;t&lt;/body&gt;" with "&lt;p&gt;" gives "&lt;html&gt;&lt;body
    ''' class=a&gt;&lt;p&gt;t&lt;/body&gt;". An empty x returns y and an empty y returns x.
    ''' </summary>
    Private Function BodyMerge(ByVal x As String, ByVal y As String) As String
        If x = Nothing Or Len(x) = 0 Then Return y
        If y = Nothing Or Len(y) = 0 Then Return x

        ' The upper-cased copy makes the search for "<BODY" ignore case. InStr and Mid are
        ' 1-based, so epos is the position of the closing ">".
        Dim ipos As Long = InStr(x.ToUpper, "<BODY")
        If ipos > 0 Then
            Dim epos As Long = InStr(ipos, x, ">", CompareMethod.Text)
            If epos > 0 Then
                Dim l1, l2 As String
                l1 = Mid(x, 1, epos)
                l2 = Mid(x, epos + 1)
                Return l1 & y & l2

            Else
                ' When no closing ">" is found, or there is no body tag (below), only y is
                ' returned and x is dropped.
                Return y
            End If
        Else
            Return y
        End If

    End Function

    ''' <summary>
    ''' Applies the same "NEU" guard as the tab switch, so the grid cannot be edited while
    ''' Check_MangelId returns True.
    ''' </summary>
    Private Sub Unternehmer_BeforeEnterEditMode(sender As Object, e As CancelEventArgs) Handles Unternehmer.BeforeEnterEditMode
        If Tag = "NEU" Then
            If Check_MangelId() = True Then
                Me.TxtMNGid.Focus()
                e.Cancel = True
                Exit Sub
            End If
        Else

        End If

    End Sub

    ''' <summary>
    ''' The case is chosen by comparing the original ADNR with the current one. An original of 0 is
    ''' a new link, a current of 0 removes the link, a different value replaces it, and an unchanged
    ''' value does nothing.
    ''' </summary>
    Private Sub Unternehmer_BeforeRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles Unternehmer.BeforeRowUpdate
        Try
            'NEUanlage
            If syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, enumObjectType.clsLong) = 0 Then
                ' A new row still without an address is rejected, so no link with 0 is saved.
                If syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, enumObjectType.clsLong) = 0 Then e.Cancel = True : Exit Sub
                Dim mnga As New GBO.MAENGEL_AD
                With mnga
                    .MNAid = TxtMNGid.Value
                    .MNAadnr = e.Row.Cells("ADNR").Value
                    .Insert_MAENGEL_AD(mnga)
                    ' "anz." and the looked-up SUBE text are written only when SUBE is empty.
                    If syFunktionen.CheckDBNull(e.Row.Cells("SUBE").Value, enumObjectType.clsString) = "" Then
                        e.Row.Cells("blank").Value = "anz."
                        e.Row.Cells("SUBE").Value = GBO.ADRESSE.GetF_ADsube(.MNAadnr, False)
                    End If

                End With
                cmdExit.Enabled = False
                Unternehmer.Refresh()

            ElseIf syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, enumObjectType.clsLong) = 0 Then

                'Bestehenden Adress-Link löschen
                Dim mnga2 As New GBO.MAENGEL_AD
                With mnga2
                    .MNAid = TxtMNGid.Value
                    .MNAadnr = syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, enumObjectType.clsLong)
                    .Delete_MAENGEL_AD(mnga2)
                    e.Row.Cells("blank").Value = ""
                    e.Row.Cells("SUBE").Value = ""
                End With
                cmdExit.Enabled = False
                Unternehmer.Refresh()
            ElseIf syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, enumObjectType.clsLong) _
                <> syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, enumObjectType.clsLong) Then

                ' A change is saved as delete-then-insert. The blank and SUBE cells are not
                ' touched in this case.
                Dim mnga As New GBO.MAENGEL_AD
                With mnga
                    .MNAid = TxtMNGid.Value
                    .MNAadnr = syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, enumObjectType.clsLong)
                    .Delete_MAENGEL_AD(mnga)
                    .MNAadnr = e.Row.Cells("ADNR").Value
                    .Insert_MAENGEL_AD(mnga)
                End With
                cmdExit.Enabled = False
                Unternehmer.Refresh()
            Else

            End If

        Catch ex As Exception
            ' The error is shown and the row update is cancelled.
            e.Cancel = True
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Unternehmer_BeforeRowUpdate")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the link of the active row in the database and then removes the row from dT. A
    ''' failed removal is ignored, and cmdExit is disabled only when the removal succeeds.
    ''' Unternehmer_einlesen then reloads the grid in every case.
    ''' </summary>
    Private Sub Unternehmer_delete_Click(sender As Object, e As EventArgs) Handles Unternehmer_delete.Click
        If Unternehmer.ActiveRow Is Nothing Then Exit Sub
        Dim mnga As New GBO.MAENGEL_AD
        With mnga
            .MNAid = TxtMNGid.Value
            .MNAadnr = syFunktionen.CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").Value, enumObjectType.clsLong)
            .Delete_MAENGEL_AD(mnga)
            Try
                dT.Rows.RemoveAt(Unternehmer.ActiveRow.ListIndex)
                cmdExit.Enabled = False
            Catch ex As Exception

            End Try

        End With
        Unternehmer_einlesen()
    End Sub

    Private Sub Unternehmer_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Unternehmer.InitializeRow
        ' When PARSY9.z1 is 0, ADNR cells can be activated but not edited; the same flag also
        ' gates the address lookup in txtMNGadnr_Leave.
        If PARSY9.z1 = 0 Then
            e.Row.Cells("ADNR").Activation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        End If

    End Sub

    ''' <summary>
    ''' Reads ADNR from the active row, not from the clicked cell, and opens the address detail at
    ''' the mouse position only when that number is not 0.
    ''' </summary>
    Private Sub Unternehmer_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Unternehmer.ClickCellButton
        If syFunktionen.CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").Value, enumObjectType.clsLong) <> 0 Then
            Dim adrdtl As New Adresse_DTL_show(syFunktionen.CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").Value, enumObjectType.clsLong), gSec, Control.MousePosition.X, Control.MousePosition.Y, False)
        End If
    End Sub
End Class
