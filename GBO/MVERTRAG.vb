Imports VELLENIA.syKonstanten

''' <summary>
''' Mietvertrag (Tabelle MVERTRAG) mit bis zu vier Mietern (MVKadnr..4). MVKnetto/MVKbrutto (Miete)
''' und MVKnetto2/MVKbrutto2 (Betriebskosten) sind die Summen der Mieteinheiten; _UPDATE zeigt eine
''' fällige Indexanpassung, deren Werte noch in die laufende Miete zu übernehmen sind.
''' </summary>
Public Class MVERTRAG
    Public Property _ADkontoDeb As String = ""
    Public Property _ADsube As String = ""
    Public Property _ADsube2 As String = ""
    Public Property _ADsube3 As String = ""
    Public Property _ADsube4 As String = ""
    ''' <summary>
    ''' _Docs is filled by cSelect with the number of DOK_MV rows that carry this contract number,
    ''' so a contract without documents reads 0.
    ''' </summary>
    Public Property _Docs As Long
    ''' <summary>
    ''' _MwstProz is filled by cSelect with the highest MVTmwstproz among the contract's units, so
    ''' units at 10 and 20 percent give 20.
    ''' </summary>
    Public Property _MwstProz As Decimal
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJland As String = ""
    Public Property _PJname As String = ""
    ''' <summary>
    ''' _UPDATE is computed in cSelect. It is true when MVKindexanp2 is today or earlier and at
    ''' least one unit has a nonzero MVTnettoA with MVTdatum today or earlier. A future
    ''' MVKindexanp2, or units whose MVTnettoA are all 0, leave it false.
    ''' </summary>
    Public Property _UPDATE As Boolean
    Public Property MVKadnr As Long
    Public Property MVKadnr2 As Long
    Public Property MVKadnr3 As Long
    Public Property MVKadnr4 As Long
    Public Property MVKaeda As Date
    Public Property MVKaeuser As String = ""
    Public Property MVKanderkonto As String = ""
    Public Property MVKbank As String = ""
    Public Property MVKbankbic As String = ""
    Public Property MVKbankIBAN As String = ""
    Public Property MVKbankkonto As String = ""
    Public Property MVKbeginn As Date
    Public Property MVKbemerkungen As String = ""
    Public Property MVKbenber As Long
    Public Property MVKbkabgerechnet As Date
    Public Property MVKbrutto As Decimal
    Public Property MVKbrutto2 As Decimal
    Public Property MVKdatum As Date
    Public Property MVKende As Date
    Public Property MVKerda As Date
    Public Property MVKeruser As String = ""
    Public Property MVKgfnrpos As Long
    Public Property MVKgfnummer As Long
    Public Property MVKhonorar As Decimal
    Public Property MVKindexanp0 As Date
    Public Property MVKindexanp1 As Date
    Public Property MVKindexanp2 As Date
    Public Property MVKintervall As String = ""
    Public Property MVKkaution As Decimal
    Public Property MVKkautionArt As String = ""
    Public Property MVKkautionBei As String = ""
    Public Property MVKkautionLfz As Date
    Public Property MVKkonto As String = ""
    Public Property MVKkuendigung As Long
    Public Property MVKkuendigung1 As Date
    Public Property MVKkuendigung2 As Date
    Public Property MVKlaufzeit As Long
    Public Property MVKloek As String = ""
    Public Property MVKmietfaelligkeit As Long
    Public Property MVKmm1b As Decimal
    Public Property MVKmm1bd As Date
    Public Property MVKmm1k As String = ""
    Public Property MVKmm1p As Decimal
    Public Property MVKmm1vd As Date
    Public Property MVKmm2b As Decimal
    Public Property MVKmm2bd As Date
    Public Property MVKmm2k As String = ""
    Public Property MVKmm2p As Decimal
    Public Property MVKmm2vd As Date
    Public Property MVKmm3b As Decimal
    Public Property MVKmm3bd As Date
    Public Property MVKmm3k As String = ""
    Public Property MVKmm3p As Decimal
    Public Property MVKmm3vd As Date
    ''' <summary>
    ''' cSelect fills MVKnetto, MVKbrutto, MVKnetto2 and MVKbrutto2 by summing the contract's
    ''' MVERTRAG_TOP rows. For example, units with MVTnetto 400 and 100 give 500. With no units, SQL
    ''' SUM yields NULL.
    ''' </summary>
    Public Property MVKnetto As Decimal
    Public Property MVKnetto2 As Decimal
    Public Property MVKprojektnr As Long
    Public Property MVKstrom As Decimal
    Public Property MVKtops As String = ""
    Public Property MVKtopstatus As String = ""
    Public Property MVKvertkost As Decimal
    Public Property MVKvertragsnr As Long
    Public Property MVKvpi As String = ""
    Public Property MVKvpidatum As Date
    Public Property MVKvpitoleranz As Decimal
    Public Property MVKvpiwert As Decimal
    Public Property MVKzahlref As String = ""

    ' ADRESSE..ADRESSE4 sind die Mieter (Suche der Vertragsliste), AD1sube der erste für die Sortierung.
    Friend Const cSelect As String = "SELECT MVERTRAG.*, ADRESSE.ADsube AS _ADsube, ADRESSE.ADsube AS AD1sube, ADRESSE2.ADsube AS _ADsube2, ADRESSE3.ADsube AS _ADsube3, ADRESSE4.ADsube AS _ADsube4, ADRESSE.ADkontoDeb AS _ADkontoDeb, " &
        "PJname AS _PJname, PJkurzzeichen AS _PJkurzzeichen, PJland AS _PJland, " &
        "(SELECT SUM(MVTnetto) FROM MVERTRAG_TOP WHERE MVTvertragsnr = MVKvertragsnr) AS MVKnetto, (SELECT SUM(MVTbrutto) FROM MVERTRAG_TOP WHERE MVTvertragsnr = MVKvertragsnr) AS MVKbrutto, " &
        "(SELECT SUM(MVTnetto2) FROM MVERTRAG_TOP WHERE MVTvertragsnr = MVKvertragsnr) AS MVKnetto2, (SELECT SUM(MVTbrutto2) FROM MVERTRAG_TOP WHERE MVTvertragsnr = MVKvertragsnr) AS MVKbrutto2, " &
        "(SELECT MAX(MVTmwstproz) FROM MVERTRAG_TOP WHERE MVTvertragsnr = MVKvertragsnr) AS _MwstProz, (SELECT COUNT(*) FROM DOK_MV WHERE DMVvertragsnr = MVKvertragsnr) AS _Docs, " &
        "(MVKindexanp2 <= CURDATE() AND EXISTS (SELECT * FROM MVERTRAG_TOP WHERE MVTvertragsnr = MVKvertragsnr AND MVTnettoA <> 0 AND MVTdatum <= CURDATE())) AS _UPDATE " &
        "FROM ((((MVERTRAG LEFT JOIN ADRESSE ON ADRESSE.ADadnr = MVKadnr) LEFT JOIN ADRESSE ADRESSE2 ON ADRESSE2.ADadnr = MVKadnr2) " &
        "LEFT JOIN ADRESSE ADRESSE3 ON ADRESSE3.ADadnr = MVKadnr3) LEFT JOIN ADRESSE ADRESSE4 ON ADRESSE4.ADadnr = MVKadnr4) LEFT JOIN PROJEKT ON PJprojektnr = MVKprojektnr"
    ''' <summary>
    ''' cSchlüssel is the key column handed to Ändern, so an update targets only the row with the
    ''' object's MVKvertragsnr.
    ''' </summary>
    Private Shared ReadOnly cSchlüssel() As String = {"MVKvertragsnr"}

    ''' <summary>
    ''' Read_MVERTRAG uses the full cSelect, so the joined tenant and project texts, the unit sums
    ''' and _UPDATE are filled; the contract number is bound to the single ? placeholder.
    ''' </summary>
    Public Function Read_MVERTRAG(ByVal nMVKvertragsnr As Long) As MVERTRAG
        Return LesenEins(Of MVERTRAG)(gCnn, KDB.Abfrage(cSelect, "", "WHERE MVKvertragsnr = ?"), "MVERTRAG", nMVKvertragsnr)
    End Function

    ''' <summary>
    ''' The creator and creation time are set on the caller's object before writing, so that
    ''' instance carries the stamps afterwards.
    ''' </summary>
    Public Function Insert_MVERTRAG(ByVal nMVERTRAG As MVERTRAG) As Boolean
        nMVERTRAG.MVKeruser = gWinUser
        nMVERTRAG.MVKerda = Now
        Return Einfügen(gCnn, "MVERTRAG", KDB.Leerwerte(nMVERTRAG))
    End Function

    ''' <summary>
    ''' The change stamps are set first. KDB.Ohne is given MVKeruser and MVKerda, the stamps that
    ''' Insert_MVERTRAG sets, so that the column set written here leaves them out.
    ''' </summary>
    Public Function Update_MVERTRAG(ByVal nMVERTRAG As MVERTRAG) As Boolean
        nMVERTRAG.MVKaeuser = gWinUser
        nMVERTRAG.MVKaeda = Now
        Return Ändern(gCnn, "MVERTRAG", KDB.Leerwerte(nMVERTRAG), cSchlüssel, KDB.Ohne(gCnn, "MVERTRAG", "MVKeruser", "MVKerda"))
    End Function

    ''' <summary>
    ''' Only MVKgfnummer and MVKgfnrpos are named for the update, keyed by contract number, and no
    ''' change stamps are set. The object is passed as it is rather than through KDB.Leerwerte.
    ''' </summary>
    Public Function Update_MVERTRAG_GF(ByVal nMVERTRAG As MVERTRAG) As Boolean
        Return Ändern(gCnn, "MVERTRAG", nMVERTRAG, cSchlüssel, {"MVKgfnummer", "MVKgfnrpos"})
    End Function

    ''' <summary>
    ''' Schreibt die Liste der Einheiten (MVKtops).
    ''' </summary>
    Public Function Update_MVERTRAG_Tops(ByVal nMVERTRAG As MVERTRAG) As Boolean
        ' Only the MVKtops column is named, so amounts, dates and change stamps on the object are
        ' not written here.
        Return Ändern(gCnn, "MVERTRAG", KDB.Leerwerte(nMVERTRAG), cSchlüssel, {"MVKtops"})
    End Function

    ''' <summary>
    ''' Nach einer Indexanpassung: Datum der Anpassung (MVKindexanp2) wird letzte Indexierung
    ''' (MVKindexanp1), bei der ersten auch erste Indexierung (MVKindexanp0).
    ''' </summary>
    Public Function Update_MVERTRAG_Werte(ByVal nMVERTRAG As MVERTRAG) As Boolean
        With nMVERTRAG
            ' A first-indexation date at or before NULL_DATE counts as never indexed, so only the
            ' first adjustment sets MVKindexanp0.
            If .MVKindexanp0 <= NULL_DATE Then .MVKindexanp0 = .MVKindexanp2
            .MVKindexanp1 = .MVKindexanp2
            .MVKaeuser = gWinUser
            .MVKaeda = Now
        End With
        ' The column list includes MVKaeuser and MVKaeda, so the stamps set above are written
        ' together with the three index dates.
        Return Ändern(gCnn, "MVERTRAG", KDB.Leerwerte(nMVERTRAG), cSchlüssel, {"MVKindexanp0", "MVKindexanp1", "MVKindexanp2", "MVKaeuser", "MVKaeda"})
    End Function
End Class

''' <summary>
''' MVERTRAGListe holds the contracts from the last Load_MVERTRAG_Liste; Get and Set address them by
''' 1-based position.
''' </summary>
Public Class MVERTRAGListe
    Private mListe As New List(Of MVERTRAG)

    Public Function Load_MVERTRAG_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' nLimit and nWhere are combined with MVERTRAG.cSelect by KDB.Abfrage. The previous list
        ' is replaced, not extended, and True is returned whatever the row count.
        mListe = Lesen(Of MVERTRAG)(gCnn, KDB.Abfrage(MVERTRAG.cSelect, nLimit, nWhere), "MVERTRAG")
        Return True
    End Function

    Public ReadOnly Property Count_MVERTRAG As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_MVERTRAG(ByVal i As Long) As MVERTRAG
        ' Positions run from 1 to Count, and position i is list index i-1. With three contracts, 0
        ' and 4 both return Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function

    ''' <summary>
    ''' Ersetzt den Vertrag an Stelle i (z.B. nach Mietvertrag_indexieren).
    ''' </summary>
    Public Sub Set_MVERTRAG(ByVal i As Long, ByVal nMVERTRAG As MVERTRAG)
        ' Set_MVERTRAG uses the same 1-based position as Get_MVERTRAG, so the list must already
        ' hold at least i contracts.
        mListe(i - 1) = nMVERTRAG
    End Sub
End Class

''' <summary>
''' Funktionen der Mietverwaltung, die der Mietvertrag über Imports GBO.Mietverwaltung aufruft.
''' </summary>
Public NotInheritable Class Mietverwaltung
    ''' <summary>
    ''' The private constructor means the class is used only through its shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Schreibt den Status des Mietvertrags (MVKtopstatus).
    ''' </summary>
    Public Shared Function MVERTRAG_UpdateStatus(ByVal nVertragsnr As Long, ByVal nStatus As String) As Boolean
        ' If(nStatus, "") writes an empty string when Nothing is passed. The values bind in
        ' placeholder order: status first, then contract number.
        Return Ausführen(gCnn, "UPDATE MVERTRAG SET MVKtopstatus = ? WHERE MVKvertragsnr = ?", "MVERTRAG", If(nStatus, ""), nVertragsnr)
    End Function
End Class
