''' <summary>
''' Liest eine Adresse für den Verteiler eines Geschäftsfalls: Nummer, Suchbegriff und
''' Zusendekennzeichen. Eine unbekannte Adresse liefert 0 und leere Texte.
''' </summary>
Public Class Adresse_lesen

    Public aaAdnr As Long
    Public aaSube As String = ""
    Public aaZuskennz As String = ""

    Public Sub New(ByVal nADadnr As Long)
        Dim rAD As GBO.ADRESSE = GBO.ADRESSE.Read_ADRESSE(nADadnr)
        If rAD Is Nothing Then Exit Sub
        aaAdnr = rAD.ADadnr
        aaSube = rAD.ADsube
        aaZuskennz = rAD.ADzuskennz
    End Sub
End Class
