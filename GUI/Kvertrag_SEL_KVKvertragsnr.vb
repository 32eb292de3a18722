''' <summary>
''' Kaufvertrag eines Projekts auswählen (Projekt 0: alle); gesucht wird im Käufer und in der
''' Bezeichnung.
''' </summary>
Public Class Kvertrag_SEL_KVKvertragsnr
    Inherits Auswahl_Basis

    Public ErgKVKvertragsnr As Int64
    Public ErgXXXKäufer As String
    Private lProjektnr As Long

    Public Sub Kvertrag_SEL_KVKvertragsnr_show(ByVal nAnfang As Int64)
        ' Kept in lProjektnr so that every later search through Laden stays within this project; 0
        ' lists all projects.
        lProjektnr = nAnfang
        Anzeigen("")
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' OleDb parameters are positional, so the values follow the order of the question marks.
        ' An empty search lets every row through. The inner query names the columns so the outer
        ' WHERE can filter on Käufer.
        Return Abfrage("SELECT * FROM (SELECT KVKvertragsnr AS Vertrag, KVKprojektnr AS Projekt, KVKbezeichnung AS Bezeichnung," &
                       " (SELECT ADsube FROM ADRESSE WHERE ADadnr = KVKadnr) AS Käufer, KVKdatum AS Datum FROM KVERTRAG" &
                       " WHERE (KVKloek IS NULL OR KVKloek <> '*') AND (? = 0 OR KVKprojektnr = ?)) V" &
                       " WHERE Käufer LIKE ? OR Bezeichnung LIKE ? OR ? = '' ORDER BY Projekt, Vertrag",
                       lProjektnr, lProjektnr, Muster(nSuche), Muster(nSuche), nSuche)
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ErgKVKvertragsnr = Zahl(nRow("Vertrag"))
        ErgXXXKäufer = Text(nRow("Käufer"))
    End Sub
End Class
