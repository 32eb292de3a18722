' Reacts to the chosen Rechnungsart and to amount entry on the Er_DTL control. Picking a
' Rechnungsart code sets which related controls are visible. While LoadData is set and Tag is not
' "UPD", it also rebuilds the ER_EINBEHALTE rows for the current txtERwvnr/txtERposnr, taking them
' from EINBEHALTE_POS lines of the chosen Vorlage when wvnr is 0 and from WVERTRAG_EA lines
' otherwise. The amount handlers derive brutto and ust from netto and the tax percentage. The
' NettoChanged, UstChanged and Netto2Changed flags stop the brutto handler from recalculating
' while those handlers write. The exit-edit handlers negate "GS" amounts and seed netto2 from
' netto, guarded by NettoGeprüftErsetzt.
Imports GBO
Imports VELLENIA
Imports Crystal_Reports

Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub txtERrechnungsart_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERrechnungsart.SelectionChanged
        Try

            If Not txtERrechnungsart.SelectedItem Is Nothing Then
                ' The codes ER, GS and GK hide txtRechnungsermittlung; every other code shows it.
                If txtERrechnungsart.SelectedItem.DataValue = "ER" Or txtERrechnungsart.SelectedItem.DataValue = "GS" Or txtERrechnungsart.SelectedItem.DataValue = "GK" Then
                    txtRechnungsermittlung.Visible = False
                Else
                    txtRechnungsermittlung.Visible = True
                End If
                ' HR and GK always hide cmdER_VERR. Any other code shows it only when program
                ' option PARKM4.x6 or PARMNG.x6 is "J", and reassigns its tooltip on each
                ' selection.
                If txtERrechnungsart.SelectedItem.DataValue <> "HR" And txtERrechnungsart.SelectedItem.DataValue <> "GK" Then
                    If Programmoptionen.PARKM4.x6 = "J" Or Programmoptionen.PARMNG.x6 = "J" Then
                        cmdER_VERR.Visible = True
                        Dim tt As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
                        tt.ToolTipText = "Weiterverrechnungen verwalten"
                        UltraToolTipManager1.SetUltraToolTip(cmdER_VERR, tt)
                    Else
                        cmdER_VERR.Visible = False
                    End If
                Else
                    cmdER_VERR.Visible = False
                End If
                ' When Konzernauftrag is not "J", both MwSt controls keep whatever visibility they
                ' already had.
                If Konzernauftrag = "J" Then
                    If txtERrechnungsart.SelectedItem.DataValue = "SR" Or txtERrechnungsart.SelectedItem.DataValue = "TR" Or txtERrechnungsart.SelectedItem.DataValue = "ER" Or txtERrechnungsart.SelectedItem.DataValue = "GS" Or txtERrechnungsart.SelectedItem.DataValue = "RR" Then
                        Betrag1MwstSatz.Visible = False
                        Betrag3MwstSatz.Visible = True
                    Else
                        Betrag1MwstSatz.Visible = True
                        Betrag3MwstSatz.Visible = False
                    End If
                End If
            End If

            ' The rebuild below runs only while LoadData is set. A Tag of "UPD" leaves the stored
            ' rows untouched.
            If LoadData Then
                If Me.Tag = "UPD" Then Exit Sub
                If txtERrechnungsart.SelectedItem Is Nothing Then Exit Sub

                Dim rec As New ER_EINBEHALTE
                Dim recEAP As New EINBEHALTE_POSListe
                Dim recEAV As New WVERTRAG_EAListe
                Dim mListERe = New ER_EINBEHALTEListe

                ' The LIKE pattern selects only the existing rows whose EREeavorlagenr starts with
                ' "B|".
                mListERe.Load_ER_EINBEHALTE_Liste("", "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREeavorlagenr like 'B|%'")
                If mListERe.Count_ER_EINBEHALTE > 0 Then
                    For i As Long = 1 To mListERe.Count_ER_EINBEHALTE
                        Dim recVR As New ER_VERR
                        ' Substring(2) drops the two-character "B|" prefix to get the ER_VERR key,
                        ' so "B|123" reads record "123".
                        recVR = recVR.Read_ER_VERR(mListERe.Get_ER_EINBEHALTE(i).EREeavorlagenr.Substring(2))
                        If Not recVR Is Nothing Then
                            ' ERWabgerechnet is set to "0" before the delete below removes the row
                            ' that referenced this record.
                            recVR.ERWabgerechnet = "0"
                            recVR.Update_ER_VERR(recVR)
                        End If

                    Next
                End If

                ' Removes every ER_EINBEHALTE row of this wvnr/posnr, with or without the "B|"
                ' prefix. The branches below then insert a fresh set for the current Rechnungsart.
                A_BO.Delete_ALL("ER_EINBEHALTE", "EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value)

                ' A wvnr of 0 takes the lines from the Vorlage in txtEReavorlagennr; otherwise
                ' they come from the contract's WVERTRAG_EA lines.
                If txtERwvnr.Value = 0 Then
                    ' Reset here so it ends up holding the berbas of the last inserted row with
                    ' abzugsart "S", or stays empty if there is none.
                    SkontoBasisERohneWV = ""

                    gSQLlimit = ""
                    ' Single quotes are doubled so the Vorlage number stays inside the SQL string
                    ' literal.
                    gSQLwhere = "WHERE EAPeavorlagenr = '" & CStr(txtEReavorlagennr.Value).Replace("'", "''") & "' ORDER BY EAPeanr"
                    recEAP.Load_EINBEHALTE_POS_Liste(gSQLlimit, gSQLwhere)
                    For i As Long = 1 To recEAP.Count_EINBEHALTE_POS
                        Dim recItem As New EINBEHALTE_POS
                        recItem = recEAP.Get_EINBEHALTE_POS(i)
                        ' Bezugsgroesse is compared as a string. TR takes "1" and anything sorting
                        ' at or above "3". ER, RR, GS and SR take only "2" or "4". A "4" line
                        ' therefore qualifies for every listed code.
                        If (txtERrechnungsart.SelectedItem.DataValue = "TR" And (recItem.EAPbezugsgroesse = "1" Or recItem.EAPbezugsgroesse >= "3")) Or
                           ((txtERrechnungsart.SelectedItem.DataValue = "ER" Or txtERrechnungsart.SelectedItem.DataValue = "RR" Or txtERrechnungsart.SelectedItem.DataValue = "GS" Or txtERrechnungsart.SelectedItem.DataValue = "SR") And (recItem.EAPbezugsgroesse = "2" Or recItem.EAPbezugsgroesse = "4")) Then
                            ' The one rec instance is refilled and inserted for each matching
                            ' line.
                            rec.EREwvnr = txtERwvnr.Value
                            rec.EREposnr = txtERposnr.Value
                            rec.EREeavorlagenr = txtEReavorlagennr.Value
                            rec.EREeanr = recItem.EAPeanr
                            rec.EREprojektnr = txtERprojektnr.Value
                            rec.EREadnr = txtERadnr.Value
                            rec.EREbezeichnung = recItem.EAPbezeichnung
                            rec.EREabzugsart = recItem.EAPabzugsart
                            If txtERrechnungsart.SelectedItem.DataValue = "TR" Then
                                rec.EREberbas = recItem.EAPberbastr
                            Else
                                rec.EREberbas = recItem.EAPberbassr
                            End If
                            rec.EREproz = recItem.EAPprozent
                            rec.EREtage = recItem.EAPtage
                            rec.EREbetrag = recItem.EAPbetrag
                            ' A failed insert ends the handler. Rows already inserted stay, and
                            ' the list refresh and Fälligkeit recalculation are skipped.
                            If rec.Insert_ER_EINBEHALTE(rec) = False Then Exit Sub
                            If rec.EREabzugsart = "S" Then SkontoBasisERohneWV = rec.EREberbas
                        End If
                    Next
                Else

                    ' The contract record in recWV supplies the payment term, using its
                    ' TR-specific value for TR.
                    If Not recWV Is Nothing Then
                        If txtERrechnungsart.SelectedItem.DataValue = "TR" Then
                            txtERzahlziel.Value = recWV.WVzahlzielTR
                        Else
                            txtERzahlziel.Value = recWV.WVzahlziel
                        End If
                    End If

                    gSQLlimit = ""
                    gSQLwhere = "WHERE WVEwvnr = " & txtERwvnr.Value & " ORDER BY WVEeanr"
                    recEAV.Load_WVERTRAG_EA_Liste(gSQLlimit, gSQLwhere)
                    For i As Long = 1 To recEAV.Count_WVERTRAG_EA
                        Dim recItem As New WVERTRAG_EA
                        recItem = recEAV.Get_WVERTRAG_EA(i)
                        ' Same string comparisons as the template branch. SR here also takes "2"
                        ' and "1A", listed explicitly because "1A" sorts below "3". ER, RR and GS
                        ' take "2" or "4".
                        If (txtERrechnungsart.SelectedItem.DataValue = "TR" And (recItem.WVEbezugsgroesse = "1" Or recItem.WVEbezugsgroesse >= "3")) Or
                           (txtERrechnungsart.SelectedItem.DataValue = "SR" And (recItem.WVEbezugsgroesse = "2" Or recItem.WVEbezugsgroesse = "1A" Or recItem.WVEbezugsgroesse >= "3")) Or
                           (txtERrechnungsart.SelectedItem.DataValue = "ER" And (recItem.WVEbezugsgroesse = "2" Or recItem.WVEbezugsgroesse = "4")) Or
                           (txtERrechnungsart.SelectedItem.DataValue = "RR" And (recItem.WVEbezugsgroesse = "2" Or recItem.WVEbezugsgroesse = "4")) Or
                           (txtERrechnungsart.SelectedItem.DataValue = "GS" And (recItem.WVEbezugsgroesse = "2" Or recItem.WVEbezugsgroesse = "4")) Then
                            rec.EREwvnr = txtERwvnr.Value
                            rec.EREposnr = txtERposnr.Value
                            rec.EREeavorlagenr = txtEReavorlagennr.Value
                            rec.EREeanr = recItem.WVEeanr
                            rec.EREprojektnr = txtERprojektnr.Value
                            rec.EREadnr = txtERadnr.Value
                            rec.EREbezeichnung = recItem.WVEbezeichnung
                            rec.EREabzugsart = recItem.WVEabzugsart
                            ' TR uses the contract line's TR-specific basis and day count; the
                            ' other codes use the standard fields.
                            If txtERrechnungsart.SelectedItem.DataValue = "TR" Then
                                rec.EREberbas = recItem.WVEberbastr
                                rec.EREtage = recItem.WVEtageTR
                            Else
                                rec.EREberbas = recItem.WVEberbassr
                                rec.EREtage = recItem.WVEtage
                            End If
                            rec.EREproz = recItem.WVEprozent
                            rec.EREbetrag = recItem.WVEbetrag
                            If rec.Insert_ER_EINBEHALTE(rec) = False Then Exit Sub
                        End If
                    Next

                End If

                ' Refreshes the displayed deduction list for this wvnr/posnr with the rows just
                ' written.
                Er_einbehalte_LST_EREwvnr2.Er_einbehalte_LST_EREwvnr_show(txtERwvnr.Value, txtERposnr.Value, gSec)

                ' When sender's tag is "Neuanlage", the due date is not recalculated. If the call
                ' comes from xxxEReavorlagennr_ValueChanged, sender is that combo.
                If sender.tag <> "Neuanlage" Then
                    Call Faelligkeit_berechnen(sender, e)   ' Fälligkeitstag neu berechnen und anzeigen 
                End If

            End If


        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Rechnungsart_SelectionChanged")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the chosen Vorlage into txtEReavorlagennr, then reruns the Rechnungsart handler so
    ''' the deduction rows follow the new Vorlage.
    ''' </summary>
    Private Sub xxxEReavorlagennr_ValueChanged(sender As Object, e As EventArgs) Handles xxxEReavorlagennr.ValueChanged
        If Not xxxEReavorlagennr.SelectedItem Is Nothing Then
            txtEReavorlagennr.Value = xxxEReavorlagennr.SelectedItem.DataValue
        End If
        If LoadData Then
            Call txtERrechnungsart_SelectionChanged(sender, e)
        End If
    End Sub

    Private Sub txtERnetto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERnetto.ValueChanged
        Trace.WriteLine("txtERnetto_ValueChanged")
        If LoadData = True Then
            NettoChanged = True
            ' Example: netto 100 at 19 % gives MathRound(19, 2) = 19 and brutto Runden(119). Ust
            ' is taken as the difference, so any rounding by Runden shows up in ust. NettoChanged
            ' keeps txtERbrutto_ValueChanged from recalculating while brutto is written.
            txtERbrutto.Value = Runden(txtERnetto.Value + syFunktionen.MathRound(txtERnetto.Value * txtERustproz.Value / 100, 2))
            txtERust.Value = txtERbrutto.Value - txtERnetto.Value
            NettoChanged = False
        End If
    End Sub

    Private Sub txtERnetto_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERnetto.AfterExitEditMode
        Trace.WriteLine("txtERnetto_AfterExitEditMode")
        If Me.Tag = "UPD" Then Exit Sub
        If txtERrechnungsart.SelectedItem Is Nothing Then Exit Sub

        ' A positive GS netto is stored negative, e.g. 50 becomes -50. Setting Value can raise
        ' txtERnetto_ValueChanged again and recompute brutto.
        If txtERrechnungsart.SelectedItem.DataValue = "GS" And txtERnetto.Value > 0 Then
            txtERnetto.Value = txtERnetto.Value * -1
        End If

        ' Netto2 is seeded only when PARKM5.x3 is not "N", netto2 is still 0 and seeding has not
        ' happened yet.
        If Programmoptionen.PARKM5.x3 <> "N" And
            txtERnetto2.Value = 0 And
            NettoGeprüftErsetzt = False Then

            txtERnetto2.Value = txtERnetto.Value
            ' For a TR "(aufbauende Rechnung)" with PARIN1.x2 = "J", the last entry in lERr
            ' reduces netto2 by its netto minus netto2. Example: netto 1000 and last entry 600/550
            ' give 1000 - 50 = 950.
            If Programmoptionen.PARIN1.x2 = "J" And
            txtRechnungsermittlung.Text = "(aufbauende Rechnung)" And
            txtERrechnungsart.SelectedItem.DataValue = "TR" And
            lERr.Count_ER > 0 Then
                txtERnetto2.Value = txtERnetto2.Value - (lERr.Get_ER(lERr.Count_ER).ERnetto - lERr.Get_ER(lERr.Count_ER).ERnetto2)
            End If

            ' The flag is set whether or not the subtraction applied, so later exits never reseed.
            NettoGeprüftErsetzt = True
        End If
    End Sub

    Private Sub txtERustproz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERustproz.ValueChanged
        Trace.WriteLine("txtERustproz_ValueChanged")
        If LoadData = True Then
            UstChanged = True
            ' Both amount pairs are recomputed with the new percentage, using the same rounding as
            ' the netto handlers.
            txtERbrutto.Value = Runden(txtERnetto.Value + syFunktionen.MathRound(txtERnetto.Value * txtERustproz.Value / 100, 2))
            txtERust.Value = txtERbrutto.Value - txtERnetto.Value
            txtERbrutto2.Value = Runden(txtERnetto2.Value + syFunktionen.MathRound(txtERnetto2.Value * txtERustproz.Value / 100, 2))
            txtERust2.Value = txtERbrutto2.Value - txtERnetto2.Value
            UstChanged = False
        End If
        ' With gSec other than 1 and a rate of 0, both brutto fields become editable and lose
        ' their custom appearance.
        If gSec <> 1 Then
            If txtERustproz.Value = 0 Then
                txtERbrutto.Enabled = True
                txtERbrutto.Appearance = Nothing
                txtERbrutto2.Enabled = True
                txtERbrutto2.Appearance = Nothing
            End If
        End If
    End Sub

    Private Sub txtERbrutto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERbrutto.ValueChanged
        Trace.WriteLine("txtERbrutto_ValueChanged")
        ' Skips the update while a netto or tax handler is writing brutto itself.
        If NettoChanged = False And UstChanged = False Then
            If LoadData = True Then
                ' An emptied brutto falls back to netto, so ust becomes 0.
                If txtERbrutto.Value = 0 Then
                    txtERbrutto.Value = txtERnetto.Value
                End If
                ' Ust is brutto minus netto only for nonzero netto with brutto not below netto;
                ' otherwise it is 0.
                If Not txtERnetto.Value = 0 And txtERbrutto.Value >= txtERnetto.Value Then
                    txtERust.Value = txtERbrutto.Value - txtERnetto.Value
                Else
                    txtERust.Value = 0
                End If
                ' For GS a positive brutto is negated and ust recomputed for negative amounts.
                ' Example: netto -100 and entered brutto 119 give brutto -119 and ust -19.
                If Not txtERrechnungsart.SelectedItem Is Nothing AndAlso txtERrechnungsart.SelectedItem.DataValue = "GS" And txtERbrutto.Value > 0 Then
                    txtERbrutto.Value = txtERbrutto.Value * -1
                    If Not txtERnetto.Value = 0 And txtERbrutto.Value < txtERnetto.Value Then
                        txtERust.Value = txtERbrutto.Value - txtERnetto.Value
                    Else
                        txtERust.Value = 0
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub txtERnetto2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERnetto2.ValueChanged
        Trace.WriteLine("txtERnetto2_ValueChanged")
        If LoadData = True Then
            Netto2Changed = True
            ' Netto2Changed marks the span during which brutto2 and ust2 are written from netto2.
            txtERbrutto2.Value = Runden(txtERnetto2.Value + syFunktionen.MathRound(txtERnetto2.Value * txtERustproz.Value / 100, 2))
            txtERust2.Value = txtERbrutto2.Value - txtERnetto2.Value
            Netto2Changed = False
        End If
    End Sub

    Private Sub txtERnetto2_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERnetto2.AfterExitEditMode
        Trace.WriteLine("txtERnetto2_AfterExitEditMode")
        If Me.Tag = "UPD" Then Exit Sub
        If txtERrechnungsart.SelectedItem Is Nothing Then Exit Sub

        ' Positive GS values are negated, as in the netto exit handler.
        If txtERrechnungsart.SelectedItem.DataValue = "GS" And txtERnetto2.Value > 0 Then
            txtERnetto2.Value = txtERnetto2.Value * -1
        End If
        ' Netto2 is seeded here only when it is still 0 on leaving the field. Unlike the netto
        ' handler, PARIN1.x2 is not checked.
        If Programmoptionen.PARKM5.x3 <> "N" And
            txtERnetto2.Value = 0 And
            NettoGeprüftErsetzt = False Then

            txtERnetto2.Value = txtERnetto.Value
            If txtRechnungsermittlung.Text = "(aufbauende Rechnung)" And
            txtERrechnungsart.SelectedItem.DataValue = "TR" And
            lERr.Count_ER > 0 Then
                txtERnetto2.Value = txtERnetto2.Value - (lERr.Get_ER(lERr.Count_ER).ERnetto - lERr.Get_ER(lERr.Count_ER).ERnetto2)
                ' The flag is set only when the aufbauende TR reduction applied. After a plain
                ' copy, a later exit with netto2 at 0 can seed again.
                NettoGeprüftErsetzt = True
            End If
        End If
    End Sub

End Class
