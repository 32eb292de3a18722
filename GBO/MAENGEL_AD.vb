Imports VELLENIA.syKonstanten

''' <summary>
''' Weiterer Unternehmer eines Mangels (Tabelle MAENGEL_AD).
''' </summary>
Public Class MAENGEL_AD
    ''' <summary>
    ''' MNAid holds the MNGid of the defect, which is why Delete_MAENGEL removes rows by MNAid;
    ''' MNAid together with the contractor's MNAadnr identifies one row.
    ''' </summary>
    Public Property MNAadnr As Long
    Public Property MNAid As Long
    Public Property _ADsubeU As String = ""

    ''' <summary>
    ''' The LEFT JOIN keeps a row whose MNAadnr has no matching address; _ADsubeU then gets no name
    ''' from ADRESSE.
    ''' </summary>
    Friend Const cSelect As String = "SELECT MAENGEL_AD.*, ADsube AS _ADsubeU FROM MAENGEL_AD LEFT JOIN ADRESSE ON ADadnr = MNAadnr"

    Public Function Insert_MAENGEL_AD(ByVal nMAENGEL_AD As MAENGEL_AD) As Boolean
        Return Einfügen(gCnn, "MAENGEL_AD", KDB.Leerwerte(nMAENGEL_AD))
    End Function

    Public Function Delete_MAENGEL_AD(ByVal nMAENGEL_AD As MAENGEL_AD) As Boolean
        ' Both columns are matched, so only this one contractor is removed from the defect.
        Return Ausführen(gCnn, "DELETE FROM MAENGEL_AD WHERE MNAid = ? AND MNAadnr = ?", "MAENGEL_AD", nMAENGEL_AD.MNAid, nMAENGEL_AD.MNAadnr)
    End Function
End Class

Public Class MAENGEL_ADListe
    Private mListe As New List(Of MAENGEL_AD)

    Public Function Load_MAENGEL_AD_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' Replaces the list and always returns True; Get_MAENGEL_AD counts from 1 and gives
        ' Nothing outside 1 to Count.
        mListe = Lesen(Of MAENGEL_AD)(gCnn, KDB.Abfrage(MAENGEL_AD.cSelect, nLimit, nWhere), "MAENGEL_AD")
        Return True
    End Function

    Public ReadOnly Property Count_MAENGEL_AD As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_MAENGEL_AD(ByVal i As Long) As MAENGEL_AD
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
