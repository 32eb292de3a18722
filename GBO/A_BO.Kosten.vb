Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Gemeinsame Funktionen für Gewerke, Werkverträge, Eingangsrechnungen, Einbehalte, Mietverträge und
''' Mängel: Nummern, Prüfungen, Auswahllisten, Neuberechnung der Gewerksummen, Löschen mit allen
''' abhängigen Sätzen.
''' </summary>
Partial Public Class A_BO

#Region "Nummern"
    ''' <summary>
    ''' Nächste Position einer Eingangsrechnung zum Werkvertrag (0 = Rechnungen ohne Werkvertrag).
    ''' </summary>
    Public Shared Function ER_GetPosnr(ByVal nWvnr As Long) As Long
        Return NächsteNummer("ER", "ERposnr", "ERwvnr = ?", nWvnr)
    End Function

    ''' <summary>
    ''' Nächste Nummer eines Einbehalts/Abzugs der Rechnung.
    ''' </summary>
    Public Shared Function ERE_GetPosnr(ByVal nWvnr As Long, ByVal nPosnr As Long) As Long
        Return NächsteNummer("ER_EINBEHALTE", "EREeanr", "EREwvnr = ? AND EREposnr = ?", nWvnr, nPosnr)
    End Function

    Public Shared Function ER_EINBEHALTE_POS_GetPosnr(ByVal nWvnr As Long, ByVal nPosnr As Long) As Long
        Return ERE_GetPosnr(nWvnr, nPosnr)
    End Function

    Public Shared Function WVERTRAG_EA_GetPosnr(ByVal nWvnr As Long) As Long
        Return NächsteNummer("WVERTRAG_EA", "WVEeanr", "WVEwvnr = ?", nWvnr)
    End Function

    Public Shared Function WVERTRAG_NACHTRAG_GetPosnr(ByVal nWvnr As Long) As Long
        Return NächsteNummer("WVERTRAG_NACHTRAG", "WVNposnr", "WVNwvnr = ?", nWvnr)
    End Function

    Public Shared Function WVERTRAG_BG_GetPosnr(ByVal nWvnr As Long) As Long
        Return NächsteNummer("WVERTRAG_BG", "WVBposnr", "WVBwvnr = ?", nWvnr)
    End Function

    ''' <summary>
    ''' Die Position einer neuen Rechnung war schon vergeben und wurde durch nNeu ersetzt: die unter
    ''' der alten Position von diesem Benutzer schon erfassten Einbehalte und Weiterverrechnungen
    ''' (nach der vorhandenen Rechnung angelegt) wandern mit.
    ''' </summary>
    Public Shared Function ERposnr_Neuvergabe(ByVal nWvnr As Long, ByVal nAlt As Long, ByVal nNeu As Long) As Boolean
        Dim vorhanden As ER = New ER().Read_ER(nWvnr, nAlt)
        Dim seit As Date = If(vorhanden Is Nothing, Date.MinValue, vorhanden.ERerda)
        Return Ausführen(gCnn, "UPDATE ER_EINBEHALTE SET EREposnr = ? WHERE EREwvnr = ? AND EREposnr = ? AND EREeruser = ? AND EREerda >= ?", "ER_EINBEHALTE", nNeu, nWvnr, nAlt, gWinUser, seit) AndAlso
               Ausführen(gCnn, "UPDATE ER_VERR SET ERWposnr = ? WHERE ERWwvnr = ? AND ERWposnr = ? AND ERWaeuser = ? AND ERWaeda >= ?", "ER_VERR", nNeu, nWvnr, nAlt, gWinUser, seit)
    End Function

    Private Shared Function NächsteNummer(ByVal nTabelle As String, ByVal nSpalte As String, ByVal nBedingung As String, ByVal ParamArray nWerte() As Object) As Long
        Return KDB.NächsteNummer(nTabelle, nSpalte, nBedingung, nWerte)
    End Function
#End Region

#Region "Prüfungen"
    ''' <summary>
    ''' True, wenn es zum Projekt (und Baulos, Nothing = alle) Eingangsrechnungen gibt.
    ''' </summary>
    Public Shared Function ER_Check(ByVal nProjektnr As Long, ByVal nBaulos As String) As Boolean
        Return Anzahl("ER", "ERprojektnr", "ERbaulos", nProjektnr, nBaulos) > 0
    End Function

    Public Shared Function GEWERKE_Check(ByVal nProjektnr As Long, ByVal nBaulos As String) As Boolean
        Return Anzahl("GEWERKE", "GEWprojektnr", "GEWbaulos", nProjektnr, nBaulos) > 0
    End Function

    Public Shared Function WVERTRAG_Check(ByVal nProjektnr As Long, Optional ByVal nBaulos As String = Nothing) As Boolean
        Return Anzahl("WVERTRAG", "WVprojektnr", "WVbaulos", nProjektnr, nBaulos) > 0
    End Function

    ''' <summary>
    ''' True, wenn dem Gewerk noch ein Werkvertrag zugeordnet ist.
    ''' </summary>
    Public Shared Function WVERTRAG_GEW_Check(ByVal nProjektnr As Long, ByVal nBaulos As String, ByVal nGewgruppe As String, ByVal nGewerknr As String) As Boolean
        Return KDB.Betrag(gCnn, "SELECT COUNT(*) FROM WVERTRAG WHERE WVprojektnr = ? AND WVbaulos = ? AND WVgewgruppe = ? AND WVgewerknr = ?", "WVERTRAG", nProjektnr, If(nBaulos, ""), If(nGewgruppe, ""), If(nGewerknr, "")) > 0
    End Function

    ''' <summary>
    ''' True, wenn dem Gewerk noch Eingangsrechnungen zugeordnet sind.
    ''' </summary>
    Public Shared Function ER_GEW_Check(ByVal nProjektnr As Long, ByVal nBaulos As String, ByVal nGewgruppe As String, ByVal nGewerknr As String) As Boolean
        Return KDB.Betrag(gCnn, "SELECT COUNT(*) FROM ER WHERE ERprojektnr = ? AND ERbaulos = ? AND ERgewgruppe = ? AND ERgewerknr = ?", "ER", nProjektnr, If(nBaulos, ""), If(nGewgruppe, ""), If(nGewerknr, "")) > 0
    End Function

    ''' <summary>
    ''' Zahl der Eingangsrechnungen des Projekts zu Werkverträgen (nur des Vertrags nWvnr, wenn
    ''' angegeben).
    ''' </summary>
    Public Shared Function ER_WVERTRAG_Check(ByVal nProjektnr As Long, Optional ByVal nWvnr As Long = 0) As Long
        If nWvnr <> 0 Then Return CLng(KDB.Betrag(gCnn, "SELECT COUNT(*) FROM ER WHERE ERprojektnr = ? AND ERwvnr = ?", "ER", nProjektnr, nWvnr))
        Return CLng(KDB.Betrag(gCnn, "SELECT COUNT(*) FROM ER WHERE ERprojektnr = ? AND ERwvnr <> 0", "ER", nProjektnr))
    End Function

    ''' <summary>
    ''' True, wenn es den Benutzer gibt und er aktiv ist (Prüfer und Freigeber von Rechnungen).
    ''' </summary>
    Public Shared Function ER_UserCheck(ByVal nBenutzer As String) As Boolean
        If String.IsNullOrEmpty(nBenutzer) Then Return False
        Return KDB.Betrag(gCnn, "SELECT COUNT(*) FROM BENUTZER WHERE USRbenutzer = ? AND COALESCE(USRinaktiv, 0) = 0 AND COALESCE(USRloek, '') <> '*'", "BENUTZER", nBenutzer) > 0
    End Function

    Private Shared Function Anzahl(ByVal nTabelle As String, ByVal nProjektSpalte As String, ByVal nBaulosSpalte As String, ByVal nProjektnr As Long, ByVal nBaulos As String) As Decimal
        If nBaulos Is Nothing Then Return KDB.Betrag(gCnn, "SELECT COUNT(*) FROM " & nTabelle & " WHERE " & nProjektSpalte & " = ?", nTabelle, nProjektnr)
        Return KDB.Betrag(gCnn, "SELECT COUNT(*) FROM " & nTabelle & " WHERE " & nProjektSpalte & " = ? AND " & nBaulosSpalte & " = ?", nTabelle, nProjektnr, nBaulos)
    End Function
#End Region

#Region "Eingangsrechnungen"
    ''' <summary>
    ''' Neuer Freigeber (Projekt PJuserfibu) für alle noch nicht freigegebenen Rechnungen des Projekts.
    ''' </summary>
    Public Shared Function ER_ERfbUser_Update(ByVal nProjektnr As Long, ByVal nBenutzer As String, ByVal nBenutzer2 As String) As Boolean
        Return Ausführen(gCnn, "UPDATE ER SET ERfbUser = ? WHERE ERprojektnr = ? AND COALESCE(ERfbStatus, '') <> '2'", "ER", If(nBenutzer, ""), nProjektnr)
    End Function

    ''' <summary>
    ''' Neuer Prüfer (Projekt PJuserZF) für alle noch nicht geprüften Rechnungen des Projekts.
    ''' </summary>
    Public Shared Function ER_ERfbUser2_Update(ByVal nProjektnr As Long, ByVal nBenutzer As String, ByVal nBenutzer2 As String) As Boolean
        Return Ausführen(gCnn, "UPDATE ER SET ERfbUser2 = ? WHERE ERprojektnr = ? AND COALESCE(ERfbStatus, '') IN ('', '0')", "ER", If(nBenutzer, ""), nProjektnr)
    End Function

    ''' <summary>
    ''' Legt den gescannten Beleg des Eingangsbuchs als Rechnungsdokument (ERstoreid2) zur
    ''' zugeordneten Eingangsrechnung ab, mit Geschäftsfall.
    ''' </summary>
    Public Shared Function ERB_ER_zuordnen(ByVal nERB As ER_BUCH) As Boolean
        Try
            Dim r As ER = New ER().Read_ER(nERB.ERBwvnr, nERB.ERBposnr)
            If r Is Nothing OrElse Not IO.File.Exists(nERB.ERBfile) Then Return False
            Dim storeid As Long = GetNewRecordID("ST")
            Dim name As String = "Eingangsrechnung_" & r.ERwvnr & "-" & r.ERposnr & "_" & r._ADsube & "_" & r.ERprojektnr
            If Not Datei_laden(r.ERprojektnr, "ER", storeid, "", name, nERB.ERBfile) Then Return False
            Dim gf As New GFALL_verlinken("ER", r.ERprojektnr, r.ERadnr, r.ERwvnr, r.ERposnr, storeid, "")
            r.ERstoreid2 = storeid
            r.ERgfnummer2 = gf.aaGfnummer
            r.ERgfnrpos2 = gf.aaGfnrpos
            If Not r.Update_ER_GF2(r) Then Return False
            nERB.ERBstoreid = storeid
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Eingangsbuch", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Gibt einen Beleg des Eingangsbuchs ohne Eingangsrechnung (mit Mandant) für die Buchhaltung
    ''' frei: FIBU-Eintrag "B" mit FIBvertragsnr = ERBid, bereit zur Übergabe.
    ''' </summary>
    Public Shared Function ERB_FIBU_zuordnen(ByVal nERB As ER_BUCH) As Boolean
        Dim f As FIBU = New FIBU().Read_FIBU(New FIBU With {.FIBkzEA = "B", .FIBvertragsnr = nERB.ERBid})
        If f IsNot Nothing Then
            If f.FIBgebucht = "2" Then Return True
            Return Ausführen(gCnn, "UPDATE FIBU SET FIBadnr = ?, FIBgebucht = '1' WHERE FIBid = ?", "FIBU", nERB.ERBadnr, f.FIBid)
        End If
        Return Einfügen(gCnn, "FIBU", New FIBU With {.FIBkzEA = "B", .FIBvertragsnr = nERB.ERBid, .FIBadnr = nERB.ERBadnr, .FIBgebucht = "1",
                                                    .FIBguid = "", .FIBuser = ""})
    End Function

    ''' <summary>
    ''' Fügt Zahlungsfreigabe und Rechnung (PDF) zu einer Datei für das Zahlungsavis zusammen und
    ''' gibt ihren Pfad zurück.
    ''' </summary>
    Public Shared Function ERdocs2pdf(ByVal nER As ER, ByVal nPdf1 As String, ByVal nPdf2 As String) As String
        Dim ziel As String = IO.Path.Combine(IO.Path.GetTempPath(), "Zahlungsavis_" & nER.ERwvnr & "-" & nER.ERposnr & ".pdf")
        Try
            Using ausgabe As New PdfSharp.Pdf.PdfDocument
                For Each datei As String In {nPdf1, nPdf2}
                    If String.IsNullOrEmpty(datei) OrElse Not IO.File.Exists(datei) Then Continue For
                    Using quelle As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(datei, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
                        For Each seite As PdfSharp.Pdf.PdfPage In quelle.Pages
                            ausgabe.AddPage(seite)
                        Next
                    End Using
                Next
                If ausgabe.PageCount = 0 Then Return ""
                ausgabe.Save(ziel)
            End Using
            Return ziel
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Zahlungsavis", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function
#End Region

#Region "Werkverträge"
    ''' <summary>
    ''' Ein abgerechneter Vertrag ohne Haftrücklass: der Haftrücklass gilt als erledigt.
    ''' </summary>
    Public Shared Function WVERTRAG_abgerechnet(ByVal nWvnr As Long) As Boolean
        Return Ausführen(gCnn, "UPDATE WVERTRAG SET WVhaftrlbez = 'J', WVhaftrldat = ? WHERE WVwvnr = ?", "WVERTRAG", Today, nWvnr)
    End Function

    ''' <summary>
    ''' Die Auszahlungsrechnung des Haftrücklasses ist bezahlt, der Haftrücklass des Vertrags damit
    ''' ausbezahlt.
    ''' </summary>
    Public Shared Function WVERTRAG_Haftrl_bezahlt(ByVal nWvnr As Long, ByVal nPosnr As Long) As Boolean
        If Not Ausführen(gCnn, "UPDATE ER SET Erbezahlt = -1 WHERE ERwvnr = ? AND ERposnr = ?", "ER", nWvnr, nPosnr) Then Return False
        Return Ausführen(gCnn, "UPDATE WVERTRAG SET WVhaftrlbez = 'J', WVhaftrldat = ? WHERE WVwvnr = ?", "WVERTRAG", Today, nWvnr)
    End Function

    ''' <summary>
    ''' Löscht den Werkvertrag mit Einbehalten, Bankgarantien, Nachträgen und seinen Rechnungen und
    ''' rechnet das Gewerk neu.
    ''' </summary>
    Public Shared Function Werkvertrag_löschen(ByVal nWvnr As Long) As Boolean
        Dim wv As WVERTRAG = New WVERTRAG().Read_WVERTRAG(nWvnr)
        If wv Is Nothing Then Return False
        If Not Vertrag_entfernen(nWvnr) Then Return False
        Gewerk_neu_berechnen(wv.WVprojektnr, wv.WVbaulos, wv.WVgewgruppe, wv.WVgewerknr)
        Return True
    End Function

    ''' <summary>
    ''' Löscht alle Werkverträge des Projekts (und Baulos, Nothing = alle) samt abhängigen Sätzen;
    ''' der Aufrufer legt den Gewerkplan neu an.
    ''' </summary>
    Public Shared Function Werkvertrag_löschen_alle(ByVal nProjektnr As Long, ByVal nBaulos As String) As Boolean
        Dim liste As New WVERTRAGListe
        If nBaulos Is Nothing Then
            liste.Load_WVERTRAG_Liste("", "WHERE WVprojektnr = " & nProjektnr)
        Else
            liste.Load_WVERTRAG_Liste("", "WHERE WVprojektnr = " & nProjektnr & " AND WVbaulos = '" & nBaulos.Replace("'", "''") & "'")
        End If
        Dim ok As Boolean = True
        For i As Long = 1 To liste.Count_WVERTRAG
            ok = Vertrag_entfernen(liste.Get_WVERTRAG(i).WVwvnr) AndAlso ok
        Next
        Return ok
    End Function

    Private Shared Function Vertrag_entfernen(ByVal nWvnr As Long) As Boolean
        Return Ausführen(gCnn, "DELETE FROM ER_EINBEHALTE WHERE EREwvnr = ?", "ER_EINBEHALTE", nWvnr) AndAlso
               Ausführen(gCnn, "DELETE FROM ER_VERR WHERE ERWwvnr = ?", "ER_VERR", nWvnr) AndAlso
               Ausführen(gCnn, "DELETE FROM ER WHERE ERwvnr = ?", "ER", nWvnr) AndAlso
               Ausführen(gCnn, "DELETE FROM WVERTRAG_EA WHERE WVEwvnr = ?", "WVERTRAG_EA", nWvnr) AndAlso
               Ausführen(gCnn, "DELETE FROM WVERTRAG_BG WHERE WVBwvnr = ?", "WVERTRAG_BG", nWvnr) AndAlso
               Ausführen(gCnn, "DELETE FROM WVERTRAG_NACHTRAG WHERE WVNwvnr = ?", "WVERTRAG_NACHTRAG", nWvnr) AndAlso
               Ausführen(gCnn, "DELETE FROM WVERTRAG WHERE WVwvnr = ?", "WVERTRAG", nWvnr)
    End Function

    ''' <summary>
    ''' Prognose des Vertrags: (1) netto und (2) brutto = Vergabesumme + alle Nachträge, (3) netto und
    ''' (4) brutto (vp) = Vergabesumme + Nachträge mal Prognosefaktor; nProjektwährung: mit dem
    ''' Vertragskurs in die Projektwährung umgerechnet.
    ''' </summary>
    Public Shared Function Prognose_berechnen(ByVal nWV As WVERTRAG, ByVal nProjektwährung As Boolean) As Double()
        Dim gewichtet As New Werkvertrag_Nachträge(nWV.WVwvnr, False, 0, True)
        Dim kurs As Decimal = If(nProjektwährung AndAlso nWV.WVwkurs <> 0, nWV.WVwkurs, 1D)
        Return {0,
                syFunktionen.MathRound((nWV.WVvs_netto + nWV.WVnt_netto) * kurs, 2), syFunktionen.MathRound((nWV.WVvs_brutto + nWV.WVnt_brutto) * kurs, 2),
                syFunktionen.MathRound((nWV.WVvs_netto + gewichtet.nt_netto) * kurs, 2), syFunktionen.MathRound((nWV.WVvs_brutto + gewichtet.nt_brutto) * kurs, 2)}
    End Function
#End Region

#Region "Gewerke"
    ''' <summary>
    ''' Rechnet Gewerke aus ihren Werkverträgen und Eingangsrechnungen neu (nProjektnr 0: alle
    ''' Gewerke): Rechnungen und Zahlungen jedes Vertrags, Vergabe, Nachträge (PARKM1.x2), Prognose
    ''' (pr, vp), Rechnungen und Zahlungen (PARKM1.x6) des Gewerks, bei Buchhaltung "BMD" die
    ''' gebuchten Werte, danach die Prognose A.
    ''' </summary>
    Public Shared Sub Gewerk_neu_berechnen(ByVal nProjektnr As Long, ByVal nBaulos As String, ByVal nGewgruppe As String, ByVal nGewerknr As String)
        Dim liste As New GEWERKEListe
        If nProjektnr = 0 Then
            liste.Load_GEWERKE_Liste("", "ORDER BY GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr")
            For i As Long = 1 To liste.Count_GEWERKE
                Gewerk_rechnen(liste.Get_GEWERKE(i))
            Next
        Else
            Dim g As GEWERKE = New GEWERKE().Read_GEWERKE(nProjektnr, nBaulos, nGewgruppe, nGewerknr)
            If g IsNot Nothing Then Gewerk_rechnen(g)
        End If
    End Sub

    ''' <summary>
    ''' Spalte "bezahlt" aus der Buchhaltung: die Zahlungen der bezahlten Rechnungen des Gewerks werden
    ''' als gebuchte Werte (fb) geschrieben.
    ''' </summary>
    Public Shared Sub Gewerk_FB_neu_berechnen(ByVal nPJ As PROJEKT, ByVal nGEW As GEWERKE)
        Dim wcd As String = nPJ.PJwcd
        Dim n As Decimal, u As Decimal, b As Decimal
        For Each r As ER In Rechnungen(nGEW)
            If r.Erbezahlt Then Zahlung_addieren(r, If(r.ERrechnungsart = "HR", r._WVustproz, r.ERustfikt), r.ERwkurs, wcd, n, u, b)
        Next
        nGEW.GEWfb_netto = n
        nGEW.GEWfb_ust = u
        nGEW.GEWfb_brutto = b
        nGEW.Update_GEWERKE_FB(nGEW)
        nGEW.Update_GEWERKE_PRA(nGEW)
    End Sub

    Private Shared Sub Gewerk_rechnen(ByVal g As GEWERKE)
        Dim wcd As String = CStr(If(KDB.Einzelwert(gCnn, "SELECT PJwcd FROM PROJEKT WHERE PJprojektnr = ?", "PROJEKT", g.GEWprojektnr), ""))
        Dim bmd As String = CStr(If(KDB.Einzelwert(gCnn, "SELECT PJvbkbmd FROM PROJEKT WHERE PJprojektnr = ?", "PROJEKT", g.GEWprojektnr), ""))
        Dim vsN, vsB, prN, prB, vpN, vpB, ntN, ntB, reN, reU, zaN, zaU, zaB As Decimal

        Dim wvl As New WVERTRAGListe
        wvl.Load_WVERTRAG_Liste("", "WHERE WVprojektnr = " & g.GEWprojektnr & " AND WVbaulos = '" & g.GEWbaulos.Replace("'", "''") & "' AND WVgewgruppe = '" & g.GEWgewgruppe.Replace("'", "''") & "' AND WVgewerknr = '" & g.GEWgewerknr.Replace("'", "''") & "'")
        For i As Long = 1 To wvl.Count_WVERTRAG
            Dim wv As WVERTRAG = wvl.Get_WVERTRAG(i)
            ' Rechnungen und Zahlungen des Vertrags (Vertragswährung)
            Dim rn, rb, zn, zu, zb As Decimal
            Dim erl As New ERListe
            erl.Load_ER_Liste("", "WHERE ERwvnr = " & wv.WVwvnr, False)
            For j As Long = 1 To erl.Count_ER
                Dim r As ER = erl.Get_ER(j)
                If r.ERrechnungsart <> "HR" Then
                    rn += r.ERnetto4
                    rb += r.ERnetto4 + r.ERust4
                End If
                If Bezahlt(r) Then Zahlung_addieren(r, r.ERustfikt, 1D, wv.WVwcode, zn, zu, zb)
            Next
            wv.WVre_netto = rn : wv.WVre_brutto = rb : wv.WVza_netto = zn : wv.WVza_brutto = zb
            wv.Update_WVERTRAG(wv, "W")

            Dim kurs As Decimal = If(wv.WVwkurs <> 0, wv.WVwkurs, 1D)
            Dim x() As Double = Prognose_berechnen(wv, True)
            Dim p2 As Decimal = CDec(x(1)), p2b As Decimal = CDec(x(2)), p3 As Decimal = CDec(x(3)), p3b As Decimal = CDec(x(4))
            If wv.WVstatus = "*" Then
                p2 = Runden(syFunktionen.MathRound(wv.WVre_netto * kurs, 2), wcd) : p2b = Runden(syFunktionen.MathRound(wv.WVre_brutto * kurs, 2), wcd)
                p3 = p2 : p3b = p2b
            End If
            vsN += Runden((wv.WVvs_netto + wv.WVnt_netto) * kurs, wcd)
            vsB += Runden((wv.WVvs_brutto + wv.WVnt_brutto) * kurs, wcd)
            prN += p2 : prB += p2b : vpN += p3 : vpB += p3b
            Select Case Programmoptionen.PARKM1.x2
                Case "N" : ntN += Runden(syFunktionen.MathRound(wv.WVnt_netto * kurs, 2), wcd) : ntB += Runden(syFunktionen.MathRound(wv.WVnt_brutto * kurs, 2), wcd)
                Case "J" : ntN += Runden(syFunktionen.MathRound(wv.WVnvp_netto * kurs, 2), wcd) : ntB += Runden(syFunktionen.MathRound(wv.WVnvp_brutto * kurs, 2), wcd)
                Case "A" : ntN += Runden(syFunktionen.MathRound(wv.WVnpr_netto * kurs, 2), wcd) : ntB += Runden(syFunktionen.MathRound(wv.WVnpr_brutto * kurs, 2), wcd)
            End Select
        Next

        ' Alle Rechnungen des Gewerks (Projektwährung); ohne Werkvertrag zählen sie auch als Vergabe
        For Each r As ER In Rechnungen(g)
            If Bezahlt(r) Then Zahlung_addieren(r, If(r.ERrechnungsart = "HR", r._WVustproz, r.ERustfikt), r.ERwkurs, wcd, zaN, zaU, zaB)
            If r.ERrechnungsart <> "HR" Then
                reN += Runden(r.ERnetto4 * r.ERwkurs, wcd)
                reU += Runden(r.ERust4 * r.ERwkurs, wcd)
            End If
            If r.ERwvnr = 0 Then
                Dim n As Decimal = Runden(r.ERnetto4 * r.ERwkurs, wcd), b As Decimal = n + Runden(r.ERust4 * r.ERwkurs, wcd)
                vsN += n : vsB += b : vpN += n : vpB += b : prN += n : prB += b
            End If
        Next
        If bmd = "BMD" Then
            vsN += g.GEWfb_netto : vsB += g.GEWfb_brutto : vpN += g.GEWfb_netto : vpB += g.GEWfb_brutto
            prN += g.GEWfb_netto : prB += g.GEWfb_brutto : reN += g.GEWfb_netto : reU += g.GEWfb_ust
        End If

        With g
            .GEWvs_netto = vsN : .GEWvs_brutto = vsB : .GEWvs_ust = vsB - vsN
            .GEWpr_netto = prN : .GEWpr_brutto = prB : .GEWpr_ust = prB - prN
            .GEWvp_netto = vpN : .GEWvp_brutto = vpB : .GEWvp_ust = vpB - vpN
            .GEWnt_netto = ntN : .GEWnt_brutto = ntB : .GEWnt_ust = ntB - ntN
            .GEWre_netto = reN : .GEWre_ust = reU : .GEWre_brutto = reN + reU
            .GEWza_netto = zaN : .GEWza_ust = zaU : .GEWza_brutto = zaB
        End With
        Ändern(gCnn, "GEWERKE", g, {"GEWprojektnr", "GEWbaulos", "GEWgewgruppe", "GEWgewerknr"},
               {"GEWvs_netto", "GEWvs_ust", "GEWvs_brutto", "GEWpr_netto", "GEWpr_ust", "GEWpr_brutto", "GEWvp_netto", "GEWvp_ust", "GEWvp_brutto",
                "GEWnt_netto", "GEWnt_ust", "GEWnt_brutto", "GEWre_netto", "GEWre_ust", "GEWre_brutto", "GEWza_netto", "GEWza_ust", "GEWza_brutto"})
        g.Update_GEWERKE_PRA(g)
    End Sub

    Private Shared Function Rechnungen(ByVal g As GEWERKE) As List(Of ER)
        Return Lesen(Of ER)(gCnn, KDB.Abfrage(ER.cSelect, "", "WHERE ERprojektnr = ? AND ERbaulos = ? AND ERgewgruppe = ? AND ERgewerknr = ?"), "ER", g.GEWprojektnr, g.GEWbaulos, g.GEWgewgruppe, g.GEWgewerknr)
    End Function

    ''' <summary>
    ''' Zahlungen zählen bei PARKM1.x6 "1" immer, bei "2" nur für bezahlte Rechnungen.
    ''' </summary>
    Private Shared Function Bezahlt(ByVal r As ER) As Boolean
        Return Programmoptionen.PARKM1.x6 = "1" OrElse (Programmoptionen.PARKM1.x6 = "2" AndAlso r.Erbezahlt)
    End Function

    ''' <summary>
    ''' Zahlbetrag in netto/USt/brutto geteilt: ohne Reverse Charge ist er brutto (mit ERnavs die
    ''' Rechnungs-USt abgezogen), mit Reverse Charge netto und die USt kommt hinzu; mal Kurs.
    ''' </summary>
    Private Shared Sub Zahlung_addieren(ByVal r As ER, ByVal nUstproz As Decimal, ByVal nKurs As Decimal, ByVal nWcd As String, ByRef nNetto As Decimal, ByRef nUst As Decimal, ByRef nBrutto As Decimal)
        Dim n, u As Decimal
        If r.ERrevCharge <> "J" Then
            If r.ERnavs = 0 Then
                n = syFunktionen.MathRound(r.ERzahlbetrag / (100 + nUstproz) * 100, 2)
                u = r.ERzahlbetrag - n
            Else
                u = r.ERust4
                n = syFunktionen.MathRound(r.ERzahlbetrag, 2) - u
            End If
        Else
            n = r.ERzahlbetrag
            u = syFunktionen.MathRound(r.ERzahlbetrag * nUstproz / 100, 2)
        End If
        n = Runden(n * nKurs, nWcd)
        u = Runden(u * nKurs, nWcd)
        nNetto += n
        nUst += u
        nBrutto += n + u
    End Sub

    ''' <summary>
    ''' In Franken auf 5 Rappen gerundet, sonst unverändert.
    ''' </summary>
    Private Shared Function Runden(ByVal nWert As Decimal, ByVal nWcd As String) As Decimal
        If nWcd <> "CHF" Then Return nWert
        Return syFunktionen.MathRound(nWert * 20, 0) / 20
    End Function
#End Region

#Region "Auswahllisten"
    ''' <summary>
    ''' Gewerke einer Gewerkgruppe des Projekts (und Baulos, Nothing = alle): Spalten "Gewerk"
    ''' (GEWgewerknr) und "Bezeichnung".
    ''' </summary>
    Public Shared Function LadeGewerke(ByVal nProjektnr As Long, ByVal nBaulos As String, ByVal nGewgruppe As String) As DataTable
        Dim sql As String = "SELECT GEWgewerknr, MAX(GEWbezeichnung) AS GEWbezeichnung FROM GEWERKE WHERE GEWprojektnr = ? AND GEWgewgruppe = ?"
        Dim liste As List(Of GEWERKE)
        If nBaulos Is Nothing Then
            liste = Lesen(Of GEWERKE)(gCnn, sql & " GROUP BY GEWgewerknr ORDER BY GEWgewerknr", "GEWERKE", nProjektnr, If(nGewgruppe, ""))
        Else
            liste = Lesen(Of GEWERKE)(gCnn, sql & " AND GEWbaulos = ? GROUP BY GEWgewerknr ORDER BY GEWgewerknr", "GEWERKE", nProjektnr, If(nGewgruppe, ""), nBaulos)
        End If
        Dim dt As DataTable = Auswahl("Gewerk")
        For Each g As GEWERKE In liste
            dt.Rows.Add(g.GEWgewerknr, Trim(g.GEWgewerknr & " " & g.GEWbezeichnung))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Gewerke des Projekts für Mängel: "Gruppe.Nummer" und Bezeichnung, vorne "0" (kein Gewerk).
    ''' </summary>
    Public Shared Function LadeGewerkeMängel(ByVal nProjektnr As Long) As DataTable
        Return GewerkAuswahl("SELECT GEWgewgruppe, GEWgewerknr, MAX(GEWbezeichnung) AS GEWbezeichnung FROM GEWERKE WHERE GEWprojektnr = ? AND GEWart = '2' GROUP BY GEWgewgruppe, GEWgewerknr ORDER BY GEWgewgruppe, GEWgewerknr", nProjektnr, "kein Gewerk")
    End Function

    ''' <summary>
    ''' Die Gewerke, zu denen das Projekt Mängel hat, für die Auswahl der Mängellisten; vorne "0" (alle).
    ''' </summary>
    Public Shared Function LadeMängelGewerke(ByVal nProjektnr As Long) As DataTable
        Return GewerkAuswahl("SELECT MNGgewgruppe AS GEWgewgruppe, MNGgewerknr AS GEWgewerknr, MAX(GEWbezeichnung) AS GEWbezeichnung FROM MAENGEL LEFT JOIN GEWERKE ON GEWprojektnr = MNGprojektnr AND GEWgewgruppe = MNGgewgruppe AND GEWgewerknr = MNGgewerknr " &
                             "WHERE MNGprojektnr = ? AND MNGgewgruppe <> '' GROUP BY MNGgewgruppe, MNGgewerknr ORDER BY MNGgewgruppe, MNGgewerknr", nProjektnr, "alle")
    End Function

    ''' <summary>
    ''' Die Arbeiten eines Projekts aus seinen Gewerken (für Projektadressen und Werkverträge):
    ''' "Gruppe.Nummer" und Bezeichnung, vorne "0".
    ''' </summary>
    Public Shared Function LadeArbeitenGewerke(ByVal nPJ As PROJEKT) As DataTable
        Return GewerkAuswahl("SELECT GEWgewgruppe, GEWgewerknr, MAX(GEWbezeichnung) AS GEWbezeichnung FROM GEWERKE WHERE GEWprojektnr = ? AND GEWart = '2' GROUP BY GEWgewgruppe, GEWgewerknr ORDER BY GEWgewgruppe, GEWgewerknr", nPJ.PJprojektnr, "")
    End Function

    ''' <summary>
    ''' Gewerkvorlagen des Landes (oder ohne Land) zur Auswahl; für den Gewerkplan ("KALK") vorne die
    ''' Schritte "-" (keine Auswahl), "*" (Gewerkplan neu erstellen), "#" (Gewerkplan ergänzen) und
    ''' "§" (Gewerkplan löschen).
    ''' </summary>
    Public Shared Function LadeGewerkvorlagen(ByVal nArt As String, ByVal nLand As String) As DataTable
        Dim dt As DataTable = Auswahl("Vorlage")
        If nArt = "KALK" Then
            dt.Rows.Add("-", "- bitte auswählen -")
            dt.Rows.Add("*", "* Gewerkplan neu erstellen")
            dt.Rows.Add("#", "# Gewerkplan ergänzen")
            dt.Rows.Add("§", "§ Gewerkplan löschen")
        End If
        For Each v As GEWERK_VORLAGE In Lesen(Of GEWERK_VORLAGE)(gCnn, "SELECT * FROM GEWERK_VORLAGE WHERE (GWKland = ? OR GWKland = '') AND COALESCE(GWKloek, '') <> '*' ORDER BY GWKgwvorlage", "GEWERK_VORLAGE", If(nLand, ""))
            dt.Rows.Add(v.GWKgwvorlage, Trim(v.GWKgwvorlage & " " & v.GWKbezeichnung))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Einbehaltvorlagen nach Sortierung; nMitGelöschten für bestehende Verträge (ihre Vorlage bleibt
    ''' sichtbar), sonst nur die gültigen.
    ''' </summary>
    Public Shared Function LadeEinbehalte(ByVal nMitGelöschten As Boolean) As DataTable
        Dim dt As DataTable = Auswahl("Vorlage")
        For Each e As EINBEHALTE In Lesen(Of EINBEHALTE)(gCnn, "SELECT * FROM EINBEHALTE" & If(nMitGelöschten, "", " WHERE COALESCE(EAKloek, '') <> '*'") & " ORDER BY EAKsort, EAKeavorlagenr", "EINBEHALTE")
            dt.Rows.Add(e.EAKeavorlagenr, e.EAKbezeichnung)
        Next
        Return dt
    End Function

    Private Shared Function GewerkAuswahl(ByVal nSql As String, ByVal nProjektnr As Long, ByVal nLeer As String) As DataTable
        Dim dt As DataTable = Auswahl("Gewerk")
        dt.Rows.Add("0", nLeer)
        For Each g As GEWERKE In Lesen(Of GEWERKE)(gCnn, nSql, "GEWERKE", nProjektnr)
            Dim nr As String = Trim(g.GEWgewgruppe) & "." & Trim(g.GEWgewerknr)
            dt.Rows.Add(nr, Trim(nr & " " & g.GEWbezeichnung))
        Next
        Return dt
    End Function

    Private Shared Function Auswahl(ByVal nSchlüssel As String) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add(nSchlüssel, GetType(String))
        dt.Columns.Add("Bezeichnung", GetType(String))
        Return dt
    End Function
#End Region

#Region "Mietverträge"
    ''' <summary>
    ''' Übernimmt fällige Indexanpassungen in die laufende Miete: Einheiten, deren indexierte Werte
    ''' (…A) ab MVTdatum gelten, bekommen sie als Miete (bisheriger Beginn MVTdatum2); gibt den neu
    ''' gelesenen Vertrag zurück.
    ''' </summary>
    Public Shared Function Mietvertrag_indexieren(ByVal nMVERTRAG As MVERTRAG) As MVERTRAG
        Dim tl As New MVERTRAG_TOPListe
        tl.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & nMVERTRAG.MVKvertragsnr)
        For i As Long = 1 To tl.Count_MVERTRAG_TOP
            Dim t As MVERTRAG_TOP = tl.Get_MVERTRAG_TOP(i)
            If t.MVTnettoA = 0 OrElse t.MVTdatum <= NULL_DATE OrElse t.MVTdatum > Today Then Continue For
            t.MVTnetto = t.MVTnettoA : t.MVTmwst = t.MVTmwstA : t.MVTbrutto = t.MVTbruttoA
            If t.MVTnetto2A <> 0 Then t.MVTnetto2 = t.MVTnetto2A : t.MVTmwst2 = t.MVTmwst2A : t.MVTbrutto2 = t.MVTbrutto2A
            t.MVTnettoA = 0 : t.MVTmwstA = 0 : t.MVTbruttoA = 0
            t.MVTnetto2A = 0 : t.MVTmwst2A = 0 : t.MVTbrutto2A = 0
            t.MVTdatum2 = t.MVTdatum
            t.MVTdatum = Nothing
            t.Update_MVERTRAG_TOP(t)
        Next
        Return If(nMVERTRAG.Read_MVERTRAG(nMVERTRAG.MVKvertragsnr), nMVERTRAG)
    End Function

    ''' <summary>
    ''' Löscht den Mietvertrag mit Einheiten, Vorschreibungen, Zahlungen, Indexanpassungen und weiteren
    ''' Adressen; die Einheiten gelten nicht mehr als vermietet.
    ''' </summary>
    Public Shared Function Mietvertrag_löschen(ByVal nVertragsnr As Long) As Boolean
        Dim mv As MVERTRAG = New MVERTRAG().Read_MVERTRAG(nVertragsnr)
        If mv IsNot Nothing Then
            Dim tl As New MVERTRAG_TOPListe
            tl.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & nVertragsnr)
            For i As Long = 1 To tl.Count_MVERTRAG_TOP
                TOP_STATUS_ResetVermietet(mv, mv.MVKadnr, mv.MVKadnr2, tl.Get_MVERTRAG_TOP(i).MVTeinheitennr)
            Next
        End If
        Return Ausführen(gCnn, "DELETE FROM MVERTRAG_TOP WHERE MVTvertragsnr = ?", "MVERTRAG_TOP", nVertragsnr) AndAlso
               Ausführen(gCnn, "DELETE FROM MVERTRAG_VS WHERE MVVvertragsnr = ?", "MVERTRAG_VS", nVertragsnr) AndAlso
               Ausführen(gCnn, "DELETE FROM MVERTRAG_VST WHERE MVSvertragsnr = ?", "MVERTRAG_VST", nVertragsnr) AndAlso
               Ausführen(gCnn, "DELETE FROM MVERTRAG_ZA WHERE MVZvertragsnr = ?", "MVERTRAG_ZA", nVertragsnr) AndAlso
               Ausführen(gCnn, "DELETE FROM MVERTRAG_IDX WHERE MVIvertragsnr = ?", "MVERTRAG_IDX", nVertragsnr) AndAlso
               Ausführen(gCnn, "DELETE FROM MVERTRAG_AD WHERE MVAvertragsnr = ?", "MVERTRAG_AD", nVertragsnr) AndAlso
               Ausführen(gCnn, "DELETE FROM MVERTRAG WHERE MVKvertragsnr = ?", "MVERTRAG", nVertragsnr)
    End Function
#End Region

End Class
