Imports VELLENIA.syKonstanten

''' <summary>
''' Kaufvertrag oder GU-Auftrag (Tabelle KVERTRAG, KVKvertragsart "1"/"2"): Käufer KVKadnr/
''' KVKadnr2, Einheiten (KVERTRAG_TOP), Positionen und Zahlungstermine (KVERTRAG_POS), Summen
''' Vertrag / Mehrpreise (MP) / verrechnet (RE), Treuhand- (KVKTH…) und Termindaten.
''' </summary>
Public Class KVERTRAG
    ''' <summary>
    ''' Up to three buyer addresses. SqlListe joins each one to ADRESSE as AD1, AD2 and AD3 to fill
    ''' _ADsube, _ADsube2 and _ADsube3.
    ''' </summary>
    Public Property KVKadnr As Long
    Public Property KVKadnr2 As Long
    Public Property KVKadnr3 As Long
    Public Property KVKaeda As Date
    Public Property KVKaeuser As String = ""
    Public Property KVKbaulos As String = ""
    Public Property KVKbemerkungen As String = ""
    Public Property KVKbesonderes As String = ""
    Public Property KVKbezeichnung As String = ""
    Public Property KVKbrutto As Decimal
    Public Property KVKbruttoMP As Decimal
    Public Property KVKbruttoRE As Decimal
    Public Property KVKchkbefr As String = ""
    Public Property KVKdatum As Date
    Public Property KVKerda As Date
    Public Property KVKeruser As String = ""
    Public Property KVKfreikonv As String = ""
    Public Property KVKgarantie As String = ""
    Public Property KVKglrecht As String = ""
    Public Property KVKglvertrag As String = ""
    Public Property KVKgrundbuch As Date
    Public Property KVKgueterstand As String = ""
    Public Property KVKkonto As String = ""
    Public Property KVKkunde As String = ""
    Public Property KVKkvgfnrpos As Long
    Public Property KVKkvgfnummer As Long
    Public Property KVKletztzahltermin As String = ""
    Public Property KVKloek As String = ""
    Public Property KVKmwst As Decimal
    Public Property KVKmwstMP As Decimal
    ''' <summary>
    ''' VAT rate in percent. SqlListe uses it to turn each customer payment into net for
    ''' _ZahlungKundeNetto: a payment of 1200 at 20 gives 1200 * 100 / 120 = 1000.
    ''' </summary>
    Public Property KVKmwstproz As Decimal
    Public Property KVKmwstRE As Decimal
    Public Property KVKnetto As Decimal
    Public Property KVKnettoMP As Decimal
    Public Property KVKnettoRE As Decimal
    Public Property KVKobjadresse As String = ""
    Public Property KVKpar40ra As Date
    Public Property KVKpauschRG As Decimal
    Public Property KVKprojektnr As Long
    Public Property KVKrabatt As Decimal
    Public Property KVKskonto As Decimal
    Public Property KVKskontotage As Long
    Public Property KVKstatus As String = ""
    Public Property KVKstatusIR As Long
    Public Property KVKsteuertyp As String = ""
    Public Property KVKTHaktenzahl As String = ""
    Public Property KVKTHausldatantrag As Date
    Public Property KVKTHausldatbewill As Date
    Public Property KVKTHauslgv As String = ""
    Public Property KVKthbank As String = ""
    Public Property KVKthbankbez As String = ""
    Public Property KVKthbic As String = ""
    Public Property KVKTHdatanbot As Date
    Public Property KVKTHdateingrest As Date
    Public Property KVKTHdateinsw As Date
    Public Property KVKTHdatentwurf As Date
    Public Property KVKTHdatfinonline As Date
    Public Property KVKTHdatgrundbantrag As Date
    Public Property KVKTHdatgrundbzusage As Date
    Public Property KVKTHdatrak As Date
    Public Property KVKTHdattreuhand As Date
    Public Property KVKTHdatvertrag As Date
    Public Property KVKTHeigenmittel As Decimal
    Public Property KVKTHeigenmittelRE As Decimal
    ''' <summary>
    ''' Unlike the other text fields, this one starts as "0", so a new contract object carries "0"
    ''' here unless the caller sets it.
    ''' </summary>
    Public Property KVKTHfinanzierung As String = "0"
    Public Property KVKthiban As String = ""
    Public Property KVKthkonto As String = ""
    Public Property KVKthkontobez As String = ""
    Public Property KVKTHpfandurkunde As String = ""
    Public Property KVKTHsonder As String = ""
    Public Property KVKTHtbzahl As String = ""
    Public Property KVKTHtreuhand As String = ""
    Public Property KVKTHvollmacht As String = ""
    ''' <summary>
    ''' Written on its own, together with KVKbaulos, by Update_KVERTRAG_Tops.
    ''' </summary>
    Public Property KVKtops As String = ""
    Public Property KVKuebergabe As Date
    Public Property KVKunterschrift As Date
    Public Property KVKunterzeichnet As Boolean
    Public Property KVKverkaeufer As String = ""
    Public Property KVKvertragsart As String = ""
    ''' <summary>
    ''' Contract number. It is the key of every Ändern call in this class and the link by which each
    ''' subquery in SqlListe finds its rows.
    ''' </summary>
    Public Property KVKvertragsnr As Long
    Public Property KVKvorlagenr As Long
    Public Property KVKvvgfnrpos As Long
    Public Property KVKvvgfnummer As Long
    Public Property KVKwbf As String = ""
    Public Property KVKzahlziel As Long
    Public Property KVKzinsdatum As Date
    Public Property KVKzinssatz As Decimal
    Public Property KVKzpname As String = ""
    ' aus verknüpften Tabellen
    Public Property _ADsprache As String = ""
    ''' <summary>
    ''' The fields from here down are filled by the column aliases of SqlListe, so they carry values
    ''' on objects read through Read_KVERTRAG or KVERTRAGListe.
    ''' </summary>
    Public Property _ADsube As String = ""
    Public Property _ADsube2 As String = ""
    Public Property _ADsube3 As String = ""
    ''' <summary>
    ''' Sum of KVPanteilproz over the positions that already carry an invoice number
    ''' (KVParechnungsnr &lt;&gt; 0), i.e. the share of the contract already billed.
    ''' </summary>
    Public Property _BTVGp As Decimal
    Public Property _Docs As Long
    Public Property _FinBank As String = ""
    ''' <summary>
    ''' _HBnetto and _HBbrutto are computed with the same KVERTRAG_TOP sums as _TopNetto and
    ''' _TopBrutto.
    ''' </summary>
    Public Property _HBbrutto As Decimal
    Public Property _HBnetto As Decimal
    ''' <summary>
    ''' Sums KVPeinbehalt over all positions of the contract, billed or not.
    ''' </summary>
    Public Property _KVKeinbehalt As Decimal
    Public Property _KVPmmxls As Long
    ''' <summary>
    ''' Date of the latest AR invoice for the contract, leaving out invoices marked "*" in ARKloek.
    ''' </summary>
    Public Property _LetzteRechnung As Date
    Public Property _PJbereich As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJland As String = ""
    Public Property _PJname As String = ""
    ''' <summary>
    ''' Highest TMNid among the contract's follow-ups that are neither done nor marked "*".
    ''' </summary>
    Public Property _TMNid As Long
    Public Property _TopBrutto As Decimal
    Public Property _TopNetto As Decimal
    ''' <summary>
    ''' _Tops and _TopsPar list the units whose unit type has CTPtxt3 = '1'. _TopsTG and _TopsTGPar
    ''' list all other units.
    ''' </summary>
    Public Property _Tops As String = ""
    Public Property _TopsPar As String = ""
    Public Property _TopsTG As String = ""
    Public Property _TopsTGPar As String = ""
    ''' <summary>
    ''' Customer payments are ZAHLUNG rows whose ZLGart is not "T", while _ZahlungTH takes the rows
    ''' with "T". Rows marked "*" in ZLGloek count for neither.
    ''' </summary>
    Public Property _ZahlungKunde As Decimal
    Public Property _ZahlungKundeNetto As Decimal
    Public Property _ZahlungTH As Decimal

    ''' <summary>
    ''' SELECT ... FROM der Verträge mit Projekt, Käufernamen und den Summen der Listen (Kaufpreis
    ''' der Einheiten, Zahlungen von Kunde und Treuhänder, letzte Rechnung, Dokumente ...).
    ''' </summary>
    Friend Shared Function SqlListe(ByVal nLimit As String, ByVal nMitBG As Boolean) As String
        ' Shared FROM/WHERE tail for the four unit lists. It stops after COALESCE(CTPtxt3, '') so
        ' the caller completes the test with "= '1'" or "<> '1'". A unit whose type has no row in
        ' the code query gets '' and so goes to the <> '1' lists. For units 3 and 1, both of a
        ' type with '1', _Tops becomes "1, 3", because GROUP_CONCAT sorts by KVTeinheitennr.
        Dim einheiten As String = "FROM KVERTRAG_TOP INNER JOIN TOPS ON TOPprojektnr = KVTprojektnr AND TOPeinheitennr = KVTeinheitennr " &
            "LEFT JOIN `Abfrage CODE_POS EINHEITENART` ON `Abfrage CODE_POS EINHEITENART`.CTPindex = TOPeinheitenart WHERE KVTvertragsnr = KVERTRAG.KVKvertragsnr AND COALESCE(`Abfrage CODE_POS EINHEITENART`.CTPtxt3, '') "
        ' Every aggregate is a correlated subquery on KVKvertragsnr, so one row per contract comes
        ' back without GROUP BY. A SUM, MIN or MAX over no rows yields NULL, while COUNT yields 0.
        ' The text ends after the joins with a trailing space, so callers append WHERE or ORDER BY
        ' directly. With nMitBG, the LEFT JOIN to KVERTRAG_BG yields one row per guarantee: a
        ' contract with two guarantees appears twice, and one without any appears once with NULL
        ' guarantee columns.
        Return "SELECT " & nLimit & " KVERTRAG.*, PROJEKT.PJbereich AS _PJbereich, PROJEKT.PJkurzzeichen AS _PJkurzzeichen, PROJEKT.PJland AS _PJland, PROJEKT.PJname AS _PJname, " &
            "AD1.ADsube AS _ADsube, AD1.ADsprache AS _ADsprache, AD2.ADsube AS _ADsube2, AD3.ADsube AS _ADsube3, " &
            "(SELECT SUM(KVTnetto) FROM KVERTRAG_TOP WHERE KVTvertragsnr = KVERTRAG.KVKvertragsnr) AS _TopNetto, " &
            "(SELECT SUM(KVTbrutto) FROM KVERTRAG_TOP WHERE KVTvertragsnr = KVERTRAG.KVKvertragsnr) AS _TopBrutto, " &
            "(SELECT SUM(KVTnetto) FROM KVERTRAG_TOP WHERE KVTvertragsnr = KVERTRAG.KVKvertragsnr) AS _HBnetto, " &
            "(SELECT SUM(KVTbrutto) FROM KVERTRAG_TOP WHERE KVTvertragsnr = KVERTRAG.KVKvertragsnr) AS _HBbrutto, " &
            "(SELECT GROUP_CONCAT(KVTeinheitennr ORDER BY KVTeinheitennr SEPARATOR ', ') " & einheiten & "= '1') AS _Tops, " &
            "(SELECT GROUP_CONCAT(TOPparifizierung ORDER BY KVTeinheitennr SEPARATOR ', ') " & einheiten & "= '1') AS _TopsPar, " &
            "(SELECT GROUP_CONCAT(KVTeinheitennr ORDER BY KVTeinheitennr SEPARATOR ', ') " & einheiten & "<> '1') AS _TopsTG, " &
            "(SELECT GROUP_CONCAT(TOPparifizierung ORDER BY KVTeinheitennr SEPARATOR ', ') " & einheiten & "<> '1') AS _TopsTGPar, " &
            "(SELECT SUM(KVPanteilproz) FROM KVERTRAG_POS WHERE KVPvertragsnr = KVERTRAG.KVKvertragsnr AND KVParechnungsnr <> 0) AS _BTVGp, " &
            "(SELECT SUM(KVPeinbehalt) FROM KVERTRAG_POS WHERE KVPvertragsnr = KVERTRAG.KVKvertragsnr) AS _KVKeinbehalt, " &
            "(SELECT MAX(KVPmmxls) FROM KVERTRAG_POS WHERE KVPvertragsnr = KVERTRAG.KVKvertragsnr) AS _KVPmmxls, " &
            "(SELECT MAX(ARKdatum) FROM AR WHERE ARKvertragsnr = KVERTRAG.KVKvertragsnr AND COALESCE(ARKloek, '') <> '*') AS _LetzteRechnung, " &
            "(SELECT SUM(ZLGbetrag) FROM ZAHLUNG WHERE ZLGvertragsnr = KVERTRAG.KVKvertragsnr AND ZLGart <> 'T' AND COALESCE(ZLGloek, '') <> '*') AS _ZahlungKunde, " &
            "(SELECT SUM(ZLGbetrag * 100 / (100 + KVERTRAG.KVKmwstproz)) FROM ZAHLUNG WHERE ZLGvertragsnr = KVERTRAG.KVKvertragsnr AND ZLGart <> 'T' AND COALESCE(ZLGloek, '') <> '*') AS _ZahlungKundeNetto, " &
            "(SELECT SUM(ZLGbetrag) FROM ZAHLUNG WHERE ZLGvertragsnr = KVERTRAG.KVKvertragsnr AND ZLGart = 'T' AND COALESCE(ZLGloek, '') <> '*') AS _ZahlungTH, " &
            "(SELECT MIN(ADsube) FROM KVERTRAG_BG INNER JOIN ADRESSE ON ADadnr = KVBadnrbank WHERE KVBvertragsnr = KVERTRAG.KVKvertragsnr) AS _FinBank, " &
            "(SELECT COUNT(*) FROM DOK_KV WHERE DVKvertragsnr = KVERTRAG.KVKvertragsnr) AS _Docs, " &
            "(SELECT MAX(TMNid) FROM WIEDERVORLAGE WHERE TMNkvertragsnr = KVERTRAG.KVKvertragsnr AND COALESCE(TMNerledigt, 0) = 0 AND COALESCE(TMNloek, '') <> '*') AS _TMNid " &
            "FROM KVERTRAG LEFT JOIN PROJEKT ON PROJEKT.PJprojektnr = KVERTRAG.KVKprojektnr " &
            "LEFT JOIN ADRESSE AD1 ON AD1.ADadnr = KVERTRAG.KVKadnr LEFT JOIN ADRESSE AD2 ON AD2.ADadnr = KVERTRAG.KVKadnr2 " &
            "LEFT JOIN ADRESSE AD3 ON AD3.ADadnr = KVERTRAG.KVKadnr3 " &
            If(nMitBG, "LEFT JOIN KVERTRAG_BG ON KVERTRAG_BG.KVBvertragsnr = KVERTRAG.KVKvertragsnr ", "")
    End Function

    ''' <summary>
    ''' Uses the list query without the guarantee join and without a limit, so the single contract
    ''' comes back with derived fields such as _ADsube and _ZahlungKunde filled as well.
    ''' </summary>
    Public Function Read_KVERTRAG(ByVal nVertragsnr As Long) As KVERTRAG
        Return LesenEins(Of KVERTRAG)(gCnn, SqlListe("", False) & "WHERE KVERTRAG.KVKvertragsnr = ?", "KVERTRAG", nVertragsnr)
    End Function

    ''' <summary>
    ''' No contract number is assigned here, unlike Insert_KAMPR, which draws its id. KVKvertragsnr
    ''' is left as the caller set it, and the creator stamp is written into the caller's object.
    ''' </summary>
    Public Function Insert_KVERTRAG(ByVal nKVERTRAG As KVERTRAG) As Boolean
        nKVERTRAG.KVKeruser = gWinUser
        nKVERTRAG.KVKerda = Now
        Return Einfügen(gCnn, "KVERTRAG", nKVERTRAG)
    End Function

    Public Function Update_KVERTRAG(ByVal nKVERTRAG As KVERTRAG) As Boolean
        nKVERTRAG.KVKaeuser = gWinUser
        nKVERTRAG.KVKaeda = Now
        ' The column list comes from SpaltenOhne with the creator columns KVKeruser and KVKerda
        ' named. The change stamp set just above is part of the object handed over.
        Return Ändern(gCnn, "KVERTRAG", nKVERTRAG, {"KVKvertragsnr"}, SpaltenOhne(gCnn, "KVERTRAG", "KVKeruser", "KVKerda"))
    End Function

    ''' <summary>
    ''' Die Treuhandfelder (KVKTH…), z.B. die mit Rechnungen verbrauchten Eigenmittel.
    ''' </summary>
    Public Function Update_KVERTRAG_THfelder(ByVal nKVERTRAG As KVERTRAG) As Boolean
        ' The prefix test ignores case, so lowercase columns such as KVKthbank, KVKthiban and
        ' KVKthkonto match "KVKTH" as well. KVKaeuser and KVKaeda do not match, so no change stamp
        ' is written.
        Return Ändern(gCnn, "KVERTRAG", nKVERTRAG, {"KVKvertragsnr"},
                      Spalten(gCnn, "KVERTRAG").Where(Function(s) s.StartsWith("KVKTH", StringComparison.OrdinalIgnoreCase)).ToArray)
    End Function

    ''' <summary>
    ''' Einheitenliste (KVKtops, "1 | 2 | TG3") und Baulos der ersten Einheit.
    ''' </summary>
    Public Function Update_KVERTRAG_Tops(ByVal nKVERTRAG As KVERTRAG) As Boolean
        ' Only these two columns are written. The change stamp is neither set nor stored.
        Return Ändern(gCnn, "KVERTRAG", nKVERTRAG, {"KVKvertragsnr"}, {"KVKtops", "KVKbaulos"})
    End Function

    ''' <summary>
    ''' Die Dokumentvorlage des Vertrags.
    ''' </summary>
    Public Function Update_KVERTRAG_Vorlage(ByVal nKVERTRAG As KVERTRAG) As Boolean
        ' Only KVKvorlagenr is written, keyed by KVKvertragsnr, with no change stamp.
        Return Ändern(gCnn, "KVERTRAG", nKVERTRAG, {"KVKvertragsnr"}, {"KVKvorlagenr"})
    End Function

    ''' <summary>
    ''' Die Käufer des Vertrags ("Käufer 1 + Käufer 2"), leer wenn es den Vertrag nicht gibt.
    ''' </summary>
    Public Shared Function GetF_Käufer(ByVal nVertragsnr As Long) As String
        ' Goes through the full list query, so every subquery of SqlListe runs just to obtain the
        ' names. For example, _ADsube "A" and _ADsube2 "B" give "A + B", and an empty second name
        ' gives just "A". _ADsube3 is never included.
        Dim k As KVERTRAG = New KVERTRAG().Read_KVERTRAG(nVertragsnr)
        If k Is Nothing Then Return ""
        If k._ADsube2 <> "" Then Return k._ADsube & " + " & k._ADsube2
        Return k._ADsube
    End Function
End Class

Public Class KVERTRAGListe
    ''' <summary>
    ''' Holds the rows of the latest load. Each Load_ method below replaces the whole list.
    ''' </summary>
    Private mListe As New List(Of KVERTRAG)

    ''' <summary>
    ''' Verträge zur WHERE/ORDER-Angabe des Aufrufers (PROJEKT, AD1..AD3 verknüpft).
    ''' </summary>
    Public Sub Load_KVERTRAG_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nWhere follows the joins, so it can filter or sort on PROJEKT, AD1, AD2 and AD3 columns
        ' as well as on KVERTRAG.
        mListe = Lesen(Of KVERTRAG)(gCnn, KVERTRAG.SqlListe(nLimit, False) & nWhere, "KVERTRAG")
    End Sub

    ''' <summary>
    ''' Wie Load_KVERTRAG_Liste, mit der Bankgarantie (KVERTRAG_BG) verknüpft, z.B. für
    ''' "KVERTRAG_BG.KVBbetrag is NULL" (Verträge ohne Garantie).
    ''' </summary>
    Public Sub Load_KVERTRAG_Liste_BG(ByVal nLimit As String, ByVal nWhere As String)
        ' Because of the join, a contract appears once per guarantee row, and KVERTRAG_BG columns
        ' can be used in nWhere.
        mListe = Lesen(Of KVERTRAG)(gCnn, KVERTRAG.SqlListe(nLimit, True) & nWhere, "KVERTRAG")
    End Sub

    ''' <summary>
    ''' Zweite Haftbriefliste (Verträge mit Garantie-Kennzeichen), gleiche Verknüpfung wie _BG.
    ''' </summary>
    Public Sub Load_KVERTRAG_Liste_BG2(ByVal nLimit As String, ByVal nWhere As String)
        ' Runs exactly the same query as Load_KVERTRAG_Liste_BG. The two lists differ only by the
        ' nWhere the caller passes.
        Load_KVERTRAG_Liste_BG(nLimit, nWhere)
    End Sub

    Public ReadOnly Property Count_KVERTRAG As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_KVERTRAG(ByVal i As Long) As KVERTRAG
        Return Eintrag(mListe, i)
    End Function
End Class
