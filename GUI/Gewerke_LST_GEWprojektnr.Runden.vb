Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits UserControl


    ''' <summary>
    ''' Rounds nWert to the nearest 0.05 only when gPJwcd equals "CHF".
    ''' </summary>
    Private Function Runden(ByVal nWert As Double) As Double
        If (VELLENIA.syKonstanten.gPJwcd = "CHF") Then
            ' Rounds to 0.05 steps: 12.37 * 20 = 247.4, rounded 247, / 20 = 12.35.
            Return VELLENIA.syFunktionen.MathRound(nWert * 20, 0) / 20
        Else
            ' For any other value of gPJwcd, the amount comes back unchanged at full precision.
            Return nWert
        End If
    End Function

End Class
