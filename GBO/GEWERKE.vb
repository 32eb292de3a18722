Imports VELLENIA.syKonstanten

''' <summary>
''' Gewerk (Tabelle GEWERKE): Kostenplan eines Projekts je Baulos, Gewerkgruppe und Gewerknummer mit
''' den Summen ka/ps/ks (Kalkulation), vs/nt/vp/pr (Vergabe, Nachträge, Prognose), re/za (Rechnungen,
''' Zahlungen) und fb (Buchhaltung).
''' </summary>
Public Class GEWERKE
    Public Property _Docs As Long
    ''' <summary>
    ''' This holds 1 or 0: whether any GEWHST row names this trade as its first or its second trade.
    ''' </summary>
    Public Property _History As Long
    Public Property _PJbaumassezahl As Decimal
    Public Property _PJbaunutzungsziffer As Decimal
    Public Property _PJbebauteflaeche As Decimal
    Public Property _PJbereich As String = ""
    Public Property _PJbrugeschfl As Decimal
    Public Property _PJfertigdat As Date
    Public Property _PJgrundflaechenetto As Decimal
    Public Property _PJkubatur As Decimal
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJland As String = ""
    Public Property _PJname As String = ""
    Public Property _PJprojektstatus As String = ""
    Public Property _Unternehmer As String = ""
    ''' <summary>
    ''' This is the number of works contracts sharing the trade's four key values.
    ''' Update_GEWERKE_PRA counts the same way itself.
    ''' </summary>
    Public Property _WVvorhanden As Long
    Public Property GEWaeda As Date
    Public Property GEWaeuser As String = ""
    Public Property GEWangebot As Boolean
    Public Property GEWart As String = ""
    Public Property GEWaufschlag As Decimal
    Public Property GEWbaulos As String = ""
    Public Property GEWbemerkung As String = ""
    Public Property GEWberechnung As String = ""
    Public Property GEWbezeichnung As String = ""
    Public Property GEWerda As Date
    Public Property GEWeruser As String = ""
    Public Property GEWfb_brutto As Decimal
    Public Property GEWfb_netto As Decimal
    Public Property GEWfb_ust As Decimal
    Public Property GEWgewerknr As String = ""
    Public Property GEWgewgruppe As String = ""
    Public Property GEWgewgruppeU As String = ""
    Public Property GEWgwvorlage As String = ""
    Public Property GEWintern As Boolean
    Public Property GEWka_brutto As Decimal
    Public Property GEWka_netto As Decimal
    Public Property GEWka_ust As Decimal
    Public Property GEWkonto As String = ""
    Public Property GEWkostenart As String = ""
    Public Property GEWkostSt As String = ""
    Public Property GEWkostTr As String = ""
    Public Property GEWks_brutto As Decimal
    Public Property GEWks_netto As Decimal
    Public Property GEWks_ust As Decimal
    Public Property GEWkzabgerechnet As Boolean
    Public Property GEWkzprks As Boolean
    Public Property GEWkzvergeben As Boolean
    Public Property GEWloek As String = ""
    Public Property GEWnt_brutto As Decimal
    Public Property GEWnt_netto As Decimal
    Public Property GEWnt_ust As Decimal
    Public Property GEWnummer As String = ""
    Public Property GEWpr_brutto As Decimal
    Public Property GEWpr_bruttoA As Decimal
    Public Property GEWpr_netto As Decimal
    Public Property GEWpr_nettoA As Decimal
    Public Property GEWpr_ust As Decimal
    Public Property GEWpr_ustA As Decimal
    Public Property GEWprojektnr As Long
    Public Property GEWps_brutto As Decimal
    Public Property GEWps_netto As Decimal
    Public Property GEWps_ust As Decimal
    Public Property GEWre_brutto As Decimal
    Public Property GEWre_netto As Decimal
    Public Property GEWre_ust As Decimal
    Public Property GEWsolldb As Decimal
    Public Property GEWstoreid As Long
    Public Property GEWustproz As Decimal
    Public Property GEWvp_brutto As Decimal
    Public Property GEWvp_netto As Decimal
    Public Property GEWvp_ust As Decimal
    Public Property GEWvs_brutto As Decimal
    Public Property GEWvs_netto As Decimal
    Public Property GEWvs_ust As Decimal
    Public Property GEWwert As Decimal
    Public Property GEWza_brutto As Decimal
    Public Property GEWza_netto As Decimal
    Public Property GEWza_ust As Decimal

    ''' <summary>
    ''' The correlated subqueries run once per trade row. They give the contract count, the
    ''' contractors' short names joined with ", " (null when there is no contract), the history flag
    ''' and the document count. PROJEKT is left-joined, so a trade without a project still appears.
    ''' </summary>
    Friend Const cSelect As String = "SELECT GEWERKE.*, PJname AS _PJname, PJkurzzeichen AS _PJkurzzeichen, PJbereich AS _PJbereich, PJland AS _PJland, PJprojektstatus AS _PJprojektstatus, PJfertigdat AS _PJfertigdat, PJkubatur AS _PJkubatur, PJbrugeschfl AS _PJbrugeschfl, PJgrundflaechenetto AS _PJgrundflaechenetto, PJbebauteflaeche AS _PJbebauteflaeche, PJbaumassezahl AS _PJbaumassezahl, PJbaunutzungsziffer AS _PJbaunutzungsziffer, " &
        "(SELECT COUNT(*) FROM WVERTRAG WHERE WVprojektnr = GEWprojektnr AND WVbaulos = GEWbaulos AND WVgewgruppe = GEWgewgruppe AND WVgewerknr = GEWgewerknr) AS _WVvorhanden, " &
        "(SELECT GROUP_CONCAT(ADsube SEPARATOR ', ') FROM WVERTRAG INNER JOIN ADRESSE ON ADadnr = WVadnr WHERE WVprojektnr = GEWprojektnr AND WVbaulos = GEWbaulos AND WVgewgruppe = GEWgewgruppe AND WVgewerknr = GEWgewerknr) AS _Unternehmer, " &
        "(SELECT COUNT(*) FROM GEWHST WHERE GWHprojektnr = GEWprojektnr AND GWHbaulos = GEWbaulos AND ((GWHgewgruppe = GEWgewgruppe AND GWHgewerknr = GEWgewerknr) OR (GWHgewgruppe2 = GEWgewgruppe AND GWHgewerknr2 = GEWgewerknr))) > 0 AS _History, " &
        "(SELECT COUNT(*) FROM DOK_GEW WHERE DGWprojektnr = GEWprojektnr AND DGWbaulos = GEWbaulos AND DGWgewgruppe = GEWgewgruppe AND DGWgewerknr = GEWgewerknr) AS _Docs FROM GEWERKE LEFT JOIN PROJEKT ON PJprojektnr = GEWprojektnr"
    ''' <summary>
    ''' Parameters must be bound in the order project, lot, group, trade number. Every caller
    ''' replaces a Nothing string with "", so a missing part matches an empty column value rather
    ''' than binding null.
    ''' </summary>
    Private Const cSchlüssel As String = "WHERE GEWprojektnr = ? AND GEWbaulos = ? AND GEWgewgruppe = ? AND GEWgewerknr = ?"
    Private Shared ReadOnly cSchlüsselSpalten() As String = {"GEWprojektnr", "GEWbaulos", "GEWgewgruppe", "GEWgewerknr"}

    Public Function Read_GEWERKE(ByVal nGEWprojektnr As Long, ByVal nGEWbaulos As String, ByVal nGEWgewgruppe As String, ByVal nGEWgewerknr As String) As GEWERKE
        Return LesenEins(Of GEWERKE)(gCnn, KDB.Abfrage(cSelect, "", cSchlüssel), "GEWERKE", nGEWprojektnr, If(nGEWbaulos, ""), If(nGEWgewgruppe, ""), If(nGEWgewerknr, ""))
    End Function

    ''' <summary>
    ''' Nur die Buchhaltungswerte (fb) des Gewerks, die die MELLATRA-Abfrage geschrieben hat.
    ''' </summary>
    Public Function Read_GEWERKE_MELLATRA(ByVal nGEWprojektnr As Long, ByVal nGEWbaulos As String, ByVal nGEWgewgruppe As String, ByVal nGEWgewerknr As String) As GEWERKE
        ' Only the key and the fb columns are selected, so every other property of the result
        ' keeps its default.
        Return LesenEins(Of GEWERKE)(gCnn, "SELECT GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr, GEWfb_netto, GEWfb_ust, GEWfb_brutto FROM GEWERKE " & cSchlüssel, "GEWERKE", nGEWprojektnr, If(nGEWbaulos, ""), If(nGEWgewgruppe, ""), If(nGEWgewerknr, ""))
    End Function

    ''' <summary>
    ''' Neues Gewerk. nMeldung False (Gewerke aus einer Vorlage nachtragen): ein schon vorhandenes
    ''' Gewerk bleibt wie es ist und gilt als angelegt.
    ''' </summary>
    Public Function Insert_GEWERKE(ByVal nGEWERKE As GEWERKE, ByVal nMeldung As Boolean) As Boolean
        ' With nMeldung False, an existing row makes the function return True without writing
        ' anything. With nMeldung True, the insert is always attempted.
        If Not nMeldung AndAlso Read_GEWERKE(nGEWERKE.GEWprojektnr, nGEWERKE.GEWbaulos, nGEWERKE.GEWgewgruppe, nGEWERKE.GEWgewerknr) IsNot Nothing Then Return True
        nGEWERKE.GEWeruser = gWinUser
        nGEWERKE.GEWerda = Now
        Return Einfügen(gCnn, "GEWERKE", KDB.Leerwerte(nGEWERKE))
    End Function

    Public Function Update_GEWERKE(ByVal nGEWERKE As GEWERKE) As Boolean
        nGEWERKE.GEWaeuser = gWinUser
        nGEWERKE.GEWaeda = Now
        ' The row is matched by the four key columns, and the change user and time are stamped on
        ' the caller's object. GEWeruser and GEWerda are handed to KDB.Ohne to build the column
        ' list.
        Return Ändern(gCnn, "GEWERKE", KDB.Leerwerte(nGEWERKE), cSchlüsselSpalten, KDB.Ohne(gCnn, "GEWERKE", "GEWeruser", "GEWerda"))
    End Function

    ''' <summary>
    ''' Schreibt die Buchhaltungswerte (fb).
    ''' </summary>
    Public Function Update_GEWERKE_FB(ByVal nGEWERKE As GEWERKE) As Boolean
        ' Only the three fb columns are written, so the other sums in the row are left as stored.
        Return Ändern(gCnn, "GEWERKE", KDB.Leerwerte(nGEWERKE), cSchlüsselSpalten, {"GEWfb_netto", "GEWfb_ust", "GEWfb_brutto"})
    End Function

    ''' <summary>
    ''' Schreibt die Zahlungen (za) und die Rechnungssumme brutto.
    ''' </summary>
    Public Function Update_GEWERKE_ZA(ByVal nGEWERKE As GEWERKE) As Boolean
        Return Ändern(gCnn, "GEWERKE", KDB.Leerwerte(nGEWERKE), cSchlüsselSpalten, {"GEWza_netto", "GEWza_ust", "GEWza_brutto", "GEWre_brutto"})
    End Function

    ''' <summary>
    ''' Berechnet die Prognose A des Gewerks nach den Regeln der Gewerkeliste (Kostenschätzung,
    ''' erhöht auf Prognose und Rechnungen; abgerechnet = Rechnungen; mindestens das Bezahlte;
    ''' Preisspiegel = Kalkulation) und schreibt sie mit dem Preisspiegel-Kennzeichen.
    ''' </summary>
    Public Function Update_GEWERKE_PRA(ByVal nGEWERKE As GEWERKE) As Boolean
        With nGEWERKE
            ' The starting point is the cost estimate (ks).
            Dim n As Decimal = .GEWks_netto, u As Decimal = .GEWks_ust, b As Decimal = .GEWks_brutto
            Dim vorhanden As Decimal = KDB.Betrag(gCnn, "SELECT COUNT(*) FROM WVERTRAG WHERE WVprojektnr = ? AND WVbaulos = ? AND WVgewgruppe = ? AND WVgewerknr = ?", "WVERTRAG", .GEWprojektnr, If(.GEWbaulos, ""), If(.GEWgewgruppe, ""), If(.GEWgewerknr, ""))
            ' Contracts count only when the trade is marked awarded, option PARKM8.x4 is "J", and
            ' at least one works contract exists.
            Dim mitWV As Boolean = .GEWkzvergeben AndAlso Programmoptionen.PARKM8.x4 = "J" AndAlso vorhanden > 0
            If mitWV AndAlso .GEWpr_netto <> 0 Then n = .GEWpr_netto : u = .GEWpr_ust : b = .GEWpr_brutto
            ' The sign of the estimate sets the direction. For a non-negative estimate the larger
            ' of prognosis and invoices wins, and for a negative one the more negative wins. Ties
            ' switch to the later value. The prognosis is compared with ks, not with n. Example:
            ' ks 100, pr 120, re 130 gives 130.
            If .GEWks_netto >= 0 Then
                If .GEWpr_netto >= .GEWks_netto Then n = .GEWpr_netto : u = .GEWpr_ust : b = .GEWpr_brutto
                If .GEWre_netto >= n Then n = .GEWre_netto : u = .GEWre_ust : b = .GEWre_brutto
            Else
                If .GEWpr_netto <= .GEWks_netto Then n = .GEWpr_netto : u = .GEWpr_ust : b = .GEWpr_brutto
                If .GEWre_netto <= n Then n = .GEWre_netto : u = .GEWre_ust : b = .GEWre_brutto
            End If
            ' A settled trade always takes the invoice sum, whatever was chosen above.
            If .GEWkzabgerechnet Then n = .GEWre_netto : u = .GEWre_ust : b = .GEWre_brutto
            ' An awarded trade with contracts but no award sum and no invoices is set to 0.
            If mitWV AndAlso .GEWvs_netto = 0 AndAlso .GEWre_netto = 0 Then n = 0 : u = 0 : b = 0
            ' bezahlt: Buchhaltung (PARKM2.x6 = "F") oder Zahlungen
            Dim zn As Decimal = .GEWza_netto, zu As Decimal = .GEWza_ust, zb As Decimal = .GEWza_brutto
            If Programmoptionen.PARKM2.x6 = "F" Then zn = .GEWfb_netto : zu = .GEWfb_ust : zb = .GEWfb_brutto
            ' The result is raised to at least the paid amount (for a negative estimate, lowered
            ' to it). Example: n 130 and paid 150 gives 150. On a tie, the paid VAT and gross are
            ' taken as well.
            If (.GEWks_netto >= 0 AndAlso n <= zn) OrElse (.GEWks_netto < 0 AndAlso n >= zn) Then n = zn : u = zu : b = zb
            ' A zero result falls back to the invoice sum.
            If n = 0 Then n = .GEWre_netto : u = .GEWre_ust : b = .GEWre_brutto
            ' The price-comparison flag overrides every earlier step with the calculation (ka)
            ' values.
            If .GEWkzprks Then n = .GEWka_netto : u = .GEWka_ust : b = .GEWka_brutto
            .GEWpr_nettoA = n
            .GEWpr_ustA = u
            .GEWpr_bruttoA = b
        End With
        ' The computed A values stay set on the caller's object, and only the flag and the three A
        ' columns are written.
        Return Ändern(gCnn, "GEWERKE", KDB.Leerwerte(nGEWERKE), cSchlüsselSpalten, {"GEWkzprks", "GEWpr_nettoA", "GEWpr_ustA", "GEWpr_bruttoA"})
    End Function

    Public Function Delete_GEWERKE(ByVal nGEWERKE As GEWERKE) As Boolean
        ' The row is removed outright, matched by the four key columns.
        Return Ausführen(gCnn, "DELETE FROM GEWERKE " & cSchlüssel, "GEWERKE", nGEWERKE.GEWprojektnr, If(nGEWERKE.GEWbaulos, ""), If(nGEWERKE.GEWgewgruppe, ""), If(nGEWERKE.GEWgewerknr, ""))
    End Function

    Public Shared Function GetF_GEWbezeichnung(ByVal nGEWprojektnr As Long, ByVal nGEWbaulos As String, ByVal nGEWgewgruppe As String, ByVal nGEWgewerknr As String) As String
        ' The function is Shared and returns "" when no trade matches.
        Return CStr(If(KDB.Einzelwert(gCnn, "SELECT GEWbezeichnung FROM GEWERKE " & cSchlüssel, "GEWERKE", nGEWprojektnr, If(nGEWbaulos, ""), If(nGEWgewgruppe, ""), If(nGEWgewerknr, "")), ""))
    End Function
End Class

Public Class GEWERKEListe
    Private mListe As New List(Of GEWERKE)

    Public Function Load_GEWERKE_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' Each load replaces the list, and the function always reports True.
        mListe = Lesen(Of GEWERKE)(gCnn, KDB.Abfrage(GEWERKE.cSelect, nLimit, nWhere), "GEWERKE")
        Return True
    End Function

    Public ReadOnly Property Count_GEWERKE As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GEWERKE(ByVal i As Long) As GEWERKE
        ' Indexing is 1-based. An index outside 1 to Count returns Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
