Imports VELLENIA.syKonstanten

''' <summary>
''' Gewerkvorlage (Tabelle GEWERK_VORLAGE): Kopf einer Vorlage für Gewerkpläne.
''' </summary>
Public Class GEWERK_VORLAGE
    Public Property GWKaeda As Date
    Public Property GWKaeuser As String = ""
    Public Property GWKbemerkung As String = ""
    Public Property GWKbezeichnung As String = ""
    Public Property GWKerda As Date
    Public Property GWKeruser As String = ""
    Public Property GWKgwvorlage As String = ""
    Public Property GWKland As String = ""
    Public Property GWKloek As String = ""

    Friend Const cSelect As String = "SELECT * FROM GEWERK_VORLAGE"

    Public Function Read_GEWERK_VORLAGE(ByVal nGWKgwvorlage As String) As GEWERK_VORLAGE
        ' Looks up one template header by its key GWKgwvorlage through the shared cSelect text; a
        ' Nothing key is sent as an empty string, so the single ? placeholder always gets a string
        ' value.
        Return LesenEins(Of GEWERK_VORLAGE)(gCnn, KDB.Abfrage(cSelect, "", "WHERE GEWERK_VORLAGE.GWKgwvorlage = ?"), "GEWERK_VORLAGE", If(nGWKgwvorlage, ""))
    End Function

    Public Function Insert_GEWERK_VORLAGE(ByVal nGEWERK_VORLAGE As GEWERK_VORLAGE) As Boolean
        ' The creator stamp is written onto the caller's object before inserting, so the instance
        ' carries GWKeruser and GWKerda afterwards.
        nGEWERK_VORLAGE.GWKeruser = gWinUser
        nGEWERK_VORLAGE.GWKerda = Now
        Return Einfügen(gCnn, "GEWERK_VORLAGE", KDB.Leerwerte(nGEWERK_VORLAGE))
    End Function

    Public Function Update_GEWERK_VORLAGE(ByVal nGEWERK_VORLAGE As GEWERK_VORLAGE) As Boolean
        nGEWERK_VORLAGE.GWKaeuser = gWinUser
        nGEWERK_VORLAGE.GWKaeda = Now
        ' The row is matched on GWKgwvorlage alone; only GWKaeuser and GWKaeda are stamped here,
        ' while the creation columns GWKeruser and GWKerda are named to KDB.Ohne as the last
        ' argument to Ändern.
        Return Ändern(gCnn, "GEWERK_VORLAGE", KDB.Leerwerte(nGEWERK_VORLAGE), {"GWKgwvorlage"}, KDB.Ohne(gCnn, "GEWERK_VORLAGE", "GWKeruser", "GWKerda"))
    End Function

End Class

