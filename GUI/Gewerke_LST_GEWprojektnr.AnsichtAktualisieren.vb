' Refreshes one row of the DataTable dT that backs UltraGrid1 when an event carries a WVERTRAG
' key, and provides a routine that resets a row to zero. Update_GEWERKE_in_View finds the row by
' Baulos, Gew.Grp. and Gew.Nr. and reloads its GEWERKE record. It then derives a prognosis from
' the estimate, award, invoice and payment amounts under several GBO.Programmoptionen settings and
' writes all amount columns. Zeile_berechnen then fills the derived columns, the money columns are
' multiplied by lKurs, and the row's cost group is re-summed. Zeile_init writes an Index and
' zeroes every amount, difference and percent column, and Update only matches rows whose Index is
' above zero.
Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl


#Region "Update_GEWERKE_in_View"
    Public Sub Update_GEWERKE_in_View(e As EventArgs)
        ' The implicit conversion throws InvalidCastException if the caller passes any EventArgs
        ' other than a WVERTRAG_Args.
        Dim n As WVERTRAG_Args = e
        Dim lWVprojektnr As Long = n.WVERTRAG_Get.WVprojektnr
        Dim WVbaulos As String = n.WVERTRAG_Get.WVbaulos
        Dim WVgewgruppe As String = n.WVERTRAG_Get.WVgewgruppe
        Dim WVgewerknr As String = n.WVERTRAG_Get.WVgewerknr

        ' A project number of 0 means there is nothing to look up, so the grid is left unchanged.
        If lWVprojektnr = 0 Then Exit Sub

        Dim i As Long
        Dim y As Long
        Dim lIndex As Long

        Dim lGEWERKE As New GBO.GEWERKE

        '------------------------------------------

        For i = 1 To UltraGrid1.Rows.Count
            ' The loop runs as many times as UltraGrid1 has rows but reads dT by zero-based
            ' position, so dT must hold at least that many rows. Rows whose Index is 0 or lower,
            ' such as rows from Zeile_init with its default index, are never matched.
            If dT.Rows(i - 1).Item("Baulos") = WVbaulos And dT.Rows(i - 1).Item("Gew.Grp.") = WVgewgruppe And dT.Rows(i - 1).Item("Gew.Nr.") = WVgewerknr And dT.Rows(i - 1).Item("Index") > 0 Then
                lIndex = dT.Rows(i - 1).Item("Index")
                ' The list entry is used only to call Read_GEWERKE. The freshly read record
                ' returned by that call replaces it, so all figures below come from the reload.
                lGEWERKE = mGEWERKEListe.Get_GEWERKE(lIndex)
                lGEWERKE = lGEWERKE.Read_GEWERKE(lWVprojektnr, WVbaulos, WVgewgruppe, WVgewerknr)

                ' The prognosis starts at the cost estimate (ks). Each later step can override it,
                ' so the order of these blocks decides which amount wins.
                Dim lPrognoseNetto As Double = lGEWERKE.GEWks_netto
                Dim lPrognoseUst As Double = lGEWERKE.GEWks_ust
                Dim lPrognoseBrutto As Double = lGEWERKE.GEWks_brutto

                ' When the trade is awarded, an award value exists, option PARKM8.x4 is "J" and
                ' _WVvorhanden is above 0, the pr amount becomes the starting point even if it is
                ' below the estimate. The check at the next step compares pr with ks, not with
                ' this value.
                If lGEWERKE.GEWkzvergeben = -1 And lGEWERKE.GEWpr_netto <> 0 And GBO.Programmoptionen.PARKM8.x4 = "J" And lGEWERKE._WVvorhanden > 0 Then
                    lPrognoseNetto = lGEWERKE.GEWpr_netto
                    lPrognoseUst = lGEWERKE.GEWpr_ust
                    lPrognoseBrutto = lGEWERKE.GEWpr_brutto
                End If

                ' For a non-negative estimate the larger of ks, pr and re is kept. In the Else
                ' branch, for a negative estimate, the smaller one is kept, so the result is
                ' always the figure furthest from zero. Example: ks 100, pr 120, re 90 gives 120.
                If lGEWERKE.GEWks_netto >= 0 Then
                    If lGEWERKE.GEWpr_netto >= lGEWERKE.GEWks_netto Then
                        lPrognoseNetto = lGEWERKE.GEWpr_netto
                        lPrognoseUst = lGEWERKE.GEWpr_ust
                        lPrognoseBrutto = lGEWERKE.GEWpr_brutto
                    End If
                    If lGEWERKE.GEWre_netto >= lPrognoseNetto Then
                        lPrognoseNetto = lGEWERKE.GEWre_netto
                        lPrognoseUst = lGEWERKE.GEWre_ust
                        lPrognoseBrutto = lGEWERKE.GEWre_brutto
                    End If
                Else
                    If lGEWERKE.GEWpr_netto <= lGEWERKE.GEWks_netto Then
                        lPrognoseNetto = lGEWERKE.GEWpr_netto
                        lPrognoseUst = lGEWERKE.GEWpr_ust
                        lPrognoseBrutto = lGEWERKE.GEWpr_brutto
                    End If
                    If lGEWERKE.GEWre_netto <= lPrognoseNetto Then
                        lPrognoseNetto = lGEWERKE.GEWre_netto
                        lPrognoseUst = lGEWERKE.GEWre_ust
                        lPrognoseBrutto = lGEWERKE.GEWre_brutto
                    End If
                End If

                ' A trade flagged as settled takes the invoice amount, whatever the comparisons
                ' above chose.
                If lGEWERKE.GEWkzabgerechnet = -1 Then
                    lPrognoseNetto = lGEWERKE.GEWre_netto
                    lPrognoseUst = lGEWERKE.GEWre_ust
                    lPrognoseBrutto = lGEWERKE.GEWre_brutto
                End If

                ' Under the same conditions as the pr override, an award with no vs amount and no
                ' invoice yields a prognosis of zero. The zero-fallback step below can still
                ' replace it with re, which is also 0 here.
                If lGEWERKE.GEWkzvergeben = -1 And lGEWERKE.GEWvs_netto = 0 And lGEWERKE.GEWre_netto = 0 And GBO.Programmoptionen.PARKM8.x4 = "J" And lGEWERKE._WVvorhanden > 0 Then
                    lPrognoseNetto = 0
                    lPrognoseUst = 0
                    lPrognoseBrutto = 0
                End If

                ' The payment figure is fb when PARKM2.x6 is "F" and za otherwise. It works as a
                ' floor for a non-negative estimate and as a ceiling for a negative one.
                ' Continuing the example: za 130 lifts 120 to 130.
                If GBO.Programmoptionen.PARKM2.x6 = "F" Then
                    If lGEWERKE.GEWks_netto >= 0 Then
                        If lPrognoseNetto <= lGEWERKE.GEWfb_netto Then
                            lPrognoseNetto = lGEWERKE.GEWfb_netto
                            lPrognoseUst = lGEWERKE.GEWfb_ust
                            lPrognoseBrutto = lGEWERKE.GEWfb_brutto
                        End If
                    Else
                        If lPrognoseNetto >= lGEWERKE.GEWfb_netto Then
                            lPrognoseNetto = lGEWERKE.GEWfb_netto
                            lPrognoseUst = lGEWERKE.GEWfb_ust
                            lPrognoseBrutto = lGEWERKE.GEWfb_brutto
                        End If
                    End If
                Else
                    If lGEWERKE.GEWks_netto >= 0 Then
                        If lPrognoseNetto <= lGEWERKE.GEWza_netto Then
                            lPrognoseNetto = lGEWERKE.GEWza_netto
                            lPrognoseUst = lGEWERKE.GEWza_ust
                            lPrognoseBrutto = lGEWERKE.GEWza_brutto
                        End If
                    Else
                        If lPrognoseNetto >= lGEWERKE.GEWza_netto Then
                            lPrognoseNetto = lGEWERKE.GEWza_netto
                            lPrognoseUst = lGEWERKE.GEWza_ust
                            lPrognoseBrutto = lGEWERKE.GEWza_brutto
                        End If
                    End If
                End If

                ' A prognosis of exactly zero, whether reached by the earlier steps or set by the
                ' awarded-without-order case, falls back to the invoice amount.
                If lPrognoseNetto = 0 Then
                    lPrognoseNetto = lGEWERKE.GEWre_netto
                    lPrognoseUst = lGEWERKE.GEWre_ust
                    lPrognoseBrutto = lGEWERKE.GEWre_brutto
                End If

                ' These last two overrides come after every comparison. The ka override for
                ' GEWkzprks = -1 comes last, so it wins over PARKM9.z1 = 1 when both apply.
                If GBO.Programmoptionen.PARKM9.z1 = 1 Then
                    lPrognoseNetto = lGEWERKE.GEWpr_nettoA
                    lPrognoseUst = lGEWERKE.GEWpr_ustA
                    lPrognoseBrutto = lGEWERKE.GEWpr_bruttoA
                End If

                If lGEWERKE.GEWkzprks = -1 Then
                    lPrognoseNetto = lGEWERKE.GEWka_netto
                    lPrognoseUst = lGEWERKE.GEWka_ust
                    lPrognoseBrutto = lGEWERKE.GEWka_brutto
                End If

                ' Vergabe is the chosen award total minus supplements (nt), while Vergabesumme
                ' keeps the total. Example: with "N", vs 1000 and nt 200 give Vergabe netto 800
                ' and Vergabesumme netto 1000. For any other option value, both column groups keep
                ' their earlier contents.
                Select Case GBO.Programmoptionen.PARKM1.x2
                    Case "N"
                        dT.Rows(i - 1).Item("Vergabe netto") = lGEWERKE.GEWvs_netto - lGEWERKE.GEWnt_netto
                        dT.Rows(i - 1).Item("Vergabe USt") = lGEWERKE.GEWvs_ust - lGEWERKE.GEWnt_ust
                        dT.Rows(i - 1).Item("Vergabe brutto") = lGEWERKE.GEWvs_brutto - lGEWERKE.GEWnt_brutto
                        dT.Rows(i - 1).Item("Vergabesumme netto") = lGEWERKE.GEWvs_netto
                        dT.Rows(i - 1).Item("Vergabesumme USt") = lGEWERKE.GEWvs_ust
                        dT.Rows(i - 1).Item("Vergabesumme brutto") = lGEWERKE.GEWvs_brutto

                    Case "J"
                        dT.Rows(i - 1).Item("Vergabe netto") = lGEWERKE.GEWvp_netto - lGEWERKE.GEWnt_netto
                        dT.Rows(i - 1).Item("Vergabe USt") = lGEWERKE.GEWvp_ust - lGEWERKE.GEWnt_ust
                        dT.Rows(i - 1).Item("Vergabe brutto") = lGEWERKE.GEWvp_brutto - lGEWERKE.GEWnt_brutto
                        dT.Rows(i - 1).Item("Vergabesumme netto") = lGEWERKE.GEWvp_netto
                        dT.Rows(i - 1).Item("Vergabesumme USt") = lGEWERKE.GEWvp_ust
                        dT.Rows(i - 1).Item("Vergabesumme brutto") = lGEWERKE.GEWvp_brutto

                    Case "A"
                        dT.Rows(i - 1).Item("Vergabe netto") = lGEWERKE.GEWpr_netto - lGEWERKE.GEWnt_netto
                        dT.Rows(i - 1).Item("Vergabe USt") = lGEWERKE.GEWpr_ust - lGEWERKE.GEWnt_ust
                        dT.Rows(i - 1).Item("Vergabe brutto") = lGEWERKE.GEWpr_brutto - lGEWERKE.GEWnt_brutto
                        dT.Rows(i - 1).Item("Vergabesumme netto") = lGEWERKE.GEWpr_netto
                        dT.Rows(i - 1).Item("Vergabesumme USt") = lGEWERKE.GEWpr_ust
                        dT.Rows(i - 1).Item("Vergabesumme brutto") = lGEWERKE.GEWpr_brutto

                End Select

                'vorkalkulation
                dT.Rows(i - 1).Item("Vorkalkulation netto") = lGEWERKE.GEWka_netto
                dT.Rows(i - 1).Item("Vorkalkulation Ust") = lGEWERKE.GEWka_ust
                dT.Rows(i - 1).Item("Vorkalkulation brutto") = lGEWERKE.GEWka_brutto

                'preis
                dT.Rows(i - 1).Item("Preis netto") = lGEWERKE.GEWps_netto
                dT.Rows(i - 1).Item("Preis Ust") = lGEWERKE.GEWps_ust
                dT.Rows(i - 1).Item("Preis brutto") = lGEWERKE.GEWps_brutto

                'kostenschätzung
                dT.Rows(i - 1).Item("Kostenschätzung netto") = lGEWERKE.GEWks_netto
                dT.Rows(i - 1).Item("Kostenschätzung Ust") = lGEWERKE.GEWks_ust
                dT.Rows(i - 1).Item("Kostenschätzung brutto") = lGEWERKE.GEWks_brutto

                'nachträge
                dT.Rows(i - 1).Item("Nachträge netto") = lGEWERKE.GEWnt_netto
                dT.Rows(i - 1).Item("Nachträge USt") = lGEWERKE.GEWnt_ust
                dT.Rows(i - 1).Item("Nachträge brutto") = lGEWERKE.GEWnt_brutto


                'prognose
                dT.Rows(i - 1).Item("Prognose netto") = lPrognoseNetto
                dT.Rows(i - 1).Item("Prognose USt") = lPrognoseUst
                dT.Rows(i - 1).Item("Prognose brutto") = lPrognoseBrutto

                'rechnung
                dT.Rows(i - 1).Item("Rechnungssumme netto") = lGEWERKE.GEWre_netto
                dT.Rows(i - 1).Item("Rechnungssumme USt") = lGEWERKE.GEWre_ust
                dT.Rows(i - 1).Item("Rechnungssumme brutto") = lGEWERKE.GEWre_brutto

                ' The bezahlt columns use the same fb/za choice as the prognosis floor, so the two
                ' stay consistent.
                If GBO.Programmoptionen.PARKM2.x6 = "F" Then
                    dT.Rows(i - 1).Item("bezahlt netto") = lGEWERKE.GEWfb_netto
                    dT.Rows(i - 1).Item("bezahlt USt") = lGEWERKE.GEWfb_ust
                    dT.Rows(i - 1).Item("bezahlt brutto") = lGEWERKE.GEWfb_brutto
                Else
                    dT.Rows(i - 1).Item("bezahlt netto") = lGEWERKE.GEWza_netto
                    dT.Rows(i - 1).Item("bezahlt USt") = lGEWERKE.GEWza_ust
                    dT.Rows(i - 1).Item("bezahlt brutto") = lGEWERKE.GEWza_brutto
                End If

                ' Zeile_berechnen runs on the unscaled values, before the lKurs multiplication
                ' below.
                Call Zeile_berechnen(dT.Rows(i - 1))

                ' From here on the row is reached through y, which is i - 1.
                y = i - 1

                ' Each listed money column, including the PS-KS, KS-VS, KS-PR, KS-RE and RE-ZA
                ' difference columns, is multiplied by lKurs. The percent columns are not in this
                ' list and are left as they are. Because the columns are rewritten from the record
                ' above on every call, the factor is applied once per refresh and does not build
                ' up.
                dT.Rows(y).Item("Vorkalkulation netto") *= lKurs
                dT.Rows(y).Item("Vorkalkulation USt") *= lKurs
                dT.Rows(y).Item("Vorkalkulation brutto") *= lKurs
                dT.Rows(y).Item("Preis netto") *= lKurs
                dT.Rows(y).Item("Preis USt") *= lKurs
                dT.Rows(y).Item("Preis brutto") *= lKurs
                dT.Rows(y).Item("Kostenschätzung netto") *= lKurs
                dT.Rows(y).Item("Kostenschätzung USt") *= lKurs
                dT.Rows(y).Item("Kostenschätzung brutto") *= lKurs
                dT.Rows(y).Item("Vergabe netto") *= lKurs
                dT.Rows(y).Item("Vergabe USt") *= lKurs
                dT.Rows(y).Item("Vergabe brutto") *= lKurs
                dT.Rows(y).Item("Nachträge netto") *= lKurs
                dT.Rows(y).Item("Nachträge USt") *= lKurs
                dT.Rows(y).Item("Nachträge brutto") *= lKurs
                dT.Rows(y).Item("Vergabesumme netto") *= lKurs
                dT.Rows(y).Item("Vergabesumme USt") *= lKurs
                dT.Rows(y).Item("Vergabesumme brutto") *= lKurs
                dT.Rows(y).Item("Prognose netto") *= lKurs
                dT.Rows(y).Item("Prognose USt") *= lKurs
                dT.Rows(y).Item("Prognose brutto") *= lKurs
                dT.Rows(y).Item("Rechnungssumme netto") *= lKurs
                dT.Rows(y).Item("Rechnungssumme USt") *= lKurs
                dT.Rows(y).Item("Rechnungssumme brutto") *= lKurs
                dT.Rows(y).Item("bezahlt netto") *= lKurs
                dT.Rows(y).Item("bezahlt USt") *= lKurs
                dT.Rows(y).Item("bezahlt brutto") *= lKurs

                dT.Rows(y).Item("PS-KS netto") *= lKurs
                dT.Rows(y).Item("PS-KS USt") *= lKurs
                dT.Rows(y).Item("PS-KS brutto") *= lKurs
                dT.Rows(y).Item("KS-VS netto") *= lKurs
                dT.Rows(y).Item("KS-VS USt") *= lKurs
                dT.Rows(y).Item("KS-VS brutto") *= lKurs
                dT.Rows(y).Item("KS-PR netto") *= lKurs
                dT.Rows(y).Item("KS-PR USt") *= lKurs
                dT.Rows(y).Item("KS-PR brutto") *= lKurs
                dT.Rows(y).Item("KS-RE netto") *= lKurs
                dT.Rows(y).Item("KS-RE USt") *= lKurs
                dT.Rows(y).Item("KS-RE brutto") *= lKurs
                dT.Rows(y).Item("RE-ZA netto") *= lKurs
                dT.Rows(y).Item("RE-ZA USt") *= lKurs
                dT.Rows(y).Item("RE-ZA brutto") *= lKurs

                ' Only rows with a non-empty KoGr trigger a cost-group total for the same Baulos
                ' and group. This runs after scaling, so it works with the scaled values.
                If dT.Rows(y).Item("KoGr") <> "" Then Call Kostengruppe_summieren(WVbaulos, WVgewgruppe, dT.Rows(y).Item("KoGr"))

                ' Only the first matching row is refreshed. Any later duplicates of the same key
                ' stay unchanged.
                Exit For
            End If
        Next

        '-------------------------------------------

    End Sub
#End Region


    ''' <summary>
    ''' Resets a row to its blank state. Passing no dIndex leaves Index at 0, which keeps
    ''' Update_GEWERKE_in_View from ever matching this row.
    ''' </summary>
    Private Sub Zeile_init(ByVal dRow As DataRow, Optional ByVal dIndex As Long = 0)
        dRow("Index") = dIndex
        dRow("Vorkalkulation netto") = 0
        dRow("Vorkalkulation USt") = 0
        dRow("Vorkalkulation brutto") = 0
        dRow("Preis netto") = 0
        dRow("Preis USt") = 0
        dRow("Preis brutto") = 0
        dRow("Kostenschätzung netto") = 0
        dRow("Kostenschätzung USt") = 0
        dRow("Kostenschätzung brutto") = 0
        dRow("Vergabe netto") = 0
        dRow("Vergabe USt") = 0
        dRow("Vergabe brutto") = 0
        dRow("Nachträge netto") = 0
        dRow("Nachträge USt") = 0
        dRow("Nachträge brutto") = 0
        dRow("Vergabesumme netto") = 0
        dRow("Vergabesumme USt") = 0
        dRow("Vergabesumme brutto") = 0
        dRow("Prognose netto") = 0
        dRow("Prognose USt") = 0
        dRow("Prognose brutto") = 0
        ' The abzf columns of Prognose and Rechnungssumme are zeroed here, but
        ' Update_GEWERKE_in_View does not write them.
        dRow("Prognose abzf") = 0
        dRow("Rechnungssumme netto") = 0
        dRow("Rechnungssumme USt") = 0
        dRow("Rechnungssumme brutto") = 0
        dRow("Rechnungssumme abzf") = 0
        dRow("bezahlt netto") = 0
        dRow("bezahlt USt") = 0
        dRow("bezahlt brutto") = 0
        dRow("PS-KS netto") = 0
        dRow("PS-KS USt") = 0
        dRow("PS-KS brutto") = 0
        ' Each difference group also has a % column. It is zeroed here, and Update_GEWERKE_in_View
        ' never multiplies it by lKurs.
        dRow("PS-KS %") = 0
        dRow("KS-VS netto") = 0
        dRow("KS-VS USt") = 0
        dRow("KS-VS brutto") = 0
        dRow("KS-VS %") = 0
        dRow("KS-PR netto") = 0
        dRow("KS-PR USt") = 0
        dRow("KS-PR brutto") = 0
        dRow("KS-PR %") = 0
        dRow("KS-RE netto") = 0
        dRow("KS-RE USt") = 0
        dRow("KS-RE brutto") = 0
        dRow("KS-RE %") = 0
        dRow("RE-ZA netto") = 0
        dRow("RE-ZA USt") = 0
        dRow("RE-ZA brutto") = 0
        dRow("RE-ZA %") = 0
    End Sub
End Class
