' Recalculates a gewerk's cost totals on the form from its work contracts and incoming invoices
' when the header picture is double-clicked and the user confirms. The handler first derives tax
' and gross for the ka, ps and ks amounts. It then walks each matching contract, sums its invoices
' and payments, saves the contract and adds its converted forecast figures to the vs, pr, vp and
' nt fields. A second pass over the gewerk's invoices rebuilds the re and za totals and adds
' invoices without a contract to vs, vp and pr. Runden rounds to 0.05 only while the global
' currency code gPJwcd is CHF, so the handler switches that global per contract and restores it
' afterwards.
Partial Public Class GEWERKE_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub picHeader_Doubleclick(sender As Object, e As EventArgs) Handles picHeader.DoubleClick
        Dim nAntwort = MsgBox("Gewerk aus Werkverträgen und " & vbNewLine & "Eingangsrechnungen neu berechnen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Gewerk neu berechnen")
        If nAntwort = MsgBoxResult.No Then Exit Sub
        ' uBaulos becomes Nothing when no lot is chosen; the queries below append an empty string
        ' to it, so they then match an empty lot value.
        If Me.txtGEWbaulos.SelectedItem Is Nothing Then uBaulos = Nothing Else uBaulos = Me.txtGEWbaulos.SelectedItem.DataValue

        ' Tax is the netto value times the rate divided by 100, rounded by Runden, and gross is
        ' netto plus that tax; for example netto 1000 at 20 percent gives tax 200 and gross 1200.
        Me.txtGEWka_ust.Value = Runden((Me.txtGEWka_netto.Value * Me.txtGEWustproz.Value) / 100)
        Me.txtGEWka_brutto.Value = Me.txtGEWka_netto.Value + Me.txtGEWka_ust.Value
        Me.txtGEWps_ust.Value = Runden((Me.txtGEWps_netto.Value * Me.txtGEWustproz.Value) / 100)
        Me.txtGEWps_brutto.Value = Me.txtGEWps_netto.Value + Me.txtGEWps_ust.Value
        Me.txtGEWks_ust.Value = Runden((Me.txtGEWks_netto.Value * Me.txtGEWustproz.Value) / 100)
        Me.txtGEWks_brutto.Value = Me.txtGEWks_netto.Value + Me.txtGEWks_ust.Value

        ' These fields are only ever added to in the loops below, so they must start at zero or a
        ' second run would double the totals.
        Me.txtGEWvs_netto.Value = 0
        Me.txtGEWpr_netto.Value = 0
        Me.txtGEWvp_netto.Value = 0
        Me.txtGEWnt_netto.Value = 0
        Me.txtGEWvs_brutto.Value = 0
        Me.txtGEWpr_brutto.Value = 0
        Me.txtGEWvp_brutto.Value = 0
        Me.txtGEWnt_brutto.Value = 0
        Me.txtGEWvs_ust.Value = 0
        Me.txtGEWpr_ust.Value = 0
        Me.txtGEWvp_ust.Value = 0
        Me.txtGEWnt_ust.Value = 0

        Dim lrecs, i As Long
        Dim sPJwcd = VELLENIA.syKonstanten.gPJwcd
        Dim rWVListe As New GBO.WVERTRAGListe
        Dim rERListe As New GBO.ERListe
        ' Loads the contracts of this project, lot, gewerk group and gewerk number; single quotes
        ' in string values are doubled so they stay inside the SQL literals, while the project
        ' number is inserted unquoted.
        rWVListe.Load_WVERTRAG_Liste("", "WHERE WVprojektnr = " & Me.txtGEWprojektnr.Value & " AND   WVbaulos = '" & Replace(uBaulos & "", "'", "''") & "'" & " AND   WVgewgruppe = '" & Replace(Me.txtGEWgewgruppe.SelectedItem.DataValue & "", "'", "''") & "'" & " AND   WVgewerknr = '" & Replace(Me.txtGEWgewerknr.Value & "", "'", "''") & "'")
        Dim lreccount = rWVListe.Count_WVERTRAG
        ' Contracts are fetched by a 1-based index up to the loaded count; an empty list skips the
        ' loop and leaves the forecast fields at zero.
        For i = 1 To lreccount
            Dim rWV As New GBO.WVERTRAG
            rWV = rWVListe.Get_WVERTRAG(i)
            ' The contract's invoiced and paid sums are rebuilt from scratch from its invoices, in
            ' the contract's own currency without any exchange rate.
            rWV.WVre_netto = 0
            rWV.WVre_brutto = 0
            rWV.WVza_netto = 0
            rWV.WVza_brutto = 0
            ' Runden reads this global, so the roundings in this contract's invoice loop follow
            ' the contract currency. The project currency is set back after that loop.
            VELLENIA.syKonstanten.gPJwcd = rWV.WVwcode

            ' The shared invoice list is reloaded for each contract with only the invoices linked
            ' to it by contract number.
            rERListe.Load_ER_Liste("", "WHERE ERwvnr = " & rWV.WVwvnr, False)
            lrecs = rERListe.Count_ER
            For l = 1 To lrecs
                Dim rER As New GBO.ER
                rER = rERListe.Get_ER(l)
                ' Invoices of type HR are left out of the invoiced sums but can still count
                ' towards the paid sums below.
                If rER.ERrechnungsart <> "HR" Then
                    rWV.WVre_netto += rER.ERnetto4
                    rWV.WVre_brutto = rWV.WVre_brutto + rER.ERnetto4 + rER.ERust4
                End If
                ' With option x6 set to 1 every invoice counts as paid, with 2 only those whose
                ' Erbezahlt is nonzero, and with any other value no payments are summed.
                If GBO.Programmoptionen.PARKM1.x6 = "1" Or (GBO.Programmoptionen.PARKM1.x6 = "2" And rER.Erbezahlt <> 0) Then
                    If rER.ERrevCharge <> "J" Then 'kein ReverseCharge
                        If rER.ERnavs = 0 Then
                            ' When ERnavs is zero, netto is derived from the paid amount by
                            ' removing the fictive tax rate; 1200 paid at 20 percent gives 1200 /
                            ' 120 * 100 = 1000.
                            rWV.WVza_netto += Runden(VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag / (100 + rER.ERustfikt) * 100, 2))
                        Else
                            rWV.WVza_netto += Runden(VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag - rER.ERust4, 2))
                        End If
                        rWV.WVza_brutto += rER.ERzahlbetrag
                    Else 'ReverseCharge
                        ' With reverse charge the paid amount is already netto, so gross adds the
                        ' fictive tax: 1000 paid at 20 percent gives 1200.
                        rWV.WVza_brutto += Runden(VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag + rER.ERzahlbetrag * rER.ERustfikt / 100, 2))
                        rWV.WVza_netto += rER.ERzahlbetrag
                    End If
                End If
            Next
            ' From here Runden works in the project currency again, which the saved contract and
            ' the gewerk totals use.
            VELLENIA.syKonstanten.gPJwcd = sPJwcd
            ' If saving fails the handler stops at once, so the form keeps only the totals of the
            ' contracts handled so far.
            If Not rWV.Update_WVERTRAG(rWV, "W") Then
                Exit Sub
            End If

            ' Prognose_berechnen runs on the freshly updated contract; elements 1 to 4 of the
            ' array it returns feed the pr and vp netto and gross values.
            Dim X() As Double = GBO.A_BO.Prognose_berechnen(rWV, True)
            ' Contract amounts are converted with the contract's exchange rate WVwkurs; Pr1 is
            ' rounded only when it is added to the totals.
            Dim Pr1 As Double = (rWV.WVvs_netto + rWV.WVnt_netto) * rWV.WVwkurs
            Dim Pr1b As Double = (rWV.WVvs_brutto + rWV.WVnt_brutto) * rWV.WVwkurs
            Dim Pr2 = X(1)
            Dim Pr2b = X(2)
            Dim Pr3 = X(3)
            Dim Pr3b = X(4)

            ' For contracts with status "*", both forecasts are replaced by the converted invoiced
            ' sums.
            If rWV.WVstatus = "*" Then
                Pr2 = Runden(VELLENIA.syFunktionen.MathRound(rWV.WVre_netto * rWV.WVwkurs, 2))
                Pr2b = Runden(VELLENIA.syFunktionen.MathRound(rWV.WVre_brutto * rWV.WVwkurs, 2))
                Pr3 = Runden(VELLENIA.syFunktionen.MathRound(rWV.WVre_netto * rWV.WVwkurs, 2))
                Pr3b = Runden(VELLENIA.syFunktionen.MathRound(rWV.WVre_brutto * rWV.WVwkurs, 2))
            End If


            Me.txtGEWvs_netto.Value = Me.txtGEWvs_netto.Value + Runden(Pr1)
            Me.txtGEWvs_brutto.Value = Me.txtGEWvs_brutto.Value + Runden(Pr1b)
            ' Tax is taken as the difference of the running gross and netto totals rather than
            ' summed separately.
            Me.txtGEWvs_ust.Value = Me.txtGEWvs_brutto.Value - Me.txtGEWvs_netto.Value
            Me.txtGEWpr_netto.Value = Me.txtGEWpr_netto.Value + Pr2
            Me.txtGEWpr_brutto.Value = Me.txtGEWpr_brutto.Value + Pr2b
            Me.txtGEWpr_ust.Value = Me.txtGEWpr_brutto.Value - Me.txtGEWpr_netto.Value
            Me.txtGEWvp_netto.Value = Me.txtGEWvp_netto.Value + Pr3
            Me.txtGEWvp_brutto.Value = Me.txtGEWvp_brutto.Value + Pr3b
            Me.txtGEWvp_ust.Value = Me.txtGEWvp_brutto.Value - Me.txtGEWvp_netto.Value

            ' Option x2 picks which supplement figures feed the nt totals; for a value other than
            ' N, J or A nothing is added, yet nt_ust is still recomputed.
            Select Case GBO.Programmoptionen.PARKM1.x2
                Case "N"
                    Me.txtGEWnt_netto.Value = Me.txtGEWnt_netto.Value + Runden(VELLENIA.syFunktionen.MathRound(rWV.WVnt_netto * rWV.WVwkurs, 2))
                    Me.txtGEWnt_brutto.Value = Me.txtGEWnt_brutto.Value + Runden(VELLENIA.syFunktionen.MathRound(rWV.WVnt_brutto * rWV.WVwkurs, 2))
                Case "J"
                    Me.txtGEWnt_netto.Value = Me.txtGEWnt_netto.Value + Runden(VELLENIA.syFunktionen.MathRound(rWV.WVnvp_netto * rWV.WVwkurs, 2))
                    Me.txtGEWnt_brutto.Value = Me.txtGEWnt_brutto.Value + Runden(VELLENIA.syFunktionen.MathRound(rWV.WVnvp_brutto * rWV.WVwkurs, 2))
                Case "A"
                    Me.txtGEWnt_netto.Value = Me.txtGEWnt_netto.Value + Runden(VELLENIA.syFunktionen.MathRound(rWV.WVnpr_netto * rWV.WVwkurs, 2))
                    Me.txtGEWnt_brutto.Value = Me.txtGEWnt_brutto.Value + Runden(VELLENIA.syFunktionen.MathRound(rWV.WVnpr_brutto * rWV.WVwkurs, 2))
            End Select
            Me.txtGEWnt_ust.Value = Me.txtGEWnt_brutto.Value - Me.txtGEWnt_netto.Value

        Next

        'Eingangsrechnungen ohen Werkvertrag
        Me.txtGEWre_netto.Value = 0
        Me.txtGEWre_ust.Value = 0
        Me.txtGEWre_brutto.Value = 0
        Me.txtGEWza_netto.Value = 0
        Me.txtGEWza_ust.Value = 0
        Me.txtGEWza_brutto.Value = 0
        ' This query filters only by project, lot, group and gewerk number, so it returns invoices
        ' with and without a contract alike; the re and za totals therefore cover all of them.
        rERListe.Load_ER_Liste("", "WHERE ERprojektnr = " & Me.txtGEWprojektnr.Value & " AND   ERbaulos = '" & Replace(uBaulos & "", "'", "''") & "'" & " AND   ERgewgruppe = '" & Replace(Me.txtGEWgewgruppe.SelectedItem.DataValue & "", "'", "''") & "'" & " AND   ERgewerknr = '" & Replace(Me.txtGEWgewerknr.Value & "", "'", "''") & "'", False)
        lreccount = rERListe.Count_ER
        For i = 1 To lreccount
            Dim rER As New GBO.ER
            rER = rERListe.Get_ER(i)

            If GBO.Programmoptionen.PARKM1.x6 = "1" Or (GBO.Programmoptionen.PARKM1.x6 = "2" And rER.Erbezahlt <> 0) Then '1 = Anwendung der Ist Versteuerung organisieren, 2 = mit off. Posten

                If rER.ERrechnungsart <> "HR" Then 'Nur ER zahlungsrelevat
                    If rER.ERrevCharge <> "J" Then 'kein ReverseCharge

                        If rER.ERnavs = 0 Then
                            ' Each invoice is converted with its own rate ERwkurs; tax is the paid
                            ' amount minus the rounded netto, so netto plus tax reproduces the
                            ' paid amount before conversion and rounding.
                            Me.txtGEWza_netto.Value = Me.txtGEWza_netto.Value + Runden(VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag / (100 + rER.ERustfikt) * 100, 2) * rER.ERwkurs)
                            Me.txtGEWza_ust.Value = Me.txtGEWza_ust.Value + Runden((rER.ERzahlbetrag - VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag / (100 + rER.ERustfikt) * 100, 2)) * rER.ERwkurs)
                            Me.txtGEWza_brutto.Value = Me.txtGEWza_netto.Value + Me.txtGEWza_ust.Value
                        Else
                            Me.txtGEWza_ust.Value = Me.txtGEWza_ust.Value + Runden(rER.ERust4 * rER.ERwkurs)
                            Me.txtGEWza_brutto.Value = Me.txtGEWza_brutto.Value + Runden(VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag, 2) * rER.ERwkurs)
                            ' When ERnavs is nonzero, tax and gross are accumulated and the
                            ' running netto is derived as their difference.
                            Me.txtGEWza_netto.Value = Me.txtGEWza_brutto.Value - Me.txtGEWza_ust.Value
                        End If
                    Else 'ReverseCharge
                        Me.txtGEWza_netto.Value = Me.txtGEWza_netto.Value + Runden(rER.ERzahlbetrag * rER.ERwkurs)
                        Me.txtGEWza_ust.Value = Me.txtGEWza_ust.Value + Runden(VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag * rER.ERustfikt / 100, 2) * rER.ERwkurs)
                        Me.txtGEWza_brutto.Value = Me.txtGEWza_netto.Value + Me.txtGEWza_ust.Value
                    End If
                Else 'Honorarrechnung
                    If rER.ERrevCharge <> "J" Then 'kein ReverseCharge

                        If rER.ERnavs = 0 Then
                            ' HR invoices use the contract tax rate _WVustproz where the other
                            ' invoices use the fictive rate ERustfikt.
                            Me.txtGEWza_netto.Value = Me.txtGEWza_netto.Value + Runden(VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag / (100 + rER._WVustproz) * 100, 2) * rER.ERwkurs)
                            Me.txtGEWza_ust.Value = Me.txtGEWza_ust.Value + Runden((rER.ERzahlbetrag - VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag / (100 + rER._WVustproz) * 100, 2)) * rER.ERwkurs)
                            Me.txtGEWza_brutto.Value = Me.txtGEWza_netto.Value + Me.txtGEWza_ust.Value
                        Else
                            Me.txtGEWza_ust.Value = Me.txtGEWza_ust.Value + Runden(rER.ERust4 * rER.ERwkurs)
                            Me.txtGEWza_brutto.Value = Me.txtGEWza_brutto.Value + Runden(VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag, 2) * rER.ERwkurs)
                            Me.txtGEWza_netto.Value = Me.txtGEWza_brutto.Value - Me.txtGEWza_ust.Value
                        End If
                    Else 'ReverseCharge
                        Me.txtGEWza_netto.Value = Me.txtGEWza_netto.Value + Runden(rER.ERzahlbetrag * rER.ERwkurs)
                        Me.txtGEWza_ust.Value = Me.txtGEWza_ust.Value + Runden(VELLENIA.syFunktionen.MathRound(rER.ERzahlbetrag * rER._WVustproz / 100, 2) * rER.ERwkurs)
                        Me.txtGEWza_brutto.Value = Me.txtGEWza_netto.Value + Me.txtGEWza_ust.Value
                    End If
                End If

            End If

            If rER.ERrechnungsart <> "HR" Then
                ' The invoiced totals take only non-HR invoices, at their converted netto and tax.
                Me.txtGEWre_netto.Value = Me.txtGEWre_netto.Value + Runden(rER.ERnetto4 * rER.ERwkurs)
                Me.txtGEWre_ust.Value = Me.txtGEWre_ust.Value + Runden(rER.ERust4 * rER.ERwkurs)
                Me.txtGEWre_brutto.Value = Me.txtGEWre_netto.Value + Me.txtGEWre_ust.Value
            End If

            ' An invoice with contract number 0 has no contract forecast, so its invoiced amounts
            ' count directly into the vs, vp and pr totals.
            If rER.ERwvnr = 0 Then
                Me.txtGEWvs_netto.Value = Me.txtGEWvs_netto.Value + Runden(rER.ERnetto4 * rER.ERwkurs)
                Me.txtGEWvs_ust.Value = Me.txtGEWvs_ust.Value + Runden(rER.ERust4 * rER.ERwkurs)
                Me.txtGEWvs_brutto.Value = Me.txtGEWvs_netto.Value + Me.txtGEWvs_ust.Value
                Me.txtGEWvp_netto.Value = Me.txtGEWvp_netto.Value + Runden(rER.ERnetto4 * rER.ERwkurs)
                Me.txtGEWvp_ust.Value = Me.txtGEWvp_ust.Value + Runden(rER.ERust4 * rER.ERwkurs)
                Me.txtGEWvp_brutto.Value = Me.txtGEWvp_netto.Value + Me.txtGEWvp_ust.Value
                Me.txtGEWpr_netto.Value = Me.txtGEWpr_netto.Value + Runden(rER.ERnetto4 * rER.ERwkurs)
                Me.txtGEWpr_ust.Value = Me.txtGEWpr_ust.Value + Runden(rER.ERust4 * rER.ERwkurs)
                Me.txtGEWpr_brutto.Value = Me.txtGEWpr_netto.Value + Me.txtGEWpr_ust.Value
            End If

        Next

        Try
            ' For BMD projects the accounting figures are added to vs, vp, re and pr, but not to
            ' za. Any exception here is caught and reported, and totals keep the invoice-loop
            ' values, possibly with part of these additions applied.
            If rPJ.PJvbkbmd = "BMD" Then
                Dim rGEW As New GBO.GEWERKE
                ' The gewerk group is passed from the field's Value here, while the queries above
                ' use the selected item's DataValue; when Nothing comes back no accounting figures
                ' are added.
                rGEW = rGEW.Read_GEWERKE_MELLATRA(Me.txtGEWprojektnr.Value, uBaulos, Me.txtGEWgewgruppe.Value, Me.txtGEWgewerknr.Value)
                If rGEW IsNot Nothing Then
                    Me.txtGEWvs_netto.Value += rGEW.GEWfb_netto
                    Me.txtGEWvs_ust.Value += rGEW.GEWfb_ust
                    Me.txtGEWvs_brutto.Value += rGEW.GEWfb_brutto
                    Me.txtGEWvp_netto.Value += rGEW.GEWfb_netto
                    Me.txtGEWvp_ust.Value += rGEW.GEWfb_ust
                    Me.txtGEWvp_brutto.Value += rGEW.GEWfb_brutto
                    Me.txtGEWre_netto.Value += rGEW.GEWfb_netto
                    Me.txtGEWre_ust.Value += rGEW.GEWfb_ust
                    Me.txtGEWre_brutto.Value += rGEW.GEWfb_brutto
                    Me.txtGEWpr_netto.Value += rGEW.GEWfb_netto
                    Me.txtGEWpr_ust.Value += rGEW.GEWfb_ust
                    Me.txtGEWpr_brutto.Value += rGEW.GEWfb_brutto
                End If
            End If

        Catch ex As Exception
            ' The error message is shown and the handler ends normally, without restoring the
            ' totals.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gewerk neu berechnen")
        End Try

    End Sub

    ''' <summary>
    ''' Rounds to the nearest 0.05 for Swiss francs: 12.37 times 20 is 247.4, rounded to 247,
    ''' divided by 20 gives 12.35.
    ''' </summary>
    Private Function Runden(ByVal nWert As Double) As Double

        ' Any currency other than CHF, including an empty code, returns the value unchanged.
        If VELLENIA.syKonstanten.gPJwcd <> "CHF" Then Return nWert

        Runden = VELLENIA.syFunktionen.MathRound(nWert * 20, 0) / 20

    End Function

End Class
