Imports VELLENIA.syKonstanten

''' <summary>
''' Mietvorschreibung eines Monats je Einheit (Tabelle MVERTRAG_VST).
''' </summary>
Public Class MVERTRAG_VST
    Public Property MVSbrutto As Decimal
    Public Property MVSbrutto2 As Decimal
    Public Property MVSbruttoG As Decimal
    Public Property MVSeinheitennr As String = ""
    Public Property MVSmonat As Date
    Public Property MVSmwst As Decimal
    Public Property MVSmwst2 As Decimal
    Public Property MVSmwstproz As Decimal
    Public Property MVSmwstproz2 As Decimal
    Public Property MVSnetto As Decimal
    Public Property MVSnetto2 As Decimal
    Public Property MVSprojektnr As Long
    Public Property MVSvertragsnr As Long

    Friend Const cSelect As String = "SELECT * FROM MVERTRAG_VST"

    Public Function Insert_MVERTRAG_VST(ByVal nMVERTRAG_VST As MVERTRAG_VST) As Boolean
        ' One row is written per contract, month and unit; Load_MVERTRAG_VST_Liste_Jahr later adds
        ' these rows up per unit.
        Return Einfügen(gCnn, "MVERTRAG_VST", KDB.Leerwerte(nMVERTRAG_VST))
    End Function

End Class

Public Class MVERTRAG_VSTListe
    Private mListe As New List(Of MVERTRAG_VST)

    ''' <summary>
    ''' Jahressummen des Vertrags je Einheit.
    ''' </summary>
    Public Function Load_MVERTRAG_VST_Liste_Jahr(ByVal nMVERTRAG As MVERTRAG, ByVal nJahr As Long) As Boolean
        ' The result has one row per unit of the contract. Amounts are summed over the year's
        ' months, while project number and VAT percentages are taken as MAX. A unit with twelve
        ' months at MVSnetto 500 yields one row with 6000. MVSmonat is not selected, and only
        ' MVKvertragsnr is read from nMVERTRAG.
        mListe = Lesen(Of MVERTRAG_VST)(gCnn, "SELECT MVSvertragsnr, MVSeinheitennr, MAX(MVSprojektnr) AS MVSprojektnr, MAX(MVSmwstproz) AS MVSmwstproz, MAX(MVSmwstproz2) AS MVSmwstproz2, " &
            "SUM(MVSnetto) AS MVSnetto, SUM(MVSmwst) AS MVSmwst, SUM(MVSbrutto) AS MVSbrutto, SUM(MVSnetto2) AS MVSnetto2, SUM(MVSmwst2) AS MVSmwst2, SUM(MVSbrutto2) AS MVSbrutto2, SUM(MVSbruttoG) AS MVSbruttoG " &
            "FROM MVERTRAG_VST WHERE MVSvertragsnr = ? AND YEAR(MVSmonat) = ? GROUP BY MVSvertragsnr, MVSeinheitennr ORDER BY MVSeinheitennr", "MVERTRAG_VST", nMVERTRAG.MVKvertragsnr, nJahr)
        Return True
    End Function

    Public ReadOnly Property Count_MVERTRAG_VST As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_MVERTRAG_VST(ByVal i As Long) As MVERTRAG_VST
        ' Positions are 1-based, so position 1 is the first unit in MVSeinheitennr order;
        ' out-of-range positions give Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
