' Event handlers and helpers for the contract detail control, covering the Gewerk lookup, tab
' switching, payment-term defaults, address number fields and new-contract creation. Picking a
' Gewerk in txtWVgewerknr runs Gewerk_lesen, which fills the cost, price and remaining-amount
' boxes from a GBO.GEWERKE record. Switching TabControl2 to the "NT" tab stores and disables the
' two edit buttons, and leaving that tab restores them and reloads the Nachtrag totals. The
' cmdWVstatus and cmdNTstatus fields carry the button states between those two visits.
Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub txtWVgewerknr_AfterExitEditMode(sender As Object, e As EventArgs) Handles txtWVgewerknr.AfterExitEditMode

        ' When the typed text did not select an item, the first item whose text begins with it is
        ' selected, and the lookup only runs once an item is selected.
        If txtWVgewerknr.SelectedItem Is Nothing Then
            If txtWVgewerknr.FindString(txtWVgewerknr.Value) <> -1 Then
                Dim VLI As Infragistics.Win.ValueListItem = txtWVgewerknr.Items(txtWVgewerknr.FindString(txtWVgewerknr.Value))
                txtWVgewerknr.SelectedItem = VLI
            Else
                txtWVgewerknr.SelectedItem = Nothing
            End If
        End If
        If txtWVgewerknr.SelectedItem IsNot Nothing Then
            ' Passing True also overwrites txtWVustproz with the Gewerk's rate.
            Gewerk_lesen(True)
        End If

    End Sub

    Private Sub TabControl2_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabControl2.SelectedTabChanged
        ' Entering "NT" saves the current Enabled states before disabling both edit buttons, so
        ' that editing is blocked while the Nachtrag list is shown.
        If CType(e, Infragistics.Win.UltraWinTabControl.TabEventArgs).Tab.Key = "NT" Then
            cmdWVstatus = cmdVertragEdit.Enabled
            cmdNTstatus = cmdNachtragEdit.Enabled
            cmdVertragEdit.Enabled = False
            cmdNachtragEdit.Enabled = False

            Wvertrag_nachtrag_LST_WVNwvnr2.Wvertrag_nachtrag_LST_WVNwvnr_show(txtWVwvnr.Value, txtWVustproz.Value,
                                         txtWVwcode.Text, ChkWVstatus.Checked)
        End If

        ' Any other tab restores the saved button states and reloads the Nachtrag totals for the
        ' contract number.
        If CType(e, Infragistics.Win.UltraWinTabControl.TabEventArgs).Tab.Key <> "NT" Then
            cmdVertragEdit.Enabled = cmdWVstatus
            cmdNachtragEdit.Enabled = cmdNTstatus
            Dim RBOW As New GBO.Werkvertrag_Nachträge(txtWVwvnr.Value, False, 0, False)
            ' A change in either total disables cmdExit and the form's control box, so the control
            ' can no longer be closed through them.
            If txtWVnt_netto.Value <> RBOW.nt_netto Or txtWVnt_brutto.Value <> RBOW.nt_brutto Then
                cmdExit.Enabled = False
                ParentForm.ControlBox = False
            End If
            txtWVnt_netto.Value = RBOW.nt_netto
            txtWVnt_brutto.Value = RBOW.nt_brutto
        End If
    End Sub

    Private Sub TabControl_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabControl.SelectedTabChanged
        If CType(e, Infragistics.Win.UltraWinTabControl.TabEventArgs).Tab.Key = "WV2" Then
            ' An empty contract number defaults to txtWVwvnr with four digits, so 42 becomes
            ' "0042".
            If txtWVvertragsnr.Text = "" Then txtWVvertragsnr.Text = Format(txtWVwvnr.Value, "0000")
            ' With gCustOpt07 set to "J", a date before 1900 is replaced by today's date.
            If VELLENIA.syKonstanten.gCustOpt07 = "J" And txtWVvertragsdat.Value < #1/1/1900# Then txtWVvertragsdat.Value = Now.ToShortDateString
        End If
    End Sub

    ''' <summary>
    ''' The two payment-term fields fill each other: leaving one copies its value into the other
    ''' only when that other is still 0.
    ''' </summary>
    Private Sub txtWVzahlzielTR_Leave(sender As Object, e As EventArgs) Handles txtWVzahlzielTR.Leave
        If txtWVzahlziel.Value = 0 Then txtWVzahlziel.Value = txtWVzahlzielTR.Value
    End Sub

    Private Sub txtWVzahlziel_Leave(sender As Object, e As EventArgs) Handles txtWVzahlziel.Leave
        If txtWVzahlzielTR.Value = 0 Then txtWVzahlzielTR.Value = txtWVzahlziel.Value
    End Sub

    Private Sub txtWVadnr_KeyDown(sender As Object, e As KeyEventArgs) Handles txtWVadnr.KeyDown
        ' Keys 48 and 96 are the main-row and numpad zero keys, so when PARSY9.z1 is 0 every other
        ' key is suppressed and only zeros can be typed.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    Private Sub txtWVadnr_Leave(sender As Object, e As EventArgs) Handles txtWVadnr.Leave
        ' A zero number clears the display box, and the lookup through GetF_ADsube runs only when
        ' the number is positive and PARSY9.z1 is above 0. The three field pairs below follow the
        ' same pattern.
        If txtWVadnr.Value = 0 Then txtSUBE.Text = ""
        If txtWVadnr.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(txtWVadnr.Value, False)
    End Sub

    Private Sub txtWVbauleiter_KeyDown(sender As Object, e As KeyEventArgs) Handles txtWVbauleiter.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    Private Sub txtWVbauleiter_Leave(sender As Object, e As EventArgs) Handles txtWVbauleiter.Leave
        If txtWVbauleiter.Value = 0 Then txtSUBE2.Text = ""
        If txtWVbauleiter.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBE2.Text = GBO.ADRESSE.GetF_ADsube(txtWVbauleiter.Value, False)
    End Sub

    Private Sub txtWVBadnrbank_KeyDown(sender As Object, e As KeyEventArgs) Handles txtWVBadnrbank.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    Private Sub txtWVBadnrbank_Leave(sender As Object, e As EventArgs) Handles txtWVBadnrbank.Leave
        If txtWVBadnrbank.Value = 0 Then txtSUBEbank.Text = ""
        If txtWVBadnrbank.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBEbank.Text = GBO.ADRESSE.GetF_ADsube(txtWVBadnrbank.Value, False)
    End Sub

    Private Sub txtWVBadnrbankP_KeyDown(sender As Object, e As KeyEventArgs) Handles txtWVBadnrbankP.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    Private Sub txtWVBadnrbankP_Leave(sender As Object, e As EventArgs) Handles txtWVBadnrbankP.Leave
        If txtWVBadnrbankP.Value = 0 Then txtSUBEbankP.Text = ""
        If txtWVBadnrbankP.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBEbankP.Text = GBO.ADRESSE.GetF_ADsube(txtWVBadnrbankP.Value, False)
    End Sub

    Private Sub Gewerk_lesen(nUst As Boolean)
        Dim RBOgew As New GBO.GEWERKE
        ' Without a selected Baulos the read passes Nothing in place of the Baulos value.
        If txtWVbaulos.SelectedItem Is Nothing Then
            RBOgew = RBOgew.Read_GEWERKE(txtWVprojektnr.Value, Nothing, txtWVgewgruppe.Value, txtWVgewerknr.Value)
        Else
            RBOgew = RBOgew.Read_GEWERKE(txtWVprojektnr.Value, txtWVbaulos.Value, txtWVgewgruppe.Value, txtWVgewerknr.Value)
        End If
        If nUst = True Then txtWVustproz.Value = RBOgew.GEWustproz
        TxtGEWks_netto.Value = RBOgew.GEWks_netto
        TxtGEWks_brutto.Value = RBOgew.GEWks_brutto
        TxtGEWpr_netto.Value = RBOgew.GEWpr_netto
        TxtGEWpr_brutto.Value = RBOgew.GEWpr_brutto
        ' When GEWkzvergeben is -1 the remaining amounts show 0. Otherwise they are ks minus vs,
        ' so a ks_netto of 1000 with a vs_netto of 400 shows 600.
        If RBOgew.GEWkzvergeben = -1 Then
            TxtGEWvs_netto.Value = 0
            TxtGEWvs_brutto.Value = 0
        Else
            TxtGEWvs_netto.Value = RBOgew.GEWks_netto - RBOgew.GEWvs_netto
            TxtGEWvs_brutto.Value = RBOgew.GEWks_brutto - RBOgew.GEWvs_brutto
        End If
        ' With PARKM5.x4 set to "A" the work text becomes group, number and name, for example
        ' "01.02 - Name".
        If GBO.Programmoptionen.PARKM5.x4 = "A" Then txtWVarbeiten.Text = RBOgew.GEWgewgruppe + "." + RBOgew.GEWgewerknr + " - " + RBOgew.GEWbezeichnung
    End Sub


    Private Sub cmdVertragNeu_Click(sender As Object, e As EventArgs) Handles cmdVertragNeu.Click
        Try
            ' An existing Geschäftsfall number means a contract already exists. Answering No stops
            ' here, and Yes deletes it, clears both numbers and blocks closing the control.
            If txtWVgfnummer.Value > 0 Then
                VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehenden Vertrag löschen und neu erstellen ?", "Werkvertrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If VELLENIA.syKonstanten.rC = vbYes Then
                    GBO.A_BO.Geschäftsfall_löschen(txtWVgfnummer.Value, 0)
                    txtWVgfnummer.Value = 0
                    txtWVgfnrpos.Value = 0
                    cmdExit.Enabled = False
                    ParentForm.ControlBox = False
                Else
                    Exit Sub
                End If
            End If
            ' Creating a contract then goes through the same path as editing one.
            cmdVertragEdit_Click(sender, e)
        Catch ex As Exception
            ' Any exception is shown in full, with the handler name as the title.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdVertragNeu_Click")
        End Try
    End Sub


End Class
