''' <summary>
''' Die Liquidität eines Projekts für die Liquiditätsvorschau (Listendruck) berechnen: dieselbe
''' Rechnung wie im Projektdetail, auf dem Projekt, das PROJEKT_DTL dafür ohne Fenster lädt.
''' </summary>
Public Class Liquidität
    Public Function Liquidität_Berechnen(ByVal nProjekt As GBO.PROJEKT, ByVal nPruef As Boolean) As Boolean
        Using dtl As New PROJEKT_DTL
            dtl.PROJEKT_DTL_show("", New PROJEKT_Args(nProjekt))
            Return dtl.Liquidität_Berechnen(nPruef)
        End Using
    End Function
End Class
