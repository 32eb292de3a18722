Imports VELLENIA.syKonstanten

''' <summary>
''' Wert eines Verbraucherpreisindex (Tabelle VPV: Index VPVvpi, Monat VPVmonat, Wert VPVwert) für die
''' Indexanpassung der Mieten.
''' </summary>
Public Class VPV
    Public Property VPVwert As Decimal

    ''' <summary>
    ''' Der Indexwert im Monat des Datums (Nothing, wenn er noch nicht erfasst ist).
    ''' </summary>
    Public Function Read_VPV(ByVal nVPVvpi As String, ByVal nDatum As Date) As VPV
        Return LesenEins(Of VPV)(gCnn, "SELECT * FROM VPV WHERE VPVvpi = ? AND YEAR(VPVmonat) = ? AND MONTH(VPVmonat) = ?", "VPV", If(nVPVvpi, ""), nDatum.Year, nDatum.Month)
    End Function

    Public Shared Function Read_VPV_wert(ByVal nVPVvpi As String, ByVal nDatum As Date) As Decimal
        Dim v As VPV = New VPV().Read_VPV(nVPVvpi, nDatum)
        If v Is Nothing Then Return 0
        Return v.VPVwert
    End Function
End Class
