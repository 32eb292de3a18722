Imports VELLENIA.syKonstanten

''' <summary>
''' Mieteinheit eines Mietvertrags (Tabelle MVERTRAG_TOP) mit Miete (netto/mwst/brutto), Betriebskosten (…2) und indexierten Werten (…A) ab MVTdatum.
''' </summary>
Public Class MVERTRAG_TOP
    ''' <summary>
    ''' _TOPvkadnr and _TOPeinheitenart come from the TOPS row joined on project and unit number.
    ''' Mietvertrag_aufbereitet takes the first nonzero _TOPvkadnr as landlord.
    ''' </summary>
    Public Property _TOPvkadnr As Long
    Public Property _TOPeinheitenart As String = ""
    Public Property MVTaeda As Date
    Public Property MVTaeuser As String = ""
    Public Property MVTbkindex As String = ""
    Public Property MVTbrutto As Decimal
    Public Property MVTbrutto2 As Decimal
    Public Property MVTbrutto2A As Decimal
    Public Property MVTbruttoA As Decimal
    Public Property MVTdatum As Date
    Public Property MVTdatum2 As Date
    Public Property MVTeinheitennr As String = ""
    Public Property MVTerda As Date
    Public Property MVTeruser As String = ""
    Public Property MVTloek As String = ""
    Public Property MVTmwst As Decimal
    Public Property MVTmwst2 As Decimal
    Public Property MVTmwst2A As Decimal
    Public Property MVTmwstA As Decimal
    Public Property MVTmwstproz As Decimal
    Public Property MVTmwstproz2 As Decimal
    Public Property MVTnetto As Decimal
    Public Property MVTnetto2 As Decimal
    Public Property MVTnetto2A As Decimal
    ''' <summary>
    ''' A nonzero MVTnettoA marks a unit as indexed. MVERTRAG's _UPDATE tests it, and
    ''' Mietvertrag_aufbereitet then uses the A values instead of the base values.
    ''' </summary>
    Public Property MVTnettoA As Decimal
    Public Property MVTprojektnr As Long
    Public Property MVTvertragsnr As Long

    ''' <summary>
    ''' The code-table view is joined on CTPindex = TOPeinheitenart. None of its columns is
    ''' selected, but the join lets callers sort by them, as Mietvertrag_aufbereitet does with
    ''' CTPtxt3.
    ''' </summary>
    Friend Const cSelect As String = "SELECT MVERTRAG_TOP.*, TOPvkadnr AS _TOPvkadnr, TOPeinheitenart AS _TOPeinheitenart FROM (MVERTRAG_TOP LEFT JOIN TOPS ON TOPprojektnr = MVTprojektnr AND TOPeinheitennr = MVTeinheitennr) LEFT JOIN `Abfrage CODE_POS EINHEITENART` ON `Abfrage CODE_POS EINHEITENART`.CTPindex = TOPeinheitenart"

    Public Function Read_MVERTRAG_TOP(ByVal nMVTvertragsnr As Long, ByVal nMVTeinheitennr As String) As MVERTRAG_TOP
        ' If(nMVTeinheitennr, "") binds an empty unit number when Nothing is passed. The WHERE
        ' columns are qualified with MVERTRAG_TOP because the select joins further tables.
        Return LesenEins(Of MVERTRAG_TOP)(gCnn, KDB.Abfrage(cSelect, "", "WHERE MVERTRAG_TOP.MVTvertragsnr = ? AND MVERTRAG_TOP.MVTeinheitennr = ?"), "MVERTRAG_TOP", nMVTvertragsnr, If(nMVTeinheitennr, ""))
    End Function

    Public Function Insert_MVERTRAG_TOP(ByVal nMVERTRAG_TOP As MVERTRAG_TOP) As Boolean
        ' The creator stamps are set on the caller's object before it is written.
        nMVERTRAG_TOP.MVTeruser = gWinUser
        nMVERTRAG_TOP.MVTerda = Now
        Return Einfügen(gCnn, "MVERTRAG_TOP", KDB.Leerwerte(nMVERTRAG_TOP))
    End Function

    Public Function Update_MVERTRAG_TOP(ByVal nMVERTRAG_TOP As MVERTRAG_TOP) As Boolean
        nMVERTRAG_TOP.MVTaeuser = gWinUser
        nMVERTRAG_TOP.MVTaeda = Now
        ' The key is contract plus unit number. KDB.Ohne is given MVTeruser and MVTerda, the
        ' stamps set by Insert_MVERTRAG_TOP, so that the column set written here leaves them out.
        Return Ändern(gCnn, "MVERTRAG_TOP", KDB.Leerwerte(nMVERTRAG_TOP), {"MVTvertragsnr", "MVTeinheitennr"}, KDB.Ohne(gCnn, "MVERTRAG_TOP", "MVTeruser", "MVTerda"))
    End Function

    Public Function Delete_MVERTRAG_TOP(ByVal nMVERTRAG_TOP As MVERTRAG_TOP) As Boolean
        KDB.Leerwerte(nMVERTRAG_TOP)
        ' Only this one unit row is removed. MVERTRAG.cSelect sums MVKnetto to MVKbrutto2 from
        ' these rows, so the contract totals change on its next read.
        Return Ausführen(gCnn, "DELETE FROM MVERTRAG_TOP WHERE MVTvertragsnr = ? AND MVTeinheitennr = ?", "MVERTRAG_TOP", nMVERTRAG_TOP.MVTvertragsnr, nMVERTRAG_TOP.MVTeinheitennr)
    End Function
End Class

Public Class MVERTRAG_TOPListe
    Private mListe As New List(Of MVERTRAG_TOP)

    Public Function Load_MVERTRAG_TOP_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' The list is replaced by the rows that nWhere selects, and True is returned regardless.
        mListe = Lesen(Of MVERTRAG_TOP)(gCnn, KDB.Abfrage(MVERTRAG_TOP.cSelect, nLimit, nWhere), "MVERTRAG_TOP")
        Return True
    End Function

    Public ReadOnly Property Count_MVERTRAG_TOP As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_MVERTRAG_TOP(ByVal i As Long) As MVERTRAG_TOP
        ' Position i maps to list index i-1; 0 or more than Count gives Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
