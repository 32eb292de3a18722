' Works out gross amounts from net amounts and VAT rates, and switches between a single-rate entry
' panel and a two-rate entry panel. Faelligkeit_berechnen computes the net due date and the
' discount date from the invoice type, the deduction records, the recWV record, the review periods
' and several program options. Einbehalte_Update runs it after the deduction list changes. The
' context-menu handlers adjust which menu items are visible or enabled for the current record, and
' Collapse puts the items back so that each Popup starts from the full set.
Imports GBO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

#Region " Control - Events "

    ''' <summary>
    ''' When PARSY9.z1 is 0, every key except the two key values checked here is suppressed. This
    ''' keeps the user from typing freely into the field.
    ''' </summary>
    Private Sub txtERadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtERadnr.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" Then
            If Programmoptionen.PARSY9.z1 = 0 Then
                e.SuppressKeyPress = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the linked text when the number is 0. It only looks up a new text when the number is
    ''' positive and PARSY9.z1 is enabled. With a positive number and z1 = 0, the existing text
    ''' stays unchanged.
    ''' </summary>
    Private Sub txtERadnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERadnr.Leave
        If txtERadnr.Value = 0 Then
            txtSUBE1.Text = ""
        End If
        If txtERadnr.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then
            txtSUBE1.Text = ADRESSE.GetF_ADsube(txtERadnr.Value, False)
        End If
    End Sub

    ''' <summary>
    ''' For type "GS" a positive net amount is flipped to negative before the gross is derived. If
    ''' the assignment raises this event again, the negative value skips the flip and only the gross
    ''' is recomputed. Example: net 100 at 19 gives 100 * 119 / 100 = 119.00.
    ''' </summary>
    Private Sub txtER1net_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtER1net.ValueChanged
        ' No invoice type selected means no sign rule can be applied, so the gross is left as it
        ' is.
        If txtERrechnungsart.SelectedItem Is Nothing Then Exit Sub
        If txtERrechnungsart.SelectedItem.DataValue = "GS" And txtER1net.Value > 0 Then
            txtER1net.Value = txtER1net.Value * (-1)
        End If
        txtER1bru.Value = Runden(MathRound(txtER1net.Value * (100 + txtER1ust.Value) / 100, 2))
    End Sub
    Private Sub txtER2net_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtER2net.ValueChanged
        If txtERrechnungsart.SelectedItem Is Nothing Then Exit Sub
        If txtERrechnungsart.SelectedItem.DataValue = "GS" And txtER2net.Value > 0 Then
            txtER2net.Value = txtER2net.Value * (-1)
        End If
        txtER2bru.Value = Runden(MathRound(txtER2net.Value * (100 + txtER2ust.Value) / 100, 2))
    End Sub
    ''' <summary>
    ''' A rate change recomputes the gross from the current net. The gross therefore stays
    ''' consistent whichever of the two fields is edited last.
    ''' </summary>
    Private Sub txtER1ust_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtER1ust.ValueChanged
        txtER1bru.Value = Runden(MathRound(txtER1net.Value * (100 + txtER1ust.Value) / 100, 2))
    End Sub
    Private Sub txtER2ust_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtER2ust.ValueChanged
        txtER2bru.Value = Runden(MathRound(txtER2net.Value * (100 + txtER2ust.Value) / 100, 2))
    End Sub

    ''' <summary>
    ''' The SE amounts use the same gross formula as the main split lines, without the "GS" sign
    ''' rule.
    ''' </summary>
    Private Sub txtER1netSE_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtER1netSE.ValueChanged
        txtER1bruSE.Value = Runden(MathRound(txtER1netSE.Value * (100 + txtER1ustSE.Value) / 100, 2))
    End Sub
    Private Sub txtER2netSE_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtER2netSE.ValueChanged
        txtER2bruSE.Value = Runden(MathRound(txtER2netSE.Value * (100 + txtER2ustSE.Value) / 100, 2))
    End Sub
    Private Sub txtER1ustSE_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtER1ustSE.ValueChanged
        txtER1bruSE.Value = Runden(MathRound(txtER1netSE.Value * (100 + txtER1ustSE.Value) / 100, 2))
    End Sub
    Private Sub txtER2ustSE_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtER2ustSE.ValueChanged
        txtER2bruSE.Value = Runden(MathRound(txtER2netSE.Value * (100 + txtER2ustSE.Value) / 100, 2))
    End Sub

    ''' <summary>
    ''' With two non-zero split lines, the totals become the sums of both lines and the single rate
    ''' is set to 0, because the invoice no longer has one rate. If either line is 0, both lines are
    ''' cleared, so a half-filled split is dropped.
    ''' </summary>
    Private Sub Betrag2MwstSatz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Betrag2MwstSatz.Leave
        If Betrag2MwstSatz.Visible Then
            If txtER1net.Value <> 0 And txtER2net.Value <> 0 Then
                txtERnetto.Value = txtER1net.Value + txtER2net.Value
                txtERnetto2.Value = txtER1net.Value + txtER2net.Value
                txtERustproz.Value = 0
                txtERbrutto.Value = txtER1bru.Value + txtER2bru.Value
                txtERbrutto2.Value = txtER1bru.Value + txtER2bru.Value
            Else
                txtER1net.Value = 0
                txtER1ust.Value = 0
                txtER2net.Value = 0
                txtER2ust.Value = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Split-rate entry is refused while the receipt position has deductions of any kind other than
    ''' 'S' or 'ZS'. This matches the message that only discount conditions are allowed with mixed
    ''' rates.
    ''' </summary>
    Private Sub Betrag2show_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Betrag2show.Click
        Dim theER_EINBEHALTE As New ER_EINBEHALTEListe

        gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart <> 'S' AND EREabzugsart <> 'ZS'"
        theER_EINBEHALTE.Load_ER_EINBEHALTE_Liste(gSQLlimit, gSQLwhere)

        If theER_EINBEHALTE.Count_ER_EINBEHALTE > 0 Then
            MsgBox("Wenn unterschiedliche MwSt-Sätze eingegeben werden " & vbCrLf &
                   "sollen, ist bei Konditionen nur Skonto erlaubt.", MsgBoxStyle.Critical, "Eingangsrechnung")
            Exit Sub
        End If

        Betrag1MwstSatz.Visible = False
        Betrag1show.Visible = True
        Betrag2MwstSatz.Visible = True
        Betrag2show.Visible = False
    End Sub

    ''' <summary>
    ''' When both split lines carry amounts, the totals are locked because they come from the split.
    ''' Otherwise they are unlocked again, except when gSec is 1, where their state is left
    ''' untouched.
    ''' </summary>
    Private Sub Betrag1show_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Betrag1show.Click
        If txtER1net.Value <> 0 And txtER2net.Value <> 0 Then
            txtERnetto.Enabled = False
            txtERnetto.Appearance = gAppDisabled
            txtERustproz.Enabled = False
            txtERustproz.Appearance = gAppDisabled
            txtERbrutto.Enabled = False
            txtERbrutto.Appearance = gAppDisabled
            txtERnetto2.Enabled = False
            txtERnetto2.Appearance = gAppDisabled
            txtERbrutto2.Enabled = False
            txtERbrutto2.Appearance = gAppDisabled
        Else
            If gSec = 1 Then ' Superuser ?
            Else
                txtERnetto.Enabled = True
                txtERnetto.Appearance = Nothing
                txtERustproz.Enabled = True
                txtERustproz.Appearance = Nothing
                txtERbrutto.Enabled = True
                txtERbrutto.Appearance = Nothing
                txtERnetto2.Enabled = True
                txtERnetto2.Appearance = Nothing
                txtERbrutto2.Enabled = True
                txtERbrutto2.Appearance = Nothing
            End If
        End If
        Betrag1MwstSatz.Visible = True
        Betrag2MwstSatz.Visible = False
        Betrag1show.Visible = False
        Betrag2show.Visible = True
    End Sub

    ''' <summary>
    ''' Only reacts when the popup was opened from txtERliefSE. The dialog opens at the mouse
    ''' position as adjusted by CalcWindowPos, and the list is reloaded after the dialog closes so
    ''' that edits show up in the combo.
    ''' </summary>
    Private Sub txtERliefSE_Verwalten(ByVal sender As Object, ByVal e As System.EventArgs) Handles context_ERLIEF.Popup
        Dim UA As String
        Dim UB As String

        Dim NewForm As New FormWindow
        Dim NewLiefListe As New ER_LIEF_LST
        If Me.ActiveControl.Name = "txtERliefSE" Then
            NewLiefListe.Unternehmer_einlesen(txtERprojektnr.Value)

            NewLiefListe.Dock = DockStyle.Fill
            gMousePosX = Control.MousePosition.X
            gMousePosY = Control.MousePosition.Y
            CalcWindowPos()
            NewForm.StartPosition = FormStartPosition.Manual
            NewForm.Top = gMousePosY
            NewForm.Left = gMousePosX
            NewForm.Controls.Add(NewLiefListe)
            NewForm.Height = 400
            NewForm.Width = 583
            NewForm.Text = "   Lieferanten für Schnellerfassung verwalten"
            NewForm.ShowDialog()
            txtERliefSE.DataSource = NewLiefListe.Unternehmer_einlesen(txtERprojektnr.Value)
        End If
        ' Both objects are disposed even when the active control did not match and nothing was
        ' shown.
        NewLiefListe.Dispose()
        NewForm.Dispose()
    End Sub
#End Region

#Region " Methoden "

    ''' <summary>
    ''' The net check total is always recomputed. The due dates follow only while LoadData is True.
    ''' </summary>
    Private Sub Einbehalte_Update(ByVal sender As Object, ByVal e As System.EventArgs) Handles ER_EinbehalteLSTev.Er_einbehalte_LST_EREwvnr_Click
        Nettogeprüft_berechnen(sender, e)
        If LoadData = True Then
            Faelligkeit_berechnen(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Items hidden here stay hidden until context_cmdER_Collapse restores them. The menu option
    ''' PARKM8.x6 must be "J" for cmdERdoc_erbuch to remain visible.
    ''' </summary>
    Private Sub context_cmdER_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles context_cmdER.Popup
        If txtERprojektlfd.Value = 0 Then
            cmdERdoc_erbuch.Visible = False
        Else
            cmdERdoc_ersetzen.Visible = False
            Trennlinie.Visible = False
            cmdERdoc_delete.Visible = False
        End If

        If Programmoptionen.PARKM8.x6 <> "J" Then
            cmdERdoc_erbuch.Visible = False
        End If
    End Sub

    Private Sub context_cmdER_Collapse(ByVal sender As Object, ByVal e As System.EventArgs) Handles context_cmdER.Collapse
        cmdERdoc_erbuch.Visible = True
        cmdERdoc_ersetzen.Visible = True
        Trennlinie.Visible = True
        cmdERdoc_delete.Visible = True
    End Sub

    Private Sub context_cmdADshow_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles context_cmdADshow.Popup
        If txtERgfnummer.Value > 0 Then
            cmdADshow_replace.Enabled = False
        Else
            cmdADshow_replace.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Netto date = base date + payment term + review period. The discount date is built the same
    ''' way, then possibly rebased and shifted to a weekday. Both are clamped so the net date is
    ''' never before the discount date.
    ''' </summary>
    Private Sub Faelligkeit_berechnen(ByVal sender As Object, ByVal e As System.EventArgs)
        '####### Berechnung des Zahlungsziel - Listenfeld
        txtERfaellig.Value = Nothing
        txtERfaellig2.Value = Nothing

        If txtERrechnungsart.SelectedItem Is Nothing Then
            Exit Sub
        End If

        ' "GS" and "HR" are due today with no discount or payment term. "HR" stops here, while
        ' "GS" still picks up manually entered discount conditions below.
        If txtERrechnungsart.SelectedItem.DataValue = "GS" Or txtERrechnungsart.SelectedItem.DataValue = "HR" Then
            txtERfaellig.Value = Now.ToShortDateString
            txtERfaellig2.Value = Now.ToShortDateString

            txtERskonto1.Value = 0
            txtERskontotage1.Value = 0
            txtERzahlziel.Value = 0
            Skontodatum = Now.Date
            Nettodatum = Now.Date

            If txtERrechnungsart.SelectedItem.DataValue = "HR" Then
                Exit Sub
            End If
        End If
        'wenn Konditionen manuell geändert wurden
        Dim theER_EINBEHALTE As New GBO.ER_EINBEHALTE

        ' A stored discount deduction overrides the terms. When there is none, the discount fields
        ' are zeroed so that stale values do not survive a change of type.
        theER_EINBEHALTE = theER_EINBEHALTE.Read_ER_EINBEHALTE_Skonto(txtERwvnr.Value, txtERposnr.Value)
        If Not theER_EINBEHALTE Is Nothing Then
            txtERskonto1.Value = theER_EINBEHALTE.EREproz
            txtERskontotage1.Value = theER_EINBEHALTE.EREtage
            txtERskontobetrag.Value = theER_EINBEHALTE.EREbetrag
            xxxSkontobasis.Text = theER_EINBEHALTE.EREberbas
        Else
            txtERskonto1.Value = 0
            txtERskontotage1.Value = 0
            txtERskontobetrag.Value = 0
            xxxSkontobasis.Text = ""
        End If

        If txtERrechnungsart.SelectedItem.DataValue = "GS" Then
            Exit Sub
        End If

        ' Type "TR" takes its own payment term from recWV. Without recWV, the term keeps its
        ' current value.
        If Not recWV Is Nothing Then
            If txtERrechnungsart.SelectedItem.DataValue = "TR" Then
                txtERzahlziel.Value = recWV.WVzahlzielTR
            Else
                txtERzahlziel.Value = recWV.WVzahlziel
            End If
        End If

        Dim ZHZ As String = "Skonto:" & txtERskontotage1.Value & vbCrLf &
                            "Netto:" & txtERzahlziel.Value

        ' Dates on or before 1900-01-01 count as empty, and today is used instead. Example:
        ' receipt date 10th, term 30, discount days 14 gives a due date 30 days later and a
        ' discount date 14 days later.
        If txtEReindat.Value > New DateTime(1900, 1, 1, 0, 0, 0) Then
            txtERfaellig.Value = DateAdd(DateInterval.Day, txtERzahlziel.Value, txtEReindat.Value)
            Skontodatum = DateAdd(DateInterval.Day, txtERskontotage1.Value, txtEReindat.Value)
        Else
            txtERfaellig.Value = DateAdd(DateInterval.Day, txtERzahlziel.Value, Today.Date)
            Skontodatum = DateAdd(DateInterval.Day, txtERskontotage1.Value, Today.Date)
        End If

        ' With a receipt number, the review period from recWV is added to both dates and copied
        ' into txtERprfrist. "SR" uses WVsrfrist, and every other type uses WVtrfrist.
        If txtERwvnr.Value > 0 Then                          ' wenn WareneingangNr
            If txtERrechnungsart.SelectedItem IsNot Nothing Then       ' Wenn es eine Rechnungsart gibt
                If txtERrechnungsart.SelectedItem.DataValue <> "SR" Then    ' Wenn es keine Schlußrechnung ist, Prüffrist addieren 
                    ZHZ += vbCrLf + "Prüf:" + CStr(recWV.WVtrfrist)
                    txtERfaellig.Value = DateAdd(DateInterval.Day, recWV.WVtrfrist, txtERfaellig.Value)
                    Skontodatum = DateAdd(DateInterval.Day, recWV.WVtrfrist, Skontodatum)
                    txtERprfrist.Value = recWV.WVtrfrist
                End If
                If txtERrechnungsart.SelectedItem.DataValue = "SR" Then    ' Wenn Schlußrechnung, Schlußrechnungs-Prüffrist addieren 
                    ZHZ += vbCrLf + "Prüf:" + CStr(recWV.WVsrfrist)
                    txtERfaellig.Value = DateAdd(DateInterval.Day, recWV.WVsrfrist, txtERfaellig.Value)
                    Skontodatum = DateAdd(DateInterval.Day, recWV.WVsrfrist, Skontodatum)
                    txtERprfrist.Value = recWV.WVsrfrist
                End If
            End If
        Else

            ' Without a receipt number, a manually entered review period is added instead.
            If txtERprfrist.Value > 0 Then
                txtERfaellig.Value = DateAdd(DateInterval.Day, txtERprfrist.Value, txtERfaellig.Value)
                Skontodatum = DateAdd(DateInterval.Day, txtERprfrist.Value, Skontodatum)
            End If
        End If

        ' With option PARKM4.x2 = "J" and a release date set, the discount date is counted from
        ' the release date. Any review period added above is dropped.
        If (Programmoptionen.PARKM4.x2 = "J") And (txtERfreidat.Value > New DateTime(1900, 1, 1, 0, 0, 0)) Then
            Skontodatum = DateAdd(DateInterval.Day, txtERskontotage1.Value, txtERfreidat.Value)
        End If

        ' For project country "CH" the discount date counts from the invoice date. This overrides
        ' the release-date rule, and the weekday shift below is skipped.
        If (rPJ.PJland = "CH") Then
            Skontodatum = DateAdd(DateInterval.Day, txtERskontotage1.Value, txtERdatum.Value)
        End If


        ' Without a discount percentage, the discount date simply equals the net due date.
        If txtERskonto1.Value = 0 Then
            Skontodatum = txtERfaellig.Value
        End If


        ' Wenn nicht arbeitstage durchlaufen und im DATUM der n.ste Arbeitstage gewählt wurde
        If (Programmoptionen.PARKM3.x3 <> "N") And (Not rPJ.PJland = "CH") And (Not rPJ.PJland = "IT") Then
            ' Moves the date forward to the configured weekday. Example with target 3: a date
            ' falling on day 1 gains 3 - 1 = 2 days, and one falling on day 5 gains 7 - (5 - 3) =
            ' 5 days.
            Select Case Skontodatum.DayOfWeek
                Case Programmoptionen.PARKM3.x3
                    ' Wochentage Mo = 1, Di = 2, USW.
                    ' Alles ohne Korrektur

                Case Is < Programmoptionen.PARKM3.x3
                    Skontodatum = DateAdd(DateInterval.Day, Programmoptionen.PARKM3.x3 - Skontodatum.DayOfWeek, Skontodatum)
                Case Is > Programmoptionen.PARKM3.x3
                    Skontodatum = DateAdd(DateInterval.Day, 7 - (Skontodatum.DayOfWeek - Programmoptionen.PARKM3.x3), Skontodatum)
            End Select
        End If

        ' Wenn nicht arbeitstage durchlaufen und im DATUM der vorhergehende Arbeitstage gewählt wurde

        If (Programmoptionen.PARKM3.x3 <> "N") And (rPJ.PJland = "IT") Then
            ' For "IT" the date moves backward instead. With target 3, day 1 moves by -7 - (1 - 3)
            ' = -5 days, and day 5 moves by 3 - 5 = -2 days.
            Select Case Skontodatum.DayOfWeek
                Case Programmoptionen.PARKM3.x3
                    ' Wochentage Mo = 1, Di = 2, USW.
                    ' Alles ohne Korrektur

                Case Is < Programmoptionen.PARKM3.x3
                    Skontodatum = DateAdd(DateInterval.Day, -7 - (Skontodatum.DayOfWeek - Programmoptionen.PARKM3.x3), Skontodatum)
                Case Is > Programmoptionen.PARKM3.x3
                    Skontodatum = DateAdd(DateInterval.Day, Programmoptionen.PARKM3.x3 - Skontodatum.DayOfWeek, Skontodatum)
            End Select
        End If

        ' The net date is taken before the clamp. If the shift pushed the discount date past it,
        ' both the net date and the field are raised to the discount date.
        Nettodatum = CDate(txtERfaellig.Value)

        txtERfaellig2.Value = Skontodatum
        If Nettodatum < Skontodatum Then
            Nettodatum = Skontodatum
            txtERfaellig.Value = txtERfaellig2.Value
        End If
    End Sub

#End Region

End Class
