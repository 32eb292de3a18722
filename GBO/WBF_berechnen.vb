Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Berechnet die Wohnbauförderung (TOPwbfauto) der geförderten Einheiten (TOPwbf) eines Projekts
''' neu, nur die des Bauloses nBaulos, wenn es eines nennt: Satz des Bauloses (BLwbf, sonst PJwbf)
''' × Wohnfläche, höchstens × PJwbfmax, (Betrag − 49) / 100 gerundet × 100; ein fester Betrag
''' (BLwbffix beim Baulossatz, sonst PJwbffix) ersetzt den berechneten.
''' </summary>
Public Class WBF_berechnen

    Public Sub New(ByVal nProjekt As PROJEKT, ByVal nBaulos As BAULOS)
        Try
            Dim baulose As New Dictionary(Of String, BAULOS)(StringComparer.OrdinalIgnoreCase)
            For Each b As BAULOS In Lesen(Of BAULOS)(gCnn, "SELECT * FROM BAULOS WHERE BLprojektnr = ?", "BAULOS", nProjekt.PJprojektnr)
                baulose(b.BLbaulos) = b
            Next
            If nBaulos IsNot Nothing AndAlso nBaulos.BLbaulos <> "" Then baulose(nBaulos.BLbaulos) = nBaulos
            Dim sql As String = "SELECT * FROM TOPS WHERE TOPprojektnr = ? AND TOPwbf <> 0"
            Dim werte As New List(Of Object) From {nProjekt.PJprojektnr}
            If nBaulos IsNot Nothing AndAlso nBaulos.BLbaulos <> "" Then
                sql &= " AND TOPbaulos = ?"
                werte.Add(nBaulos.BLbaulos)
            End If
            For Each t As TOPS In Lesen(Of TOPS)(gCnn, sql, "TOPS", werte.ToArray)
                Dim bl As BAULOS = Nothing
                baulose.TryGetValue(t.TOPbaulos, bl)
                t.TOPwbfauto = Betrag(nProjekt, bl, t.TOPwohnflaeche)
                Ändern(gCnn, "TOPS", t, {"TOPprojektnr", "TOPeinheitennr"}, {"TOPwbfauto"})
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in WBF_berechnen", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Der Förderbetrag einer Einheit mit der Wohnfläche nFläche.
    ''' </summary>
    Friend Shared Function Betrag(ByVal nPJ As PROJEKT, ByVal nBL As BAULOS, ByVal nFläche As Decimal) As Decimal
        Dim fläche As Decimal = If(nPJ.PJwbfmax = 0 OrElse nPJ.PJwbfmax > nFläche, nFläche, nPJ.PJwbfmax)
        If nBL IsNot Nothing AndAlso nBL.BLwbf > 0 Then
            If nBL.BLwbffix > 0 Then Return nBL.BLwbffix
            Return syFunktionen.MathRound((nBL.BLwbf * fläche - 49) / 100, 0) * 100
        End If
        If nPJ.PJwbffix > 0 Then Return nPJ.PJwbffix
        Return syFunktionen.MathRound((nPJ.PJwbf * fläche - 49) / 100, 0) * 100
    End Function
End Class
