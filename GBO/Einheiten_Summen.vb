Imports VELLENIA.syKonstanten

''' <summary>
''' Kennzahlen eines Projekts aus seinen Einheiten, Kaufverträgen, Zahlungen und (mit nMitKosten)
''' den Gewerken: Anzahl und Flächen (Wohnen W, Geschäft G, Büro B, Abstellplätze P/S nach der
''' Einheitenart CTPtxt5), Erlöse geplant / verkauft / Prognose / bezahlt, Kosten aus der Prognose,
''' Vorkalkulation und Kostenschätzung der Gewerke (Grundkosten = Gewerkgruppe "0", in DE "1").
''' Beträge nach nBrutto ("Brutto"/"Netto"); ErlBrutto…/ErlNetto… immer beide.
''' </summary>
Public Class Einheiten_Summen
    Public Property xxProjektnr As Long
    Public Property xxTops As Long
    Public Property xxAnzahlWE As Long
    Public Property xxAnzahlGS As Long
    Public Property xxAnzahlAP As Long
    Public Property xxAnzahlWEverkauft As Long
    Public Property xxAnzahlGSverkauft As Long
    Public Property xxAnzahlAPverkauft As Long
    ''' <summary>
    ''' These three unsold counts are not summed in the loop. They are set after it as the total
    ''' minus the sold count.
    ''' </summary>
    Public Property xxAnzahlWEnbil As Long
    Public Property xxAnzahlGSnbil As Long
    Public Property xxAnzahlAPnbil As Long
    ''' <summary>
    ''' These are counted from the prefix of TOPeinheitenart, independent of Klasse. A unit can
    ''' therefore count here and also in xxAnzahlAP.
    ''' </summary>
    Public Property yyAnzahlTG As Long
    Public Property yyAnzahlCP As Long
    Public Property yyAnzahlAP As Long
    ''' <summary>
    ''' The xx area fields sum TOPwohnflaeche per class, and the matching vx fields sum
    ''' TOPnutzflaeche. The exception is xxAuto, which sums the usable area of P/S units.
    ''' </summary>
    Public Property xxWohn As Decimal
    Public Property xxGesch As Decimal
    Public Property xxBüro As Decimal
    Public Property xxAuto As Decimal
    Public Property xxFLwg As Decimal
    Public Property xxFLges As Decimal
    ''' <summary>
    ''' This holds only the usable area of units that have a planned or actual gross price.
    ''' </summary>
    Public Property xxFLgesRohertrag As Decimal
    Public Property vxWohn As Decimal
    Public Property vxGesch As Decimal
    Public Property vxBüro As Decimal
    Public Property vxSonst As Decimal
    Public Property vxFLges As Decimal
    Public Property xxFlächeWEverkauft As Decimal
    Public Property xxFlächeGSverkauft As Decimal
    Public Property xxFlächeWEnbil As Decimal
    Public Property xxFlächeGSnbil As Decimal
    Public Property xxGBges As Decimal
    Public Property xxNWges As Decimal
    Public Property xxNWgesOBH As Decimal
    Public Property xxNWgesBL As Decimal
    ''' <summary>
    ''' The key is BLbaulos and the value is the lot's Grundkosten per unit of Nutzwert. A lot whose
    ''' units have zero Nutzwert gets no entry.
    ''' </summary>
    Public Property NwBaulos As New Hashtable
    ''' <summary>
    ''' The investor share is a percentage of the whole usable area. yyAnteilAnleger is the same
    ''' share measured against the sold area only.
    ''' </summary>
    Public Property xxAnteilAnleger As Decimal
    Public Property yyAnteilAnleger As Decimal
    Public Property xxUstProz As Decimal
    Public Property ErlBruttoPlan As Decimal
    Public Property ErlNettoPlan As Decimal
    Public Property ErlBruttoIst As Decimal
    Public Property ErlNettoIst As Decimal
    Public Property ErlBruttoPrognose As Decimal
    Public Property ErlNettoPrognose As Decimal
    Public Property xxErlösPlan As Decimal
    Public Property xxErlös As Decimal
    Public Property xxErlösSoll As Decimal
    Public Property xxErlösWE As Decimal
    Public Property xxErlösUnverkauft2 As Decimal
    Public Property xxErlösLiq As Decimal
    Public Property GUauftragssumme As Decimal
    Public Property GUauftragNbil As Decimal
    ''' <summary>
    ''' This is True unless the project's PJvksperre is exactly "J".
    ''' </summary>
    Public Property KostenRohertrag As Boolean
    Public Property xxPrognose As Decimal
    Public Property xxPRust As Decimal
    Public Property xxVorkalkulation As Decimal
    Public Property xxKostenschaetzung As Decimal
    Public Property xxGrundkosten As Decimal
    Public Property xxGrundkostenUst As Decimal
    Public Property xxGrundkostenKS As Decimal
    Public Property xxGrundkostenBL As Decimal
    Public Property xxErrichtungskosten As Decimal
    Public Property xxErrichtungskostenUst As Decimal
    Public Property xxErrichtungskostenKS As Decimal
    Public Property xxPrognoseBK As Decimal
    Public Property xxPrognoseEK As Decimal
    Public Property xxZinsenKSbrutto As Decimal
    Public Property xxZinsenZAbrutto As Decimal
    Public Property xxProjektFertiggestellt As Boolean

    ''' <summary>
    ''' Eine Einheit mit Einheitenart-Klassen und den Daten ihres Kaufvertrags.
    ''' </summary>
    Public Class Einheit
        Public Property TOPeinheitenart As String = ""
        Public Property TOPbaulos As String = ""
        Public Property TOPehstatus As String = ""
        Public Property TOPwohnflaeche As Decimal
        Public Property TOPnutzflaeche As Decimal
        Public Property TOPnutzwert As Decimal
        Public Property TOPgrundbuchsanteil As Decimal
        Public Property TOPvkpreisbrutto As Decimal
        Public Property TOPvkpreisnetto As Decimal
        Public Property TOPvkISTbrutto As Decimal
        Public Property TOPvkISTnetto As Decimal
        Public Property Haupt As String = ""
        Public Property Klasse As String = ""
        Public Property Steuertyp As String = ""
        Public Property Uebergabe As Date
        Public ReadOnly Property Verkauft As Boolean
            Get
                Return TOPehstatus = "4"
            End Get
        End Property
    End Class

    Public Sub New(ByVal nProjektnr As Long, ByVal nLand3 As String, ByVal nProjektart As String, ByVal nDB As String, ByVal nVariante As String, ByVal nBrutto As String, ByVal nMitKosten As Boolean)
        Try
            xxProjektnr = nProjektnr
            Dim pj As PROJEKT = New PROJEKT().Read_PROJEKT(nProjektnr)
            ' If no project is found, only xxProjektnr is set and every other figure stays 0.
            If pj Is Nothing Then Exit Sub
            ' Only "Netto", in any letter case, selects net. Any other text, Nothing included,
            ' selects gross.
            Dim brutto As Boolean = Not String.Equals(nBrutto, "Netto", StringComparison.OrdinalIgnoreCase)
            xxUstProz = pj.PJustproz
            KostenRohertrag = pj.PJvksperre <> "J"
            Einheiten(nProjektnr, brutto)
            Erlöse(nProjektnr, brutto)
            ' Cost figures are filled only on request. Without nMitKosten every cost field stays
            ' 0.
            If nMitKosten Then Kosten(pj, brutto)
        Catch ex As Exception
            ' An exception is only shown to the user. The object keeps whatever was summed before
            ' the failure.
            MessageBox.Show(ex.Message, "Fehler in Einheiten_Summen", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Friend Shared Function Einheiten_lesen(ByVal nProjektnr As Long) As List(Of Einheit)
        ' The query returns each non-deleted unit of the project. Haupt and Klasse are taken from
        ' the unit-type code table and become "" when no code matches. Steuertyp and Uebergabe
        ' come from the highest-numbered non-deleted contract of kind '1' (or no kind) that
        ' includes the unit, and they are null when there is none. The method is Shared so
        ' Einheiten_Summen_2 can reuse it.
        Return Lesen(Of Einheit)(gCnn, "SELECT TOPS.*, COALESCE(`Abfrage CODE_POS EINHEITENART`.CTPtxt3, '') AS Haupt, COALESCE(`Abfrage CODE_POS EINHEITENART`.CTPtxt5, '') AS Klasse, " &
            "KVERTRAG.KVKsteuertyp AS Steuertyp, KVERTRAG.KVKuebergabe AS Uebergabe FROM TOPS " &
            "LEFT JOIN `Abfrage CODE_POS EINHEITENART` ON `Abfrage CODE_POS EINHEITENART`.CTPindex = TOPS.TOPeinheitenart " &
            "LEFT JOIN KVERTRAG ON KVERTRAG.KVKvertragsnr = (SELECT MAX(KVTvertragsnr) FROM KVERTRAG_TOP INNER JOIN KVERTRAG KV1 ON KV1.KVKvertragsnr = KVTvertragsnr " &
            "WHERE KVTprojektnr = TOPS.TOPprojektnr AND KVTeinheitennr = TOPS.TOPeinheitennr AND COALESCE(KV1.KVKvertragsart, '1') = '1' AND COALESCE(KV1.KVKloek, '') <> '*') " &
            "WHERE TOPS.TOPprojektnr = ? AND COALESCE(TOPS.TOPloek, '') <> '*'", "TOPS", nProjektnr)
    End Function

    Private Sub Einheiten(ByVal nProjektnr As Long, ByVal nBrutto As Boolean)
        Dim liste As List(Of Einheit) = Einheiten_lesen(nProjektnr)
        Dim anleger As Decimal, verkauftFläche As Decimal
        For Each e As Einheit In liste
            ' Only units with Haupt "1" count in xxTops. The class counters below count every unit
            ' of their class.
            If e.Haupt = "1" Then xxTops += 1
            Select Case e.Klasse
                Case "W"
                    xxAnzahlWE += 1 : xxWohn += e.TOPwohnflaeche : vxWohn += e.TOPnutzflaeche
                    ' In this single-line If, every colon-joined statement after Then belongs to
                    ' the sold branch and everything after Else to the unsold one. A sold W unit
                    ' therefore raises both the count and the sold area, and an unsold one adds
                    ' only to xxFlächeWEnbil.
                    If e.Verkauft Then xxAnzahlWEverkauft += 1 : xxFlächeWEverkauft += e.TOPnutzflaeche Else xxFlächeWEnbil += e.TOPnutzflaeche
                Case "G", "B"
                    xxAnzahlGS += 1
                    ' "G" areas go to xxGesch/vxGesch and "B" areas to xxBüro/vxBüro. Both kinds
                    ' are counted together in xxAnzahlGS and share the sold/unsold areas below.
                    If e.Klasse = "G" Then xxGesch += e.TOPwohnflaeche : vxGesch += e.TOPnutzflaeche Else xxBüro += e.TOPwohnflaeche : vxBüro += e.TOPnutzflaeche
                    If e.Verkauft Then xxAnzahlGSverkauft += 1 : xxFlächeGSverkauft += e.TOPnutzflaeche Else xxFlächeGSnbil += e.TOPnutzflaeche
                Case "P", "S"
                    ' For parking units, the area is taken from TOPnutzflaeche and is not split
                    ' into sold and unsold.
                    xxAnzahlAP += 1 : xxAuto += e.TOPnutzflaeche
                    If e.Verkauft Then xxAnzahlAPverkauft += 1
                Case Else
                    ' Units with any other class, or an empty one, land only in vxSonst. They
                    ' still count in the totals below.
                    vxSonst += e.TOPnutzflaeche
            End Select
            If e.TOPeinheitenart.StartsWith("TG") Then yyAnzahlTG += 1
            If e.TOPeinheitenart.StartsWith("CP") Then yyAnzahlCP += 1
            If e.TOPeinheitenart.StartsWith("AP") Then yyAnzahlAP += 1
            ' Every unit's usable area goes into both totals, so xxFLges and vxFLges end equal.
            xxFLges += e.TOPnutzflaeche
            vxFLges += e.TOPnutzflaeche
            If e.TOPvkpreisbrutto <> 0 OrElse e.TOPvkISTbrutto <> 0 Then xxFLgesRohertrag += e.TOPnutzflaeche
            xxGBges += e.TOPgrundbuchsanteil
            xxNWges += e.TOPnutzwert
            If e.Verkauft Then
                verkauftFläche += e.TOPnutzflaeche
                ' The investor area is the usable area of sold units whose contract has tax type
                ' "2".
                If e.Steuertyp = "2" Then anleger += e.TOPnutzflaeche
            End If
        Next
        xxAnzahlWEnbil = xxAnzahlWE - xxAnzahlWEverkauft
        xxAnzahlGSnbil = xxAnzahlGS - xxAnzahlGSverkauft
        xxAnzahlAPnbil = xxAnzahlAP - xxAnzahlAPverkauft
        xxFLwg = xxWohn + xxGesch + xxBüro
        xxNWgesOBH = xxNWges
        ' Each share is rounded to two places and stays 0 when the divisor is 0. Example: 120 m²
        ' investor area of 800 m² total gives 15.00, and of 400 m² sold area gives 30.00.
        If xxFLges <> 0 Then xxAnteilAnleger = Math.Round(anleger * 100 / xxFLges, 2)
        If verkauftFläche <> 0 Then yyAnteilAnleger = Math.Round(anleger * 100 / verkauftFläche, 2)
        ' The project counts as finished only if there is at least one main unit and every main
        ' unit is sold with a handover after 1 Jan 1901 and not later than now. A missing or
        ' default handover date fails the test.
        xxProjektFertiggestellt = liste.Where(Function(e) e.Haupt = "1").Count > 0 AndAlso
                                  liste.Where(Function(e) e.Haupt = "1").All(Function(e) e.Verkauft AndAlso e.Uebergabe > #1/1/1901# AndAlso e.Uebergabe <= Now)
        ' Baulose mit eigenen Grundkosten: Grundkosten je Nutzwert der Einheiten des Bauloses
        For Each b As BAULOS In Lesen(Of BAULOS)(gCnn, "SELECT * FROM BAULOS WHERE BLprojektnr = ? AND BLgrundkosten <> 0 AND COALESCE(BLloek, '') <> '*'", "BAULOS", nProjektnr)
            ' Grundkosten are added to xxGrundkostenBL even for a lot with zero Nutzwert. The
            ' per-Nutzwert rate is stored only when nw is nonzero, for example 50000 / 250 = 200.
            Dim nw As Decimal = liste.Where(Function(e) e.TOPbaulos = b.BLbaulos).Sum(Function(e) e.TOPnutzwert)
            xxGrundkostenBL += b.BLgrundkosten
            xxNWgesBL += nw
            If nw <> 0 Then NwBaulos(b.BLbaulos) = b.BLgrundkosten / nw
        Next
        ' Erlöse aus den Preisen der Einheiten
        For Each e As Einheit In liste
            ' The plan sums the list price of every unit. The prognosis takes the actual price for
            ' sold units and the list price for unsold ones. Example: one sold unit at 300000
            ' actual (280000 list) plus one unsold unit at 250000 list gives plan 530000 and
            ' prognosis 550000.
            ErlBruttoPlan += e.TOPvkpreisbrutto : ErlNettoPlan += e.TOPvkpreisnetto
            If e.Verkauft Then
                ErlBruttoPrognose += e.TOPvkISTbrutto : ErlNettoPrognose += e.TOPvkISTnetto
                ' xxErlös and xxErlösWE include sold units only, in the gross or net amount chosen
                ' by nBrutto.
                xxErlös += If(nBrutto, e.TOPvkISTbrutto, e.TOPvkISTnetto)
                If e.Klasse = "W" Then xxErlösWE += If(nBrutto, e.TOPvkISTbrutto, e.TOPvkISTnetto)
            Else
                ErlBruttoPrognose += e.TOPvkpreisbrutto : ErlNettoPrognose += e.TOPvkpreisnetto
                xxErlösUnverkauft2 += If(nBrutto, e.TOPvkpreisbrutto, e.TOPvkpreisnetto)
            End If
        Next
        ' Both gross and net sums are always kept. These two fields just pick the side chosen by
        ' nBrutto.
        xxErlösPlan = If(nBrutto, ErlBruttoPlan, ErlNettoPlan)
        xxErlösSoll = If(nBrutto, ErlBruttoPrognose, ErlNettoPrognose)
    End Sub

    Private Sub Erlöse(ByVal nProjektnr As Long, ByVal nBrutto As Boolean)
        ' bezahlt: Zahlungen der Kunden auf die Kaufverträge des Projekts (netto nach dem Satz des Vertrags)
        Dim z As KVERTRAG = LesenEins(Of KVERTRAG)(gCnn, "SELECT SUM(ZLGbetrag) AS _ZahlungKunde, SUM(ZLGbetrag * 100 / (100 + KVKmwstproz)) AS _ZahlungKundeNetto " &
            "FROM ZAHLUNG INNER JOIN KVERTRAG ON KVKvertragsnr = ZLGvertragsnr WHERE KVKprojektnr = ? AND KVKvertragsart = '1' AND ZLGart <> 'T' " &
            "AND COALESCE(ZLGloek, '') <> '*'", "ZAHLUNG", nProjektnr)
        ' If no row comes back, the actual revenue stays 0.
        If z IsNot Nothing Then
            ErlBruttoIst = z._ZahlungKunde
            ' Only the net sum is rounded, to two places.
            ErlNettoIst = Math.Round(z._ZahlungKundeNetto, 2)
        End If
        xxErlösLiq = If(nBrutto, ErlBruttoIst, ErlNettoIst)
        ' GU-Aufträge: Auftragssumme und noch nicht verrechneter Teil
        Dim gu As KVERTRAG = LesenEins(Of KVERTRAG)(gCnn, "SELECT SUM(KVKbrutto + KVKbruttoMP) AS KVKbrutto, SUM(KVKnetto + KVKnettoMP) AS KVKnetto, " &
            "SUM(KVKbruttoRE) AS KVKbruttoRE, SUM(KVKnettoRE) AS KVKnettoRE FROM KVERTRAG WHERE KVKprojektnr = ? AND KVKvertragsart = '2' AND COALESCE(KVKloek, '') <> '*'",
            "KVERTRAG", nProjektnr)
        If gu IsNot Nothing Then
            GUauftragssumme = If(nBrutto, gu.KVKbrutto, gu.KVKnetto)
            GUauftragNbil = GUauftragssumme - If(nBrutto, gu.KVKbruttoRE, gu.KVKnettoRE)
        End If
    End Sub

    Private Sub Kosten(ByVal nPJ As PROJEKT, ByVal nBrutto As Boolean)
        ' German projects ("DE" or "D") keep their Grundkosten in trade group "1". All others use
        ' "0".
        Dim grund As String = If(nPJ.PJland = "DE" OrElse nPJ.PJland = "D", "1", "0")
        Dim b As String = If(nBrutto, "brutto", "netto")
        ' The query ends in "AND " so each call appends exactly one condition. Column positions
        ' are fixed: 0 prognosis, 1 prognosis VAT, 2 Vorkalkulation, 3 cost estimate (gross or net
        ' per b), 4 cost estimate gross, 5 payments gross. Only non-deleted trades of GEWart '2'
        ' are summed.
        Dim sql As String = "SELECT SUM(GEWpr_" & b & "), SUM(GEWpr_ust), SUM(GEWvp_" & b & "), SUM(GEWks_" & b & "), SUM(GEWks_brutto), SUM(GEWza_brutto) " &
                            "FROM GEWERKE WHERE GEWprojektnr = ? AND GEWart = '2' AND COALESCE(GEWloek, '') <> '*' AND "
        ' "1 = 1" closes the trailing AND, so this sum covers all trades.
        Dim alle() As Decimal = Summen(sql & "1 = 1", nPJ.PJprojektnr)
        ' grund is bound as the second parameter, after the project number.
        Dim gk() As Decimal = Summen(sql & "GEWgewgruppe = ?", nPJ.PJprojektnr, grund)
        Dim zi() As Decimal = Summen(sql & "GEWkostenart = 'Z'", nPJ.PJprojektnr)
        xxPrognose = alle(0) : xxPRust = alle(1) : xxVorkalkulation = alle(2) : xxKostenschaetzung = alle(3)
        xxGrundkosten = gk(0) : xxGrundkostenUst = gk(1) : xxGrundkostenKS = gk(3)
        ' Errichtungskosten are the whole minus the Grundkosten, column by column. For example
        ' 1000000 total and 200000 Grundkosten give 800000.
        xxErrichtungskosten = alle(0) - gk(0) : xxErrichtungskostenUst = alle(1) - gk(1) : xxErrichtungskostenKS = alle(3) - gk(3)
        ' PrognoseEK mirrors the Grundkosten prognosis and PrognoseBK mirrors the
        ' Errichtungskosten prognosis.
        xxPrognoseEK = gk(0)
        xxPrognoseBK = alle(0) - gk(0)
        ' Of the interest trades (kostenart 'Z'), only the gross cost estimate and the gross
        ' payments are used.
        xxZinsenKSbrutto = zi(4) : xxZinsenZAbrutto = zi(5)
    End Sub

    Private Shared Function Summen(ByVal nSql As String, ByVal ParamArray nWerte() As Object) As Decimal()
        ' The result always has six entries. Null sums, no row, or a database error (after it is
        ' shown) leave zeros in place.
        Dim werte(5) As Decimal
        Try
            ' The query text and parameters go to Befehl together, and Using closes the reader
            ' even when reading fails.
            Using rr As OleDb.OleDbDataReader = Befehl(gCnn, nSql, nWerte).ExecuteReader()
                If rr.Read() Then
                    For i As Integer = 0 To 5
                        If Not IsDBNull(rr.GetValue(i)) Then werte(i) = CDec(rr.GetValue(i))
                    Next
                End If
            End Using
        Catch ex As OleDb.OleDbException
            VELLENIA.syFunktionen.ShowDbError(ex, nSql, "GEWERKE")
        End Try
        Return werte
    End Function
End Class

''' <summary>
''' Kennzahlen für den Gewerkevergleich: Einheiten (Haupteinheiten), Nutzfläche und Baukosten
''' netto (Prognose der Gewerke ohne Grundkosten).
''' </summary>
Public Class Einheiten_Summen_2
    Public Property xxTops As Long
    Public Property xxFLges As Decimal
    Public Property xxBaukostenNetto As Decimal

    Public Sub New(ByVal nProjektnr As Long, ByVal nLand As String)
        Dim liste As List(Of Einheiten_Summen.Einheit) = Einheiten_Summen.Einheiten_lesen(nProjektnr)
        ' Only main units (Haupt "1") are counted, while the usable area below is summed over all
        ' units.
        xxTops = liste.Where(Function(e) e.Haupt = "1").Count
        xxFLges = liste.Sum(Function(e) e.TOPnutzflaeche)
        ' The Grundkosten group is chosen the same way as in Kosten. The construction cost is the
        ' net prognosis of all non-deleted GEWart '2' trades outside that group.
        Dim grund As String = If(nLand = "DE" OrElse nLand = "D", "1", "0")
        Dim k As Object = Wert(gCnn, "SELECT SUM(GEWpr_netto) FROM GEWERKE WHERE GEWprojektnr = ? AND GEWart = '2' AND COALESCE(GEWloek, '') <> '*' AND GEWgewgruppe <> ?",
                               "GEWERKE", nProjektnr, grund)
        ' When Wert gives Nothing, xxBaukostenNetto stays 0.
        If k IsNot Nothing Then xxBaukostenNetto = CDec(k)
    End Sub
End Class
