Imports VELLENIA.syKonstanten

''' <summary>
''' Umbuchungs-Historie eines Gewerks (Tabelle GEWHST): Betrag, der von Gewerk GWHgewgruppe/GWHgewerknr
''' auf Gewerk GWHgewgruppe2/GWHgewerknr2 umgebucht wurde; _GEWbezeichnung ist die des Zielgewerks.
''' </summary>
Public Class GEWHST
    Public Property _GEWbezeichnung As String = ""
    Public Property GWHaeda As Date
    Public Property GWHaeuser As String = ""
    Public Property GWHbaulos As String = ""
    Public Property GWHbetrag As Decimal
    Public Property GWHbezeichnung As String = ""
    Public Property GWHgewerknr As String = ""
    Public Property GWHgewerknr2 As String = ""
    Public Property GWHgewgruppe As String = ""
    Public Property GWHgewgruppe2 As String = ""
    Public Property GWHid As Long
    Public Property GWHprojektnr As Long

    ''' <summary>
    ''' The LEFT JOIN matches GEWERKE on the target trade (GWHgewgruppe2, GWHgewerknr2) within the
    ''' same project and lot. A history row whose target trade is missing is therefore still
    ''' returned, just without a designation.
    ''' </summary>
    Friend Const cSelect As String = "SELECT GEWHST.*, GEWbezeichnung AS _GEWbezeichnung FROM GEWHST LEFT JOIN GEWERKE ON GEWprojektnr = GWHprojektnr AND GEWbaulos = GWHbaulos AND GEWgewgruppe = GWHgewgruppe2 AND GEWgewerknr = GWHgewerknr2"

    Public Function Read_GEWHST(ByVal nGWHid As Long) As GEWHST
        ' Reads one entry by GWHid, together with the target trade's designation from cSelect.
        Return LesenEins(Of GEWHST)(gCnn, KDB.Abfrage(cSelect, "", "WHERE GEWHST.GWHid = ?"), "GEWHST", nGWHid)
    End Function

    Public Function Insert_GEWHST(ByVal nGEWHST As GEWHST) As Boolean
        ' No change stamps are set here; GWHaeuser and GWHaeda are passed on as the caller left
        ' them.
        Return Einfügen(gCnn, "GEWHST", KDB.Leerwerte(nGEWHST))
    End Function

    Public Function Delete_GEWHST(ByVal nGEWHST As GEWHST) As Boolean
        ' Deletion needs only GWHid; all other fields of the passed object are ignored.
        Return Ausführen(gCnn, "DELETE FROM GEWHST WHERE GWHid = ?", "GEWHST", nGEWHST.GWHid)
    End Function
End Class

Public Class GEWHSTListe
    Private mListe As New List(Of GEWHST)

    Public Function Load_GEWHST_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' The list is built from the same cSelect as Read, so each entry also carries
        ' _GEWbezeichnung of its target trade.
        mListe = Lesen(Of GEWHST)(gCnn, KDB.Abfrage(GEWHST.cSelect, nLimit, nWhere), "GEWHST")
        Return True
    End Function

    Public ReadOnly Property Count_GEWHST As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GEWHST(ByVal i As Long) As GEWHST
        ' 1-based; an index outside 1 to Count returns Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
