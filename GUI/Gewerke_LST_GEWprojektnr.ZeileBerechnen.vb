' Derives the calculated columns of one DataRow of the Gewerke list from the amount columns
' already in that row, writing the results back into the same row. It first computes netto, USt
' and brutto differences, then brutto-based percentages from those differences, so the differences
' must be written before the percentages read them. Which amounts are compared depends on
' GBO.Programmoptionen settings. The divisors for the per-m², per-m³ and per-unit values come from
' TOPSUM and rPJ, which must be loaded before this is called.
Imports System.Data.SqlClient

Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid

Partial Class Gewerke_LST_GEWprojektnr
    Inherits UserControl


    ''' <summary>
    ''' Works in place on the given row and returns nothing; every column it reads or writes must
    ''' exist in the row's table.
    ''' </summary>
    Private Sub Zeile_berechnen(dR As DataRow)


        '   Zeile berechnen:
        '       Differenzen der Beträge berechnen
        '       Prozentzahlen berechnen

        '----------------------------------------------------- Differenzen nach Bauprojektverwaltung
        If GBO.Programmoptionen.PARKM7.x3 <> "N" Then
            dR.Item("PS-KS netto") = dR.Item("Vorkalkulation netto") - dR.Item("Kostenschätzung netto")
            dR.Item("PS-KS USt") = dR.Item("Vorkalkulation USt") - dR.Item("Kostenschätzung USt")
            dR.Item("PS-KS brutto") = dR.Item("Vorkalkulation brutto") - dR.Item("Kostenschätzung brutto")
        Else
            dR.Item("PS-KS netto") = dR.Item("Preis netto") - dR.Item("Kostenschätzung netto")
            dR.Item("PS-KS USt") = dR.Item("Preis USt") - dR.Item("Kostenschätzung USt")
            dR.Item("PS-KS brutto") = dR.Item("Preis brutto") - dR.Item("Kostenschätzung brutto")
        End If

        ' Only "0", "1" and "2" are handled; with any other value the KS-PR, KS-RE and RE-ZA
        ' columns and all percentage columns keep whatever they held before.
        Select Case GBO.Programmoptionen.PARKM1.x4
            Case "0" ' kumuliert
                'Differenz Kostenschätzung zu Prognose
                dR.Item("KS-PR netto") = dR.Item("Kostenschätzung netto") - dR.Item("Prognose netto")
                dR.Item("KS-PR USt") = dR.Item("Kostenschätzung USt") - dR.Item("Prognose USt")
                dR.Item("KS-PR brutto") = dR.Item("Kostenschätzung brutto") - dR.Item("Prognose brutto")
                'Differenz Prognose zu Rechnungssumme
                dR.Item("KS-RE netto") = dR.Item("Prognose netto") - dR.Item("Rechnungssumme netto")
                dR.Item("KS-RE USt") = dR.Item("Prognose USt") - dR.Item("Rechnungssumme USt")
                dR.Item("KS-RE brutto") = dR.Item("Prognose brutto") - dR.Item("Rechnungssumme brutto")
                'Differenz Rechnungssumme zu Zahlung
                dR.Item("RE-ZA netto") = dR.Item("Rechnungssumme netto") - dR.Item("bezahlt netto")
                dR.Item("RE-ZA USt") = dR.Item("Rechnungssumme USt") - dR.Item("bezahlt USt")
                dR.Item("RE-ZA brutto") = dR.Item("Rechnungssumme brutto") - dR.Item("bezahlt brutto")

                'Prozent berechnen
                dR.Item("PS-KS %") = 0 '%
                dR.Item("KS-VS %") = 0 '%
                dR.Item("KS-PR %") = 0 '%
                dR.Item("KS-RE %") = 0 '%
                dR.Item("RE-ZA %") = 0 '%
                ' With Kostenschätzung brutto of 0 no percentage is computed in this mode, so all
                ' five stay 0 even when Preis or Rechnungssumme are non-zero.
                If dR.Item("Kostenschätzung brutto") <> 0 Then
                    If dR.Item("Preis brutto") <> 0 Then
                        ' Example: PS-KS brutto 5000 and Preis brutto 100000 give (5000 / 100000)
                        ' * 100 = 5; percentages are not rounded.
                        dR.Item("PS-KS %") = (dR.Item("PS-KS brutto") / dR.Item("Preis brutto")) * 100
                    End If

                    ' KS-VS brutto is read as it already stands in the row; this method never
                    ' writes it, so KS-VS % reflects whatever value the row was filled with.
                    dR.Item("KS-VS %") = (dR.Item("KS-VS brutto") / dR.Item("Kostenschätzung brutto")) * 100
                    dR.Item("KS-PR %") = (dR.Item("KS-PR brutto") / dR.Item("Kostenschätzung brutto")) * 100
                    If dR.Item("Prognose brutto") <> 0 Then
                        ' In this mode KS-RE % is measured against Prognose brutto and is guarded
                        ' separately against a zero Prognose.
                        dR.Item("KS-RE %") = (dR.Item("KS-RE brutto") / dR.Item("Prognose brutto")) * 100
                    End If

                    If dR.Item("Rechnungssumme brutto") <> 0 Then
                        dR.Item("RE-ZA %") = (dR.Item("RE-ZA brutto") / dR.Item("Rechnungssumme brutto")) * 100
                    End If

                End If
            Case "1" ' aktueller Monat

                'Differenz Kostenschätzung zu Prognose
                dR.Item("KS-PR netto") = dR.Item("Kostenschätzung netto") - dR.Item("Prognose netto")
                dR.Item("KS-PR USt") = dR.Item("Kostenschätzung USt") - dR.Item("Prognose USt")
                dR.Item("KS-PR brutto") = dR.Item("Kostenschätzung brutto") - dR.Item("Prognose brutto")
                'Differenz Prognose zu Rechnungssumme
                dR.Item("KS-RE netto") = dR.Item("Prognose netto") - dR.Item("Rechnungssumme netto")
                dR.Item("KS-RE USt") = dR.Item("Prognose USt") - dR.Item("Rechnungssumme USt")
                dR.Item("KS-RE brutto") = dR.Item("Prognose brutto") - dR.Item("Rechnungssumme brutto")
                'Differenz Rechnungssumme zu Zahlung
                dR.Item("RE-ZA netto") = dR.Item("Rechnungssumme netto") - dR.Item("bezahlt netto")
                dR.Item("RE-ZA USt") = dR.Item("Rechnungssumme USt") - dR.Item("bezahlt USt")
                dR.Item("RE-ZA brutto") = dR.Item("Rechnungssumme brutto") - dR.Item("bezahlt brutto")

                'Prozent berechnen
                dR.Item("PS-KS %") = 0 '%
                dR.Item("KS-VS %") = 0 '%
                dR.Item("KS-PR %") = 0 '%
                dR.Item("KS-RE %") = 0 '%
                dR.Item("RE-ZA %") = 0 '%
                If dR.Item("Kostenschätzung brutto") <> 0 Then
                    If dR.Item("Preis brutto") <> 0 Then
                        dR.Item("PS-KS %") = (dR.Item("PS-KS brutto") / dR.Item("Preis brutto")) * 100 '  vorunterschied
                    End If
                    dR.Item("KS-VS %") = (dR.Item("KS-VS brutto") / dR.Item("Kostenschätzung brutto")) * 100 ' istvorunterschied
                    dR.Item("KS-PR %") = (dR.Item("KS-PR brutto") / dR.Item("Kostenschätzung brutto")) * 100
                    ' Unlike mode "0", KS-RE % is measured against Kostenschätzung brutto here, so
                    ' it needs no extra zero check beyond the outer one.
                    dR.Item("KS-RE %") = (dR.Item("KS-RE brutto") / dR.Item("Kostenschätzung brutto")) * 100
                    If dR.Item("Rechnungssumme brutto") <> 0 Then
                        dR.Item("RE-ZA %") = (dR.Item("RE-ZA brutto") / dR.Item("Rechnungssumme brutto")) * 100
                    End If

                End If
            Case "2"
                'Differenz Preis zu Prognose
                dR.Item("KS-PR netto") = dR.Item("Preis netto") - dR.Item("Prognose netto")
                dR.Item("KS-PR USt") = dR.Item("Preis USt") - dR.Item("Prognose USt")
                dR.Item("KS-PR brutto") = dR.Item("Preis brutto") - dR.Item("Prognose brutto")
                'Differenz Preis zu Rechnungssumme
                dR.Item("KS-RE netto") = dR.Item("Preis netto") - dR.Item("Rechnungssumme netto")
                dR.Item("KS-RE USt") = dR.Item("Preis USt") - dR.Item("Rechnungssumme USt")
                dR.Item("KS-RE brutto") = dR.Item("Preis brutto") - dR.Item("Rechnungssumme brutto")
                'Differenz Preis zu Zahlung
                dR.Item("RE-ZA netto") = dR.Item("Preis netto") - dR.Item("bezahlt netto")
                dR.Item("RE-ZA USt") = dR.Item("Preis USt") - dR.Item("bezahlt USt")
                dR.Item("RE-ZA brutto") = dR.Item("Preis brutto") - dR.Item("bezahlt brutto")

                'Prozent berechnen
                dR.Item("PS-KS %") = 0 '%
                dR.Item("KS-VS %") = 0 '%
                dR.Item("KS-PR %") = 0 '%
                dR.Item("KS-RE %") = 0 '%
                dR.Item("RE-ZA %") = 0 '%
                ' Every percentage in this mode is taken against Preis brutto; example: RE-ZA
                ' brutto 20000 over Preis brutto 80000 gives 25.
                If dR.Item("Preis brutto") <> 0 Then

                    dR.Item("PS-KS %") = (dR.Item("PS-KS brutto") / dR.Item("Preis brutto")) * 100 '  vorunterschied
                    dR.Item("KS-VS %") = (dR.Item("KS-VS brutto") / dR.Item("Preis brutto")) * 100 ' istvorunterschied
                    dR.Item("KS-PR %") = (dR.Item("KS-PR brutto") / dR.Item("Preis brutto")) * 100
                    dR.Item("KS-RE %") = (dR.Item("KS-RE brutto") / dR.Item("Preis brutto")) * 100
                    dR.Item("RE-ZA %") = (dR.Item("RE-ZA brutto") / dR.Item("Preis brutto")) * 100
                End If
        End Select



        ' Rows with Index -5 get differences and percentages only; their DSm2, DSm3 and DSeh
        ' columns are left untouched.
        If dR.Item("Index") = -5 Then
            Exit Sub
        End If


        'aus der Prognose wird der DS/m² ermittelt

        If (VELLENIA.syKonstanten.gCustOpt21 <> "J") Then

            'Fläche aus den Einheitensummen übernehmen, sonst aus dem Projekt

            If TOPSUM.xxFLwg <> 0 Then
                ' Example: Prognose netto 250000 over an area of 1250 gives 200.00; Math.Round to
                ' 2 places rounds midpoints to even by default.
                dR.Item("DSm2-netto") = Math.Round(dR.Item("Prognose netto") / TOPSUM.xxFLwg, 2)
                dR.Item("DSm2-brutto") = Math.Round(dR.Item("Prognose brutto") / TOPSUM.xxFLwg, 2)
            Else
                ' When both areas are 0 the DSm2 columns are not written at all, so they keep
                ' their previous values rather than being set to 0.
                If rPJ.PJbrugeschfl <> 0 Then
                    dR.Item("DSm2-netto") = Math.Round(dR.Item("Prognose netto") / rPJ.PJbrugeschfl, 2)
                    dR.Item("DSm2-brutto") = Math.Round(dR.Item("Prognose brutto") / rPJ.PJbrugeschfl, 2)
                End If
            End If
        Else
            ' A zero project area likewise leaves the DSm2 columns unchanged.
            If rPJ.PJbrugeschfl <> 0 Then
                dR.Item("DSm2-netto") = Math.Round(dR.Item("Prognose netto") / rPJ.PJbrugeschfl, 2)
                dR.Item("DSm2-brutto") = Math.Round(dR.Item("Prognose brutto") / rPJ.PJbrugeschfl, 2)
            End If
        End If


        'aus der Prognose wird der DS/m³ ermittelt
        If rPJ.PJkubatur > 0 Then
            dR.Item("DSm3-netto") = Math.Round(dR.Item("Prognose netto") / rPJ.PJkubatur, 2)
            dR.Item("DSm3-brutto") = Math.Round(dR.Item("Prognose brutto") / rPJ.PJkubatur, 2)
        End If


        ' With gCustOpt45 equal to "NW" the per-unit divisor is TOPSUM.xxNWges; any other value
        ' uses TOPSUM.xxTops.
        If VELLENIA.syKonstanten.gCustOpt45 = "NW" Then
            If TOPSUM.xxNWges > 0 Then
                dR.Item("DSeh-netto") = Math.Round(dR.Item("Prognose netto") / TOPSUM.xxNWges, 2)
                dR.Item("DSeh-brutto") = Math.Round(dR.Item("Prognose brutto") / TOPSUM.xxNWges, 2)
            End If
        Else
            ' As with the other divisors, a count of 0 or less skips the assignment and keeps the
            ' old DSeh values.
            If TOPSUM.xxTops > 0 Then
                dR.Item("DSeh-netto") = Math.Round(dR.Item("Prognose netto") / TOPSUM.xxTops, 2)
                dR.Item("DSeh-brutto") = Math.Round(dR.Item("Prognose brutto") / TOPSUM.xxTops, 2)
            End If
        End If
    End Sub
End Class
