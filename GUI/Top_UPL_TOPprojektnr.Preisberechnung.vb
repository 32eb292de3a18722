' Keeps one row of the grid's DataTable consistent after a cell edit. It mirrors the two floor
' areas into each other, derives net sale prices from gross ones using the project percentage in
' rPJ.PJustproz, fills actual (IST) and portal prices from base plus adjustment, and recomputes
' the WBF amount from area. All writes go straight into the DataRow. Most derived fields are
' filled only while they are zero, so values the user typed are kept. The handler reads class
' state rPJ, nMwstEnthalten, nFaktor, nRunden and dT.
Imports VELLENIA

Partial Public Class Top_UPL_TOPprojektnr
	Inherits UserControl

#Region "Events"

	Private Sub UltraGrid1_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) _
			Handles UltraGrid1.AfterCellUpdate
		Trace.WriteLine("AfterCellUpdate : " & e.Cell.Column.Key)

		' The row is looked up by the grid's active row index in dT, so grid row order must match
		' table row order.
		Dim drOld As DataRow = Me.dT.Rows(UltraGrid1.ActiveRow.Index)
		' True only when WFL was edited while NFL is still zero; it also feeds bWBF_N further
		' down.
		Dim bNFL As Boolean = (e.Cell.Column.Key = "WFL m²") And (drOld("NFL m²") = 0)
		' Copying WFL into NFL here also refreshes the subsidy below, as an NFL edit would.
		If (bNFL) Then drOld("NFL m²") = drOld("WFL m²")
		Dim bWFL As Boolean = (e.Cell.Column.Key = "NFL m²") And (drOld("WFL m²") = 0)
		If (bWFL) Then drOld("WFL m²") = drOld("NFL m²")

		' wenn Brutto φ netto leer ist, wird Wert in Netto übernommen 
		Dim bVK As Boolean = (e.Cell.Column.Key = "VK-Brutto") Or (e.Cell.Column.Key = "VK-Brutto +/-") Or (e.Cell.Column.Key = "VK-Brutto IST") Or (e.Cell.Column.Key = "VK-Netto") Or (e.Cell.Column.Key = "VK-Netto +/-") Or (e.Cell.Column.Key = "VK-Netto IST")

		If (bVK) Then

			If e.Cell.Column.Key = "VK-Brutto" Then
				If rPJ.PJustproz <> 0 Then
					If drOld("VK-Netto") = 0 Then
						If (nMwstEnthalten = "J") Then
							' With "J" the percentage is contained in gross and extracted; with
							' "N" p% of gross is subtracted. The value is divided by 100 before
							' rounding and multiplied back after, so nRunden counts places of the
							' hundreds value. Example: gross 119000, p 19, nFaktor 0 gives 119000
							' - 19000 = 100000, then 1000 after scaling, then 100000 net. Any
							' other flag value leaves net at zero.
							drOld("VK-Netto") = syFunktionen.MathRound((drOld("VK-Brutto") + nFaktor - (drOld("VK-Brutto") * rPJ.PJustproz / (100 + rPJ.PJustproz))) / 100, nRunden) * 100
						End If
						If (nMwstEnthalten = "N") Then
							drOld("VK-Netto") = syFunktionen.MathRound((drOld("VK-Brutto") + nFaktor - (drOld("VK-Brutto") * rPJ.PJustproz / 100)) / 100, nRunden) * 100
						End If
					End If
				Else
					' Without a percentage, net simply equals gross.
					If drOld("VK-Netto") = 0 Then drOld("VK-Netto") = drOld("VK-Brutto")
				End If
				If drOld("VK-Brutto IST") = 0 Then drOld("VK-Brutto IST") = drOld("VK-Brutto")

				If rPJ.PJustproz <> 0 Then
					If drOld("VK-Netto IST") = 0 Then
						If (nMwstEnthalten = "J") Then
							drOld("VK-Netto IST") = syFunktionen.MathRound((drOld("VK-Brutto IST") + nFaktor - drOld("VK-Brutto IST") * rPJ.PJustproz / (100 + rPJ.PJustproz)) / 100, nRunden) * 100
						End If
						If (nMwstEnthalten = "N") Then
							drOld("VK-Netto IST") = syFunktionen.MathRound((drOld("VK-Brutto IST") + nFaktor - drOld("VK-Brutto IST") * rPJ.PJustproz / 100) / 100, nRunden) * 100
						End If
					End If
				Else
					If drOld("VK-Netto IST") = 0 Then drOld("VK-Netto IST") = drOld("VK-Brutto IST")
					' Second fallback, used when gross IST was zero as well.
					If drOld("VK-Netto IST") = 0 Then drOld("VK-Netto IST") = drOld("VK-Netto")
				End If

				' Unless option 11 is "N", both IST values are forced to base plus adjustment,
				' overwriting the defaults just set. Example: 200000 + 5000 gives 205000.
				If syKonstanten.gCustOpt11 <> "N" Then
					drOld("VK-Brutto IST") = drOld("VK-Brutto") + drOld("VK-Brutto +/-")
					drOld("VK-Netto IST") = drOld("VK-Netto") + drOld("VK-Netto +/-")
				End If
				' The portal price is seeded only once, while it is zero; later edits never change
				' it here.
				If drOld("VK-Brutto Portal") = 0 Then drOld("VK-Brutto Portal") = drOld("VK-Brutto IST")
			End If
			If e.Cell.Column.Key = "VK-Brutto +/-" Then
				If rPJ.PJustproz <> 0 Then
					If drOld("VK-Netto +/-") = 0 Then
						If (nMwstEnthalten = "J") Then
							drOld("VK-Netto +/-") = syFunktionen.MathRound((drOld("VK-Brutto +/-") + nFaktor - drOld("VK-Brutto +/-") * rPJ.PJustproz / (100 + rPJ.PJustproz)) / 100, nRunden) * 100
						End If
						If (nMwstEnthalten = "N") Then
							drOld("VK-Netto +/-") = syFunktionen.MathRound((drOld("VK-Brutto +/-") + nFaktor - drOld("VK-Brutto +/-") * rPJ.PJustproz / 100) / 100, nRunden) * 100
						End If
					End If
				Else
					If drOld("VK-Netto +/-") = 0 Then drOld("VK-Netto +/-") = drOld("VK-Brutto +/-")
				End If
				' For adjustment edits, IST is always recomputed, whatever option 11 holds.
				drOld("VK-Brutto IST") = drOld("VK-Brutto") + drOld("VK-Brutto +/-")
				drOld("VK-Netto IST") = drOld("VK-Netto") + drOld("VK-Netto +/-")
				If drOld("VK-Brutto Portal") = 0 Then drOld("VK-Brutto Portal") = drOld("VK-Brutto IST")
			End If
			If e.Cell.Column.Key = "VK-Brutto IST" Then
				' Clearing IST to zero restores it from base plus adjustment before net IST is
				' derived.
				If drOld("VK-Brutto IST") = 0 Then drOld("VK-Brutto IST") = drOld("VK-Brutto") + drOld("VK-Brutto +/-")
				If rPJ.PJustproz <> 0 Then
					If drOld("VK-Netto IST") = 0 Then
						If (nMwstEnthalten = "J") Then
							drOld("VK-Netto IST") = syFunktionen.MathRound((drOld("VK-Brutto IST") + nFaktor - drOld("VK-Brutto IST") * rPJ.PJustproz / (100 + rPJ.PJustproz)) / 100, nRunden) * 100
						End If
						If (nMwstEnthalten = "N") Then
							drOld("VK-Netto IST") = syFunktionen.MathRound((drOld("VK-Brutto IST") + nFaktor - drOld("VK-Brutto IST") * rPJ.PJustproz / 100) / 100, nRunden) * 100
						End If
					End If
				Else
					If drOld("VK-Netto IST") = 0 Then drOld("VK-Netto IST") = drOld("VK-Brutto IST")
					If drOld("VK-Netto IST") = 0 Then drOld("VK-Netto IST") = drOld("VK-Netto")
				End If
				If drOld("VK-Brutto Portal") = 0 Then drOld("VK-Brutto Portal") = drOld("VK-Brutto IST")
			End If
			If e.Cell.Column.Key = "VK-Netto" Then
				If rPJ.PJustproz <> 0 Then
					' Net is recomputed from gross only when the user cleared it; a typed nonzero
					' net value is kept.
					If drOld("VK-Netto") = 0 Then
						If (nMwstEnthalten = "J") Then
							drOld("VK-Netto") = syFunktionen.MathRound((drOld("VK-Brutto") + nFaktor - drOld("VK-Brutto") * rPJ.PJustproz / (100 + rPJ.PJustproz)) / 100, nRunden) * 100
						End If
						If (nMwstEnthalten = "N") Then
							drOld("VK-Netto") = syFunktionen.MathRound((drOld("VK-Brutto") + nFaktor - drOld("VK-Brutto") * rPJ.PJustproz / 100) / 100, nRunden) * 100
						End If
					End If
				Else
					If drOld("VK-Netto") = 0 Then drOld("VK-Netto") = drOld("VK-Brutto")
				End If
				If syKonstanten.gCustOpt11 <> "N" Then
					drOld("VK-Netto IST") = drOld("VK-Netto") + drOld("VK-Netto +/-")
				End If
				If drOld("VK-Netto Portal") = 0 Then drOld("VK-Netto Portal") = drOld("VK-Netto IST")
			End If
			If e.Cell.Column.Key = "VK-Netto +/-" Then
				If rPJ.PJustproz <> 0 Then
					If drOld("VK-Netto +/-") = 0 Then
						If (nMwstEnthalten = "J") Then
							drOld("VK-Netto +/-") = syFunktionen.MathRound((drOld("VK-Brutto +/-") + nFaktor - drOld("VK-Brutto +/-") * rPJ.PJustproz / (100 + rPJ.PJustproz)) / 100, nRunden) * 100
						End If
						If (nMwstEnthalten = "N") Then
							drOld("VK-Netto +/-") = syFunktionen.MathRound((drOld("VK-Brutto +/-") + nFaktor - drOld("VK-Brutto +/-") * rPJ.PJustproz / 100) / 100, nRunden) * 100
						End If
					End If
				Else
					If drOld("VK-Netto +/-") = 0 Then drOld("VK-Netto +/-") = drOld("VK-Brutto +/-")
				End If
				' Like the gross adjustment branch, net IST is recomputed unconditionally here.
				drOld("VK-Netto IST") = drOld("VK-Netto") + drOld("VK-Netto +/-")
				If drOld("VK-Netto Portal") = 0 Then drOld("VK-Netto Portal") = drOld("VK-Netto IST")
			End If
			If e.Cell.Column.Key = "VK-Netto IST" Then
				If rPJ.PJustproz <> 0 Then
					If drOld("VK-Netto IST") = 0 Then
						If (nMwstEnthalten = "J") Then
							drOld("VK-Netto IST") = syFunktionen.MathRound((drOld("VK-Brutto IST") + nFaktor - drOld("VK-Brutto IST") * rPJ.PJustproz / (100 + rPJ.PJustproz)) / 100, nRunden) * 100
						End If
						If (nMwstEnthalten = "N") Then
							drOld("VK-Netto IST") = syFunktionen.MathRound((drOld("VK-Brutto IST") + nFaktor - drOld("VK-Brutto IST") * rPJ.PJustproz / 100) / 100, nRunden) * 100
						End If
					End If
				Else
					If drOld("VK-Netto IST") = 0 Then drOld("VK-Netto IST") = drOld("VK-Brutto IST")
					If drOld("VK-Netto IST") = 0 Then drOld("VK-Netto IST") = drOld("VK-Netto")
				End If
				If drOld("VK-Netto Portal") = 0 Then drOld("VK-Netto Portal") = drOld("VK-Netto IST")
			End If

		End If

		' Fires for a direct NFL edit and also when NFL was just copied from WFL, but only on rows
		' flagged WBF.
		Dim bWBF_N As Boolean = ((e.Cell.Column.Key = "NFL m²") Or bNFL) And (drOld("WBF") = True)
		If bWBF_N Then
			' e.Cell.Value is the edited area. After a WFL-to-NFL copy, that area equals NFL. A
			' cap of zero means no cap.
			If (rPJ.PJwbfmax = 0) Or (rPJ.PJwbfmax > e.Cell.Value) Then
				' Subtracting 49 before rounding to whole hundreds biases the result downward.
				' Example: PJWBF 500, NFL 80.3 gives 40150 - 49 = 40101, then 401.01, rounded to
				' 401, then 40100.
				drOld("WBF Betrag") = syFunktionen.MathRound(((drOld("PJWBF") * drOld("NFL m²") - 49) / 100), 0) * 100
			Else
				' When the area reaches the cap, the cap area is used instead of NFL.
				drOld("WBF Betrag") = syFunktionen.MathRound(((drOld("PJWBF") * rPJ.PJwbfmax - 49) / 100), 0) * 100
			End If
			' A positive fixed amount overrides the area-based result.
			If rPJ.PJwbffix > 0 Then
				drOld("WBF Betrag") = rPJ.PJwbffix
			End If
		End If

		Dim bWBF_Y As Boolean = (e.Cell.Column.Key = "WBF")
		If bWBF_Y Then
			' Ticking WBF computes the amount with the same rules; unticking resets it to zero.
			If e.Cell.Value = True Then
				If (rPJ.PJwbfmax = 0) Or (rPJ.PJwbfmax > drOld("NFL m²")) Then
					drOld("WBF Betrag") = syFunktionen.MathRound(((drOld("PJWBF") * drOld("NFL m²") - 49) / 100), 0) * 100
				Else
					drOld("WBF Betrag") = syFunktionen.MathRound(((drOld("PJWBF") * rPJ.PJwbfmax - 49) / 100), 0) * 100
				End If
				If rPJ.PJwbffix > 0 Then
					drOld("WBF Betrag") = rPJ.PJwbffix
				End If
			Else
				drOld("WBF Betrag") = 0
			End If
		End If
	End Sub

#End Region

End Class
