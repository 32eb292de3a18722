' Handlers for the incoming-invoice detail control: one button opens a resizable dialog with an
' ER_VERR_LST list for the current project, WV and position numbers, and F4 or an editor button
' opens a selection dialog whose result is copied into fields. Before each dialog, the mouse
' position is stored in gMousePosX and gMousePosY. Focus handlers select a field's whole content.
' Combo handlers reload the dependent lists: lots follow the project number, and trades follow
' project, lot and trade group. Leaving the running-number field can fill the receipt date from a
' looked-up ER_BUCH record.
Imports System.ComponentModel
Imports VELLENIA

Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub cmdER_VERR_Click(sender As Object, e As EventArgs) Handles cmdER_VERR.Click

        ' Runs before the list is built, so it precedes the read of Zahlungsvorschlag that the
        ' ER_VERR_LST constructor receives.
        Zahlungsfreigabe_berechnen(False)

        Dim neu As New FormWindow
        Dim liste As New ER_VERR_LST(Zahlungsvorschlag)
        Dim hoehe As Integer
        Dim breite As Integer
        Try
            ' GetSetting returns a string, which is converted implicitly to Integer. A stored
            ' value that is not numeric throws, and the Catch below falls back to 200 by 750.
            hoehe = GetSetting("Pelvetor", "Weiterverrechnung", "Size.Height", 200)
            breite = GetSetting("Pelvetor", "Weiterverrechnung", "Size.Width", 750)
            ' Stored sizes below the minimum are replaced rather than clamped. For example, a
            ' saved height of 120 becomes 200 and a saved width of 180 becomes 750, so a dialog
            ' shrunk too small reopens at the default size.
            If hoehe < 150 Then hoehe = 200
            If breite < 200 Then breite = 750
        Catch ex As Exception
            hoehe = 200
            breite = 750
        End Try

        ' Records where the click happened so the dialog can be placed next to the button that
        ' opened it.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        neu.AutoScaleMode = AutoScaleMode.Dpi
        neu.FormBorderStyle = FormBorderStyle.Sizable
        neu.Controls.Add(liste)
        ' Initialisieren is called after the list is added to the form and before docking and
        ' sizing. It receives the literal "1" followed by the project, WV and position numbers
        ' currently in the editors.
        liste.Initialisieren("1", txtERprojektnr.Value, txtERwvnr.Value, txtERposnr.Value)
        liste.Dock = DockStyle.Fill
        neu.Height = hoehe
        neu.Width = breite

        ' Called once the final height and width are known and before gMousePosX and gMousePosY
        ' are read for the position below.
        CalcWindowPos(neu.Height, neu.Width)

        ' A stored position of exactly 0,0 is treated as no position, and the dialog is centred
        ' instead.
        If gMousePosX <> 0 Or gMousePosY <> 0 Then
            neu.StartPosition = FormStartPosition.Manual
        Else
            neu.StartPosition = FormStartPosition.CenterScreen
        End If
        ' Centres the dialog vertically on the stored Y. For example, Y 600 with height 200 gives
        ' Top 500, and Left starts at the pointer's X. With CenterScreen, the form's own centring
        ' overrides these values when it is shown.
        neu.Top = gMousePosY - neu.Height / 2
        neu.Left = gMousePosX

        neu.Text = "  " & "Weiterverrechnungen"
        ' ShowDialog blocks until the dialog is closed, so the size saved below is whatever the
        ' user left it at.
        neu.ShowDialog()
        Try
            ' The size is persisted on every close so the next opening restores it. A failure here
            ' is only reported, and disposal still follows.
            SaveSetting("Pelvetor", "Weiterverrechnung", "Size.Height", neu.Height)
            SaveSetting("Pelvetor", "Weiterverrechnung", "Size.Width", neu.Width)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try

        ' A form shown with ShowDialog is not disposed when it closes, so it is released
        ' explicitly here.
        neu.Dispose()

    End Sub

    ''' <summary>
    ''' F4 opens the lookup of whichever field has focus. Every key, F4 included, then continues
    ''' through normal key processing in the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.F4 Then
            ' The checks are independent rather than ElseIf, and normally only one control has
            ' focus. The handlers ignore sender and e, so placeholder arguments are enough.
            If txtERprojektnr.Focused Then txtERprojektnr_EditorButtonClick("", Nothing)
            If xxxERadnr.Focused Then xxxERadnr_EditorButtonClick("", Nothing)
            If txtERadnr.Focused Then txtERadnr_EditorButtonClick("", Nothing)
            If txtERgeprueft.Focused Then txtERgeprueft_EditorButtonClick("", Nothing)
            If txtERfbUser.Focused Then txtERfbUser_EditorButtonClick("", Nothing)
            If txtERfbUser2.Focused Then txtERfbUser2_EditorButtonClick("", Nothing)
            If txtERfreivon.Focused Then txtERfreivon_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The selection dialog is run by the constructor, and its result is read immediately
    ''' afterwards. A project number of 0 counts as no selection and leaves both fields unchanged.
    ''' </summary>
    Private Sub txtERprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtERprojektnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim PR_SEL As New Projekt_SEL_PJname_show
        If PR_SEL.ErgPJprojektnr <> 0 Then
            txtERprojektnr.Value = PR_SEL.ErgPJprojektnr
            xxxPJNAME.Text = PR_SEL.ErgPJname
        End If
    End Sub

    ''' <summary>
    ''' Unlike the txtERadnr lookup, the test for a selection is a non-empty ErgADsube rather than a
    ''' non-zero address number.
    ''' </summary>
    Private Sub xxxERadnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxERadnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim AD_SEL As New Adresse_SEL_ADsube_show
        If Len(AD_SEL.ErgADsube) <> 0 Then
            xxxERadnr.Text = AD_SEL.ErgADadnr
            xxxSUBE1.Text = AD_SEL.ErgADsube

            ' After an address is chosen, its stored supplier defaults are looked up, meaning
            ' records with project number -1 and this address number.
            Dim liefliste As New GBO.ER_LIEFListe
            liefliste.Load_ER_LIEF_Liste("", "WHERE ERLprojektnr = -1 and ERLadnr = " & xxxERadnr.Value)
            ' Only the entry at index 1 of the loaded list is used. With no entry, the template,
            ' tax, deadline, discount and payment-term fields keep their current values.
            If liefliste.Count_ER_LIEF > 0 Then
                Dim lief As New GBO.ER_LIEF
                lief = liefliste.Get_ER_LIEF(1)
                xxxEReavorlagennr.Text = lief.ERLeavorlagenr
                xxxERwcode.Value = lief.ERLwcd
                xxxERustproz.Value = lief.ERLustproz
                xxxERprfrist.Value = lief.ERLprfrist
                txtERskontotage1.Value = lief.ERLskontotage
                txtERskonto1.Value = lief.ERLskontoproz
                xxxERzahlziel.Value = lief.ERLnettotage
            End If

        End If
    End Sub

    Private Sub txtERadnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtERadnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        ' Here a selection is detected by a non-zero ErgADadnr, and the name text is copied
        ' together with the number.
        Dim Adresse_SE As New Adresse_SEL_ADsube_show
        If Adresse_SE.ErgADadnr <> 0 Then
            txtERadnr.Text = Adresse_SE.ErgADadnr
            txtSUBE1.Text = Adresse_SE.ErgADsube
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a user name for the checked-by field. An empty result keeps the current
    ''' text.
    ''' </summary>
    Private Sub txtERgeprueft_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim BE_SE As New Benutzer_SEL_USRname_show("")
        If Len(BE_SE.ErgUSRbenutzer) <> 0 Then txtERgeprueft.Text = BE_SE.ErgUSRbenutzer
    End Sub

    Private Sub txtERfbUser_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtERfbUser.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        ' The same user selection as the other lookups, constructed with "ERFREI". Only a
        ' non-empty result replaces the field.
        Dim BE_SE As New Benutzer_SEL_USRname_show("ERFREI")
        If Len(BE_SE.ErgUSRbenutzer) <> 0 Then txtERfbUser.Text = BE_SE.ErgUSRbenutzer
    End Sub

    Private Sub txtERfbUser2_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtERfbUser2.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        ' Constructed with "ERPRUF" instead of "ERFREI". Otherwise it behaves like the lookup
        ' above.
        Dim BE_SE As New Benutzer_SEL_USRname_show("ERPRUF")
        If Len(BE_SE.ErgUSRbenutzer) <> 0 Then txtERfbUser2.Text = BE_SE.ErgUSRbenutzer
    End Sub

    Private Sub txtERfreivon_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtERfreivon.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim BE_SE As New Benutzer_SEL_USRname_show("")
        If Len(BE_SE.ErgUSRbenutzer) <> 0 Then txtERfreivon.Text = BE_SE.ErgUSRbenutzer
    End Sub

    ''' <summary>
    ''' Each of these focus handlers selects the full content of its editor, so typing after tabbing
    ''' in replaces the old value instead of inserting into it.
    ''' </summary>
    Private Sub txtERdatum_GotFocus(sender As Object, e As System.EventArgs) Handles txtERdatum.GotFocus
        txtERdatum.SelectAll()
    End Sub
    Private Sub txtERdatumSE_GotFocus(sender As Object, e As System.EventArgs) Handles txtERdatumSE.GotFocus
        txtERdatumSE.SelectAll()
    End Sub
    Private Sub txtEReindat_GotFocus(sender As Object, e As System.EventArgs) Handles txtEReindat.GotFocus
        txtEReindat.SelectAll()
    End Sub
    Private Sub txtERbuchmon_GotFocus(sender As Object, e As System.EventArgs) Handles txtERbuchmon.GotFocus
        txtERbuchmon.SelectAll()
    End Sub
    Private Sub txtERfaellig_GotFocus(sender As Object, e As System.EventArgs) Handles txtERfaellig.GotFocus
        txtERfaellig.SelectAll()
    End Sub
    Private Sub txtERfbDatum2_GotFocus(sender As Object, e As System.EventArgs) Handles txtERfbDatum2.GotFocus
        txtERfbDatum2.SelectAll()
    End Sub
    Private Sub txtERgeprueftam_GotFocus(sender As Object, e As System.EventArgs) Handles txtERgeprueftam.GotFocus
        txtERgeprueftam.SelectAll()
    End Sub
    Private Sub txtERfreidat_GotFocus(sender As Object, e As System.EventArgs) Handles txtERfreidat.GotFocus
        txtERfreidat.SelectAll()
    End Sub
    Private Sub txtERdatbezahlt_GotFocus(sender As Object, e As System.EventArgs) Handles txtERdatbezahlt.GotFocus
        txtERdatbezahlt.SelectAll()
    End Sub
    Private Sub txtERwvnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtERwvnr.GotFocus
        txtERwvnr.SelectAll()
    End Sub
    Private Sub txtERposnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtERposnr.GotFocus
        txtERposnr.SelectAll()
    End Sub
    Private Sub txtERprojektnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtERprojektnr.GotFocus
        txtERprojektnr.SelectAll()
    End Sub
    Private Sub txtERadnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtERadnr.GotFocus
        txtERadnr.SelectAll()
    End Sub
    Private Sub xxxERadnr_GotFocus(sender As Object, e As System.EventArgs) Handles xxxERadnr.GotFocus
        xxxERadnr.SelectAll()
    End Sub
    Private Sub txtERnetto_GotFocus(sender As Object, e As System.EventArgs) Handles txtERnetto.GotFocus
        txtERnetto.SelectAll()
    End Sub
    Private Sub txtERustproz_GotFocus(sender As Object, e As System.EventArgs) Handles txtERustproz.GotFocus
        txtERustproz.SelectAll()
    End Sub
    Private Sub xxxERustproz_GotFocus(sender As Object, e As System.EventArgs) Handles xxxERustproz.GotFocus
        xxxERustproz.SelectAll()
    End Sub
    Private Sub xxxERzahlziel_GotFocus(sender As Object, e As System.EventArgs) Handles xxxERzahlziel.GotFocus
        xxxERzahlziel.SelectAll()
    End Sub
    Private Sub txtERust_GotFocus(sender As Object, e As System.EventArgs) Handles txtERust.GotFocus
        txtERust.SelectAll()
    End Sub
    Private Sub txtERbrutto_GotFocus(sender As Object, e As System.EventArgs) Handles txtERbrutto.GotFocus
        txtERbrutto.SelectAll()
    End Sub
    Private Sub txtERskontotage1_GotFocus(sender As Object, e As System.EventArgs) Handles txtERskontotage1.GotFocus
        txtERskontotage1.SelectAll()
    End Sub
    Private Sub txtERskonto1_GotFocus(sender As Object, e As System.EventArgs) Handles txtERskonto1.GotFocus
        txtERskonto1.SelectAll()
    End Sub
    Private Sub txtERskontobetrag_GotFocus(sender As Object, e As System.EventArgs) Handles txtERskontobetrag.GotFocus
        txtERskontobetrag.SelectAll()
    End Sub
    Private Sub txtERskontotage2_GotFocus(sender As Object, e As System.EventArgs) Handles txtERskontotage2.GotFocus
        txtERskontotage2.SelectAll()
    End Sub
    Private Sub txtERskonto2_GotFocus(sender As Object, e As System.EventArgs) Handles txtERskonto2.GotFocus
        txtERskonto2.SelectAll()
    End Sub
    Private Sub txtERnetto2_GotFocus(sender As Object, e As System.EventArgs) Handles txtERnetto2.GotFocus
        txtERnetto2.SelectAll()
    End Sub
    Private Sub txtERust2_GotFocus(sender As Object, e As System.EventArgs) Handles txtERust2.GotFocus
        txtERust2.SelectAll()
    End Sub
    Private Sub txtERbrutto2_GotFocus(sender As Object, e As System.EventArgs) Handles txtERbrutto2.GotFocus
        txtERbrutto2.SelectAll()
    End Sub
    Private Sub txtERrueckbehalt_GotFocus(sender As Object, e As System.EventArgs) Handles txtERrueckbehalt.GotFocus
        txtERrueckbehalt.SelectAll()
    End Sub
    Private Sub txtERverrechnbetr_GotFocus(sender As Object, e As System.EventArgs) Handles txtERverrechnbetr.GotFocus
        txtERverrechnbetr.SelectAll()
    End Sub
    Private Sub txtERverrechnwv_GotFocus(sender As Object, e As System.EventArgs) Handles txtERverrechnwv.GotFocus
        txtERverrechnwv.SelectAll()
    End Sub
    Private Sub txtERzahlbetrag_GotFocus(sender As Object, e As System.EventArgs) Handles txtERzahlbetrag.GotFocus
        txtERzahlbetrag.SelectAll()
    End Sub
    Private Sub txtERnetto5_GotFocus(sender As Object, e As System.EventArgs) Handles txtERnetto5.GotFocus
        txtERnetto5.SelectAll()
    End Sub
    Private Sub txtERust5_GotFocus(sender As Object, e As System.EventArgs) Handles txtERust5.GotFocus
        txtERust5.SelectAll()
    End Sub
    Private Sub txtERbrutto5_GotFocus(sender As Object, e As System.EventArgs) Handles txtERbrutto5.GotFocus
        txtERbrutto5.SelectAll()
    End Sub
    Private Sub xxxERprfrist_GotFocus(sender As Object, e As System.EventArgs) Handles xxxERprfrist.GotFocus
        xxxERprfrist.SelectAll()
    End Sub
    Private Sub txtERprojektlfd_GotFocus(sender As Object, e As System.EventArgs) Handles txtERprojektlfd.GotFocus
        txtERprojektlfd.SelectAll()
    End Sub
    Private Sub txtERerechnungsnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtERerechnungsnr.GotFocus
        txtERerechnungsnr.SelectAll()
    End Sub
    Private Sub txtER1net_GotFocus(sender As Object, e As EventArgs) Handles txtER1net.GotFocus
        txtER1net.SelectAll()
    End Sub
    Private Sub txtER2net_GotFocus(sender As Object, e As EventArgs) Handles txtER2net.GotFocus
        txtER2net.SelectAll()
    End Sub
    Private Sub txtER1ust_GotFocus(sender As Object, e As EventArgs) Handles txtER1ust.GotFocus
        txtER1ust.SelectAll()
    End Sub
    Private Sub txtER2ust_GotFocus(sender As Object, e As EventArgs) Handles txtER2ust.GotFocus
        txtER2ust.SelectAll()
    End Sub
    Private Sub txtER1netSE_GotFocus(sender As Object, e As EventArgs) Handles txtER1netSE.GotFocus
        txtER1netSE.SelectAll()
    End Sub
    Private Sub txtER2netSE_GotFocus(sender As Object, e As EventArgs) Handles txtER2netSE.GotFocus
        txtER2netSE.SelectAll()
    End Sub
    Private Sub txtER1ustSE_GotFocus(sender As Object, e As EventArgs) Handles txtER1ustSE.GotFocus
        txtER1ustSE.SelectAll()
    End Sub
    Private Sub txtER2ustSE_GotFocus(sender As Object, e As EventArgs) Handles txtER2ustSE.GotFocus
        txtER2ustSE.SelectAll()
    End Sub

    Private Sub txtERprojektnr_ValueChanged(sender As Object, e As EventArgs) Handles txtERprojektnr.ValueChanged
        ' Each change of the project number replaces the lot list with the lots loaded for the new
        ' value, so the lot choices always follow the current project.
        xxxERbaulos.DataSource = GBO.A_BO.LadeBaulose(txtERprojektnr.Value)
    End Sub

    Private Sub txtERgewerknr_BeforeDropDown(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles xxxERgewerknr.BeforeDropDown
        ' ErrMeldung starts as Nothing, and Len(Nothing) is 0. Only the first failing check
        ' therefore moves the focus.
        Dim ErrMeldung As String
        ' For example, with no project number and no group, the focus goes to the project number,
        ' both lines are listed, and the drop-down stays closed.
        If Len(txtERprojektnr.Text) = 0 Then
            If Len(ErrMeldung) = 0 Then txtERprojektnr.Focus()
            ErrMeldung &= "- Projektnummer fehlt" & vbCrLf
        End If
        If xxxERgewgruppe.SelectedItem Is Nothing Then
            If Len(ErrMeldung) = 0 Then xxxERgewgruppe.Focus()
            ErrMeldung &= "- Gewerkgruppe muss ausgewählt werden" & vbCrLf
        End If
        If Len(ErrMeldung) > 0 Then
            ErrMeldung = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & ErrMeldung
            MsgBox(ErrMeldung, MsgBoxStyle.OkOnly, ParentForm.Text)
            ' Cancelling keeps the trade list from opening with a stale or unfiltered data source.
            e.Cancel = True
        Else
            If xxxERbaulos.SelectedItem Is Nothing Then
                ' Trades are filtered by project and group, and also by the lot text once a lot is
                ' selected. Without a lot, Nothing is passed in its place.
                xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(CLng(txtERprojektnr.Text), Nothing, xxxERgewgruppe.SelectedItem.DataValue)
            Else
                xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(CLng(txtERprojektnr.Text), xxxERbaulos.Text, xxxERgewgruppe.SelectedItem.DataValue)
            End If
        End If
    End Sub

    Private Sub xxxERgewerknr_AfterExitEditMode(sender As Object, e As System.EventArgs) Handles xxxERgewerknr.AfterExitEditMode
        ' Runs only when the typed value did not produce a selected item. It then tries to match
        ' the text to an item in the list.
        If xxxERgewerknr.SelectedItem Is Nothing Then
            ' FindString is evaluated once for the test and again for the index. A result of -1
            ' means no match, and the selection is cleared.
            If xxxERgewerknr.FindString(xxxERgewerknr.Value) <> -1 Then
                Dim vli As Infragistics.Win.ValueListItem
                vli = Me.xxxERgewerknr.Items(xxxERgewerknr.FindString(xxxERgewerknr.Value))
                xxxERgewerknr.SelectedItem = vli
            Else
                xxxERgewerknr.SelectedItem = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the group combo is left, a typed group is resolved to its item, and the trades are
    ''' reloaded for the resolved group, or for an already selected group once a project number is
    ''' entered. This expects txtERprojektnr to hold a
    ''' number, since it is converted with CLng.
    ''' </summary>
    Private Sub xxxERgewgruppe_AfterExitEditMode(sender As Object, e As System.EventArgs) Handles xxxERgewgruppe.AfterExitEditMode
        If xxxERgewgruppe.SelectedItem Is Nothing Then
            ' Same resolution of typed text to an item as for the trade combo. Here a successful
            ' match also reloads the trades straight away, without checking the project number
            ' first.
            If xxxERgewgruppe.FindString(xxxERgewgruppe.Value) <> -1 Then
                Dim vli As Infragistics.Win.ValueListItem
                vli = Me.xxxERgewgruppe.Items(xxxERgewgruppe.FindString(xxxERgewgruppe.Value))
                xxxERgewgruppe.SelectedItem = vli
                If xxxERbaulos.SelectedItem Is Nothing Then
                    xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(CLng(txtERprojektnr.Text), Nothing, xxxERgewgruppe.SelectedItem.DataValue)
                Else
                    xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(CLng(txtERprojektnr.Text), xxxERbaulos.Text, xxxERgewgruppe.SelectedItem.DataValue)
                End If
            Else
                xxxERgewgruppe.SelectedItem = Nothing
            End If
        ElseIf Len(txtERprojektnr.Text) > 0 Then
            If xxxERbaulos.SelectedItem Is Nothing Then
                xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(CLng(txtERprojektnr.Text), Nothing, xxxERgewgruppe.SelectedItem.DataValue)
            Else
                xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(CLng(txtERprojektnr.Text), xxxERbaulos.Text, xxxERgewgruppe.SelectedItem.DataValue)
            End If
        End If
    End Sub

    Private Sub txtERprojektlfd_Leave(sender As Object, e As EventArgs) Handles txtERprojektlfd.Leave
        ' Fills the receipt date only when a positive number was entered and the current date is
        ' before 1 January 1901. A receipt date already set to 1901 or later is never overwritten.
        If txtERprojektlfd.Value > 0 And txtEReindat.Value < #1/1/1901# Then
            Dim ER_BUCH As New GBO.ER_BUCH
            ' The record is looked up by the entered value through Read_ER_BUCH_Barcode. If it
            ' returns Nothing, the receipt date is left as it was.
            ER_BUCH = ER_BUCH.Read_ER_BUCH_Barcode(txtERprojektlfd.Value)
            If Not ER_BUCH Is Nothing Then txtEReindat.Value = ER_BUCH.ERBdatum
        End If
    End Sub

End Class
