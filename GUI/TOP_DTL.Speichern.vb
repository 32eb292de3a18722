' Saves the unit detail dialog. On OK it checks three required inputs, copies the editor values
' into a GBO.TOPS object, and then inserts or updates that object depending on whether the
' control's Tag is "NEU" or "UPD". After that it writes the matching web-text record of kind "T"
' and re-sorts any document lists that were changed. Validation, the unit save and the web write
' run in that order, so nothing is written while a required input is missing and no web record is
' written when the unit save fails. Both OK and Exit store a result string in a shared setting and
' then dispose the parent container. The remaining handlers select editor contents on focus and
' show or hide fields according to the chosen unit type.
Option Explicit On
Imports System.Windows.Forms

Imports GCON.Konstanten
Imports GBO.A_BO
Imports GBO.PRJ
Imports GBO.TOPS
Imports GUI.System_GUI
Imports GUI.CodetablesVB
Imports GUI.PRJ.PRJ_GUI
Imports GUI.GUI_Utilities

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Imports System.Data.SqlClient

Partial Public Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Applies the shared appearance settings to the header group, the tab control's normal,
    ''' active-tab and client areas, and the bottom group.
    ''' </summary>
    Private Sub TOP_DTL_colors()
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    ''' <summary>
    ''' Validates the form, saves the unit and its web texts, and then closes the parent. Any early
    ''' Exit Sub leaves the dialog open so the user can correct the input.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim sMsg As String
        Dim iTOPart As Integer
        Dim sCode As String
        Dim boTops As New GBO.TOPS
        Dim iLenTNr As Integer


        ' Any runtime error from here on jumps to errHandler, which shows the number and
        ' description and leaves the dialog open. This includes a failed date conversion or an
        ' exception thrown by a read or save call.
        On Error GoTo errHandler

        ' Each check appends one line to sMsg. Focus goes only to the first failing control,
        ' because sMsg is still empty at that point. For example, if the number is filled but type
        ' and floor are both unset, focus lands on the type box and the message lists two lines.
        If Len(txtTOPeinheitennr.Text) = 0 Then
            If Len(sMsg) = 0 Then txtTOPeinheitennr.Focus()
            sMsg = sMsg & "- Einheitennummer fehlt" & vbNewLine
        End If

        If txtTOPeinheitenart.SelectedItem Is Nothing Then
            If Len(sMsg) = 0 Then txtTOPeinheitenart.Focus()
            sMsg = sMsg & "- Einheitenart ungültig" & vbNewLine
        End If

        If txtTOPgeschoss.SelectedItem Is Nothing Then
            If Len(sMsg) = 0 Then txtTOPgeschoss.Focus()
            sMsg = sMsg & "- Geschoss ungültig" & vbNewLine
        End If


        ' Reports all collected errors in one box titled with the parent form's caption and stops
        ' before any data is touched.
        If Len(sMsg) > 0 Then
            sMsg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & sMsg
            MsgBox(sMsg, , Me.ParentForm.Text)
            Exit Sub
        End If

        ' In update mode the object is replaced by the stored record for this project and unit
        ' number, so assignments below overwrite a loaded record. In new mode the fresh object
        ' from the declaration is filled.
        If Me.Tag = "UPD" Then
            boTops = boTops.Read_TOPS(txtTOPprojektnr.Value, txtTOPeinheitennr.Value, "1")
        End If

        boTops.TOPprojektnr = txtTOPprojektnr.Value
        boTops.TOPeinheitennr = txtTOPeinheitennr.Value
        ' Optional combo boxes with no selection store vbNullString instead of a data value. The
        ' same pattern is repeated for the other-area, finish and both status combos below.
        If txtTOPbaulos.SelectedItem Is Nothing Then
            boTops.TOPbaulos = vbNullString
        Else
            boTops.TOPbaulos = txtTOPbaulos.SelectedItem.DataValue
        End If
        boTops.TOPparifizierung = txtTOPparifizierung.Value
        ' An empty Parifizierung value falls back to the unit number.
        If boTops.TOPparifizierung = "" Then
            boTops.TOPparifizierung = boTops.TOPeinheitennr
        End If
        boTops.TOPbaueinheit = txtTOPbaueinheit.Value
        ' Reading SelectedItem.DataValue directly depends on the validation above, which stops the
        ' save when type or floor has no selection.
        boTops.TOPeinheitenart = txtTOPeinheitenart.SelectedItem.DataValue
        boTops.TOPgeschoss = txtTOPgeschoss.SelectedItem.DataValue
        boTops.TOPzimmer = txtTOPzimmer.Value
        boTops.TOPnutzwert = txtTOPnutzwert.Value
        boTops.TOPgrundbuchsanteil = txtTOPgrundbuchsanteil.Value
        boTops.TOPnutzflaeche = txtTOPnutzflaeche.Value
        boTops.TOPwohnflaeche = txtTOPwohnflaeche.Value

        ' The two areas fill each other when one is zero. For example, Nutzfläche 0 and Wohnfläche
        ' 75 give 75 for both. If both are 0 they stay 0, and the second line has no effect after
        ' the first has copied a value.
        If boTops.TOPnutzflaeche = 0 Then boTops.TOPnutzflaeche = boTops.TOPwohnflaeche
        If boTops.TOPwohnflaeche = 0 Then boTops.TOPwohnflaeche = boTops.TOPnutzflaeche

        boTops.TOPterasse = txtTOPterasse.Value
        boTops.TOPterrbox = txtTOPterrbox.Value
        boTops.TOPbalkon = txtTOPbalkon.Value
        boTops.TOPloggia = txtTOPloggia.Value
        boTops.TOPgarten = txtTOPgarten.Value
        boTops.TOPkellerabteil = txtTOPkellerabteil.Value
        If txtTOPsonstflaeche.SelectedItem Is Nothing Then
            boTops.TOPsonstflaeche = vbNullString
        Else
            boTops.TOPsonstflaeche = txtTOPsonstflaeche.SelectedItem.DataValue
        End If
        If txtTOPausführung.SelectedItem Is Nothing Then
            boTops.TOPausführung = vbNullString
        Else
            boTops.TOPausführung = txtTOPausführung.SelectedItem.DataValue
        End If
        boTops.TOPsonstige = txtTOPsonstige.Value
        boTops.TOPausrichtung = txtTOPausrichtung.Text

        boTops.TOPvkpreisbrutto = txtTOPvkpreisbrutto.Value
        boTops.TOPvkpreisnetto = txtTOPvkpreisnetto.Value
        boTops.TOPvkMODbrutto = txtTOPvkMODbrutto.Value
        boTops.TOPvkMODnetto = txtTOPvkMODnetto.Value
        boTops.TOPvkSOLbrutto = txtTOPvkSOLbrutto.Value
        boTops.TOPvkSOLnetto = txtTOPvkSOLnetto.Value
        boTops.TOPvkISTbrutto = txtTOPvkISTbrutto.Value
        boTops.TOPvkISTnetto = txtTOPvkISTnetto.Value
        boTops.TOPvkZUBbrutto = txtTOPvkZUBbrutto.Value
        boTops.TOPvkZUBnetto = txtTOPvkZUBnetto.Value
        boTops.TOPvkbemnetto = txtTOPvkbemnetto.Text
        boTops.TOPeinheitennrTG = txtTOPeinheitennrTG.Text
        boTops.TOPeinheitennrKE = txtTOPeinheitennrKE.Text

        boTops.TOPwbf = chkTOPwbf.Checked
        boTops.TOPwbfauto = txtTOPwbfauto.Value
        boTops.TOPwbfB = txtTOPwbfB.Value
        boTops.TOPrzrate = txtTOPrzrate.Value    '2.8.0 27.11.2018
        If txtTOPehstatus.SelectedItem Is Nothing Then
            boTops.TOPehstatus = vbNullString
        Else
            boTops.TOPehstatus = txtTOPehstatus.SelectedItem.DataValue
        End If
        boTops.TOPweb = chkTOPweb.Checked
        boTops.TOPmiete = chkTOPmiete.Checked
        If txtTOPehstatus2.SelectedItem Is Nothing Then
            boTops.TOPehstatus2 = vbNullString
        Else
            boTops.TOPehstatus2 = txtTOPehstatus2.SelectedItem.DataValue
        End If

        boTops.TOPschluessel = txtTOPschluessel.Value
        boTops.TOPausstattung = txtTOPausstattung.Value
        boTops.TOPuegabe = txtTOPuegabe.Value
        boTops.TOPtgsuv = ""
        ' The flag is stored as "J" when checked and as an empty string otherwise, never as a
        ' Boolean.
        If txtTOPtgsuv.Checked = True Then
            boTops.TOPtgsuv = "J"
        End If

        boTops.TOPparkett = txtTOPparkett.Value
        boTops.TOPfliesenb = txtTOPfliesenb.Value
        boTops.TOPfliesenw = txtTOPfliesenw.Value
        boTops.TOPtüren = txtTOPtüren.Value
        boTops.TOPbäder = txtTOPbäder.Value
        boTops.TOPwannen = txtTOPwannen.Value
        boTops.TOPwc = txtTOPwc.Value
        boTops.TOPwcraum = txtTOPwcraum.Value
        boTops.TOPduschen = txtTOPduschen.Value

        ' Rental units first take the address number from rPJ.PJadbauherr. The status check below
        ' runs afterwards, so for a rental unit with status "4" both address numbers are replaced
        ' by the object's _KVKadnr values.
        If boTops.TOPmiete Then boTops.TOPvkadnr = rPJ.PJadbauherr

        '2.8.5
        'VK-Status geändert
        If boTops.TOPehstatus = "4" And boTops.TOPmiete Then
            '2.8.5 13.10.2019  - zwei Adressnr
            boTops.TOPvkadnr = boTops._KVKadnr
            boTops.TOPvkadnr2 = boTops._KVKadnr2
        End If

        boTops.TOPloek = txtTOPloek.Value

        ' Insert or Update returning False ends the handler without closing the dialog or touching
        ' the web texts.
        If Me.Tag = "NEU" Then
            If boTops.Insert_TOPS(boTops) = False Then Exit Sub
        Else
            ' Only the update path copies the change date back from the form text. CDate raises an
            ' error on text that is not a date, and control then goes to errHandler.
            boTops.TOPaeda = CDate(txtTOPaeda.Text)
            If boTops.Update_TOPS(boTops) = False Then Exit Sub
        End If


        ' The web fields are refreshed from the portal tab's editors only while that tab is
        ' selected. Otherwise they keep their current contents. The six option boxes and the
        ' picture box become a seven-character J/N string, so boxes 1 and 3 checked give
        ' "JNJNNNN".
        If TabControl.SelectedTab.Key = "Portal" Then
            'update Webdata
            txtWWtext5a.Text = IIf(chkWWindiv1.Checked, "J", "N") & IIf(chkWWindiv2.Checked, "J", "N") & IIf(chkWWindiv3.Checked, "J", "N") & IIf(chkWWindiv4.Checked, "J", "N") & IIf(chkWWindiv5.Checked, "J", "N") & IIf(chkWWindiv6.Checked, "J", "N") & IIf(chkWWindivPicture.Checked, "J", "N")
            txtWWtext1.Text = txtWWtext1a.Text
            txtWWtext2.Text = txtWWtext2a.Text
            txtWWtext3.Text = txtWWtext3a.Text
            txtWWtext4.Text = txtWWtext4a.Text
            txtWWtext5.Text = txtWWtext5a.Text
            txtWWsort.Text = txtWWsorta.Text
        End If

        ' WEB- Daten Fremdtexte
        Dim boWWW As New GBO.WWW
        ' The lookup uses kind "T" and the unit's project and unit number. A Nothing result means
        ' no web record exists yet and leads to the insert branch.
        boWWW = boWWW.Read_WWW("T", boTops.TOPprojektnr, boTops.TOPeinheitennr)

        ' A web record is written only when at least one of the five texts is non-empty. With all
        ' five empty, an existing record is neither updated nor removed.
        If Len(txtWWtext1.Text) > 0 Or Len(txtWWtext2.Text) > 0 Or
         Len(txtWWtext3.Text) > 0 Or Len(txtWWtext4.Text) > 0 Or Len(txtWWtext5.Text) > 0 Then

            ' Both branches copy the same fields. The insert branch also sets the key fields kind,
            ' project and unit number, which a loaded record already holds.
            If boWWW Is Nothing Then
                boWWW = New GBO.WWW
                boWWW.WWart = "T"
                boWWW.WWprojektnr = boTops.TOPprojektnr
                boWWW.WWeinheitennr = boTops.TOPeinheitennr
                boWWW.WWtext1 = txtWWtext1.Text
                boWWW.WWtext2 = txtWWtext2.Text
                boWWW.WWtext3 = txtWWtext3.Text
                boWWW.WWtext4 = txtWWtext4.Text
                boWWW.WWtext5 = txtWWtext5.Text
                boWWW.WWvktop = txtWWvktop.Value
                boWWW.WWvktopz = txtWWvktopz.Value
                boWWW.WWsort = txtWWsort.Value
                boWWW.WWbes = txtWWbes.Value    ' Bezeichnung OTS
                ' The house value is assigned only when something is selected, so an existing
                ' record keeps its previous house when the combo is empty.
                If Not txtWWhaus.SelectedItem Is Nothing Then boWWW.WWhaus = txtWWhaus.SelectedItem.DataValue
                ' Two links are joined with "|", so "a" and "b" are stored as "a|b". With an empty
                ' second link only the first is stored, even if the first is empty too.
                If txtWWlink2.Text <> "" Then
                    boWWW.WWlink = txtWWlink1.Text & "|" & txtWWlink2.Text
                Else
                    boWWW.WWlink = txtWWlink1.Text
                End If
                boWWW.Insert_WWW(boWWW)
            Else
                boWWW.WWtext1 = txtWWtext1.Text
                boWWW.WWtext2 = txtWWtext2.Text
                boWWW.WWtext3 = txtWWtext3.Text
                boWWW.WWtext4 = txtWWtext4.Text
                boWWW.WWtext5 = txtWWtext5.Text
                boWWW.WWvktop = txtWWvktop.Value
                boWWW.WWvktopz = txtWWvktopz.Value
                boWWW.WWsort = txtWWsort.Value
                boWWW.WWbes = txtWWbes.Value    ' Bezeichnung OTS
                If Not txtWWhaus.SelectedItem Is Nothing Then boWWW.WWhaus = txtWWhaus.SelectedItem.DataValue
                If txtWWlink2.Text <> "" Then
                    boWWW.WWlink = txtWWlink1.Text & "|" & txtWWlink2.Text
                Else
                    boWWW.WWlink = txtWWlink1.Text
                End If
                boWWW.Update_WWW(boWWW)
            End If

        Else
        End If
        ' The picture and document lists are re-sorted only when their own flag reports a change,
        ' and only after the unit and web data were saved.
        If tBilder.DokListeUpdated Then tBilder.Dokumente_Immoportale_Sort()    '2.7.11 28.10.2019
        If tDokumente.DokListeUpdated Then tDokumente.Dokumente_Immoportale_Sort()    '2.7.11 28.10.2019

        ' The result string is set before the parent is disposed, and it is "exit" on the cancel
        ' path.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()

        Exit Sub

' Reached only through On Error. The normal path leaves earlier through Exit Sub.
errHandler:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_cmdOK_Click")

    End Sub

    ''' <summary>
    ''' Closes without saving anything. It marks the outcome as "exit" in the same shared setting
    ''' that OK sets to "ok".
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub

    ''' <summary>
    ''' Each of these focus handlers selects the whole editor content, so typing replaces the old
    ''' value instead of appending to it.
    ''' </summary>
    Private Sub txtTOPprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPprojektnr.GotFocus
        txtTOPprojektnr.SelectAll()

    End Sub


    Private Sub txtTOPzimmer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPzimmer.GotFocus
        txtTOPzimmer.SelectAll()

    End Sub


    Private Sub txtTOPnutzwert_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPnutzwert.GotFocus
        txtTOPnutzwert.SelectAll()

    End Sub


    Private Sub txtTOPgrundbuchsanteil_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPgrundbuchsanteil.GotFocus
        txtTOPgrundbuchsanteil.SelectAll()

    End Sub


    Private Sub txtTOPnutzflaeche_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPnutzflaeche.GotFocus
        txtTOPnutzflaeche.SelectAll()

    End Sub


    Private Sub txtTOPwohnflaeche_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPwohnflaeche.GotFocus
        txtTOPwohnflaeche.SelectAll()

    End Sub


    Private Sub txtTOPterasse_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPterasse.GotFocus
        txtTOPterasse.SelectAll()

    End Sub


    Private Sub txtTOPterrbox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPterrbox.GotFocus
        txtTOPterrbox.SelectAll()

    End Sub


    Private Sub txtTOPbalkon_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPbalkon.GotFocus
        txtTOPbalkon.SelectAll()

    End Sub


    Private Sub txtTOPloggia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPloggia.GotFocus
        txtTOPloggia.SelectAll()

    End Sub


    Private Sub txtTOPgarten_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPgarten.GotFocus
        txtTOPgarten.SelectAll()

    End Sub


    Private Sub txtTOPkellerabteil_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPkellerabteil.GotFocus
        txtTOPkellerabteil.SelectAll()

    End Sub


    Private Sub txtTOPsonstige_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPsonstige.GotFocus
        txtTOPsonstige.SelectAll()

    End Sub


    Private Sub txtTOPvkpreisbrutto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkpreisbrutto.GotFocus
        txtTOPvkpreisbrutto.SelectAll()

    End Sub


    Private Sub txtTOPvkpreisnetto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkpreisnetto.GotFocus
        txtTOPvkpreisnetto.SelectAll()

    End Sub


    Private Sub txtTOPvkMODbrutto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkMODbrutto.GotFocus
        txtTOPvkMODbrutto.SelectAll()

    End Sub


    Private Sub txtTOPvkMODnetto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkMODnetto.GotFocus
        txtTOPvkMODnetto.SelectAll()

    End Sub


    Private Sub txtTOPvkSOLbrutto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkSOLbrutto.GotFocus
        txtTOPvkSOLbrutto.SelectAll()

    End Sub


    Private Sub txtTOPvkSOLnetto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkSOLnetto.GotFocus
        txtTOPvkSOLnetto.SelectAll()

    End Sub


    Private Sub txtTOPvkISTbrutto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkISTbrutto.GotFocus
        txtTOPvkISTbrutto.SelectAll()

    End Sub


    Private Sub txtTOPvkISTnetto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkISTnetto.GotFocus
        txtTOPvkISTnetto.SelectAll()

    End Sub


    Private Sub txtTOPwbfB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPwbfB.GotFocus
        txtTOPwbfB.SelectAll()

    End Sub


    '2.8.0 27.11.2018
    Private Sub txtTOPrzrate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPrzrate.GotFocus
        txtTOPrzrate.SelectAll()

    End Sub


    ''' <summary>
    ''' One handler serves several editors. The sender is assigned to an UltraNumericEditor
    ''' variable, so each control listed in Handles has to be of that type for the assignment to
    ''' succeed.
    ''' </summary>
    Private Sub Field_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
       txtTOPwcraum.GotFocus, txtTOPwc.GotFocus, txtTOPwannen.GotFocus, txtTOPbäder.GotFocus,
        txtTOPtüren.GotFocus, txtTOPfliesenw.GotFocus,
        txtTOPfliesenb.GotFocus, txtTOPparkett.GotFocus
        Dim uNum As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        uNum = sender
        uNum.SelectAll()
    End Sub

    ''' <summary>
    ''' Returns at once when no type is selected, because both lookups below read
    ''' SelectedItem.DataValue.
    ''' </summary>
    Private Sub txtTOPeinheitenart_ValueChanged(sender As Object, e As EventArgs) Handles txtTOPeinheitenart.ValueChanged
        If txtTOPeinheitenart.SelectedItem Is Nothing Then Return
        ' When the "A" lookup for the selected type returns "1", the rooms field, the two extra
        ' unit-number fields and the detail box are shown. The configurator box is shown only when
        ' customer option 33 is also "J". For every other result all of these are hidden, the
        ' configurator included.
        If LadeCodebezeichnung_3("EINHEITENART", txtTOPeinheitenart.SelectedItem.DataValue, "A") = "1" Then
            Me.lblTOPzimmer.Visible = True
            Me.txtTOPzimmer.Visible = True
            Me.lblTOPeinheitennrTG.Visible = True
            Me.txtTOPeinheitennrTG.Visible = True
            Me.lblTOPeinheitennrKE.Visible = True
            Me.txtTOPeinheitennrKE.Visible = True
            Me.boxDetail.Visible = True
            If VELLENIA.syKonstanten.gCustOpt33 = "J" Then Me.boxKonfigurator.Visible = True

        Else
            Me.lblTOPzimmer.Visible = False
            Me.txtTOPzimmer.Visible = False
            Me.lblTOPeinheitennrTG.Visible = False
            Me.txtTOPeinheitennrTG.Visible = False
            Me.lblTOPeinheitennrKE.Visible = False
            Me.txtTOPeinheitennrKE.Visible = False
            Me.boxDetail.Visible = False
            Me.boxKonfigurator.Visible = False


        End If

        ' The parking-space fields show only for parking unit types.
        If LadeCodebezeichnung_5("EINHEITENART", txtTOPeinheitenart.SelectedItem.DataValue) = "P" Then
            Me.lblTOPtgsuv.Visible = True
            Me.txtTOPtgsuv.Visible = True
        Else
            Me.lblTOPtgsuv.Visible = False
            Me.txtTOPtgsuv.Visible = False
        End If
    End Sub

End Class
