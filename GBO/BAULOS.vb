Imports VELLENIA.syKonstanten

''' <summary>
''' Baulos eines Projekts (Tabelle BAULOS): Anschrift, Bautermine (…VS = Termin steht fest),
''' Wohnbauförderung und Energiekennzahlen.
''' </summary>
Public Class BAULOS
    Public Property BLaeda As Date
    Public Property BLaeuser As String = ""
    Public Property BLanschrift As String = ""
    Public Property BLbaubeginn As Date
    Public Property BLbaubeginnVS As Boolean
    Public Property BLbaulos As String = ""
    Public Property BLbemerkung As String = ""
    Public Property BLbezug As Date
    Public Property BLbezugVS As Boolean
    Public Property BLdach As Date
    Public Property BLdachVS As Boolean
    Public Property BLerda As Date
    Public Property BLeruser As String = ""
    Public Property BLfenster As Date
    Public Property BLfensterVS As Boolean
    Public Property BLfertigdat As Date
    Public Property BLfertigdatVS As Boolean
    Public Property BLfliesen As Date
    Public Property BLfliesenVS As Boolean
    Public Property BLgarantie As Date
    Public Property BLgrundkosten As Decimal
    Public Property BLhwbklasse As String = ""
    Public Property BLhwbwert As Decimal
    Public Property BLinstall As Date
    Public Property BLinstallVS As Boolean
    Public Property BLloek As String = ""
    Public Property BLprojektnr As Long
    Public Property BLrohbau As Date
    Public Property BLrohbauVS As Boolean
    Public Property BLsort As Decimal
    Public Property BLwbf As Decimal
    Public Property BLwbffix As Decimal

    ''' <summary>
    ''' Nothing as baulos is sent as "". Returns Nothing when no row matches and also after a
    ''' database error.
    ''' </summary>
    Public Function Read_BAULOS(ByVal nProjektnr As Long, ByVal nBaulos As String) As BAULOS
        Return LesenEins(Of BAULOS)(gCnn, "SELECT * FROM BAULOS WHERE BLprojektnr = ? AND BLbaulos = ?", "BAULOS", nProjektnr, If(nBaulos, ""))
    End Function

    ''' <summary>
    ''' The creator and creation time are set before the insert, so the caller's values for them are
    ''' replaced.
    ''' </summary>
    Public Function Insert_BAULOS(ByVal nBAULOS As BAULOS) As Boolean
        nBAULOS.BLeruser = gWinUser
        nBAULOS.BLerda = Now
        Return Einfügen(gCnn, "BAULOS", nBAULOS)
    End Function

    Public Function Update_BAULOS(ByVal nBAULOS As BAULOS) As Boolean
        nBAULOS.BLaeuser = gWinUser
        nBAULOS.BLaeda = Now
        ' BLprojektnr and BLbaulos form the WHERE. BLeruser and BLerda are left out of the column
        ' list, so an update never overwrites the creation data.
        Return Ändern(gCnn, "BAULOS", nBAULOS, {"BLprojektnr", "BLbaulos"}, SpaltenOhne(gCnn, "BAULOS", "BLeruser", "BLerda"))
    End Function

    ''' <summary>
    ''' Entfernt das Baulos (die Liste zeigt alle Baulose des Projekts).
    ''' </summary>
    Public Function Delete_BAULOS(ByVal nBAULOS As BAULOS) As Boolean
        ' Deletes the row itself rather than marking BLloek.
        Return Ausführen(gCnn, "DELETE FROM BAULOS WHERE BLprojektnr = ? AND BLbaulos = ?", "BAULOS", nBAULOS.BLprojektnr, nBAULOS.BLbaulos)
    End Function
End Class

Public Class BAULOSListe
    Private mListe As New List(Of BAULOS)

    Public Sub Load_BAULOS_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit goes between SELECT and *, for example TOP 100 or "", and nWhere is appended
        ' unchanged. It must therefore be empty or start with WHERE or ORDER BY. After a database
        ' error the list is empty.
        mListe = Lesen(Of BAULOS)(gCnn, "SELECT " & nLimit & " * FROM BAULOS " & nWhere, "BAULOS")
    End Sub

    Public ReadOnly Property Count_BAULOS As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_BAULOS(ByVal i As Long) As BAULOS
        ' The index starts at 1; 0 or any index past Count returns Nothing.
        Return Eintrag(mListe, i)
    End Function
End Class
