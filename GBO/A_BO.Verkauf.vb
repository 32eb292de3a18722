Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Xml
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Projekte, Einheiten, Verkauf: Vertrags- und Einheitenstatus, Neuberechnung der Kaufverträge,
''' Ausgangsrechnungen (Belegnummern, offener Betrag, Storno, Kopie, ZUGFeRD) und Auswahllisten.
''' </summary>
Partial Public Class A_BO

#Region "Kaufvertrag"
    ''' <summary>
    ''' Löscht den Kaufvertrag mit Einheiten, Positionen, Bankgarantien, Sonderwünschen und weiteren
    ''' Adressen; die Käufer der Einheiten werden wieder Interessenten (Status "1").
    ''' </summary>
    Public Shared Function Kaufvertrag_löschen(ByVal nVertragsnr As Long) As Boolean
        Try
            Dim kv As KVERTRAG = New KVERTRAG().Read_KVERTRAG(nVertragsnr)
            If kv Is Nothing Then Return False
            For Each t As KVERTRAG_TOP In Lesen(Of KVERTRAG_TOP)(gCnn, "SELECT * FROM KVERTRAG_TOP WHERE KVTvertragsnr = ?", "KVERTRAG_TOP", nVertragsnr)
                TOP_STATUS_ResetVerkauft(nVertragsnr, kv.KVKadnr, kv.KVKadnr2, t.KVTeinheitennr)
            Next
            For Each tabelle As String In {"KVERTRAG_POS|KVPvertragsnr", "KVERTRAG_BG|KVBvertragsnr", "KVERTRAG_SWP|KSPvertragsnr",
                                           "KVERTRAG_SWK|KSKvertragsnr", "KVERTRAG_AD|KVAvertragsnr", "KVERTRAG_TOP|KVTvertragsnr", "KVERTRAG|KVKvertragsnr"}
                Dim t() As String = tabelle.Split("|"c)
                If Not Ausführen(gCnn, "DELETE FROM " & t(0) & " WHERE " & t(1) & " = ?", t(0), nVertragsnr) Then Return False
            Next
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in Kaufvertrag_löschen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Verteilt den Kaufpreis der Einheiten (Summe KVTbrutto) neu auf die Vertragspositionen mit
    ''' Anteil ("V", KVPanteilproz): Brutto = Kaufpreis × Anteil / 100 auf 2 Stellen, die letzte
    ''' Position bekommt den Rest; MwSt = Brutto / (100 + Satz) × Satz, Netto = Brutto − MwSt.
    ''' Danach werden die Vertragssummen neu ermittelt (KVERTRAG_UpdateStatus).
    ''' </summary>
    Public Shared Function Kaufvertrag_neu_berechnen(ByVal nVertragsnr As Long) As Boolean
        Dim kv As KVERTRAG = New KVERTRAG().Read_KVERTRAG(nVertragsnr)
        If kv Is Nothing Then Return False
        Dim kaufpreis As Decimal = kv._TopBrutto
        Dim positionen As List(Of KVERTRAG_POS) = Lesen(Of KVERTRAG_POS)(gCnn, "SELECT * FROM KVERTRAG_POS WHERE KVPvertragsnr = ? AND KVPpositionsart = 'V' AND KVPanteilproz <> 0 ORDER BY KVPposnr",
                                                                      "KVERTRAG_POS", nVertragsnr)
        Dim verteilt As Decimal = 0
        For i As Integer = 0 To positionen.Count - 1
            Dim p As KVERTRAG_POS = positionen(i)
            If i < positionen.Count - 1 Then
                p.KVPbrutto = Math.Round(kaufpreis * p.KVPanteilproz / 100, 2)
                verteilt += p.KVPbrutto
            Else
                p.KVPbrutto = Math.Round(kaufpreis - verteilt, 2)
            End If
            p.KVPmwstproz = kv.KVKmwstproz
            p.KVPmwst = Math.Round(p.KVPbrutto / (100 + kv.KVKmwstproz) * kv.KVKmwstproz, 2)
            p.KVPnetto = Math.Round(p.KVPbrutto - p.KVPmwst, 2)
            If Not Ändern(gCnn, "KVERTRAG_POS", p, {"KVPvertragsnr", "KVPposnr"}, {"KVPbrutto", "KVPmwst", "KVPnetto", "KVPmwstproz"}) Then Return False
        Next
        Return KVERTRAG_UpdateStatus(nVertragsnr)
    End Function

    ''' <summary>
    ''' Vertragssummen aus den Positionen: Vertrag (Positionsart "V"), Mehrpreise ("M"), verrechnet
    ''' (Positionen mit Rechnung); letzter abgerechneter Zahlungstermin; KVKstatus "1", wenn keine
    ''' Position mehr offen ist, sonst "0".
    ''' </summary>
    Public Shared Function KVERTRAG_UpdateStatus(ByVal nVertragsnr As Long) As Boolean
        Dim pos As List(Of KVERTRAG_POS) = Lesen(Of KVERTRAG_POS)(gCnn, "SELECT * FROM KVERTRAG_POS WHERE KVPvertragsnr = ? ORDER BY KVPposnr", "KVERTRAG_POS", nVertragsnr)
        Dim kv As New KVERTRAG With {.KVKvertragsnr = nVertragsnr}
        For Each p As KVERTRAG_POS In pos
            If p.KVPpositionsart = "V" Then
                kv.KVKnetto += p.KVPnetto : kv.KVKmwst += p.KVPmwst : kv.KVKbrutto += p.KVPbrutto
            ElseIf p.KVPpositionsart = "M" Then
                kv.KVKnettoMP += p.KVPnetto : kv.KVKmwstMP += p.KVPmwst : kv.KVKbruttoMP += p.KVPbrutto
            End If
            If p.KVParechnungsnr <> 0 Then
                kv.KVKnettoRE += p.KVPnetto : kv.KVKmwstRE += p.KVPmwst : kv.KVKbruttoRE += p.KVPbrutto
                kv.KVKletztzahltermin = p.KVPzahlung
            End If
        Next
        kv.KVKstatus = If(pos.Count > 0 AndAlso pos.All(Function(p) p.KVParechnungsnr <> 0), "1", "0")
        Return Ändern(gCnn, "KVERTRAG", kv, {"KVKvertragsnr"}, {"KVKnetto", "KVKmwst", "KVKbrutto", "KVKnettoMP", "KVKmwstMP", "KVKbruttoMP",
                                                              "KVKnettoRE", "KVKmwstRE", "KVKbruttoRE", "KVKletztzahltermin", "KVKstatus"})
    End Function

    ''' <summary>
    ''' Der vereinbarte (früheste) Übergabetermin der Kaufverträge eines Bauloses; Date.MinValue,
    ''' wenn keiner vereinbart ist.
    ''' </summary>
    Public Shared Function KVERTRAG_übergeben_Check(ByVal nProjektnr As Long, ByVal nBaulos As String) As Date
        Dim d As Object = Wert(gCnn, "SELECT MIN(KVKuebergabe) FROM KVERTRAG WHERE KVKprojektnr = ? AND KVKbaulos = ? AND KVKvertragsart = '1' " &
                               "AND KVKuebergabe > ? AND COALESCE(KVKloek, '') <> '*'", "KVERTRAG", nProjektnr, If(nBaulos, ""), #1/1/1901#)
        If d Is Nothing Then Return Date.MinValue
        Return CDate(d)
    End Function

    ''' <summary>
    ''' Nächste Positionsnummer eines Kaufvertrags (Zehnerschritte wie beim Anlegen aus dem Zahlungsplan).
    ''' </summary>
    Public Shared Function KVERTRAG_POS_GetPosnr(ByVal nVertragsnr As Long) As Long
        Return (CLng(Wert(gCnn, "SELECT COALESCE(MAX(KVPposnr), 0) FROM KVERTRAG_POS WHERE KVPvertragsnr = ?", "KVERTRAG_POS", nVertragsnr)) \ 10 + 1) * 10
    End Function

    Public Shared Function KVERTRAG_BG_GetPosnr(ByVal nVertragsnr As Long) As Long
        Return CLng(Wert(gCnn, "SELECT COALESCE(MAX(KVBposnr), 0) FROM KVERTRAG_BG WHERE KVBvertragsnr = ?", "KVERTRAG_BG", nVertragsnr)) + 1
    End Function

    Public Shared Function KVERTRAG_SWK_GetPosnr(ByVal nVertragsnr As Long) As Long
        Return CLng(Wert(gCnn, "SELECT COALESCE(MAX(KSKswnr), 0) FROM KVERTRAG_SWK WHERE KSKvertragsnr = ?", "KVERTRAG_SWK", nVertragsnr)) + 1
    End Function

    ''' <summary>
    ''' Die Wahlmöglichkeiten für die Zahlungspläne: Spalten "Zahlplan" und "Bezeichnung"; nGrundlage
    ''' "KV", "GU" oder "**" (alle), nur Pläne des Landes (oder ohne Land); nLeer mit einer leeren Zeile vorne.
    ''' </summary>
    Public Shared Function LadeZahlpläne(ByVal nGrundlage As String, ByVal nLand As String, ByVal nLeer As Boolean) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Zahlplan", GetType(String))
        dt.Columns.Add("Bezeichnung", GetType(String))
        If nLeer Then dt.Rows.Add("", "")
        For Each z As ZAHLPLAN In Lesen(Of ZAHLPLAN)(gCnn, "SELECT * FROM ZAHLPLAN WHERE (ZPKgrundlage = ? OR ? = '**') AND (ZPKland = ? OR COALESCE(ZPKland, '') = '') " &
                                                    "AND COALESCE(ZPKloek, '') <> '*' ORDER BY ZPKsort, ZPKzpname", "ZAHLPLAN", nGrundlage, nGrundlage, If(nLand, ""))
            dt.Rows.Add(z.ZPKzpname, If(z.ZPKbezeichnung <> "", z.ZPKbezeichnung, z.ZPKzpname))
        Next
        Return dt
    End Function
#End Region

#Region "Einheiten und Status"
    ''' <summary>
    ''' Berechnet den Verkaufsstatus (TOPehstatus) und den Mietstatus (TOPehstatus2) der Einheit aus
    ''' ihren Statussätzen: "4" mit Kaufvertrag, sonst "3" mit Reservierung, "6" mit Mietvertrag;
    ''' ohne solche Sätze fällt ein berechneter Status auf "1" (frei) zurück, ein anderer bleibt.
    ''' </summary>
    Public Shared Function TOPS_UpdateVKstatus(ByVal nProjektnr As Long, ByVal nEinheitennr As String) As Boolean
        If nEinheitennr = "" Then Return False
        Dim t As TOPS = LesenEins(Of TOPS)(gCnn, "SELECT * FROM TOPS WHERE TOPprojektnr = ? AND TOPeinheitennr = ?", "TOPS", nProjektnr, nEinheitennr)
        If t Is Nothing Then Return False
        Dim st As List(Of String) = Lesen(Of TOP_STATUS)(gCnn, "SELECT TSTvkstatus FROM TOP_STATUS WHERE TSTprojektnr = ? AND TSTeinheitennr = ? AND COALESCE(TSTloek, '') <> '*'",
                                                         "TOP_STATUS", nProjektnr, nEinheitennr).Select(Function(s) s.TSTvkstatus).ToList
        If st.Contains("4") Then
            t.TOPehstatus = "4"
        ElseIf st.Contains("3") Then
            t.TOPehstatus = "3"
        ElseIf t.TOPehstatus = "3" OrElse t.TOPehstatus = "4" Then
            t.TOPehstatus = "1"
        End If
        If st.Contains("6") Then
            t.TOPehstatus2 = "6"
        ElseIf t.TOPehstatus2.StartsWith("6") Then
            t.TOPehstatus2 = "1"
        End If
        Return Ändern(gCnn, "TOPS", t, {"TOPprojektnr", "TOPeinheitennr"}, {"TOPehstatus", "TOPehstatus2"})
    End Function

    ''' <summary>
    ''' Die Namen der Adressen, die für die Einheit den Status nStatus haben (z.B. "3" Reservierung),
    ''' je Zeile einer.
    ''' </summary>
    Public Shared Function TOPS_ReadInteressent(ByVal nProjektnr As Long, ByVal nEinheitennr As String, ByVal nStatus As String) As String
        Return String.Join(vbCrLf, Lesen(Of TOP_STATUS)(gCnn, TOP_STATUS.SqlListe & "WHERE TSTprojektnr = ? AND TSTeinheitennr = ? AND TSTvkstatus = ? " &
                                                         "AND COALESCE(TSTloek, '') <> '*' ORDER BY TSTerstdat", "TOP_STATUS", nProjektnr, If(nEinheitennr, ""), If(nStatus, "")).Select(Function(s) s._ADsube))
    End Function

    ''' <summary>
    ''' Die Käufer aus dem Kaufvertrag der Einheit (je Zeile einer), leer wenn sie nicht verkauft ist.
    ''' </summary>
    Public Shared Function TOPS_ReadKäufer(ByVal nProjektnr As Long, ByVal nEinheitennr As String) As String
        Dim kt As KVERTRAG_TOP = New KVERTRAG_TOP().Read_KVERTRAG_TOP(nProjektnr, If(nEinheitennr, ""))
        If kt Is Nothing Then Return ""
        Dim kv As KVERTRAG = New KVERTRAG().Read_KVERTRAG(kt.KVTvertragsnr)
        If kv Is Nothing Then Return ""
        If kv._ADsube2 <> "" Then Return kv._ADsube & vbCrLf & kv._ADsube2
        Return kv._ADsube
    End Function

    ''' <summary>
    ''' Die Reservierungen der Einheit als Text ("Top 5 reserviert für Name seit 01.02.2024"), je
    ''' Zeile eine; leer, wenn die Einheit nicht reserviert ist.
    ''' </summary>
    Public Shared Function TOP_reserviert_Check(ByVal nProjektnr As Long, ByVal nEinheitennr As String) As String
        Dim texte As New List(Of String)
        For Each s As TOP_STATUS In Lesen(Of TOP_STATUS)(gCnn, TOP_STATUS.SqlListe & "WHERE TSTprojektnr = ? AND TSTeinheitennr = ? AND TSTvkstatus = '3' " &
                                                          "AND COALESCE(TSTloek, '') <> '*' ORDER BY TSTresdat", "TOP_STATUS", nProjektnr, If(nEinheitennr, ""))
            Dim seit As Date = If(s.TSTresdat > NULL_DATE, s.TSTresdat, s.TSTerstdat)
            texte.Add("Top " & s.TSTeinheitennr & " reserviert für " & s._ADsube & If(seit > NULL_DATE, " seit " & seit.ToString(gDatfmt), ""))
        Next
        Return String.Join(vbCrLf, texte)
    End Function

    ''' <summary>
    ''' Setzt das Änderungsdatum aller Statussätze der Adresse im Projekt (z.B. nach einer E-Mail).
    ''' </summary>
    Public Shared Function TOP_STATUS_RefreshDate(ByVal nProjektnr As Long, ByVal nAdnr As Long) As Boolean
        Return Ausführen(gCnn, "UPDATE TOP_STATUS SET TSTaeda = ?, TSTaeuser = ? WHERE TSTprojektnr = ? AND TSTadnr = ?", "TOP_STATUS", Now, gWinUser, nProjektnr, nAdnr)
    End Function

    ''' <summary>
    ''' Die Käufer (nAdnr, nAdnr2) einer Einheit, die aus dem Kaufvertrag genommen wird, werden wieder
    ''' Interessenten ("1", ohne Vertrag); danach wird der Status der Einheit neu berechnet.
    ''' </summary>
    Public Shared Function TOP_STATUS_ResetVerkauft(ByVal nVertragsnr As Long, ByVal nAdnr As Long, ByVal nAdnr2 As Long, ByVal nEinheitennr As String) As Boolean
        Dim kv As KVERTRAG = LesenEins(Of KVERTRAG)(gCnn, "SELECT * FROM KVERTRAG WHERE KVKvertragsnr = ?", "KVERTRAG", nVertragsnr)
        If kv Is Nothing Then Return False
        Return StatusZurücksetzen(kv.KVKprojektnr, nEinheitennr, {nAdnr, nAdnr2}, "4", nVertragsnr)
    End Function

    ''' <summary>
    ''' Wie TOP_STATUS_ResetVerkauft für die Mieter einer Einheit, die aus dem Mietvertrag genommen wird.
    ''' </summary>
    Public Shared Function TOP_STATUS_ResetVermietet(ByVal nMVK As MVERTRAG, ByVal nAdnr As Long, ByVal nAdnr2 As Long, ByVal nEinheitennr As String) As Boolean
        Return StatusZurücksetzen(nMVK.MVKprojektnr, nEinheitennr, {nAdnr, nAdnr2}, "6", nMVK.MVKvertragsnr)
    End Function

    Private Shared Function StatusZurücksetzen(ByVal nProjektnr As Long, ByVal nEinheitennr As String, ByVal nAdressen() As Long, ByVal nStatus As String, ByVal nVertragsnr As Long) As Boolean
        Dim ok As Boolean = True
        For Each a As Long In nAdressen.Where(Function(x) x <> 0).Distinct
            ok = ok And Ausführen(gCnn, "UPDATE TOP_STATUS SET TSTvkstatus = '1', TSTvertragsnr = 0, TSTaeda = ?, TSTaeuser = ? " &
                                  "WHERE TSTprojektnr = ? AND TSTeinheitennr = ? AND TSTadnr = ? AND TSTvkstatus = ? AND (TSTvertragsnr = ? OR TSTvertragsnr = 0 OR TSTvertragsnr IS NULL)",
                                  "TOP_STATUS", Now, gWinUser, nProjektnr, If(nEinheitennr, ""), a, nStatus, nVertragsnr)
        Next
        TOPS_UpdateVKstatus(nProjektnr, nEinheitennr)
        Return ok
    End Function

    ''' <summary>
    ''' Trägt die Adresse mit dem Status zur Einheit ein (nAktion "A") oder nimmt diesen Eintrag
    ''' wieder heraus ("D"); danach wird der Status der Einheit neu berechnet.
    ''' </summary>
    Public Shared Function TOP_STATUS_update(ByVal nProjektnr As Long, ByVal nEinheitennr As String, ByVal nAdnr As Long, ByVal nStatus As String, ByVal nAktion As String) As Boolean
        If nAdnr = 0 Then Return False
        Dim ok As Boolean
        If nAktion = "D" Then
            ok = Ausführen(gCnn, "DELETE FROM TOP_STATUS WHERE TSTprojektnr = ? AND TSTeinheitennr = ? AND TSTadnr = ? AND TSTvkstatus = ?", "TOP_STATUS",
                           nProjektnr, If(nEinheitennr, ""), nAdnr, nStatus)
        Else
            Dim s As TOP_STATUS = New TOP_STATUS().Read_TOP_STATUS(nProjektnr, nEinheitennr, nAdnr)
            If s Is Nothing Then
                ok = New TOP_STATUS().Insert_TOP_STATUS(New TOP_STATUS With {.TSTprojektnr = nProjektnr, .TSTeinheitennr = If(nEinheitennr, ""), .TSTadnr = nAdnr,
                                                                             .TSTvkstatus = nStatus, .TSTvkstatusEH = "0", .TSTerstdat = Today})
            Else
                s.TSTvkstatus = nStatus
                ok = s.Update_TOP_STATUS(s, nProjektnr, nEinheitennr, nAdnr)
            End If
        End If
        TOPS_UpdateVKstatus(nProjektnr, nEinheitennr)
        Return ok
    End Function

    ''' <summary>
    ''' True, sobald für das Projekt eine (nicht stornierte) Schlussrechnung über den
    ''' Sicherstellungsrücklass erstellt ist (Rechnungsart "SR"): ab dann sind die Grundkosten fest.
    ''' </summary>
    Public Shared Function TOP_übergeben_Check(ByVal nProjektnr As Long) As Boolean
        Return CLng(Wert(gCnn, "SELECT COUNT(*) FROM AR WHERE ARKprojektnr = ? AND ARKrechart = 'SR' AND COALESCE(ARKstatus, '') <> '4'", "AR", nProjektnr)) > 0
    End Function

    ''' <summary>
    ''' Löscht die Einheit mit ihren Statussätzen.
    ''' </summary>
    Public Shared Function Einheit_löschen(ByVal nProjektnr As Long, ByVal nEinheitennr As String) As Boolean
        Return Ausführen(gCnn, "DELETE FROM TOP_STATUS WHERE TSTprojektnr = ? AND TSTeinheitennr = ?", "TOP_STATUS", nProjektnr, nEinheitennr) AndAlso
               Ausführen(gCnn, "DELETE FROM TOPSNU WHERE TSNprojektnr = ? AND TSNeinheitennr = ?", "TOPSNU", nProjektnr, nEinheitennr) AndAlso
               Ausführen(gCnn, "DELETE FROM TOPS WHERE TOPprojektnr = ? AND TOPeinheitennr = ?", "TOPS", nProjektnr, nEinheitennr)
    End Function

    ''' <summary>
    ''' Die Baulose des Projekts für eine Auswahl: Spalten "Baulos" und "Bezeichnung".
    ''' </summary>
    Public Shared Function LadeBaulose(ByVal nProjektnr As Long) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Baulos", GetType(String))
        dt.Columns.Add("Bezeichnung", GetType(String))
        For Each b As BAULOS In Lesen(Of BAULOS)(gCnn, "SELECT * FROM BAULOS WHERE BLprojektnr = ? AND COALESCE(BLloek, '') <> '*' ORDER BY BLsort, BLbaulos", "BAULOS", nProjektnr)
            dt.Rows.Add(b.BLbaulos, b.BLbaulos)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Wie LadeBaulose, vorne mit der Zeile "" = "alle"; nNurBaulose lässt diese Zeile weg.
    ''' </summary>
    Public Shared Function LadeBaulose_alle(ByVal nProjektnr As Long, ByVal nNurBaulose As Boolean) As DataTable
        Dim dt As DataTable = LadeBaulose(nProjektnr)
        If Not nNurBaulose Then
            Dim r As DataRow = dt.NewRow
            r("Baulos") = ""
            r("Bezeichnung") = "alle"
            dt.Rows.InsertAt(r, 0)
        End If
        Return dt
    End Function
#End Region

#Region "Projekte"
    ''' <summary>
    ''' Die nächste freie Projektnummer.
    ''' </summary>
    Public Shared Function PJ_GetProjektnr() As Long
        Return CLng(Wert(gCnn, "SELECT COALESCE(MAX(PJprojektnr), 0) FROM PROJEKT", "PROJEKT")) + 1
    End Function

    ''' <summary>
    ''' Das Projekt, in dem die Adresse zuletzt einen Status bekam oder geändert wurde; 0 ohne.
    ''' </summary>
    Public Shared Function GetLastProjektnr(ByVal nAdnr As Long) As Long
        Dim s As TOP_STATUS = LesenEins(Of TOP_STATUS)(gCnn, "SELECT TSTprojektnr FROM TOP_STATUS WHERE TSTadnr = ? AND TSTprojektnr <> 0 " &
                                                       "ORDER BY COALESCE(TSTaeda, TSTerda) DESC, TSTerda DESC", "TOP_STATUS", nAdnr)
        If s Is Nothing Then Return 0
        Return s.TSTprojektnr
    End Function

    ''' <summary>
    ''' Legt zum Werkvertrag die Projektadresse an (Unternehmer nAdnr, Bauleiter nAdnr2, Arbeiten-Code
    ''' oder bei "0" die Gewerkgruppe) oder schreibt die vorhandene fort.
    ''' </summary>
    Public Shared Function PJA_erzeugen(ByVal nProjektnr As Long, ByVal nWvnr As Long, ByVal nAdnr As Long, ByVal nAdnr2 As Long, ByVal nArbeiten As String, ByVal nModus As String, ByVal nGewgruppe As String) As Boolean
        If nProjektnr = 0 OrElse nAdnr = 0 Then Return False
        Dim alt As PROJEKT_AD = LesenEins(Of PROJEKT_AD)(gCnn, "SELECT * FROM PROJEKT_AD WHERE PJAprojektnr = ? AND PJAwvnr = ?", "PROJEKT_AD", nProjektnr, nWvnr)
        Dim neu As New PROJEKT_AD With {.PJAprojektnr = nProjektnr, .PJAwvnr = nWvnr, .PJAadnr = nAdnr, .PJAadnr2 = nAdnr2,
                                        .PJAarbeiten = If(nArbeiten, "0"), .PJAgewgruppe = If(nArbeiten = "0", If(nGewgruppe, ""), "")}
        If alt Is Nothing Then Return neu.Insert_PROJEKT_AD(neu)
        With alt
            neu.PJAbemerkungen = .PJAbemerkungen : neu.PJAzusatz = .PJAzusatz : neu.PJAsort = .PJAsort : neu.PJAgruppe = .PJAgruppe
            neu.PJAkzdruck = .PJAkzdruck : neu.PJAkzmail = .PJAkzmail : neu.PJAkzvtl2 = .PJAkzvtl2 : neu.PJAkzvtl3 = .PJAkzvtl3 : neu.PJAkzqrc = .PJAkzqrc
            neu.PJAarbeitenText = .PJAarbeitenText : neu.PJAgewerknr = .PJAgewerknr : neu.PJAeruser = .PJAeruser : neu.PJAerda = .PJAerda
            Return neu.Update_PROJEKT_AD(neu, .PJAprojektnr, .PJAadnr, .PJAadnr2, .PJAarbeiten, .PJAwvnr, .PJAgewgruppe, .PJAgewerknr)
        End With
    End Function
#End Region

#Region "Ausgangsrechnungen"
    ''' <summary>
    ''' Bezahlt (Zahlungen der Kunden, ohne Treuhänder) und offen (Brutto − bezahlt, 0 bei
    ''' ausgebuchten) der Rechnung neu; gibt den offenen Betrag zurück.
    ''' </summary>
    Public Shared Function AR_BetragOffen(ByVal nRechnungsnr As Long) As Decimal
        Dim ar As AR = LesenEins(Of AR)(gCnn, "SELECT * FROM AR WHERE ARKarechnungsnr = ?", "AR", nRechnungsnr)
        If ar Is Nothing Then Return 0
        Dim z As ZAHLUNG = LesenEins(Of ZAHLUNG)(gCnn, "SELECT SUM(ZLGbetrag) AS ZLGbetrag, MAX(ZLGdatum) AS ZLGdatum FROM ZAHLUNG " &
                                                 "WHERE ZLGarechnungsnr = ? AND ZLGart <> 'T' AND COALESCE(ZLGloek, '') <> '*'", "ZAHLUNG", nRechnungsnr)
        ar.ARKbezahlt = z.ZLGbetrag
        ar.ARKoffen = If(ar.ARKausbuchkz OrElse ar.ARKstatus = "4", 0, ar.ARKbrutto - ar.ARKbezahlt)
        ar.ARKdatbezahlt = If(ar.ARKoffen <= 0 AndAlso ar.ARKbezahlt <> 0, z.ZLGdatum, Date.MinValue)
        Ändern(gCnn, "AR", ar, {"ARKarechnungsnr"}, {"ARKbezahlt", "ARKoffen", "ARKdatbezahlt"})
        Return ar.ARKoffen
    End Function

    ''' <summary>
    ''' Anzahlungsrechnungen des Vertrags, die noch nicht verrechnet sind (Rechnungsart "A",
    ''' ARKazok "*"): nModus "Read" gibt ihre Nettosumme, "Write" merkt sie als verrechnet ("J").
    ''' </summary>
    Public Shared Function Anzahlung_Check(ByVal nVertragsnr As Long, ByVal nModus As String) As Decimal
        Const Offen As String = "WHERE ARKvertragsnr = ? AND ARKrechart = 'A' AND ARKazok = '*' AND COALESCE(ARKstatus, '') <> '4'"
        Dim summe As Object = Wert(gCnn, "SELECT SUM(ARKnetto) FROM AR " & Offen, "AR", nVertragsnr)
        If nModus = "Write" Then Ausführen(gCnn, "UPDATE AR SET ARKazok = 'J' " & Offen, "AR", nVertragsnr)
        If summe Is Nothing Then Return 0
        Return CDec(summe)
    End Function

    ''' <summary>
    ''' Kopiert eine Sofortrechnung mit ihren Textpositionen als neue, offene Rechnung vom heutigen
    ''' Tag (ohne Belegnummer, Zahlungen und Dokumente). gCmdRC ist danach "ok" oder "exit".
    ''' </summary>
    Public Shared Function Ausgangsrechnung_kopieren(ByVal nAR As AR) As AR
        gCmdRC = "exit"
        Dim alt As AR = LesenEins(Of AR)(gCnn, "SELECT * FROM AR WHERE ARKarechnungsnr = ?", "AR", nAR.ARKarechnungsnr)
        If alt Is Nothing Then Return nAR
        Dim neu As AR = alt
        neu.ARKarechnungsnr = GetNewRecordID("AR")
        neu.ARKdatum = Today
        neu.ARKbelegnummer = "" : neu.ARKbezahlt = 0 : neu.ARKoffen = neu.ARKbrutto : neu.ARKdatbezahlt = Date.MinValue
        neu.ARKmahndatum = Date.MinValue : neu.ARKmahnstufe = "" : neu.ARKstatus = "0" : neu.ARKbuchkz = "0" : neu.ARKausbuchkz = False
        neu.ARKstoreid = 0 : neu.ARKstoreid2 = 0 : neu.ARKgfnummer = 0 : neu.ARKgfnrpos = 0 : neu.ARKloek = ""
        If Not neu.Insert_AR(neu) Then Return nAR
        For Each t As AR_TXT In Lesen(Of AR_TXT)(gCnn, "SELECT * FROM AR_TXT WHERE ARTarechnungsnr = ? ORDER BY ARTarechnungspos", "AR_TXT", nAR.ARKarechnungsnr)
            t.ARTarechnungsnr = neu.ARKarechnungsnr
            t.Insert_AR_TXT(t)
        Next
        gCmdRC = "ok"
        Return New AR().Read_AR(neu.ARKarechnungsnr)
    End Function

    ''' <summary>
    ''' Storniert die Rechnung: die abgerechneten Vertrags- und Sonderwunschpositionen werden wieder
    ''' offen, verrechnete Anzahlungen wieder verrechenbar. Eine Rechnung ohne Belegnummer (noch nicht
    ''' ausgestellt) wird mit ihren Positionen gelöscht, sonst bekommt sie Status "4" und ist nicht mehr offen.
    ''' </summary>
    Public Shared Function Ausgangsrechnung_löschen(ByVal nRechnungsnr As Long) As Boolean
        Dim ar As AR = LesenEins(Of AR)(gCnn, "SELECT * FROM AR WHERE ARKarechnungsnr = ?", "AR", nRechnungsnr)
        If ar Is Nothing Then Return False
        Dim ok As Boolean = Ausführen(gCnn, "UPDATE KVERTRAG_POS SET KVParechnungsnr = 0, KVParechnungspos = 0, KVPangefordert = NULL WHERE KVParechnungsnr = ?", "KVERTRAG_POS", nRechnungsnr) AndAlso
                            Ausführen(gCnn, "UPDATE KVERTRAG_SWP SET KSParechnungsnr = 0, KSParechnungspos = 0, KSPangefordert = NULL WHERE KSParechnungsnr = ?", "KVERTRAG_SWP", nRechnungsnr)
        If ar.ARKazok = "J" AndAlso ar.ARKvertragsnr <> 0 Then
            ok = ok And Ausführen(gCnn, "UPDATE AR SET ARKazok = '*' WHERE ARKvertragsnr = ? AND ARKrechart = 'A' AND ARKazok = 'J' AND ARKarechnungsnr <> ?", "AR", ar.ARKvertragsnr, nRechnungsnr)
        End If
        If ar.ARKbelegnummer = "" Then
            For Each t As String In {"AR_POS|ARParechnungsnr", "AR_TXT|ARTarechnungsnr", "AR_POSXML|ARXarechnungsnr", "AR|ARKarechnungsnr"}
                ok = ok And Ausführen(gCnn, "DELETE FROM " & t.Split("|"c)(0) & " WHERE " & t.Split("|"c)(1) & " = ?", t.Split("|"c)(0), nRechnungsnr)
            Next
        Else
            ok = ok And Ausführen(gCnn, "UPDATE AR SET ARKstatus = '4', ARKoffen = 0, ARKaeuser = ?, ARKaeda = ? WHERE ARKarechnungsnr = ?", "AR", gWinUser, Now, nRechnungsnr)
        End If
        If ar.ARKvertragsnr <> 0 Then KVERTRAG_UpdateStatus(ar.ARKvertragsnr)
        Return ok
    End Function

    ''' <summary>
    ''' Nächste Positionsnummer der Textpositionen einer Rechnung.
    ''' </summary>
    Public Shared Function ART_GetPosnr(ByVal nRechnungsnr As Long) As Long
        Return CLng(Wert(gCnn, "SELECT COALESCE(MAX(ARTarechnungspos), 0) FROM AR_TXT WHERE ARTarechnungsnr = ?", "AR_TXT", nRechnungsnr)) + 1
    End Function

    ''' <summary>
    ''' Die nächste Belegnummer nach der Vergabeart nArt (Optionen "Belegnummernvergabe"): "A"
    ''' xxn, "3" xxJJnnn, "1" xxJJnnnn, "2" xxnnnnJJ, "4" xxJJJJ-nnnn, "9" xxJJJJnnnn, "5"
    ''' xxnnnn-JJJJ, "8" JJJJxxnnnn, "6" ppp-nnnn, "7" nnnn-ppp (xx Prefix, JJ/JJJJ Jahr, ppp
    ''' Projekt). n zählt je gleichem Rest der Nummer weiter; nNr &lt;&gt; 0 gibt die Nummer vor.
    ''' Bei "M" (manuell) oder unbekannter Art ist das Ergebnis leer.
    ''' </summary>
    Public Shared Function GetARBelegnummer(ByVal nArt As String, ByVal nPrefix As String, ByVal nProjektnr As Long, ByVal nAbruftyp As String, ByVal nNr As Long,
                                            ByVal nRekreis As String, ByVal nJahr As String) As String
        Dim jjjj As String = If(nJahr, Today.Year.ToString).PadLeft(4, "0"c)
        Dim jj As String = jjjj.Substring(jjjj.Length - 2)
        Dim xx As String = If(nPrefix, "")
        Dim pj As String = nProjektnr.ToString
        Dim vor As String, nach As String, stellen As Integer = 4
        Select Case nArt
            Case "A" : vor = xx : nach = "" : stellen = 1
            Case "3" : vor = xx & jj : nach = "" : stellen = 3
            Case "1" : vor = xx & jj : nach = ""
            Case "2" : vor = xx : nach = jj
            Case "4" : vor = xx & jjjj & "-" : nach = ""
            Case "9" : vor = xx & jjjj : nach = ""
            Case "5" : vor = xx : nach = "-" & jjjj
            Case "8" : vor = jjjj & xx : nach = ""
            Case "6" : vor = pj & "-" : nach = ""
            Case "7" : vor = "" : nach = "-" & pj
            Case Else : Return ""
        End Select
        Dim nr As Long = nNr
        If nr = 0 Then
            Dim muster As New Regex("^" & Regex.Escape(vor) & "(\d+)" & Regex.Escape(nach) & "$")
            For Each a As AR In Lesen(Of AR)(gCnn, "SELECT ARKbelegnummer FROM AR WHERE ARKbelegnummer LIKE ?", "AR", vor & "%" & nach)
                Dim m As Match = muster.Match(a.ARKbelegnummer)
                If m.Success AndAlso m.Groups(1).Value.Length <= 12 Then nr = Math.Max(nr, CLng(m.Groups(1).Value))
            Next
            nr += 1
        End If
        Return vor & nr.ToString.PadLeft(stellen, "0"c) & nach
    End Function

    ''' <summary>
    ''' Bettet die Rechnungsdaten als ZUGFeRD/Factur-X (Profil MINIMUM, "factur-x.xml") in die
    ''' PDF-Datei der Rechnung ein. False mit Meldung, wenn die Datei fehlt oder nicht geht.
    ''' </summary>
    Public Shared Function AR2zugferd(ByVal nAR As AR, ByVal nDatei As String) As Boolean
        Try
            If nAR Is Nothing OrElse Not File.Exists(nDatei) Then
                MessageBox.Show("Datei " & nDatei & " nicht gefunden.", "E-Rechnung erstellen", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Dim xml As Byte() = ZugferdXml(nAR)
            Using pdf As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(nDatei, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Modify)
                pdf.AddEmbeddedFile("factur-x.xml", New MemoryStream(xml))
                pdf.Save(nDatei)
            End Using
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in AR2zugferd", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Shared Function ZugferdXml(ByVal nAR As AR) As Byte()
        Const RSM As String = "urn:un:unece:uncefact:data:standard:CrossIndustryInvoice:100"
        Const RAM As String = "urn:un:unece:uncefact:data:standard:ReusableAggregateBusinessInformationEntity:100"
        Const UDT As String = "urn:un:unece:uncefact:data:standard:UnqualifiedDataType:100"
        Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Dim käufer As String = If(nAR._ADsube2 <> "", nAR._ADsube & ", " & nAR._ADsube2, nAR._ADsube)
        Dim ms As New MemoryStream
        Using w As XmlWriter = XmlWriter.Create(ms, New XmlWriterSettings With {.Indent = True, .Encoding = New Text.UTF8Encoding(False)})
            w.WriteStartElement("rsm", "CrossIndustryInvoice", RSM)
            w.WriteAttributeString("xmlns", "ram", Nothing, RAM)
            w.WriteAttributeString("xmlns", "udt", Nothing, UDT)
            w.WriteStartElement("rsm", "ExchangedDocumentContext", RSM)
            w.WriteStartElement("ram", "GuidelineSpecifiedDocumentContextParameter", RAM)
            w.WriteElementString("ram", "ID", RAM, "urn:factur-x.eu:1p0:minimum")
            w.WriteEndElement() : w.WriteEndElement()
            w.WriteStartElement("rsm", "ExchangedDocument", RSM)
            w.WriteElementString("ram", "ID", RAM, If(nAR.ARKbelegnummer <> "", nAR.ARKbelegnummer, nAR.ARKarechnungsnr.ToString))
            w.WriteElementString("ram", "TypeCode", RAM, If(nAR.ARKbrutto < 0, "381", "380"))
            w.WriteStartElement("ram", "IssueDateTime", RAM)
            w.WriteStartElement("udt", "DateTimeString", UDT)
            w.WriteAttributeString("format", "102")
            w.WriteString(nAR.ARKdatum.ToString("yyyyMMdd", inv))
            w.WriteEndElement() : w.WriteEndElement() : w.WriteEndElement()
            w.WriteStartElement("rsm", "SupplyChainTradeTransaction", RSM)
            w.WriteStartElement("ram", "ApplicableHeaderTradeAgreement", RAM)
            w.WriteStartElement("ram", "SellerTradeParty", RAM)
            w.WriteElementString("ram", "Name", RAM, gFirma1)
            w.WriteStartElement("ram", "PostalTradeAddress", RAM)
            w.WriteElementString("ram", "CountryID", RAM, Ländercode(gFirmaLand))
            w.WriteEndElement()
            If gFirmaUid <> "" Then
                w.WriteStartElement("ram", "SpecifiedTaxRegistration", RAM)
                w.WriteStartElement("ram", "ID", RAM) : w.WriteAttributeString("schemeID", "VA") : w.WriteString(gFirmaUid) : w.WriteEndElement()
                w.WriteEndElement()
            End If
            w.WriteEndElement()
            w.WriteStartElement("ram", "BuyerTradeParty", RAM)
            w.WriteElementString("ram", "Name", RAM, käufer)
            w.WriteEndElement() : w.WriteEndElement()
            w.WriteElementString("ram", "ApplicableHeaderTradeDelivery", RAM, "")
            w.WriteStartElement("ram", "ApplicableHeaderTradeSettlement", RAM)
            w.WriteElementString("ram", "InvoiceCurrencyCode", RAM, "EUR")
            w.WriteStartElement("ram", "SpecifiedTradeSettlementHeaderMonetarySummation", RAM)
            w.WriteElementString("ram", "TaxBasisTotalAmount", RAM, nAR.ARKnetto.ToString("0.00", inv))
            w.WriteStartElement("ram", "TaxTotalAmount", RAM) : w.WriteAttributeString("currencyID", "EUR") : w.WriteString(nAR.ARKmwst.ToString("0.00", inv)) : w.WriteEndElement()
            w.WriteElementString("ram", "GrandTotalAmount", RAM, nAR.ARKbrutto.ToString("0.00", inv))
            w.WriteElementString("ram", "DuePayableAmount", RAM, (nAR.ARKbrutto - nAR.ARKbezahlt).ToString("0.00", inv))
            w.WriteEndElement() : w.WriteEndElement() : w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return ms.ToArray
    End Function

    ''' <summary>
    ''' Das Land nach ISO (die Codes "A", "D", "I" der Länder-Tabelle auf "AT", "DE", "IT").
    ''' </summary>
    Private Shared Function Ländercode(ByVal nLand As String) As String
        Select Case If(nLand, "").ToUpper
            Case "", "A", "AT" : Return "AT"
            Case "D", "DE" : Return "DE"
            Case "I", "IT" : Return "IT"
            Case Else : Return nLand.ToUpper
        End Select
    End Function
#End Region

End Class
