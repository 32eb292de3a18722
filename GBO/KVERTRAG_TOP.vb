Imports VELLENIA.syKonstanten

''' <summary>
''' Einheit eines Kaufvertrags (Tabelle KVERTRAG_TOP) mit ihrem Kaufpreis; die Listen lesen die
''' Felder der Einheit (TOPS), ihre Einheitenart und die Käufer des Vertrags dazu.
''' </summary>
Public Class KVERTRAG_TOP
    ''' <summary>
    ''' KVTaeda and KVTaeuser are set by Update_KVERTRAG_TOP, and KVTerda and KVTeruser by
    ''' Insert_KVERTRAG_TOP. The String fields start as "" instead of Nothing, so comparisons with
    ''' "" work without a null check.
    ''' </summary>
    Public Property KVTaeda As Date
    Public Property KVTaeuser As String = ""
    ''' <summary>
    ''' The unit's contract price is stored as gross, VAT and net values as given.
    ''' Kaufvertrag_aufbereitet.Einheiten adds these three per unit into kaTopbrutto, kaTopmwst and
    ''' kaTopnetto.
    ''' </summary>
    Public Property KVTbrutto As Decimal
    Public Property KVTeinheitennr As String = ""
    Public Property KVTerda As Date
    Public Property KVTeruser As String = ""
    ''' <summary>
    ''' The lookup by project and unit treats '*' here as deleted and skips such rows. The exact
    ''' three-key lookup does not check this field.
    ''' </summary>
    Public Property KVTloek As String = ""
    Public Property KVTmwst As Decimal
    Public Property KVTmwstproz As Decimal
    Public Property KVTnetto As Decimal
    ''' <summary>
    ''' KVTvertragsnr, KVTprojektnr and KVTeinheitennr together form the key used by the first
    ''' Read_KVERTRAG_TOP, by Update_KVERTRAG_TOP and by Delete_KVERTRAG_TOP.
    ''' </summary>
    Public Property KVTprojektnr As Long
    Public Property KVTvertragsnr As Long
    ' aus verknüpften Tabellen
    Public Property _KVKadnr As Long
    Public Property _KVKadnr3 As Long
    ''' <summary>
    ''' Each underscore name equals an AS alias in SqlListe, so renaming either side separates the
    ''' property from its column.
    ''' </summary>
    Public Property _TOPbaulos As String = ""
    Public Property _TOPeinheitenart As String = ""
    ''' <summary>
    ''' These hold the CTPtxt3 and CTPtxt5 texts of the unit-type code row. Kaufvertrag_aufbereitet
    ''' sorts units by the first and groups them by the second (W/G, P/S).
    ''' </summary>
    Public Property _TOPeinheitenart3 As String = ""
    Public Property _TOPeinheitenart5 As String = ""
    Public Property _TOPgeschoss As String = ""
    Public Property _TOPgrundbuchsanteil As Decimal
    Public Property _TOPnutzflaeche As Decimal
    Public Property _TOPnutzwert As Decimal
    Public Property _TOPparifizierung As String = ""
    Public Property _TOPuegabe As Long
    Public Property _TOPvkISTbrutto As Decimal
    Public Property _TOPvkISTnetto As Decimal
    Public Property _TOPvkPreisbrutto As Decimal
    Public Property _TOPvkPreisnetto As Decimal
    Public Property _TOPwohnflaeche As Decimal

    ''' <summary>
    ''' This is the base query without any condition, and it ends in a space so callers can append
    ''' WHERE/ORDER BY text directly. All joins are LEFT JOINs, so a contract unit is still returned
    ''' when its contract, TOPS row or type code is missing; the joined fields are then empty. It is
    ''' Friend so that KVERTRAG_TOPListe.Liste can reuse it and rewrite its SELECT head.
    ''' </summary>
    Friend Const SqlListe As String = "SELECT KVERTRAG_TOP.*, KVERTRAG.KVKadnr AS _KVKadnr, KVERTRAG.KVKadnr3 AS _KVKadnr3, " &
        "TOPS.TOPbaulos AS _TOPbaulos, TOPS.TOPeinheitenart AS _TOPeinheitenart, `Abfrage CODE_POS EINHEITENART`.CTPtxt3 AS _TOPeinheitenart3, " &
        "`Abfrage CODE_POS EINHEITENART`.CTPtxt5 AS _TOPeinheitenart5, TOPS.TOPgeschoss AS _TOPgeschoss, TOPS.TOPgrundbuchsanteil AS _TOPgrundbuchsanteil, " &
        "TOPS.TOPnutzflaeche AS _TOPnutzflaeche, TOPS.TOPnutzwert AS _TOPnutzwert, TOPS.TOPparifizierung AS _TOPparifizierung, TOPS.TOPuegabe AS _TOPuegabe, " &
        "TOPS.TOPvkISTbrutto AS _TOPvkISTbrutto, TOPS.TOPvkISTnetto AS _TOPvkISTnetto, TOPS.TOPvkpreisbrutto AS _TOPvkPreisbrutto, " &
        "TOPS.TOPvkpreisnetto AS _TOPvkPreisnetto, TOPS.TOPwohnflaeche AS _TOPwohnflaeche " &
        "FROM KVERTRAG_TOP LEFT JOIN KVERTRAG ON KVERTRAG.KVKvertragsnr = KVERTRAG_TOP.KVTvertragsnr " &
        "LEFT JOIN TOPS ON TOPS.TOPprojektnr = KVERTRAG_TOP.KVTprojektnr AND TOPS.TOPeinheitennr = KVERTRAG_TOP.KVTeinheitennr " &
        "LEFT JOIN `Abfrage CODE_POS EINHEITENART` ON `Abfrage CODE_POS EINHEITENART`.CTPindex = TOPS.TOPeinheitenart "

    Public Function Read_KVERTRAG_TOP(ByVal nVertragsnr As Long, ByVal nProjektnr As Long, ByVal nEinheitennr As String) As KVERTRAG_TOP
        ' This is an exact lookup by all three key parts, including deleted rows and any contract
        ' type.
        Return LesenEins(Of KVERTRAG_TOP)(gCnn, SqlListe & "WHERE KVTvertragsnr = ? AND KVTprojektnr = ? AND KVTeinheitennr = ?", "KVERTRAG_TOP",
                                          nVertragsnr, nProjektnr, nEinheitennr)
    End Function

    ''' <summary>
    ''' Die Einheit im (jüngsten, nicht gelöschten) Kaufvertrag; Nothing, wenn sie nicht verkauft ist.
    ''' </summary>
    Public Function Read_KVERTRAG_TOP(ByVal nProjektnr As Long, ByVal nEinheitennr As String) As KVERTRAG_TOP
        ' COALESCE makes a unit without a matching KVERTRAG row, or with null type or mark, count
        ' as type '1' and not deleted. ORDER BY KVTvertragsnr DESC puts the highest contract
        ' number first, which is what makes the result the latest contract.
        Return LesenEins(Of KVERTRAG_TOP)(gCnn, SqlListe & "WHERE KVTprojektnr = ? AND KVTeinheitennr = ? AND COALESCE(KVKvertragsart, '1') = '1' " &
                                          "AND COALESCE(KVKloek, '') <> '*' AND COALESCE(KVTloek, '') <> '*' ORDER BY KVTvertragsnr DESC", "KVERTRAG_TOP",
                                          nProjektnr, nEinheitennr)
    End Function

    Public Function Insert_KVERTRAG_TOP(ByVal nKVERTRAG_TOP As KVERTRAG_TOP) As Boolean
        ' The creator and time are stamped on the passed object itself, so the caller's instance
        ' carries them after the call.
        nKVERTRAG_TOP.KVTeruser = gWinUser
        nKVERTRAG_TOP.KVTerda = Now
        Return Einfügen(gCnn, "KVERTRAG_TOP", nKVERTRAG_TOP)
    End Function

    Public Function Update_KVERTRAG_TOP(ByVal nKVERTRAG_TOP As KVERTRAG_TOP) As Boolean
        nKVERTRAG_TOP.KVTaeuser = gWinUser
        nKVERTRAG_TOP.KVTaeda = Now
        ' The three key columns locate the row. KVTeruser and KVTerda are handed to SpaltenOhne
        ' when building the column list, which keeps the creation stamp written by Insert out of
        ' the update.
        Return Ändern(gCnn, "KVERTRAG_TOP", nKVERTRAG_TOP, {"KVTvertragsnr", "KVTprojektnr", "KVTeinheitennr"}, SpaltenOhne(gCnn, "KVERTRAG_TOP", "KVTeruser", "KVTerda"))
    End Function

    Public Function Delete_KVERTRAG_TOP(ByVal nKVERTRAG_TOP As KVERTRAG_TOP) As Boolean
        ' The row is deleted by the three key fields alone; every other value in the passed object
        ' is ignored.
        Return Ausführen(gCnn, "DELETE FROM KVERTRAG_TOP WHERE KVTvertragsnr = ? AND KVTprojektnr = ? AND KVTeinheitennr = ?", "KVERTRAG_TOP",
                         nKVERTRAG_TOP.KVTvertragsnr, nKVERTRAG_TOP.KVTprojektnr, nKVERTRAG_TOP.KVTeinheitennr)
    End Function
End Class

Public Class KVERTRAG_TOPListe
    ''' <summary>
    ''' This holds the result of the last Load_KVERTRAG_TOP_Liste call, so Count and Get see an
    ''' empty list before the first load.
    ''' </summary>
    Private mListe As New List(Of KVERTRAG_TOP)

    ''' <summary>
    ''' Vertragseinheiten zur WHERE/ORDER-Angabe des Aufrufers (KVERTRAG, TOPS und
    ''' [Abfrage CODE_POS EINHEITENART] sind immer verknüpft, auch ohne nMitEinheit).
    ''' </summary>
    Public Sub Load_KVERTRAG_TOP_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nMitEinheit As Boolean = True)
        mListe = Liste(nLimit, nWhere)
    End Sub

    Friend Function Liste(ByVal nLimit As String, ByVal nWhere As String) As List(Of KVERTRAG_TOP)
        ' nLimit is inserted right after SELECT and nWhere is appended verbatim, so both are SQL
        ' text and nWhere must bring its own WHERE/ORDER BY keywords. An empty nLimit only leaves
        ' an extra space. Kaufvertrag_aufbereitet.Einheiten calls this directly to get a list
        ' without storing it in mListe.
        Return Lesen(Of KVERTRAG_TOP)(gCnn, KVERTRAG_TOP.SqlListe.Replace("SELECT KVERTRAG_TOP.*", "SELECT " & nLimit & " KVERTRAG_TOP.*") & nWhere, "KVERTRAG_TOP")
    End Function

    Public ReadOnly Property Count_KVERTRAG_TOP As Long
        Get
            ' The count refers to the list from the last load, not to the table.
            Return mListe.Count
        End Get
    End Property

    Public Function Get_KVERTRAG_TOP(ByVal i As Long) As KVERTRAG_TOP
        Return Eintrag(mListe, i)
    End Function
End Class
