''' <summary>
''' Declares a loaded flag and two late-bound Word fields; the constructor takes contract, document,
''' date, addresses, receipt, printer and copies.
''' </summary>
Public Class Mietverwaltung_Dokumente

    Private IstGeladen As Boolean

    Private WordApp As Object
    Private WordDoc As Object

    Sub New(ByVal nVertragsnr As Long, ByVal nDokument As String, ByVal nDatum As DateTime, _
            ByVal nAdnr1 As Long, ByVal nAdnr2 As Long, ByVal nBelegnummer As Long, ByVal nDrucker As String, ByVal nCopies As Long)

    End Sub

End Class
