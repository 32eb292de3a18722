Imports VELLENIA.syKonstanten

''' <summary>
''' Zahlungseingang (Tabelle ZAHLUNG): ZLGart "K" Kunde auf eine Ausgangsrechnung
''' (ZLGarechnungsnr), "T" Treuhänder auf einen Vertrag (ZLGvertragsnr).
''' </summary>
Public Class ZAHLUNG
    Public Property ZLGadnr As Long
    Public Property ZLGadnr2 As Long
    Public Property ZLGaeda As Date
    Public Property ZLGaeuser As String = ""
    Public Property ZLGarechnungsnr As Long
    Public Property ZLGart As String = ""
    Public Property ZLGbetrag As Decimal
    Public Property ZLGdatum As Date
    Public Property ZLGerda As Date
    Public Property ZLGeruser As String = ""
    Public Property ZLGloek As String = ""
    Public Property ZLGprojektnr As Long
    Public Property ZLGtext As String = ""
    Public Property ZLGvertragsnr As Long
    Public Property ZLGzahlungsnr As Long
    ' aus verknüpften Tabellen
    Public Property _KTAibanDbt As String = ""

    Public Function Read_ZAHLUNG(ByVal nZahlungsnr As Long) As ZAHLUNG
        ' Matches the single key ZLGzahlungsnr, with no join.
        Return LesenEins(Of ZAHLUNG)(gCnn, "SELECT * FROM ZAHLUNG WHERE ZLGzahlungsnr = ?", "ZAHLUNG", nZahlungsnr)
    End Function

    Public Function Insert_ZAHLUNG(ByVal nZAHLUNG As ZAHLUNG) As Boolean
        nZAHLUNG.ZLGeruser = gWinUser
        nZAHLUNG.ZLGerda = Now
        ' The creation stamp lands on the caller's object before Einfügen, which gets the object
        ' without KDB.Leerwerte.
        Return Einfügen(gCnn, "ZAHLUNG", nZAHLUNG)
    End Function

    Public Function Update_ZAHLUNG(ByVal nZAHLUNG As ZAHLUNG) As Boolean
        nZAHLUNG.ZLGaeuser = gWinUser
        nZAHLUNG.ZLGaeda = Now
        ' The row is keyed on ZLGzahlungsnr, with the creation columns named to SpaltenOhne.
        Return Ändern(gCnn, "ZAHLUNG", nZAHLUNG, {"ZLGzahlungsnr"}, SpaltenOhne(gCnn, "ZAHLUNG", "ZLGeruser", "ZLGerda"))
    End Function

    ''' <summary>
    ''' Entfernt die Zahlung (der offene Betrag der Rechnung wird vom Aufrufer neu berechnet).
    ''' </summary>
    Public Function Delete_ZAHLUNG(ByVal nZAHLUNG As ZAHLUNG) As Boolean
        ' Only ZLGzahlungsnr of the passed object is used.
        Return Ausführen(gCnn, "DELETE FROM ZAHLUNG WHERE ZLGzahlungsnr = ?", "ZAHLUNG", nZAHLUNG.ZLGzahlungsnr)
    End Function
End Class

Public Class ZAHLUNGListe
    Private mListe As New List(Of ZAHLUNG)

    Public Sub Load_ZAHLUNG_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit and nWhere are spliced in as raw SQL text, and nWhere carries its own WHERE
        ' keyword.
        mListe = Lesen(Of ZAHLUNG)(gCnn, "SELECT " & nLimit & " * FROM ZAHLUNG " & nWhere, "ZAHLUNG")
    End Sub

    Public Sub Clear_ZAHLUNG()
        ' Empties the loaded list without a database call, so Count_ZAHLUNG returns 0 until the
        ' next load.
        mListe.Clear()
    End Sub

    Public ReadOnly Property Count_ZAHLUNG As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_ZAHLUNG(ByVal i As Long) As ZAHLUNG
        ' Index handling is delegated to Eintrag, as in ZAHLPLANListe.
        Return Eintrag(mListe, i)
    End Function
End Class
