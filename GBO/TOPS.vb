Imports VELLENIA.syKonstanten

''' <summary>
''' Einheit / Top (Tabelle TOPS) eines Projekts: Art, Flächen, Verkaufs- und Mietpreise, Status
''' (TOPehstatus Verkauf, TOPehstatus2 Vermietung). Die Listen lesen dazu Projekt, Baulos,
''' Einheitenart (Abfrage CODE_POS EINHEITENART), den Kauf- und den GU-Vertrag der Einheit und
''' die Namen von Käufern/Mietern (ADRESSE1/2), Eigentümern (ADRESSE3/4) und Auftraggeber (ADRESSE).
''' </summary>
Public Class TOPS
    ''' <summary>
    ''' TOPaeda and TOPaeuser are stamped by Update_TOPS, and TOPerda and TOPeruser by Insert_TOPS.
    ''' The narrower Update_TOPS_* methods leave all four as stored.
    ''' </summary>
    Public Property TOPaeda As Date
    Public Property TOPaeuser As String = ""
    Public Property TOPausführung As String = ""
    Public Property TOPausrichtung As String = ""
    Public Property TOPausstattung As String = ""
    Public Property TOPbalkon As Decimal
    Public Property TOPbaueinheit As String = ""
    Public Property TOPbaulos As String = ""
    Public Property TOPbezeichnung As String = ""
    Public Property TOPbkB As Decimal
    Public Property TOPbkMwstP As Decimal
    Public Property TOPbkN As Decimal
    Public Property TOPbäder As Decimal
    Public Property TOPduschen As Decimal
    Public Property TOPehstatus As String = ""
    Public Property TOPehstatus2 As String = ""
    Public Property TOPeinheitenart As String = ""
    Public Property TOPeinheitennr As String = ""
    Public Property TOPeinheitennrKE As String = ""
    Public Property TOPeinheitennrTG As String = ""
    Public Property TOPerda As Date
    Public Property TOPeruser As String = ""
    Public Property TOPfliesenb As Decimal
    Public Property TOPfliesenw As Decimal
    Public Property TOPgarten As Decimal
    Public Property TOPgeschoss As String = ""
    Public Property TOPgrundbuchsanteil As Decimal
    Public Property TOPhnr As String = ""
    Public Property TOPhwbklasse As String = ""
    Public Property TOPhwbwert As Decimal
    Public Property TOPkellerabteil As Decimal
    Public Property TOPkostst As String = ""
    Public Property TOPland As String = ""
    Public Property TOPloek As String = ""
    Public Property TOPloggia As Decimal
    Public Property TOPmiete As Boolean
    Public Property TOPmieteB As Decimal
    Public Property TOPmieteMwstP As Decimal
    Public Property TOPmieteN As Decimal
    Public Property TOPnutzflaeche As Decimal
    Public Property TOPnutzwert As Decimal
    Public Property TOPobjekt As String = ""
    Public Property TOPobjektart As String = ""
    Public Property TOPobjektKurz As String = ""
    Public Property TOPort As String = ""
    Public Property TOPparifizierung As String = ""
    Public Property TOPparkett As Decimal
    Public Property TOPplz As String = ""
    Public Property TOPprojektnr As Long
    Public Property TOPregion As String = ""
    Public Property TOPrzrate As Decimal
    Public Property TOPschluessel As String = ""
    Public Property TOPsonstflaeche As String = ""
    Public Property TOPsonstige As Decimal
    Public Property TOPstrasse As String = ""
    Public Property TOPterasse As Decimal
    Public Property TOPterrbox As Decimal
    Public Property TOPtgsuv As String = ""
    Public Property TOPtüren As Decimal
    Public Property TOPuegabe As Long
    Public Property TOPvkadnr As Long
    Public Property TOPvkadnr2 As Long
    Public Property TOPvkbembrutto As String = ""
    Public Property TOPvkbemnetto As String = ""
    Public Property TOPvkISTbrutto As Decimal
    Public Property TOPvkISTnetto As Decimal
    Public Property TOPvkMODbrutto As Decimal
    Public Property TOPvkMODnetto As Decimal
    Public Property TOPvkpreisbrutto As Decimal
    Public Property TOPvkpreisnetto As Decimal
    Public Property TOPvkSOLbrutto As Decimal
    Public Property TOPvkSOLnetto As Decimal
    Public Property TOPvkZUBbrutto As Decimal
    Public Property TOPvkZUBnetto As Decimal
    Public Property TOPwannen As Decimal
    Public Property TOPwbf As Boolean
    Public Property TOPwbfauto As Decimal
    Public Property TOPwbfB As Decimal
    Public Property TOPwc As Decimal
    Public Property TOPwcraum As Decimal
    Public Property TOPweb As Boolean
    Public Property TOPwohnflaeche As Decimal
    Public Property TOPzimmer As Decimal
    ' aus verknüpften Tabellen
    Public Property _ADsprache As String = ""
    ''' <summary>
    ''' The underscore properties have no counterpart among the TOPS columns. Each is filled through
    ''' the alias of the same name in SqlListe.
    ''' </summary>
    Public Property _ADsube As String = ""
    Public Property _ADsube1 As String = ""
    Public Property _ADsube2 As String = ""
    Public Property _ADsube3 As String = ""
    Public Property _ADsube4 As String = ""
    Public Property _ADsube5 As String = ""
    Public Property _BLanschrift As String = ""
    ''' <summary>
    ''' The _KVK fields come from the purchase contract chosen in SqlListe: the highest-numbered
    ''' linked contract that is not deleted and whose type is not 2.
    ''' </summary>
    Public Property _KVKadnr As Long
    Public Property _KVKadnr2 As Long
    Public Property _KVKdatum As Date
    Public Property _KVKfreikonv As String = ""
    Public Property _KVKsteuertyp As String = ""
    Public Property _KVKuebergabe As Date
    Public Property _KVKunterschrift As Date
    Public Property _KVKvertragsnr As Long
    Public Property _KVKwbf As String = ""
    Public Property _PJbereich As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJmandant As String = ""
    Public Property _PJname As String = ""
    Public Property _PJprojektart As String = ""
    Public Property _PJuegabe As Date
    Public Property _PJustproz As Decimal
    Public Property _PJwbf As Decimal
    Public Property _PJwbffix As Decimal
    Public Property _PJwbfmax As Decimal
    Public Property _TOPeinheitenart3 As String = ""
    ''' <summary>
    ''' Taken from the WWW row of type 'T' for the same project and unit number.
    ''' </summary>
    Public Property _WWvktop As String = ""
    Public Property _WWvktopz As Decimal

    ''' <summary>
    ''' SELECT ... FROM der Einheiten mit allen verknüpften Feldern. nMV: ADRESSE1/2 sind die Mieter
    ''' des laufenden Mietvertrags (ADRESSE5 der Käufer), sonst die Käufer des Kaufvertrags.
    ''' </summary>
    Friend Shared Function SqlListe(ByVal nLimit As String, ByVal nMV As Boolean) As String
        ' The subquery text is left open after KVKvertragsart, so the joins below finish it with
        ' <> '2') or = '2'). It picks the highest contract number among non-deleted contracts
        ' linked to the unit through non-deleted KVERTRAG_TOP rows. COALESCE makes a NULL deletion
        ' mark count as not deleted and a NULL type count as not 2. Example: a unit on contract 17
        ' of type 1 and contract 23 of type 2 gets KVERTRAG 17 and KVGU 23. With no type-2
        ' contract, KVGU and ADRESSE find no row.
        Dim vertrag As String = "(SELECT MAX(KVTvertragsnr) FROM KVERTRAG_TOP INNER JOIN KVERTRAG KV1 ON KV1.KVKvertragsnr = KVTvertragsnr " &
            "WHERE KVTprojektnr = TOPS.TOPprojektnr AND KVTeinheitennr = TOPS.TOPeinheitennr AND COALESCE(KV1.KVKloek, '') <> '*' AND COALESCE(KVTloek, '') <> '*' AND COALESCE(KV1.KVKvertragsart, '') "
        ' Each alias equals the name of an underscore property of TOPS. ADRESSE is joined to the
        ' type-2 contract KVGU, not to the purchase contract.
        Dim sql As String = "SELECT " & nLimit & " TOPS.*, PROJEKT.PJname AS _PJname, PROJEKT.PJkurzzeichen AS _PJkurzzeichen, PROJEKT.PJbereich AS _PJbereich, " &
            "PROJEKT.PJmandant AS _PJmandant, PROJEKT.PJprojektart AS _PJprojektart, PROJEKT.PJuegabe AS _PJuegabe, PROJEKT.PJustproz AS _PJustproz, " &
            "PROJEKT.PJwbf AS _PJwbf, PROJEKT.PJwbffix AS _PJwbffix, PROJEKT.PJwbfmax AS _PJwbfmax, " &
            "`Abfrage CODE_POS EINHEITENART`.CTPtxt3 AS _TOPeinheitenart3, BAULOS.BLanschrift AS _BLanschrift, " &
            "KVERTRAG.KVKvertragsnr AS _KVKvertragsnr, KVERTRAG.KVKadnr AS _KVKadnr, KVERTRAG.KVKadnr2 AS _KVKadnr2, KVERTRAG.KVKdatum AS _KVKdatum, " &
            "KVERTRAG.KVKfreikonv AS _KVKfreikonv, KVERTRAG.KVKsteuertyp AS _KVKsteuertyp, KVERTRAG.KVKuebergabe AS _KVKuebergabe, " &
            "KVERTRAG.KVKunterschrift AS _KVKunterschrift, KVERTRAG.KVKwbf AS _KVKwbf, " &
            "ADRESSE.ADsube AS _ADsube, ADRESSE1.ADsube AS _ADsube1, ADRESSE1.ADsprache AS _ADsprache, ADRESSE2.ADsube AS _ADsube2, " &
            "ADRESSE3.ADsube AS _ADsube3, ADRESSE4.ADsube AS _ADsube4, ADRESSE5.ADsube AS _ADsube5, WWW.WWvktop AS _WWvktop, WWW.WWvktopz AS _WWvktopz " &
            "FROM TOPS LEFT JOIN PROJEKT ON PROJEKT.PJprojektnr = TOPS.TOPprojektnr " &
            "LEFT JOIN `Abfrage CODE_POS EINHEITENART` ON `Abfrage CODE_POS EINHEITENART`.CTPindex = TOPS.TOPeinheitenart " &
            "LEFT JOIN BAULOS ON BAULOS.BLprojektnr = TOPS.TOPprojektnr AND BAULOS.BLbaulos = TOPS.TOPbaulos " &
            "LEFT JOIN KVERTRAG ON KVERTRAG.KVKvertragsnr = " & vertrag & "<> '2') " &
            "LEFT JOIN KVERTRAG KVGU ON KVGU.KVKvertragsnr = " & vertrag & "= '2') " &
            "LEFT JOIN ADRESSE ON ADRESSE.ADadnr = KVGU.KVKadnr "
        ' In rental mode, the latest non-deleted rental contract supplies ADRESSE1 and ADRESSE2.
        ' It is found like the purchase contract but with no type filter. _ADsprache then follows
        ' the first tenant, while ADRESSE5 below still names the purchase-contract buyer.
        If nMV Then
            sql &= "LEFT JOIN MVERTRAG ON MVERTRAG.MVKvertragsnr = (SELECT MAX(MVTvertragsnr) FROM MVERTRAG_TOP INNER JOIN MVERTRAG MV1 ON MV1.MVKvertragsnr = MVTvertragsnr " &
                   "WHERE MVTprojektnr = TOPS.TOPprojektnr AND MVTeinheitennr = TOPS.TOPeinheitennr AND COALESCE(MV1.MVKloek, '') <> '*' AND COALESCE(MVTloek, '') <> '*') " &
                   "LEFT JOIN ADRESSE ADRESSE1 ON ADRESSE1.ADadnr = MVERTRAG.MVKadnr " &
                   "LEFT JOIN ADRESSE ADRESSE2 ON ADRESSE2.ADadnr = MVERTRAG.MVKadnr2 "
        Else
            ' Otherwise ADRESSE1 and ADRESSE5 both join on KVKadnr, so _ADsube1 and _ADsube5 hold
            ' the same name.
            sql &= "LEFT JOIN ADRESSE ADRESSE1 ON ADRESSE1.ADadnr = KVERTRAG.KVKadnr " &
                   "LEFT JOIN ADRESSE ADRESSE2 ON ADRESSE2.ADadnr = KVERTRAG.KVKadnr2 "
        End If
        ' The owners come from TOPvkadnr and TOPvkadnr2 in both modes. The text ends with a space
        ' so the caller's WHERE clause can follow directly.
        Return sql & "LEFT JOIN ADRESSE ADRESSE3 ON ADRESSE3.ADadnr = TOPS.TOPvkadnr " &
            "LEFT JOIN ADRESSE ADRESSE4 ON ADRESSE4.ADadnr = TOPS.TOPvkadnr2 " &
            "LEFT JOIN ADRESSE ADRESSE5 ON ADRESSE5.ADadnr = KVERTRAG.KVKadnr " &
            "LEFT JOIN WWW ON WWW.WWart = 'T' AND WWW.WWprojektnr = TOPS.TOPprojektnr AND WWW.WWeinheitennr = TOPS.TOPeinheitennr "
    End Function

    ''' <summary>
    ''' Liest die Einheit mit den verknüpften Feldern (nArt "", "1" oder "Join": immer alle).
    ''' </summary>
    Public Function Read_TOPS(ByVal nProjektnr As Long, ByVal nEinheitennr As String, Optional ByVal nArt As String = "") As TOPS
        ' nArt is not used: every call reads the full join in purchase mode (nMV False). The key
        ' columns carry the TOPS prefix because the join brings in other tables.
        Return LesenEins(Of TOPS)(gCnn, SqlListe("", False) & "WHERE TOPS.TOPprojektnr = ? AND TOPS.TOPeinheitennr = ?", "TOPS", nProjektnr, nEinheitennr)
    End Function

    ''' <summary>
    ''' True, wenn es die Einheit im Projekt gibt.
    ''' </summary>
    Public Shared Function Check_TOPS(ByVal nProjektnr As Long, ByVal nEinheitennr As String) As Boolean
        ' Counts rows in TOPS alone, without the joins of SqlListe. Any count above zero gives
        ' True.
        Return Wert(gCnn, "SELECT COUNT(*) FROM TOPS WHERE TOPprojektnr = ? AND TOPeinheitennr = ?", "TOPS", nProjektnr, nEinheitennr) > 0
    End Function

    Public Function Insert_TOPS(ByVal nTOPS As TOPS) As Boolean
        ' The stamps land on the caller's object before the write, so they remain set even when
        ' the insert fails.
        nTOPS.TOPeruser = gWinUser
        nTOPS.TOPerda = Now
        Return Einfügen(gCnn, "TOPS", nTOPS)
    End Function

    Public Function Update_TOPS(ByVal nTOPS As TOPS) As Boolean
        ' Stamped on the caller's object before the write, as in Insert_TOPS.
        nTOPS.TOPaeuser = gWinUser
        nTOPS.TOPaeda = Now
        ' Keyed on project and unit number. SpaltenOhne leaves TOPeruser and TOPerda out of the
        ' column list, so the creation stamp stays as stored.
        Return Ändern(gCnn, "TOPS", nTOPS, {"TOPprojektnr", "TOPeinheitennr"}, SpaltenOhne(gCnn, "TOPS", "TOPeruser", "TOPerda"))
    End Function

    ''' <summary>
    ''' Miete, Betriebskosten und Eigentümer aus dem Mietvertrag.
    ''' </summary>
    Public Function Update_TOPS_Mietwerte(ByVal nTOPS As TOPS) As Boolean
        ' Writes only the eight listed columns of the unit identified by project and unit number.
        ' All other columns, the change stamp included, remain as stored.
        Return Ändern(gCnn, "TOPS", nTOPS, {"TOPprojektnr", "TOPeinheitennr"},
                      {"TOPmieteN", "TOPmieteMwstP", "TOPmieteB", "TOPbkN", "TOPbkMwstP", "TOPbkB", "TOPvkadnr", "TOPvkadnr2"})
    End Function

    ''' <summary>
    ''' Der tatsächliche Verkaufspreis aus dem Kaufvertrag.
    ''' </summary>
    Public Function Update_TOPS_VKist(ByVal nTOPS As TOPS) As Boolean
        ' Writes only the two actual-price columns. The other price columns and the change stamp
        ' stay as stored.
        Return Ändern(gCnn, "TOPS", nTOPS, {"TOPprojektnr", "TOPeinheitennr"}, {"TOPvkISTbrutto", "TOPvkISTnetto"})
    End Function

    ''' <summary>
    ''' Nur das Kennzeichen "im Internet anbieten".
    ''' </summary>
    Public Function Update_TOPS_Web(ByVal nTOPS As TOPS) As Boolean
        ' Writes TOPweb alone for the unit, without setting the change stamp.
        Return Ändern(gCnn, "TOPS", nTOPS, {"TOPprojektnr", "TOPeinheitennr"}, {"TOPweb"})
    End Function

    ''' <summary>
    ''' Nimmt alle Einheiten des Projekts aus dem Internet (das Projekt ist nicht mehr im Web).
    ''' </summary>
    Public Function Update_TOPS_Web_Ganzes_Projekt(ByVal nProjektnr As Long) As Boolean
        ' False is bound as the value for TOPweb. Every unit of the project, including those
        ' marked deleted, is switched off in one statement.
        Return Ausführen(gCnn, "UPDATE TOPS SET TOPweb = ? WHERE TOPprojektnr = ?", "TOPS", False, nProjektnr)
    End Function
End Class

Public Class TOPSListe
    Private mListe As New List(Of TOPS)

    ''' <summary>
    ''' Einheiten zur WHERE/ORDER-Angabe des Aufrufers (die Spalten von PROJEKT, der Einheitenart
    ''' (CTPtxt3) und die Namen ADRESSE, ADRESSE1..4 stehen darin zur Verfügung); nMV für die
    ''' Mietverwaltung (Mieter statt Käufer).
    ''' </summary>
    Public Sub Load_TOPS_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nMV As Boolean = False)
        ' nWhere follows the last join, so it may refer to any joined alias. Column names that
        ' exist in more than one joined table need a table prefix, for example WHERE
        ' TOPS.TOPprojektnr = 3 ORDER BY TOPS.TOPeinheitennr. Each call replaces the previous
        ' list.
        mListe = Lesen(Of TOPS)(gCnn, TOPS.SqlListe(nLimit, nMV) & nWhere, "TOPS")
    End Sub

    Public ReadOnly Property Count_TOPS As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_TOPS(ByVal i As Long) As TOPS
        ' The position is handed to Eintrag unchanged, and its base and out-of-range handling lie
        ' there.
        Return Eintrag(mListe, i)
    End Function
End Class

''' <summary>
''' Nicht zugeordnete Einheiten eines Kaufvertrags (Tabelle TOPSNU): TSNzugeordnet nennt, wozu die
''' Einheit gehört.
''' </summary>
Public Class TOPSNU
    ''' <summary>
    ''' A row is identified by project and unit number, the pair used by the read and the delete.
    ''' </summary>
    Public Property TSNeinheitennr As String = ""
    Public Property TSNprojektnr As Long
    Public Property TSNzugeordnet As String = ""

    Public Function Read_TOPSNU(ByVal nProjektnr As Long, ByVal nEinheitennr As String) As TOPSNU
        Return LesenEins(Of TOPSNU)(gCnn, "SELECT * FROM TOPSNU WHERE TSNprojektnr = ? AND TSNeinheitennr = ?", "TOPSNU", nProjektnr, nEinheitennr)
    End Function

    Public Function Insert_TOPSNU(ByVal nTOPSNU As TOPSNU) As Boolean
        ' Writes the row as given, without stamps.
        Return Einfügen(gCnn, "TOPSNU", nTOPSNU)
    End Function

    Public Function Delete_TOPSNU(ByVal nTOPSNU As TOPSNU) As Boolean
        ' Deletes by both key parts; TSNzugeordnet plays no part in the match.
        Return Ausführen(gCnn, "DELETE FROM TOPSNU WHERE TSNprojektnr = ? AND TSNeinheitennr = ?", "TOPSNU", nTOPSNU.TSNprojektnr, nTOPSNU.TSNeinheitennr)
    End Function
End Class
