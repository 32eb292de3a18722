Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' Dokumentvorlage eines Projekts (Tabelle DOKVL): laufende Nummer, Bereich (Verwendung, z.B.
''' "KV", "RES", "KSW", "998" Kopfzeilen, "999" Fusszeilen), Bezeichnung und Datei unter gDokPath.
''' </summary>
Public Class DOKVL
    Public Property DVLprojektnr As Long
    Public Property DVLlfdnr As Long
    Public Property DVLbereich As String = ""
    Public Property DVLbezeichnung As String = ""
    Public Property DVLfile As String = ""

    Public Function Read_DOKVL(ByVal nProjektnr As Long, ByVal nLfdnr As Long) As DOKVL
        Return LesenEins(Of DOKVL)(gCnn, "SELECT * FROM DOKVL WHERE DVLprojektnr = ? AND DVLlfdnr = ?", "DOKVL", nProjektnr, nLfdnr)
    End Function

    ''' <summary>
    ''' Die erste Vorlage des Bereichs im Projekt (ohne eine nimmt der Aufrufer seine Vorgabe).
    ''' </summary>
    Public Function Read_DOKVL_Bereich(ByVal nProjektnr As Long, ByVal nBereich As String) As DOKVL
        ' ORDER BY DVLlfdnr makes the lowest number win when several templates share the area.
        ' With numbers 3 and 7 both in "KV", number 3 is returned.
        Return LesenEins(Of DOKVL)(gCnn, "SELECT * FROM DOKVL WHERE DVLprojektnr = ? AND DVLbereich = ? ORDER BY DVLlfdnr", "DOKVL", nProjektnr, nBereich)
    End Function

    Public Function Insert_DOKVL(ByVal nDOKVL As DOKVL) As Boolean
        ' Written through AdNeu and AdSchreiben, not Einfügen and Ändern as in the other table
        ' classes.
        Return AdNeu(gCnn, "DOKVL", nDOKVL)
    End Function

    Public Function Update_DOKVL(ByVal nDOKVL As DOKVL) As Boolean
        ' Keyed on project plus running number, matching Read_DOKVL.
        Return AdSchreiben(gCnn, "DOKVL", nDOKVL, {"DVLprojektnr", "DVLlfdnr"})
    End Function

    Public Function Delete_DOKVL(ByVal nDOKVL As DOKVL) As Boolean
        Return Ausführen(gCnn, "DELETE FROM DOKVL WHERE DVLprojektnr = ? AND DVLlfdnr = ?", "DOKVL", nDOKVL.DVLprojektnr, nDOKVL.DVLlfdnr)
    End Function
End Class

Public Class DOKVLListe
    Private mListe As New List(Of DOKVL)

    Public Sub Load_DOKVL_Liste(ByVal nLimit As String, ByVal nWhere As String, ByVal ParamArray nWerte() As Object)
        ' Unlike the other lists, nWhere may hold ? placeholders, filled from nWerte in order. For
        ' example, "WHERE DVLprojektnr = ? ORDER BY DVLlfdnr" with 12.
        mListe = Lesen(Of DOKVL)(gCnn, "SELECT " & nLimit & " * FROM DOKVL " & nWhere, "DOKVL", nWerte)
    End Sub

    Public ReadOnly Property Count_DOKVL As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_DOKVL(ByVal i As Long) As DOKVL
        ' 1-based index.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Ordner der Dokumentablage (Tabelle DOKFLR), je Projekt als Baum über FLRparent (0 = oberste
''' Ebene); Projekt 0 hält die Vorlage der Ordnerstruktur.
''' </summary>
Public Class DOKFLR
    Public Property FLRid As Long
    Public Property FLRprojektnr As Long
    ''' <summary>
    ''' Holds the FLRid of the parent folder.
    ''' </summary>
    Public Property FLRparent As Long
    Public Property FLRbezeichnung As String = ""

    Public Function Read_DOKFLR(ByVal nProjektnr As Long, ByVal nFLRid As Long) As DOKFLR
        ' The read uses project and id, while update and delete below use FLRid alone.
        Return LesenEins(Of DOKFLR)(gCnn, "SELECT * FROM DOKFLR WHERE FLRprojektnr = ? AND FLRid = ?", "DOKFLR", nProjektnr, nFLRid)
    End Function

    Public Function Insert_DOKFLR(ByVal nDOKFLR As DOKFLR) As Boolean
        Return AdNeu(gCnn, "DOKFLR", nDOKFLR)
    End Function

    Public Function Update_DOKFLR(ByVal nDOKFLR As DOKFLR) As Boolean
        ' Keyed on FLRid alone, without the project.
        Return AdSchreiben(gCnn, "DOKFLR", nDOKFLR, {"FLRid"})
    End Function

    Public Function Delete_DOKFLR(ByVal nDOKFLR As DOKFLR) As Boolean
        ' Deletes this folder only; rows whose FLRparent is its id are not removed by this
        ' statement.
        Return Ausführen(gCnn, "DELETE FROM DOKFLR WHERE FLRid = ?", "DOKFLR", nDOKFLR.FLRid)
    End Function
End Class

Public Class DOKFLRListe
    Private mListe As New List(Of DOKFLR)

    Public Sub Load_DOKFLR_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Spliced verbatim as in the other lists. For example, "WHERE FLRprojektnr = 0" loads the
        ' template structure.
        mListe = Lesen(Of DOKFLR)(gCnn, "SELECT " & nLimit & " * FROM DOKFLR " & nWhere, "DOKFLR")
    End Sub

    Public ReadOnly Property Count_DOKFLR As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_DOKFLR(ByVal i As Long) As DOKFLR
        ' 1-based index.
        Return mListe(i - 1)
    End Function
End Class
