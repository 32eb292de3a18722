Imports VELLENIA.syKonstanten

''' <summary>
''' Werkvertrag (Tabelle WVERTRAG): Auftrag an einen Unternehmer für ein Gewerk mit Vergabesumme
''' (vs), Nachträgen (nt), Prognose pr = vs + alle Nachträge, vp = vs + gewichtete Nachträge (npr,
''' nvp die Nachtragsanteile), Rechnungen (re) und Zahlungen (za), in Vertragswährung (WVwkurs).
''' </summary>
Public Class WVERTRAG
    ''' <summary>
    ''' The underscore properties come only from the aliases in cSelect.
    ''' </summary>
    Public Property _ADsube As String = ""
    ''' <summary>
    ''' Number of DOK_WV rows linked to this contract.
    ''' </summary>
    Public Property _Docs As Long
    Public Property _GEWbezeichnung As String = ""
    Public Property _PJbereich As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJname As String = ""
    ''' <summary>
    ''' Sum of ERWnetto over ER_VERR rows whose ERWwvnr2 is this contract. SQL SUM yields NULL when
    ''' there are no such rows.
    ''' </summary>
    Public Property _SumVerr As Decimal
    Public Property WVabnahmedatum As Date
    Public Property WVadnr As Long
    Public Property WVaeda As Date
    Public Property WVaeuser As String = ""
    Public Property WVangebotdat As Date
    Public Property WVangebotnr As String = ""
    Public Property WVarbbeginn As String = ""
    Public Property WVarbeiten As String = ""
    Public Property WVarbeitenCode As String = ""
    Public Property WVbauleiter As Long
    Public Property WVbaulos As String = ""
    Public Property WVbemerkung As String = ""
    Public Property WVdgnrchk As String = ""
    Public Property WVeavorlagenr As String = ""
    Public Property WVeinbehalte As Decimal
    Public Property WVerda As Date
    Public Property WVeruser As String = ""
    Public Property WVfertigstellung As String = ""
    Public Property WVgarantie As Date
    Public Property WVgewerknr As String = ""
    Public Property WVgewgruppe As String = ""
    Public Property WVgfnrpos As Long
    Public Property WVgfnrpos2 As Long
    Public Property WVgfnummer As Long
    Public Property WVgfnummer2 As Long
    Public Property WVhaftrl As Decimal
    Public Property WVhaftrlbez As String = ""
    Public Property WVhaftrldat As Date
    Public Property WVintern As String = ""
    Public Property WVloek As String = ""
    Public Property WVmemo1 As String = ""
    Public Property WVmemo2 As String = ""
    ''' <summary>
    ''' The npr and nvp pairs are always recomputed by Prognose_setzen as pr − vs and vp − vs before
    ''' Insert_WVERTRAG, Update_WVERTRAG and Update_WVERTRAG_NT write. Values set by hand are
    ''' overwritten.
    ''' </summary>
    Public Property WVnpr_brutto As Decimal
    Public Property WVnpr_netto As Decimal
    Public Property WVnt_brutto As Decimal
    Public Property WVnt_netto As Decimal
    Public Property WVnvp_brutto As Decimal
    Public Property WVnvp_netto As Decimal
    ''' <summary>
    ''' Filled from elements 1 to 4 of A_BO.Prognose_berechnen in Prognose_setzen.
    ''' </summary>
    Public Property WVpr_brutto As Decimal
    Public Property WVpr_netto As Decimal
    Public Property WVprojektnr As Long
    Public Property WVre_brutto As Decimal
    Public Property WVre_netto As Decimal
    Public Property WVreermittlung As String = ""
    Public Property WVrevCharge As String = ""
    Public Property WVskonto1 As Decimal
    Public Property WVskonto2 As Decimal
    Public Property WVskontotage1 As Long
    Public Property WVskontotage2 As Long
    Public Property WVsrfrist As Long
    Public Property WVstatus As String = ""
    Public Property WVtrfrist As Long
    Public Property WVustproz As Decimal
    Public Property WVvergabe As Date
    Public Property WVvertragsdat As Date
    Public Property WVvertragsnr As String = ""
    Public Property WVvp_brutto As Decimal
    Public Property WVvp_netto As Decimal
    Public Property WVvs_brutto As Decimal
    Public Property WVvs_netto As Decimal
    Public Property WVwcode As String = ""
    Public Property WVwkurs As Decimal
    ''' <summary>
    ''' Row key for every update in this class and the link for the _SumVerr and _Docs subqueries.
    ''' </summary>
    Public Property WVwvnr As Long
    Public Property WVza_brutto As Decimal
    Public Property WVza_netto As Decimal
    Public Property WVzahlziel As Long
    Public Property WVzahlzielTR As Long

    ''' <summary>
    ''' Has no WHERE clause. KDB.Abfrage combines it with a limit and a condition. GEWERKE is
    ''' matched on project, lot, group and trade number, the same four values passed to
    ''' Gewerk_neu_berechnen.
    ''' </summary>
    Friend Const cSelect As String = "SELECT WVERTRAG.*, ADsube AS _ADsube, PJname AS _PJname, PJkurzzeichen AS _PJkurzzeichen, PJbereich AS _PJbereich, GEWbezeichnung AS _GEWbezeichnung, " &
        "(SELECT SUM(ERWnetto) FROM ER_VERR WHERE ERWwvnr2 = WVwvnr) AS _SumVerr, " &
        "(SELECT COUNT(*) FROM DOK_WV WHERE DWVwvnr = WVwvnr) AS _Docs " &
        "FROM ((WVERTRAG LEFT JOIN ADRESSE ON ADadnr = WVadnr) LEFT JOIN PROJEKT ON PJprojektnr = WVprojektnr) " &
        "LEFT JOIN GEWERKE ON GEWprojektnr = WVprojektnr AND GEWbaulos = WVbaulos AND GEWgewgruppe = WVgewgruppe AND GEWgewerknr = WVgewerknr"

    Public Function Read_WVERTRAG(ByVal nWVwvnr As Long) As WVERTRAG
        ' Passes "" as the limit, so the lookup relies on WVwvnr alone.
        Return LesenEins(Of WVERTRAG)(gCnn, KDB.Abfrage(cSelect, "", "WHERE WVwvnr = ?"), "WVERTRAG", nWVwvnr)
    End Function

    ''' <summary>
    ''' Neuer Werkvertrag; Prognose des Vertrags und die Summen seines Gewerks werden neu berechnet.
    ''' </summary>
    Public Function Insert_WVERTRAG(ByVal nWVERTRAG As WVERTRAG) As Boolean
        nWVERTRAG.WVeruser = gWinUser
        nWVERTRAG.WVerda = Now
        ' The prognosis is computed before the write, so the stored row already carries current
        ' pr, vp, npr and nvp.
        Prognose_setzen(nWVERTRAG)
        If Not Einfügen(gCnn, "WVERTRAG", KDB.Leerwerte(nWVERTRAG)) Then Return False
        ' Runs only after a successful insert. Its own result is not checked, so the return value
        ' reflects the insert alone.
        A_BO.Gewerk_neu_berechnen(nWVERTRAG.WVprojektnr, nWVERTRAG.WVbaulos, nWVERTRAG.WVgewgruppe, nWVERTRAG.WVgewerknr)
        Return True
    End Function

    ''' <summary>
    ''' Schreibt den Vertrag mit neu berechneter Prognose. nModus "W": nur der Vertrag (der Aufrufer
    ''' rechnet das Gewerk selbst), sonst werden auch die Summen des Gewerks neu berechnet.
    ''' </summary>
    Public Function Update_WVERTRAG(ByVal nWVERTRAG As WVERTRAG, ByVal nModus As String) As Boolean
        nWVERTRAG.WVaeuser = gWinUser
        nWVERTRAG.WVaeda = Now
        Prognose_setzen(nWVERTRAG)
        ' Keyed on WVwvnr. The column list leaves out WVeruser and WVerda, so the creation stamp
        ' stays as stored.
        If Not Ändern(gCnn, "WVERTRAG", KDB.Leerwerte(nWVERTRAG), {"WVwvnr"}, KDB.Ohne(gCnn, "WVERTRAG", "WVeruser", "WVerda")) Then Return False
        ' With "W", a caller updating several contracts of one trade can recalculate the trade
        ' once at the end instead of after each contract.
        If nModus <> "W" Then A_BO.Gewerk_neu_berechnen(nWVERTRAG.WVprojektnr, nWVERTRAG.WVbaulos, nWVERTRAG.WVgewgruppe, nWVERTRAG.WVgewerknr)
        Return True
    End Function

    Public Function Update_WVERTRAG_bauleiter(ByVal nWVERTRAG As WVERTRAG) As Boolean
        ' Writes only WVbauleiter, with no change stamp, no prognosis and no trade recalculation.
        Return Ändern(gCnn, "WVERTRAG", nWVERTRAG, {"WVwvnr"}, {"WVbauleiter"})
    End Function

    ''' <summary>
    ''' Schreibt die Nachtragssummen (nt) mit der daraus folgenden Prognose und rechnet das Gewerk neu.
    ''' </summary>
    Public Function Update_WVERTRAG_NT(ByVal nWVERTRAG As WVERTRAG) As Boolean
        Prognose_setzen(nWVERTRAG)
        ' Writes the nt sums together with all eight derived prognosis columns so they never
        ' disagree, but sets no change stamp.
        If Not Ändern(gCnn, "WVERTRAG", nWVERTRAG, {"WVwvnr"}, {"WVnt_netto", "WVnt_brutto", "WVpr_netto", "WVpr_brutto", "WVvp_netto", "WVvp_brutto", "WVnpr_netto", "WVnpr_brutto", "WVnvp_netto", "WVnvp_brutto"}) Then Return False
        A_BO.Gewerk_neu_berechnen(nWVERTRAG.WVprojektnr, nWVERTRAG.WVbaulos, nWVERTRAG.WVgewgruppe, nWVERTRAG.WVgewerknr)
        Return True
    End Function

    Public Shared Function GetF_WVadnr(ByVal nWVwvnr As Long) As Long
        Return CLng(KDB.Betrag(gCnn, "SELECT WVadnr FROM WVERTRAG WHERE WVwvnr = ?", "WVERTRAG", nWVwvnr))
    End Function

    ''' <summary>
    ''' Prognose in Vertragswährung (A_BO.Prognose_berechnen) mit ihren Nachtragsanteilen.
    ''' </summary>
    Private Shared Sub Prognose_setzen(ByVal nWV As WVERTRAG)
        ' Only elements 1 to 4 are used, in the order pr netto, pr brutto, vp netto, vp brutto.
        ' The second argument is passed as False.
        Dim x() As Double = A_BO.Prognose_berechnen(nWV, False)
        With nWV
            .WVpr_netto = CDec(x(1)) : .WVpr_brutto = CDec(x(2))
            .WVvp_netto = CDec(x(3)) : .WVvp_brutto = CDec(x(4))
            ' Example: vs_netto 100000 and pr_netto 112000 give npr_netto 12000; vp_netto 106000
            ' gives nvp_netto 6000.
            .WVnpr_netto = .WVpr_netto - .WVvs_netto : .WVnpr_brutto = .WVpr_brutto - .WVvs_brutto
            .WVnvp_netto = .WVvp_netto - .WVvs_netto : .WVnvp_brutto = .WVvp_brutto - .WVvs_brutto
        End With
    End Sub
End Class

Public Class WVERTRAGListe
    Private mListe As New List(Of WVERTRAG)

    Public Function Load_WVERTRAG_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' Always returns True once Lesen has returned. The list is replaced as a whole.
        mListe = Lesen(Of WVERTRAG)(gCnn, KDB.Abfrage(WVERTRAG.cSelect, nLimit, nWhere), "WVERTRAG")
        Return True
    End Function

    Public ReadOnly Property Count_WVERTRAG As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_WVERTRAG(ByVal i As Long) As WVERTRAG
        ' The index is 1-based. With three entries, i = 3 returns mListe(2), while i = 0 or i = 4
        ' returns Nothing instead of throwing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
