' Validates the unit details entered in this control, saves them as a GBO.TOPS record, then saves
' the matching portal text record and finally closes the hosting container. cmdOK_Click runs the
' whole chain in order: field checks, then insert or update depending on Me.Tag ("NEU" or "UPD"),
' then the WWW record, then re-sorting of the two document lists, then optional status entries for
' changed sales addresses. The address numbers are compared against xAdnr1 and xAdnr2. The caller
' learns the outcome through syKonstanten.gCmdRC, which is "ok" after a save and "exit" after
' cancel. The address fields can be filled from a selection dialog by editor button or F4.
Imports System.Windows.Forms
Imports VELLENIA

Partial Public Class TOP_DTL_MV
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Copies the shared appearance settings from syKonstanten onto the header, tab control and
    ''' bottom group, so this control matches the rest of the application.
    ''' </summary>
    Private Sub TOP_DTL_MV_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
    '##############################################################################################################################
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' s collects one line per failed check. Each check moves focus only while s is still
        ' empty, so focus lands on the first failing field. Len of the uninitialised string is 0.
        Dim s As String
        Dim bAUF As Boolean
        ' For a new unit this fresh object is filled and inserted. For an update it is replaced by
        ' the stored record further down.
        Dim xPRO As GBO.TOPS = New GBO.TOPS
        ' Any runtime error jumps to l0. Its message is shown there, and the control stays open
        ' because Dispose is never reached.
        On Error GoTo l0
        ' An address number above zero must resolve to a non-empty short text. The lookup also
        ' refreshes the short text shown beside the field.
        If txtTOPvkadnr.Value > 0 Then
            txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(txtTOPvkadnr.Text, False)
            If Len(txtSUBE.Text) = 0 Then
                If Len(s) = 0 Then txtTOPvkadnr.Focus()
                s = s & "- Adressnummer ist ungülig" & vbCrLf
            End If
        End If
        If txtTOPvkadnr2.Value > 0 Then
            txtSUBE2.Text = GBO.ADRESSE.GetF_ADsube(txtTOPvkadnr2.Text, False)
            If Len(txtSUBE2.Text) = 0 Then
                If Len(s) = 0 Then txtTOPvkadnr2.Focus()
                s = s & "- Adressnummer 2 ist ungülig" & vbCrLf
            End If
        End If

        ' Unit number, unit type and floor are mandatory. The two combo boxes count as invalid
        ' when nothing is selected.
        If txtTOPeinheitennr.Value = "" Then
            If Len(s) = 0 Then txtTOPeinheitennr.Focus()
            s = s & "- Einheitennummer fehlt" & vbCrLf
        End If
        If txtTOPeinheitenart.SelectedItem Is Nothing Then
            If Len(s) = 0 Then txtTOPeinheitenart.Focus()
            s = s & "- Einheitenart ungültig" & vbCrLf
        End If
        If txtTOPgeschoss.SelectedItem Is Nothing Then
            If Len(s) = 0 Then txtTOPgeschoss.Focus()
            s = s & "- Geschoss ungültig" & vbCrLf
        End If
        ' Example: a missing unit number and no floor give the header, a blank line, then "-
        ' Einheitennummer fehlt" and "- Geschoss ungültig". Nothing is saved in that case.
        If Len(s) > 0 Then
            s = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & s
            MsgBox(s, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' Reloading the stored record keeps values this form never sets, such as TOPausführung.
        ' The form values are then copied over it.
        If Me.Tag = "UPD" Then
            xPRO = xPRO.Read_TOPS(txtTOPprojektnr.Value, txtTOPeinheitennr.Value, "")
        End If

        ' Records whether either sales address differs from the values held in xAdnr1/xAdnr2. This
        ' flag only matters at the status step near the end.
        If xAdnr1 <> txtTOPvkadnr.Value Or xAdnr2 <> txtTOPvkadnr2.Value Then
            bAUF = True
        End If
        ' An empty allocation value defaults to the unit number. It is also written back into the
        ' form field.
        If txtTOPparifizierung.Value = "" Then txtTOPparifizierung.Value = txtTOPeinheitennr.Value
        xPRO.TOPprojektnr = txtTOPprojektnr.Value
        xPRO.TOPeinheitennr = txtTOPeinheitennr.Value
        xPRO.TOPparifizierung = txtTOPparifizierung.Value
        xPRO.TOPbezeichnung = txtTOPbezeichnung.Value
        xPRO.TOPeinheitenart = txtTOPeinheitenart.SelectedItem.DataValue
        xPRO.TOPgeschoss = txtTOPgeschoss.SelectedItem.DataValue
        xPRO.TOPzimmer = txtTOPzimmer.Value
        xPRO.TOPnutzwert = txtTOPnutzwert.Value
        xPRO.TOPgrundbuchsanteil = txtTOPgrundbuchsanteil.Value
        xPRO.TOPwohnflaeche = txtTOPwohnflaeche.Value
        xPRO.TOPnutzflaeche = txtTOPnutzflaeche.Value
        xPRO.TOPterasse = txtTOPterasse.Value
        xPRO.TOPbalkon = txtTOPbalkon.Value
        xPRO.TOPloggia = txtTOPloggia.Value
        xPRO.TOPgarten = txtTOPgarten.Value
        xPRO.TOPkellerabteil = txtTOPkellerabteil.Value
        ' Optional selections are stored as Nothing when no item is chosen.
        If (Not txtTOPsonstflaeche.SelectedItem Is Nothing) Then
            xPRO.TOPsonstflaeche = txtTOPsonstflaeche.SelectedItem.DataValue
        Else
            xPRO.TOPsonstflaeche = Nothing
        End If
        ' TOPausführung is not taken from the form. It only receives "0" when it is empty, as on a
        ' new record.
        If Len(xPRO.TOPausführung) < 1 Then
            xPRO.TOPausführung = "0"
        End If
        xPRO.TOPsonstige = txtTOPsonstige.Value

        xPRO.TOPmieteB = txtTOPmieteB.Value
        xPRO.TOPmieteMwstP = txtTOPmieteMwstP.Value
        xPRO.TOPmieteN = txtTOPmieteN.Value
        xPRO.TOPbkB = txtTOPbkB.Value
        xPRO.TOPbkMwstP = txtTOPbkMwstP.Value
        xPRO.TOPbkN = txtTOPbkN.Value
        xPRO.TOPvkbemnetto = txtTOPvkbemnetto.Text
        xPRO.TOPeinheitennrTG = txtTOPeinheitennrTG.Text
        xPRO.TOPeinheitennrKE = txtTOPeinheitennrKE.Text

        xPRO.TOPwbf = chkTOPwbf.Checked


        If (Not txttopEHstatus2.SelectedItem Is Nothing) Then
            xPRO.TOPehstatus2 = txttopEHstatus2.SelectedItem.DataValue
        Else
            xPRO.TOPehstatus2 = Nothing
        End If
        ' Stored as "J" when checked and as an empty string otherwise, never "N".
        xPRO.TOPtgsuv = ""
        If txtTOPtgsuv.Checked Then xPRO.TOPtgsuv = "J"
        xPRO.TOPloek = txtTOPloek.Value
        xPRO.TOPobjekt = txtTOPobjekt.Value
        xPRO.TOPausstattung = txtTOPausstattung.Value
        xPRO.TOPschluessel = txtTOPschluessel.Value
        xPRO.TOPkostst = txtTOPkostst.Value
        xPRO.TOPvkadnr = txtTOPvkadnr.Value
        xPRO.TOPvkadnr2 = txtTOPvkadnr2.Value
        xPRO.TOPweb = chkTOPweb.Checked
        xPRO.TOPmiete = chkTOPmiete.Checked
        ' If the insert or update reports failure, the handler stops here. The portal record,
        ' document sorting and status entries are skipped, and the control stays open.
        If Me.Tag = "NEU" Then
            If Not xPRO.Insert_TOPS(xPRO) Then Exit Sub
        Else
            ' The TOPaeda value shown in the form is passed along only on update.
            xPRO.TOPaeda = txtTOPaeda.Text
            If Not xPRO.Update_TOPS(xPRO) Then Exit Sub
        End If
        ' When the Portal tab is active, its editing fields (suffix "a") are copied into the
        ' fields used for saving. txtWWtext5a becomes seven J/N flags in checkbox order. With only
        ' boxes 1 and 3 checked, it is "JNJNNNN". On other tabs the saving fields are used as they
        ' are.
        If TabControl.SelectedTab.Key = "Portal" Then
            txtWWtext5a.Text = IIf(chkWWindiv1.Checked, "J", "N") & IIf(chkWWindiv2.Checked, "J", "N") & IIf(chkWWindiv3.Checked, "J", "N") & IIf(chkWWindiv4.Checked, "J", "N") & IIf(chkWWindiv5.Checked, "J", "N") & IIf(chkWWindiv6.Checked, "J", "N") & IIf(chkWWindivPicture.Checked, "J", "N")
            txtWWtext1.Text = txtWWtext1a.Text
            txtWWtext2.Text = txtWWtext2a.Text
            txtWWtext3.Text = txtWWtext3a.Text
            txtWWtext4.Text = txtWWtext4a.Text
            txtWWtext5.Text = txtWWtext5a.Text
            txtWWsort.Text = txtWWsorta.Text

        End If

        Dim xWWW As GBO.WWW = New GBO.WWW
        ' The portal record is keyed by type "T", project and unit. Nothing means no record exists
        ' yet.
        xWWW = xWWW.Read_WWW("T", xPRO.TOPprojektnr, xPRO.TOPeinheitennr)

        ' The portal record is written only if at least one of the five texts is non-empty.
        ' Otherwise an existing record is left untouched, not cleared.
        If Len(txtWWtext1.Text) > 0 Or Len(txtWWtext2.Text) > 0 Or Len(txtWWtext3.Text) > 0 Or Len(txtWWtext4.Text) > 0 Or Len(txtWWtext5.Text) > 0 Then

            ' A new record also needs its key fields. The update branch below keeps the stored
            ' keys.
            If xWWW Is Nothing Then
                xWWW = New GBO.WWW
                xWWW.WWart = "T"
                xWWW.WWprojektnr = xPRO.TOPprojektnr
                xWWW.WWeinheitennr = xPRO.TOPeinheitennr
                xWWW.WWtext1 = txtWWtext1.Text
                xWWW.WWtext2 = txtWWtext2.Text
                xWWW.WWtext3 = txtWWtext3.Text
                xWWW.WWtext4 = txtWWtext4.Text
                xWWW.WWtext5 = txtWWtext5.Text
                xWWW.WWvktop = txtWWvktop.Value
                xWWW.WWvktopz = txtWWvktopz.Value
                xWWW.WWsort = txtWWsort.Value
                xWWW.WWbes = txtWWbes.Value
                ' Without a selection, WWhaus keeps its default on a new record and its stored
                ' value on an update.
                If Not txtWWhaus.SelectedItem Is Nothing Then xWWW.WWhaus = txtWWhaus.SelectedItem.DataValue
                ' Two links are joined with "|". "a" and "b" become "a|b", and an empty second
                ' link leaves just "a".
                If txtWWlink2.Text <> "" Then
                    xWWW.WWlink = txtWWlink1.Text & "|" & txtWWlink2.Text
                Else
                    xWWW.WWlink = txtWWlink1.Text

                End If
                xWWW.Insert_WWW(xWWW)
            Else
                xWWW.WWtext1 = txtWWtext1.Text
                xWWW.WWtext2 = txtWWtext2.Text
                xWWW.WWtext3 = txtWWtext3.Text
                xWWW.WWtext4 = txtWWtext4.Text
                xWWW.WWtext5 = txtWWtext5.Text
                xWWW.WWvktop = txtWWvktop.Value
                xWWW.WWvktopz = txtWWvktopz.Value
                xWWW.WWsort = txtWWsort.Value
                xWWW.WWbes = txtWWbes.Value
                If Not txtWWhaus.SelectedItem Is Nothing Then xWWW.WWhaus = txtWWhaus.SelectedItem.DataValue
                If txtWWlink2.Text <> "" Then
                    xWWW.WWlink = txtWWlink1.Text & "|" & txtWWlink2.Text
                Else
                    xWWW.WWlink = txtWWlink1.Text

                End If

                xWWW.Update_WWW(xWWW)
            End If
        Else

        End If
        ' The image and document lists are re-sorted only when they report changes.
        If tBilder.DokListeUpdated Then
            tBilder.Dokumente_Immoportale_Sort()
        End If
        If tDokumente.DokListeUpdated Then
            tDokumente.Dokumente_Immoportale_Sort()
        End If


        ' Status entries are written only if an address changed and the second character of option
        ' PARSY9.x5 is "J". For each changed address, the old number gets an "8B" entry with "D"
        ' and the new number one with "A".
        If bAUF And VELLENIA.syFunktionen.PARstring(GBO.Programmoptionen.PARSY9.x5, 2, 1) = "J" Then
            If xAdnr1 <> xPRO.TOPvkadnr Then
                GBO.A_BO.TOP_STATUS_update(xPRO.TOPprojektnr, xPRO.TOPeinheitennr, xAdnr1, "8B", "D")
                GBO.A_BO.TOP_STATUS_update(xPRO.TOPprojektnr, xPRO.TOPeinheitennr, xPRO.TOPvkadnr, "8B", "A")
            End If
            If xAdnr2 <> xPRO.TOPvkadnr2 Then
                GBO.A_BO.TOP_STATUS_update(xPRO.TOPprojektnr, xPRO.TOPeinheitennr, xAdnr2, "8B", "D")
                GBO.A_BO.TOP_STATUS_update(xPRO.TOPprojektnr, xPRO.TOPeinheitennr, xPRO.TOPvkadnr2, "8B", "A")
            End If

        End If

        ' The "ok" result tells the caller that the record was saved. Disposing the parent closes
        ' the container hosting this control.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub
' Error target for On Error. It shows the error number and description, and the control stays
' open.
l0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_cmdOK_Click")
    End Sub
    '##############################################################################################################################
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Cancels without saving and reports "exit" to the caller.
        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
    Private Sub cmdADshow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdADshow.Click
        ' Opens the address display for the entered number at the mouse position. The created
        ' instance is not kept.
        Dim dtl As Adresse_DTL_show = New Adresse_DTL_show(txtTOPvkadnr.Value, gSec, Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y, False)
    End Sub
    Private Sub cmdADshow2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdADshow2.Click
        Dim dtl As Adresse_DTL_show = New Adresse_DTL_show(txtTOPvkadnr2.Value, gSec, Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y, False)
    End Sub
    '##############################################################################################################################
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F4 opens the address search for whichever address field has focus. The key is then
        ' passed on to the base processing.
        If keyData = Keys.F4 Then
            ' The editor-button handlers are called directly with an empty sender and no event
            ' arguments; neither handler uses them.
            If txtTOPvkadnr.Focused Then Call txtTOPvkadnr_EditorButtonClick("", Nothing)
            If txtTOPvkadnr2.Focused Then Call txtTOPvkadnr2_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    '##############################################################################################################################
    Private Sub txtTOPvkadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTOPvkadnr.EditorButtonClick
        ' The mouse position is stored in the shared globals before the selection dialog is
        ' created.
        syKonstanten.gMousePosX = Windows.Forms.Control.MousePosition.X
        syKonstanten.gMousePosY = Windows.Forms.Control.MousePosition.Y

        Dim dlg As Adresse_SEL_ADsube_show = New Adresse_SEL_ADsube_show

        ' An empty short text from the dialog means nothing was chosen, and the field stays
        ' unchanged. Otherwise the number and short text are taken over and the display button
        ' becomes visible.
        If Len(dlg.ErgADsube) > 0 Then
            txtTOPvkadnr.Value = dlg.ErgADadnr
            txtSUBE.Text = dlg.ErgADsube
            cmdADshow.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same as the first address field, but fills the second address number, its short text and its
    ''' display button.
    ''' </summary>
    Private Sub txtTOPvkadnr2_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTOPvkadnr2.EditorButtonClick
        syKonstanten.gMousePosX = Windows.Forms.Control.MousePosition.X
        syKonstanten.gMousePosY = Windows.Forms.Control.MousePosition.Y

        Dim dlg As Adresse_SEL_ADsube_show = New Adresse_SEL_ADsube_show

        If Len(dlg.ErgADsube) > 0 Then
            txtTOPvkadnr2.Value = dlg.ErgADadnr
            txtSUBE2.Text = dlg.ErgADsube
            cmdADshow2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Selecting the whole content on focus lets typed input replace the value. The handlers below
    ''' do the same for the other numeric fields.
    ''' </summary>
    Private Sub txtTOPprojektnr_GotFocus(sender As Object, e As EventArgs) Handles txtTOPprojektnr.GotFocus
        txtTOPprojektnr.SelectAll()
    End Sub

    Private Sub txtTOPzimmer_GotFocus(sender As Object, e As EventArgs) Handles txtTOPzimmer.GotFocus
        txtTOPzimmer.SelectAll()
    End Sub

    Private Sub txtTOPnutzwert_GotFocus(sender As Object, e As EventArgs) Handles txtTOPnutzwert.GotFocus
        txtTOPnutzwert.SelectAll()
    End Sub

    Private Sub txtTOPgrundbuchsanteil_GotFocus(sender As Object, e As EventArgs) Handles txtTOPgrundbuchsanteil.GotFocus
        txtTOPgrundbuchsanteil.SelectAll()
    End Sub

    Private Sub txtTOPwohnflaeche_GotFocus(sender As Object, e As EventArgs) Handles txtTOPwohnflaeche.GotFocus
        txtTOPwohnflaeche.SelectAll()
    End Sub

    Private Sub txtTOPnutzflaeche_GotFocus(sender As Object, e As EventArgs) Handles txtTOPnutzflaeche.GotFocus
        txtTOPnutzflaeche.SelectAll()
    End Sub

    Private Sub txtTOPterasse_GotFocus(sender As Object, e As EventArgs) Handles txtTOPterasse.GotFocus
        txtTOPterasse.SelectAll()
    End Sub

    Private Sub txtTOPbalkon_GotFocus(sender As Object, e As EventArgs) Handles txtTOPbalkon.GotFocus
        txtTOPbalkon.SelectAll()
    End Sub

    Private Sub txtTOPloggia_GotFocus(sender As Object, e As EventArgs) Handles txtTOPloggia.GotFocus
        txtTOPloggia.SelectAll()
    End Sub

    Private Sub txtTOPgarten_GotFocus(sender As Object, e As EventArgs) Handles txtTOPgarten.GotFocus
        txtTOPgarten.SelectAll()
    End Sub

    Private Sub txtTOPkellerabteil_GotFocus(sender As Object, e As EventArgs) Handles txtTOPkellerabteil.GotFocus
        txtTOPkellerabteil.SelectAll()
    End Sub

    Private Sub txtTOPsonstige_GotFocus(sender As Object, e As EventArgs) Handles txtTOPsonstige.GotFocus
        txtTOPsonstige.SelectAll()
    End Sub

    Private Sub txtTOPmieteB_GotFocus(sender As Object, e As EventArgs) Handles txtTOPmieteB.GotFocus
        txtTOPmieteB.SelectAll()
    End Sub

    Private Sub txtTOPmieteN_GotFocus(sender As Object, e As EventArgs) Handles txtTOPmieteN.GotFocus
        txtTOPmieteN.SelectAll()
    End Sub

    Private Sub txtTOPbkN_GotFocus(sender As Object, e As EventArgs) Handles txtTOPbkN.GotFocus
        txtTOPbkN.SelectAll()
    End Sub

    Private Sub txtTOPbkB_GotFocus(sender As Object, e As EventArgs) Handles txtTOPbkB.GotFocus
        txtTOPbkB.SelectAll()
    End Sub

    ''' <summary>
    ''' One handler serves both address fields. SelectAll is called late-bound on sender, which is
    ''' whichever of the two fields received focus.
    ''' </summary>
    Private Sub txtTOPvkadnr_GotFocus(sender As Object, e As EventArgs) Handles txtTOPvkadnr.GotFocus, txtTOPvkadnr2.GotFocus
        sender.SelectAll()
    End Sub
End Class
