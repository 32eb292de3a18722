Imports GBO.Shared
Imports System.Windows.Forms
Imports System.Drawing
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl
#Region "Summieren der Ebenen"

    Private Sub Zeile_summieren(ByVal Ctrl As String, ByVal dR As DataRow, ByVal dTbl As DataTable)
        Dim lngGesindex, lngIndex As Long
        If Programmoptionen.PARSY1.x5 <> "N" Then
            If Ctrl = "B" Then lngGesindex = 7
            If Ctrl = "S" Then lngGesindex = 8
            If Ctrl = "I" Then lngGesindex = 1
            If Ctrl = "E" Then lngGesindex = 1
            ' For example, "4" maps to row 2, so a B call adds into rows 2 and 7. Codes 1 to 6
            ' share one row, and anything other than a single digit 0 to 9 goes to row 6.
            Select Case CStr(dR("Gew.Grp."))
                Case "0"
                    lngIndex = 1
                Case "1"
                    lngIndex = 2
                Case "2"
                    lngIndex = 2
                Case "3"
                    lngIndex = 2
                Case "4"
                    lngIndex = 2
                Case "5"
                    lngIndex = 2
                Case "6"
                    lngIndex = 2
                Case "7"
                    lngIndex = 3
                Case "8"
                    lngIndex = 4
                Case "9"
                    lngIndex = 5
                Case Else
                    lngIndex = 6
            End Select
        Else
            ' This layout has the same shape as the fixed one, scaled by dtGWS: groups in rows 1
            ' to Count, a catch-all row at Count+1, the B total at Count+2 and the S total at
            ' Count+3. With 5 rows in dtGWS this gives the fixed positions 6, 7 and 8.
            If Ctrl = "B" Then lngGesindex = dtGWS.Rows.Count + 2
            If Ctrl = "S" Then lngGesindex = dtGWS.Rows.Count + 3
            If Ctrl = "I" Then lngGesindex = 1
            If Ctrl = "E" Then lngGesindex = 1
            ' The lookup result, keyed by the group code and the project's PJland3, is used
            ' directly as the row position.
            Try
                lngIndex = GBO.A_BO.LadeCodebezeichnung_2("GEWGRUPPE", CStr(dR("Gew.Grp.")), rPJ.PJland3)
            Catch ex As Exception
                ' A failed lookup sends the row to the catch-all row instead of stopping the
                ' summation.
                lngIndex = dtGWS.Rows.Count + 1
            End Try
            ' Results above the group count are clamped as well; with 5 rows in dtGWS, a lookup
            ' result of 9 becomes row 6.
            If lngIndex > dtGWS.Rows.Count Then
                lngIndex = dtGWS.Rows.Count + 1
            End If
        End If
        ' Only an S call writes the total row position to the shared IndexGesamt; other calls
        ' leave its previous value.
        If Ctrl = "S" Then
            IndexGesamt = lngGesindex
        End If

        If Ctrl <> "I" And Ctrl <> "E" Then
            ' rrows is the row inside dTbl, so the assignments below change the table directly;
            ' dTbl must already have a row at lngIndex.
            Dim rrows As DataRow = dTbl.Rows(lngIndex)
            ' B copies the source Baulos into the group row, so the last row added decides its
            ' label; S marks the row with an asterisk.
            If Ctrl = "B" Then rrows("Baulos") = dR("Baulos")
            If Ctrl = "S" Then rrows("Baulos") = "*"
            ' Each column is added with late-bound +, so both the summary cell and the source cell
            ' must hold numeric values.
            rrows("Vorkalkulation netto") = rrows("Vorkalkulation netto") + dR("Vorkalkulation netto")
            rrows("Vorkalkulation USt") = rrows("Vorkalkulation USt") + dR("Vorkalkulation USt")
            rrows("Vorkalkulation brutto") = rrows("Vorkalkulation brutto") + dR("Vorkalkulation brutto")
            rrows("Preis netto") = rrows("Preis netto") + dR("Preis netto")
            rrows("Preis USt") = rrows("Preis USt") + dR("Preis USt")
            rrows("Preis brutto") = rrows("Preis brutto") + dR("Preis brutto")
            rrows("Kostenschätzung netto") = rrows("Kostenschätzung netto") + dR("Kostenschätzung netto")
            rrows("Kostenschätzung USt") = rrows("Kostenschätzung USt") + dR("Kostenschätzung USt")
            rrows("Kostenschätzung brutto") = rrows("Kostenschätzung brutto") + dR("Kostenschätzung brutto")
            rrows("Vergabe netto") = rrows("Vergabe netto") + dR("Vergabe netto")
            rrows("Vergabe USt") = rrows("Vergabe USt") + dR("Vergabe USt")
            rrows("Vergabe brutto") = rrows("Vergabe brutto") + dR("Vergabe brutto")
            rrows("Nachträge netto") = rrows("Nachträge netto") + dR("Nachträge netto")
            rrows("Nachträge USt") = rrows("Nachträge USt") + dR("Nachträge USt")
            rrows("Nachträge brutto") = rrows("Nachträge brutto") + dR("Nachträge brutto")
            rrows("Vergabesumme netto") = rrows("Vergabesumme netto") + dR("Vergabesumme netto")
            rrows("Vergabesumme USt") = rrows("Vergabesumme USt") + dR("Vergabesumme USt")
            rrows("Vergabesumme brutto") = rrows("Vergabesumme brutto") + dR("Vergabesumme brutto")
            rrows("KS-VS netto") = rrows("KS-VS netto") + dR("KS-VS netto")
            rrows("KS-VS USt") = rrows("KS-VS USt") + dR("KS-VS USt")
            rrows("KS-VS brutto") = rrows("KS-VS brutto") + dR("KS-VS brutto")
            rrows("Prognose netto") = rrows("Prognose netto") + dR("Prognose netto")
            rrows("Prognose USt") = rrows("Prognose USt") + dR("Prognose USt")
            rrows("Prognose brutto") = rrows("Prognose brutto") + dR("Prognose brutto")
            rrows("Prognose abzf") = rrows("Prognose abzf") + dR("Prognose abzf")
            rrows("Rechnungssumme netto") = rrows("Rechnungssumme netto") + dR("Rechnungssumme netto")
            rrows("Rechnungssumme USt") = rrows("Rechnungssumme USt") + dR("Rechnungssumme USt")
            rrows("Rechnungssumme brutto") = rrows("Rechnungssumme brutto") + dR("Rechnungssumme brutto")
            rrows("Rechnungssumme abzf") = rrows("Rechnungssumme abzf") + dR("Rechnungssumme abzf")
            rrows("bezahlt netto") = rrows("bezahlt netto") + dR("bezahlt netto")
            rrows("bezahlt USt") = rrows("bezahlt USt") + dR("bezahlt USt")
            rrows("bezahlt brutto") = rrows("bezahlt brutto") + dR("bezahlt brutto")
        End If
        ' The total row's Baulos follows the same rule as the group row; every mode except B
        ' writes an asterisk.
        If Ctrl = "B" Then dTbl.Rows(lngGesindex)("Baulos") = dR("Baulos")
        If Ctrl = "S" Then dTbl.Rows(lngGesindex)("Baulos") = "*"
        If Ctrl = "I" Then dTbl.Rows(lngGesindex)("Baulos") = "*"
        If Ctrl = "E" Then dTbl.Rows(lngGesindex)("Baulos") = "*"
        ' The total row gets exactly the same column additions as the group row, so for B and S
        ' calls it grows by the same amounts as the group row.
        With dTbl.Rows(lngGesindex)
            .Item("Vorkalkulation netto") = .Item("Vorkalkulation netto") + dR("Vorkalkulation netto")
            .Item("Vorkalkulation USt") = .Item("Vorkalkulation USt") + dR("Vorkalkulation USt")
            .Item("Vorkalkulation brutto") = .Item("Vorkalkulation brutto") + dR("Vorkalkulation brutto")
            .Item("Preis netto") = .Item("Preis netto") + dR("Preis netto")
            .Item("Preis USt") = .Item("Preis USt") + dR("Preis USt")
            .Item("Preis brutto") = .Item("Preis brutto") + dR("Preis brutto")
            .Item("Kostenschätzung netto") = .Item("Kostenschätzung netto") + dR("Kostenschätzung netto")
            .Item("Kostenschätzung USt") = .Item("Kostenschätzung USt") + dR("Kostenschätzung USt")
            .Item("Kostenschätzung brutto") = .Item("Kostenschätzung brutto") + dR("Kostenschätzung brutto")
            .Item("Vergabe netto") = .Item("Vergabe netto") + dR("Vergabe netto")
            .Item("Vergabe USt") = .Item("Vergabe USt") + dR("Vergabe USt")
            .Item("Vergabe brutto") = .Item("Vergabe brutto") + dR("Vergabe brutto")
            .Item("Nachträge netto") = .Item("Nachträge netto") + dR("Nachträge netto")
            .Item("Nachträge USt") = .Item("Nachträge USt") + dR("Nachträge USt")
            .Item("Nachträge brutto") = .Item("Nachträge brutto") + dR("Nachträge brutto")
            .Item("Vergabesumme netto") = .Item("Vergabesumme netto") + dR("Vergabesumme netto")
            .Item("Vergabesumme USt") = .Item("Vergabesumme USt") + dR("Vergabesumme USt")
            .Item("Vergabesumme brutto") = .Item("Vergabesumme brutto") + dR("Vergabesumme brutto")
            .Item("KS-VS netto") = .Item("KS-VS netto") + dR("KS-VS netto")
            .Item("KS-VS USt") = .Item("KS-VS USt") + dR("KS-VS USt")
            .Item("KS-VS brutto") = .Item("KS-VS brutto") + dR("KS-VS brutto")
            .Item("Prognose netto") = .Item("Prognose netto") + dR("Prognose netto")
            .Item("Prognose USt") = .Item("Prognose USt") + dR("Prognose USt")
            .Item("Prognose brutto") = .Item("Prognose brutto") + dR("Prognose brutto")
            .Item("Prognose abzf") = .Item("Prognose abzf") + dR("Prognose abzf")
            ' The invoice and paid columns are summed like all the others; no column is derived
            ' from another here.
            .Item("Rechnungssumme netto") = .Item("Rechnungssumme netto") + dR("Rechnungssumme netto")
            .Item("Rechnungssumme USt") = .Item("Rechnungssumme USt") + dR("Rechnungssumme USt")
            .Item("Rechnungssumme brutto") = .Item("Rechnungssumme brutto") + dR("Rechnungssumme brutto")
            .Item("Rechnungssumme abzf") = .Item("Rechnungssumme abzf") + dR("Rechnungssumme abzf")
            .Item("bezahlt netto") = .Item("bezahlt netto") + dR("bezahlt netto")
            .Item("bezahlt USt") = .Item("bezahlt USt") + dR("bezahlt USt")
            .Item("bezahlt brutto") = .Item("bezahlt brutto") + dR("bezahlt brutto")
        End With
    End Sub

#End Region

End Class
