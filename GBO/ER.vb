Imports VELLENIA.syKonstanten

''' <summary>
''' Eingangsrechnung (Tabelle ER), Schlüssel Werkvertrag ERwvnr (0 = ohne Werkvertrag) und Position
''' ERposnr. Beträge: 1 erfasst, 2 geprüft, 4 anerkannt (geht in die Gewerksummen ein). ERwkurs ist
''' der Kurs des Werkvertrags (ohne Vertrag 1), ERustfikt der Steuersatz der anerkannten Beträge.
''' Jede Änderung rechnet die Summen des Gewerks neu.
''' </summary>
Public Class ER
    ''' <summary>
    ''' The underscore properties are filled from the aliased columns of cSelect (supplier, project,
    ''' trade and contract data plus the newest ELO id), not from columns of table ER itself.
    ''' </summary>
    Public Property _ADsube As String = ""
    Public Property _ELOid As String = ""
    Public Property _GEWbezeichnung As String = ""
    Public Property _GEWnummer As String = ""
    Public Property _PJbereich As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJmandant As String = ""
    Public Property _PJname As String = ""
    Public Property _WVeinbehalte As Decimal
    Public Property _WVhaftrl As Decimal
    Public Property _WVhaftrlbez As String = ""
    Public Property _WVoffenbrutto As Decimal
    Public Property _WVoffennetto As Decimal
    Public Property _WVustproz As Decimal
    Public Property ER1net As Decimal
    Public Property ER1ust As Decimal
    Public Property ER2net As Decimal
    Public Property ER2ust As Decimal
    Public Property ERadnr As Long
    Public Property ERaeda As Date
    Public Property ERaeuser As String = ""
    Public Property ERarknr As Long
    Public Property ERbaulos As String = ""
    Public Property ERbemerkung As String = ""
    Public Property Erbezahlt As Boolean
    Public Property ERbrutto As Decimal
    Public Property ERbrutto2 As Decimal
    Public Property ERbrutto3 As Decimal
    Public Property ERbrutto4 As Decimal
    Public Property ERbrutto5 As Decimal
    Public Property ERbrutto6 As Decimal
    Public Property ERbrutto7 As Decimal
    Public Property ERbuchkz As String = ""
    Public Property ERbuchmon As Date
    Public Property ERdatbezahlt As Date
    Public Property ERdatum As Date
    Public Property ERdgnrchk As String = ""
    Public Property EReavorlagennr As String = ""
    Public Property ERebDatum As Date
    Public Property ERebStatus As String = ""
    Public Property EReindat As Date
    Public Property ERerda As Date
    Public Property ERerechnungsnr As String = ""
    Public Property EReruser As String = ""
    Public Property ERfaellig As Date
    Public Property ERfaellig2 As Date
    Public Property ERfbDatum As Date
    Public Property ERfbDatum2 As Date
    ''' <summary>
    ''' Starts as "0". Update_ER_FB treats every status other than "2" as not released and removes
    ''' the unbooked FIBU entries for it.
    ''' </summary>
    Public Property ERfbStatus As String = "0"
    Public Property ERfbUser As String = ""
    Public Property ERfbUser2 As String = ""
    Public Property ERfreidat As Date
    Public Property ERfreivon As String = ""
    Public Property ERgeprueft As String = ""
    Public Property ERgeprueftam As Date
    Public Property ERgewerknr As String = ""
    Public Property ERgewgruppe As String = ""
    Public Property ERgfnrpos As Long
    Public Property ERgfnrpos2 As Long
    Public Property ERgfnummer As Long
    Public Property ERgfnummer2 As Long
    Public Property ERhrBrutto As Decimal
    Public Property ERloek As String = ""
    Public Property ERnavs As Decimal
    Public Property ERnetto As Decimal
    Public Property ERnetto2 As Decimal
    Public Property ERnetto3 As Decimal
    Public Property ERnetto4 As Decimal
    Public Property ERnetto5 As Decimal
    Public Property ERnetto6 As Decimal
    Public Property ERnetto7 As Decimal
    Public Property ERposnr As Long
    Public Property ERprfrist As Long
    Public Property ERprojektlfd As Long
    Public Property ERprojektnr As Long
    Public Property ERrechnungsart As String = ""
    Public Property ERrevCharge As String = ""
    Public Property ERrlBrutto As Decimal
    Public Property ERrlNetto As Decimal
    Public Property ERrlUst As Decimal
    Public Property ERrrBrutto As Decimal
    Public Property ERrueckbehalt As Decimal
    Public Property ERskBrutto As Decimal
    Public Property ERskNetto As Decimal
    Public Property ERskonto1 As Decimal
    Public Property ERskonto2 As Decimal
    Public Property ERskontotage1 As Long
    Public Property ERskontotage2 As Long
    Public Property ERskUst As Decimal
    Public Property ERstoreid As Long
    Public Property ERstoreid2 As Long
    Public Property ERust As Decimal
    Public Property ERust2 As Decimal
    Public Property ERust3 As Decimal
    Public Property ERust4 As Decimal
    Public Property ERust5 As Decimal
    Public Property ERust6 As Decimal
    Public Property ERust7 As Decimal
    Public Property ERustfikt As Decimal
    Public Property ERustproz As Decimal
    Public Property ERverrechnBem As String = ""
    Public Property ERverrechnbetr As Decimal
    Public Property ERverrechnwv As Long
    Public Property ERwcode As String = ""
    Public Property ERwkurs As Decimal
    Public Property ERwvnr As Long
    Public Property ERzahlbetrag As Decimal
    Public Property ERzahlziel As Long
    Public Property ERzavis As String = ""

    ''' <summary>
    ''' Joins supplier, project, contract and trade on the invoice keys. The contract join also
    ''' demands ERwvnr &lt;&gt; 0, so invoices without a contract get no WV values; ERwkurs then
    ''' comes out as 1 through COALESCE(NULLIF(WVwkurs, 0), 1), as it does for a contract rate of 0.
    ''' ERustfikt is derived from the recognised amounts: ERnetto4 1000 and ERust4 190 give
    ''' ROUND(19.0, 2) = 19, and with ERnetto4 0 it falls back to ERustproz. _WVoffennetto is
    ''' planned minus invoiced, e.g. 5000 - 3000 = 2000. _ELOid is the highest linked ELOid as text.
    ''' </summary>
    Friend Const cSelect As String = "SELECT ER.*, ADsube AS _ADsube, PJname AS _PJname, PJkurzzeichen AS _PJkurzzeichen, PJbereich AS _PJbereich, PJmandant AS _PJmandant, " &
        "GEWbezeichnung AS _GEWbezeichnung, GEWnummer AS _GEWnummer, WVeinbehalte AS _WVeinbehalte, WVhaftrl AS _WVhaftrl, WVhaftrlbez AS _WVhaftrlbez, WVustproz AS _WVustproz, " &
        "WVpr_netto - WVre_netto AS _WVoffennetto, WVpr_brutto - WVre_brutto AS _WVoffenbrutto, COALESCE(NULLIF(WVwkurs, 0), 1) AS ERwkurs, " &
        "CASE WHEN ERnetto4 <> 0 THEN ROUND(ERust4 / ERnetto4 * 100, 2) ELSE ERustproz END AS ERustfikt, " &
        "(SELECT CAST(MAX(ELOid) AS CHAR) FROM ER_ELO WHERE ELOwvnr = ERwvnr AND ELOposnr = ERposnr) AS _ELOid " &
        "FROM (((ER LEFT JOIN ADRESSE ON ADadnr = ERadnr) LEFT JOIN PROJEKT ON PJprojektnr = ERprojektnr) LEFT JOIN WVERTRAG ON ERwvnr <> 0 AND WVwvnr = ERwvnr) " &
        "LEFT JOIN GEWERKE ON GEWprojektnr = ERprojektnr AND GEWbaulos = ERbaulos AND GEWgewgruppe = ERgewgruppe AND GEWgewerknr = ERgewerknr"
    ''' <summary>
    ''' Key columns ERwvnr and ERposnr. Every update in this class uses them to find the row.
    ''' </summary>
    Private Shared ReadOnly cSchlüssel() As String = {"ERwvnr", "ERposnr"}

    ''' <summary>
    ''' Reads one invoice with all joined values. Umbuchen_ER and Gewerk_rechnen use it to get the
    ''' stored trade keys.
    ''' </summary>
    Public Function Read_ER(ByVal nERwvnr As Long, ByVal nERposnr As Long) As ER
        Return LesenEins(Of ER)(gCnn, KDB.Abfrage(cSelect, "", "WHERE ERwvnr = ? AND ERposnr = ?"), "ER", nERwvnr, nERposnr)
    End Function

    ''' <summary>
    ''' Rechnung zur internen Rechnungsnummer (Barcode des Eingangsbuchs).
    ''' </summary>
    Public Function Read_ER_Barcode(ByVal nERprojektlfd As Long) As ER
        Return LesenEins(Of ER)(gCnn, KDB.Abfrage(cSelect, "", "WHERE ERprojektlfd = ?"), "ER", nERprojektlfd)
    End Function

    ''' <summary>
    ''' True, wenn es vom Lieferanten schon eine andere Rechnung mit dieser Rechnungsnummer gibt.
    ''' </summary>
    Public Function Read_ER_Dupcheck(ByVal nERadnr As Long, ByVal nERdatum As Date, ByVal nERerechnungsnr As String, ByVal nERwvnr As Long, ByVal nERposnr As Long) As Boolean
        ' Counts the supplier's invoices with the same invoice number, leaving out the invoice's
        ' own key. For the invoice (12, 3), a row (12, 3) alone gives 0 and False; an added row
        ' (15, 1) gives 1 and True. A Nothing number is compared as "".
        Return KDB.Betrag(gCnn, "SELECT COUNT(*) FROM ER WHERE ERadnr = ? AND ERerechnungsnr = ? AND NOT (ERwvnr = ? AND ERposnr = ?)", "ER", nERadnr, If(nERerechnungsnr, ""), nERwvnr, nERposnr) > 0
    End Function

    ''' <summary>
    ''' Stamps the creator, inserts, and only after a successful insert recalculates the trade named
    ''' by project, lot, trade group and trade number. A failed insert returns False without
    ''' recalculating.
    ''' </summary>
    Public Function Insert_ER(ByVal nER As ER) As Boolean
        nER.EReruser = gWinUser
        nER.ERerda = Now
        If Not Einfügen(gCnn, "ER", KDB.Leerwerte(nER)) Then Return False
        A_BO.Gewerk_neu_berechnen(nER.ERprojektnr, nER.ERbaulos, nER.ERgewgruppe, nER.ERgewerknr)
        Return True
    End Function

    ''' <summary>
    ''' Writes the whole record keyed by cSchlüssel, with the creation fields handed to KDB.Ohne for
    ''' the column list, then recalculates the trade stored on the object. If the trade fields were
    ''' changed on the object, only the new trade is recalculated.
    ''' </summary>
    Public Function Update_ER(ByVal nER As ER) As Boolean
        nER.ERaeuser = gWinUser
        nER.ERaeda = Now
        If Not Ändern(gCnn, "ER", KDB.Leerwerte(nER), cSchlüssel, KDB.Ohne(gCnn, "ER", "EReruser", "ERerda")) Then Return False
        A_BO.Gewerk_neu_berechnen(nER.ERprojektnr, nER.ERbaulos, nER.ERgewgruppe, nER.ERgewerknr)
        Return True
    End Function

    ''' <summary>
    ''' Bezahlt-Kennzeichen (das Objekt trägt nur Schlüssel und Kennzeichen).
    ''' </summary>
    Public Function Update_ER_bezahlt(ByVal nER As ER) As Boolean
        ' Writes only the Erbezahlt column, without KDB.Leerwerte. The trade is found through
        ' Gewerk_rechnen, which rereads the stored row because the object's own trade fields may
        ' be empty.
        If Not Ändern(gCnn, "ER", nER, cSchlüssel, {"Erbezahlt"}) Then Return False
        Gewerk_rechnen(nER.ERwvnr, nER.ERposnr)
        Return True
    End Function

    ''' <summary>
    ''' Überweisungsstatus und -datum mit dem Bezahlt-Kennzeichen.
    ''' </summary>
    Public Function Update_ER_EB(ByVal nER As ER) As Boolean
        ' Writes status, date and paid flag. The recalculation again rereads the stored row for
        ' its trade keys.
        If Not Ändern(gCnn, "ER", KDB.Leerwerte(nER), cSchlüssel, {"ERebStatus", "ERebDatum", "Erbezahlt"}) Then Return False
        Gewerk_rechnen(nER.ERwvnr, nER.ERposnr)
        Return True
    End Function

    ''' <summary>
    ''' Writes only the transfer date, with no change stamp, so the trade sums are not recalculated
    ''' here.
    ''' </summary>
    Public Function Update_ER_EBdatum(ByVal nER As ER) As Boolean
        Return Ändern(gCnn, "ER", nER, cSchlüssel, {"ERebDatum"})
    End Function

    ''' <summary>
    ''' Prüf- und Freigabestand. Eine freigegebene Rechnung (ERfbStatus "2") steht in der FIBU zur
    ''' Übergabe bereit; nAusschliessen True nimmt sie aus der Übergabe (ERbuchkz "9"), ebenso ein
    ''' Zurücksetzen der Freigabe. Schon gebuchte FIBU-Einträge bleiben.
    ''' </summary>
    Public Function Update_ER_FB(ByVal nER As ER, ByVal nAusschliessen As Boolean) As Boolean
        ' The change stamp is set here and also listed among the columns below, because this
        ' update writes only the named columns.
        nER.ERaeuser = gWinUser
        nER.ERaeda = Now
        If Not Ändern(gCnn, "ER", KDB.Leerwerte(nER), cSchlüssel, {"ERfbDatum", "ERfbDatum2", "ERfbStatus", "ERfbUser", "ERfbUser2", "Erbezahlt", "ERbuchkz", "ERstoreid", "ERgfnummer", "ERgfnrpos", "ERfreidat", "ERfreivon", "ERgeprueft", "ERgeprueftam", "ERebStatus", "ERzavis", "ERaeuser", "ERaeda"}) Then Return False
        ' After the ER row is written, the FIBU entry follows the release state. Excluded or not
        ' released (status other than "2") deletes the entries whose FIBgebucht is not '2'.
        ' Released and not excluded adds one entry only if none exists at all. The results of
        ' these FIBU statements do not change the return value.
        If nAusschliessen OrElse nER.ERfbStatus <> "2" Then
            Ausführen(gCnn, "DELETE FROM FIBU WHERE FIBkzEA = 'E' AND FIBrechnungsnr = ? AND FIBposnr = ? AND FIBgebucht <> '2'", "FIBU", nER.ERwvnr, nER.ERposnr)
        ElseIf KDB.Betrag(gCnn, "SELECT COUNT(*) FROM FIBU WHERE FIBkzEA = 'E' AND FIBrechnungsnr = ? AND FIBposnr = ?", "FIBU", nER.ERwvnr, nER.ERposnr) = 0 Then
            ' The new FIBU entry takes the invoice keys as FIBrechnungsnr and FIBposnr, and the
            ' contract number also as FIBvertragsnr. It starts with FIBgebucht "1", which the
            ' delete branch above would still remove.
            Dim f As New FIBU With {.FIBkzEA = "E", .FIBrechnungsnr = nER.ERwvnr, .FIBposnr = nER.ERposnr,
                                    .FIBprojektnr = nER.ERprojektnr, .FIBadnr = nER.ERadnr, .FIBvertragsnr = nER.ERwvnr, .FIBgebucht = "1"}
            Einfügen(gCnn, "FIBU", KDB.Leerwerte(f))
        End If
        ' Reached in every branch once the ER update succeeded, and recalculates from the stored
        ' row.
        Gewerk_rechnen(nER.ERwvnr, nER.ERposnr)
        Return True
    End Function

    ''' <summary>
    ''' Dokumente (Zahlungsfreigabe ERstoreid, Rechnung ERstoreid2) mit ihren Geschäftsfällen und der
    ''' Freigabestand.
    ''' </summary>
    Public Function Update_ER_GF(ByVal nER As ER) As Boolean
        ' Writes both document/business-case groups together with the release data and ERbuchkz.
        ' No trade recalculation follows.
        Return Ändern(gCnn, "ER", KDB.Leerwerte(nER), cSchlüssel, {"ERstoreid", "ERgfnummer", "ERgfnrpos", "ERstoreid2", "ERgfnummer2", "ERgfnrpos2", "ERfreidat", "ERfreivon", "ERfbDatum", "ERfbDatum2", "ERbuchkz"})
    End Function

    ''' <summary>
    ''' Rechnungsdokument (ERstoreid2) mit Geschäftsfall und Rechnungsnummer.
    ''' </summary>
    Public Function Update_ER_GF2(ByVal nER As ER) As Boolean
        ' Only the invoice document columns and ERerechnungsnr are written; all other columns of
        ' nER are left alone.
        Return Ändern(gCnn, "ER", KDB.Leerwerte(nER), cSchlüssel, {"ERerechnungsnr", "ERstoreid2", "ERgfnummer2", "ERgfnrpos2"})
    End Function

    ''' <summary>
    ''' Nur das Freigabedokument (ERstoreid) mit Geschäftsfall und die Prüfdaten.
    ''' </summary>
    Public Function Update_ER_GF_only(ByVal nER As ER) As Boolean
        ' Passes nER without KDB.Leerwerte, unlike Update_ER_GF, and writes five columns.
        Return Ändern(gCnn, "ER", nER, cSchlüssel, {"ERstoreid", "ERgfnummer", "ERgfnrpos", "ERfbDatum", "ERfbDatum2"})
    End Function

    ''' <summary>
    ''' Bucht die Rechnung auf ein anderes Gewerk: "Umbuchen" verschiebt sie, "Kopieren" und
    ''' "Honorar" (als Honorarrechnung "HR") legen eine Kopie ohne Werkvertrag an; nER trägt danach
    ''' die Schlüssel der Kopie.
    ''' </summary>
    Public Function Umbuchen_ER(ByVal nModus As String, ByVal nER As ER, ByVal nProjektnr As Long, ByVal nBaulos As String, ByVal nGewgruppe As String, ByVal nGewerknr As String) As Boolean
        ' The stored row is read first to know the old trade for recalculation. If it is missing,
        ' False is returned and nER is left unchanged.
        Dim alt As ER = Read_ER(nER.ERwvnr, nER.ERposnr)
        If alt Is Nothing Then Return False
        ' nER is moved to the new trade before the mode is checked, so it keeps these values even
        ' when the write below fails.
        nER.ERprojektnr = nProjektnr
        nER.ERbaulos = If(nBaulos, "")
        nER.ERgewgruppe = If(nGewgruppe, "")
        nER.ERgewerknr = If(nGewerknr, "")
        ' Only "Umbuchen" moves the row; every other value of nModus takes the copy path.
        If nModus = "Umbuchen" Then
            If Not Ändern(gCnn, "ER", nER, cSchlüssel, {"ERprojektnr", "ERbaulos", "ERgewgruppe", "ERgewerknr"}) Then Return False
            ' Both trades are recalculated, the old one from the stored row and the new one from
            ' the arguments, so each has current sums after the move.
            A_BO.Gewerk_neu_berechnen(alt.ERprojektnr, alt.ERbaulos, alt.ERgewgruppe, alt.ERgewerknr)
            A_BO.Gewerk_neu_berechnen(nProjektnr, nER.ERbaulos, nER.ERgewgruppe, nER.ERgewerknr)
            Return True
        End If
        ' Copy path: the invoice gets contract 0 and a new position from A_BO.ER_GetPosnr(0), and
        ' Insert_ER stamps the creator and recalculates the new trade. The original row and its
        ' trade are not touched.
        nER.ERwvnr = 0
        nER.ERposnr = A_BO.ER_GetPosnr(0)
        ' "Honorar" sets ERrechnungsart "HR", while "Kopieren" keeps the source invoice's type.
        If nModus = "Honorar" Then nER.ERrechnungsart = "HR"
        nER.ERarknr = 0
        Return Insert_ER(nER)
    End Function

    ''' <summary>
    ''' Löscht die Rechnung mit ihren Einbehalten und Weiterverrechnungen; eine elektronische
    ''' Rechnung wird wieder frei, eine Haftrücklass-Auszahlung gilt wieder als offen.
    ''' </summary>
    Public Function Delete_ER(ByVal nER As ER) As Boolean
        ' Dependent rows are removed only once the ER row is deleted. Their own results are
        ' ignored, so a failure there still returns True.
        If Not Ausführen(gCnn, "DELETE FROM ER WHERE ERwvnr = ? AND ERposnr = ?", "ER", nER.ERwvnr, nER.ERposnr) Then Return False
        Ausführen(gCnn, "DELETE FROM ER_EINBEHALTE WHERE EREwvnr = ? AND EREposnr = ?", "ER_EINBEHALTE", nER.ERwvnr, nER.ERposnr)
        Ausführen(gCnn, "DELETE FROM ER_VERR WHERE ERWwvnr = ? AND ERWposnr = ?", "ER_VERR", nER.ERwvnr, nER.ERposnr)
        ' FIBU entries that are already booked (FIBgebucht '2') remain.
        Ausführen(gCnn, "DELETE FROM FIBU WHERE FIBkzEA = 'E' AND FIBrechnungsnr = ? AND FIBposnr = ? AND FIBgebucht <> '2'", "FIBU", nER.ERwvnr, nER.ERposnr)
        ' Linked ELO rows are not deleted but reset to ELOwvnr 0 and ELOposnr 0, so Read_ER_ELO_ER
        ' for this invoice no longer finds them.
        Ausführen(gCnn, "UPDATE ER_ELO SET ELOwvnr = 0, ELOposnr = 0 WHERE ELOwvnr = ? AND ELOposnr = ?", "ER_ELO", nER.ERwvnr, nER.ERposnr)
        ' Applies only to an HR invoice with a contract, whose WVhaftrlbez is cleared. Copies from
        ' Umbuchen_ER carry ERwvnr 0 and never reach this.
        If nER.ERrechnungsart = "HR" AndAlso nER.ERwvnr <> 0 Then
            Ausführen(gCnn, "UPDATE WVERTRAG SET WVhaftrlbez = '' WHERE WVwvnr = ?", "WVERTRAG", nER.ERwvnr)
        End If
        ' Uses the trade fields of the passed object, since the stored row is already gone.
        A_BO.Gewerk_neu_berechnen(nER.ERprojektnr, nER.ERbaulos, nER.ERgewgruppe, nER.ERgewerknr)
        Return True
    End Function

    ''' <summary>
    ''' Rechnet das Gewerk der gespeicherten Rechnung neu.
    ''' </summary>
    Private Sub Gewerk_rechnen(ByVal nERwvnr As Long, ByVal nERposnr As Long)
        ' If the row is not found, nothing is recalculated and no error is reported.
        Dim r As ER = Read_ER(nERwvnr, nERposnr)
        If r IsNot Nothing Then A_BO.Gewerk_neu_berechnen(r.ERprojektnr, r.ERbaulos, r.ERgewgruppe, r.ERgewerknr)
    End Sub
End Class

Public Class ERListe
    Private mListe As New List(Of ER)

    ''' <summary>
    ''' Rechnungen zum Where-Text des Aufrufers. nAlle (Übersichten über alle Projekte oder für
    ''' andere Benutzer) ändert die Auswahl nicht; die Bereichs- und Benutzerfilter setzen die Listen
    ''' selbst.
    ''' </summary>
    Public Function Load_ER_Liste(ByVal nLimit As String, ByVal nWhere As String, ByVal nAlle As Boolean) As Boolean
        ' The list is replaced with the rows for nWhere and nLimit, and True is returned in every
        ' case.
        mListe = Lesen(Of ER)(gCnn, KDB.Abfrage(ER.cSelect, nLimit, nWhere), "ER")
        Return True
    End Function

    Public ReadOnly Property Count_ER As Long
        Get
            Return mListe.Count
        End Get
    End Property

    ''' <summary>
    ''' 1-based index; values outside 1 to Count give Nothing.
    ''' </summary>
    Public Function Get_ER(ByVal i As Long) As ER
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
