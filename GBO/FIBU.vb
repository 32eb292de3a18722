Imports VELLENIA.syKonstanten

''' <summary>
''' Übergabe an die Buchhaltung (Tabelle FIBU): FIBkzEA "E" Eingangsrechnung (FIBrechnungsnr/FIBposnr
''' = Werkvertrag/Position), "A" Ausgangsrechnung (FIBarechnungsnr), "B" Beleg des Eingangsbuchs
''' (FIBvertragsnr = ERBid). FIBgebucht "1" zur Übergabe bereit, "2" übergeben.
''' </summary>
Public Class FIBU
    Public Property _ADbank As String = ""
    Public Property _ADbankbic As String = ""
    Public Property _ADbankiban As String = ""
    Public Property _ADkonto As String = ""
    Public Property _ADland As String = ""
    Public Property _ADort As String = ""
    Public Property _ADplz As String = ""
    Public Property _ADstrasse As String = ""
    Public Property _ADsube As String = ""
    Public Property _ARKbelegnummer As String = ""
    Public Property _ARKdatum As Date
    Public Property _ARKsteuertyp As String = ""
    Public Property _ARKstoreid As Long
    Public Property _ARKstoreid2 As Long
    Public Property _ARKvertragsart As String = ""
    Public Property _Brutto As Decimal
    Public Property _ERbemerkung As String = ""
    Public Property _ERdatbezahlt As Date
    Public Property _ERdatum As Date
    Public Property _ERebdatum As Date
    Public Property _ERerechnungsnr As String = ""
    Public Property _ERfaellig As Date
    Public Property _ERfaellig2 As Date
    Public Property _ERfbdatum As Date
    Public Property _ERfbdatum2 As Date
    Public Property _ERfbuser As String = ""
    Public Property _ERfbuser2 As String = ""
    Public Property _ERhrBrutto As Decimal
    Public Property _ERposnr As Long
    Public Property _ERrechnungsart As String = ""
    Public Property _ERrlBrutto As Decimal
    Public Property _ERrrBrutto As Decimal
    Public Property _ERstoreid As Long
    Public Property _ERstoreid2 As Long
    Public Property _ERwvnr As Long
    Public Property _ERzahlbetrag As Decimal
    Public Property _GEWbezeichnung As String = ""
    Public Property _GEWkonto As String = ""
    Public Property _GEWkostst As String = ""
    Public Property _GEWkosttr As String = ""
    Public Property _GEWnummer As String = ""
    Public Property _KVKkonto As String = ""
    Public Property _Netto As Decimal
    Public Property _PJbank As String = ""
    Public Property _PJbankbic As String = ""
    Public Property _PJbankiban As String = ""
    Public Property _PJbankwortlaut As String = ""
    Public Property _PJbereich As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJmandant As String = ""
    Public Property _PJname As String = ""
    Public Property _PJsteuertyp As String = ""
    Public Property _PJvbkAN As String = ""
    Public Property _PJvbkEN As String = ""
    Public Property _PJvbkSF As String = ""
    Public Property _RENRint As Long
    Public Property FIBadnr As Long
    Public Property FIBarechnungsnr As Long
    Public Property FIBdatum As Date
    Public Property FIBgebucht As String = ""
    Public Property FIBguid As String = ""
    Public Property FIBid As Long
    Public Property FIBkzEA As String = ""
    Public Property FIBposnr As Long
    Public Property FIBprojektnr As Long
    Public Property FIBrechnungsnr As Long
    Public Property FIBtanimg As Long
    Public Property FIBuser As String = ""
    Public Property FIBvertragsnr As Long

    ''' <summary>
    ''' Each source table is joined only for its own kind: ER for 'E', ER_BUCH for 'B', and AR with
    ''' its KVERTRAG for 'A'. A row therefore carries just one source's columns, and the others are
    ''' null. The CASE columns pick date, store id, internal number and Mandant from the journal for
    ''' 'B' and from ER/PROJEKT otherwise. _Netto/_Brutto come from AR for 'A' and from
    ''' ERnetto4/ERbrutto4 otherwise. GEWERKE is matched through ER's columns, so only 'E' rows get
    ''' trade data.
    ''' </summary>
    Friend Const cSelect As String = "SELECT FIBU.*, ADsube AS _ADsube, ADbank AS _ADbank, ADbankbic AS _ADbankbic, ADbankiban AS _ADbankiban, ADkonto AS _ADkonto, ADland AS _ADland, ADort AS _ADort, ADplz AS _ADplz, ADstrasse AS _ADstrasse, " &
        "ARKbelegnummer AS _ARKbelegnummer, ARKdatum AS _ARKdatum, ARKsteuertyp AS _ARKsteuertyp, ARKstoreid AS _ARKstoreid, ARKstoreid2 AS _ARKstoreid2, ARKvertragsart AS _ARKvertragsart, KVKkonto AS _KVKkonto, " &
        "ERbemerkung AS _ERbemerkung, ERdatbezahlt AS _ERdatbezahlt, ERebDatum AS _ERebdatum, ERerechnungsnr AS _ERerechnungsnr, ERfaellig AS _ERfaellig, ERfaellig2 AS _ERfaellig2, " &
        "ERfbDatum AS _ERfbdatum, ERfbDatum2 AS _ERfbdatum2, ERfbUser AS _ERfbuser, ERfbUser2 AS _ERfbuser2, ERhrBrutto AS _ERhrBrutto, ERposnr AS _ERposnr, ERrechnungsart AS _ERrechnungsart, " &
        "ERrlBrutto AS _ERrlBrutto, ERrrBrutto AS _ERrrBrutto, ERstoreid AS _ERstoreid, ERwvnr AS _ERwvnr, ERzahlbetrag AS _ERzahlbetrag, " &
        "CASE WHEN FIBkzEA = 'B' THEN ERBdatum ELSE ERdatum END AS _ERdatum, CASE WHEN FIBkzEA = 'B' THEN ERBstoreid ELSE ERstoreid2 END AS _ERstoreid2, " &
        "CASE WHEN FIBkzEA = 'B' THEN ERBbarcode ELSE ERprojektlfd END AS _RENRint, CASE WHEN FIBkzEA = 'B' THEN ERBmandant ELSE PJmandant END AS _PJmandant, " &
        "CASE WHEN FIBkzEA = 'A' THEN ARKnetto ELSE ERnetto4 END AS _Netto, CASE WHEN FIBkzEA = 'A' THEN ARKbrutto ELSE ERbrutto4 END AS _Brutto, " &
        "GEWbezeichnung AS _GEWbezeichnung, GEWkonto AS _GEWkonto, GEWkostSt AS _GEWkostst, GEWkostTr AS _GEWkosttr, GEWnummer AS _GEWnummer, " &
        "PJbank AS _PJbank, PJbankbic AS _PJbankbic, PJbankiban AS _PJbankiban, PJbankwortlaut AS _PJbankwortlaut, PJbereich AS _PJbereich, PJkurzzeichen AS _PJkurzzeichen, PJname AS _PJname, " &
        "PJsteuertyp AS _PJsteuertyp, PJvbkAN AS _PJvbkAN, PJvbkEN AS _PJvbkEN, PJvbkSF AS _PJvbkSF " &
        "FROM ((((((FIBU LEFT JOIN ER ON FIBkzEA = 'E' AND ERwvnr = FIBrechnungsnr AND ERposnr = FIBposnr) LEFT JOIN ER_BUCH ON FIBkzEA = 'B' AND ERBid = FIBvertragsnr) " &
        "LEFT JOIN AR ON FIBkzEA = 'A' AND ARKarechnungsnr = FIBarechnungsnr) LEFT JOIN KVERTRAG ON FIBkzEA = 'A' AND KVKvertragsnr = ARKvertragsnr) " &
        "LEFT JOIN ADRESSE ON ADadnr = FIBadnr) LEFT JOIN PROJEKT ON PJprojektnr = FIBprojektnr) " &
        "LEFT JOIN GEWERKE ON GEWprojektnr = ERprojektnr AND GEWbaulos = ERbaulos AND GEWgewgruppe = ERgewgruppe AND GEWgewerknr = ERgewerknr"

    ''' <summary>
    ''' Der Eintrag zu Art und Beleg des Objekts (E: FIBrechnungsnr/FIBposnr, A: FIBarechnungsnr,
    ''' B: FIBvertragsnr).
    ''' </summary>
    Public Function Read_FIBU(ByVal nFIBU As FIBU) As FIBU
        With nFIBU
            Select Case .FIBkzEA
                ' An incoming invoice is keyed by contract number and position.
                Case "E" : Return LesenEins(Of FIBU)(gCnn, KDB.Abfrage(cSelect, "", "WHERE FIBkzEA = 'E' AND FIBrechnungsnr = ? AND FIBposnr = ?"), "FIBU", .FIBrechnungsnr, .FIBposnr)
                Case "A" : Return LesenEins(Of FIBU)(gCnn, KDB.Abfrage(cSelect, "", "WHERE FIBkzEA = 'A' AND FIBarechnungsnr = ?"), "FIBU", .FIBarechnungsnr)
                ' Every kind other than 'E' and 'A' is keyed by FIBvertragsnr, with the kind bound
                ' as a parameter. A Nothing kind is bound as "".
                Case Else : Return LesenEins(Of FIBU)(gCnn, KDB.Abfrage(cSelect, "", "WHERE FIBkzEA = ? AND FIBvertragsnr = ?"), "FIBU", If(.FIBkzEA, ""), .FIBvertragsnr)
            End Select
        End With
    End Function

    ''' <summary>
    ''' Übergabestand (gebucht, Datum, Benutzer, Kennung, Bildkennzeichen); eine Eingangs- oder
    ''' Ausgangsrechnung trägt den Stand als Buchungskennzeichen ("2" gebucht, eine Ausgangsrechnung
    ''' sonst "1" freigegeben) mit.
    ''' </summary>
    Public Function Update_FIBU_gebucht(ByVal nFIBU As FIBU) As Boolean
        ' Only the five listed status columns are written, matched by FIBid. If this write fails,
        ' the invoice tables are left untouched and False is returned.
        If Not Ändern(gCnn, "FIBU", KDB.Leerwerte(nFIBU), {"FIBid"}, {"FIBgebucht", "FIBdatum", "FIBuser", "FIBguid", "FIBtanimg"}) Then Return False
        If nFIBU.FIBkzEA = "E" Then
            ' An incoming invoice's ERbuchkz becomes "2" when FIBgebucht is "2", and "" for any
            ' other value.
            Ausführen(gCnn, "UPDATE ER SET ERbuchkz = ? WHERE ERwvnr = ? AND ERposnr = ?", "ER", If(nFIBU.FIBgebucht = "2", "2", ""), nFIBU.FIBrechnungsnr, nFIBU.FIBposnr)
        ElseIf nFIBU.FIBkzEA = "A" Then
            ' The outcome of this second update does not change the return value. True is returned
            ' once the FIBU row itself was written.
            Ausführen(gCnn, "UPDATE AR SET ARKbuchkz = ? WHERE ARKarechnungsnr = ?", "AR", If(nFIBU.FIBgebucht = "2", "2", "1"), nFIBU.FIBarechnungsnr)
        End If
        Return True
    End Function
End Class

Public Class FIBUListe
    Private mListe As New List(Of FIBU)

    ''' <summary>
    ''' Einträge zum Where-Text des Aufrufers; nMandant "*ALL" alle Mandanten, sonst nur die des
    ''' Mandanten. nParameter (Übergabeeinstellungen PARFB2) ändert die Auswahl nicht.
    ''' </summary>
    Public Function Load_FIBU_Liste(ByVal nLimit As String, ByVal nWhere As String, ByVal nMandant As String, ByVal nParameter As Object) As Boolean
        If nMandant = "*ALL" Then
            ' With "*ALL", the caller's where text is used unchanged and no parameter is bound.
            mListe = Lesen(Of FIBU)(gCnn, KDB.Abfrage(FIBU.cSelect, nLimit, nWhere), "FIBU")
        Else
            ' The condition repeats the _PJmandant CASE from cSelect. Journal entries ('B') are
            ' filtered by ERBmandant and all other kinds by their project's Mandant.
            Dim bedingung As String = "(CASE WHEN FIBkzEA = 'B' THEN ERBmandant ELSE PJmandant END) = ?"
            Dim w As String = nWhere.Trim
            If w.StartsWith("WHERE ", StringComparison.OrdinalIgnoreCase) Then
                ' A leading "WHERE " (six characters after Trim) is cut off and the Mandant
                ' condition is put in front with AND. Example: "WHERE FIBgebucht = '1'" becomes
                ' "WHERE (CASE …) = ? AND FIBgebucht = '1'".
                w = "WHERE " & bedingung & " AND " & w.Substring(6)
            Else
                ' Text that does not start with WHERE, such as "ORDER BY FIBid" or an empty
                ' string, is appended after the condition.
                w = "WHERE " & bedingung & " " & w
            End If
            ' nMandant is the only bound parameter, so the caller's where text must not contain
            ' its own "?" placeholders here.
            mListe = Lesen(Of FIBU)(gCnn, KDB.Abfrage(FIBU.cSelect, nLimit, w), "FIBU", nMandant)
        End If
        Return True
    End Function

    Public ReadOnly Property Count_FIBU As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_FIBU(ByVal i As Long) As FIBU
        ' Indexing is 1-based. An index outside 1 to Count returns Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
