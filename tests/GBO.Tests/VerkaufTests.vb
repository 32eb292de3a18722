Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Projekte, Einheiten und Verkauf: Lesen nach Anlegen und Ändern, Listen mit dem WHERE/ORDER-Text
''' der Aufrufer, Status der Einheiten, Neuberechnung der Kaufverträge, Belegnummern, offene
''' Beträge und Storno der Ausgangsrechnungen. Alle Testsätze haben Nummern ab 990000.
''' </summary>
<Collection("Datenbank")>
Public Class VerkaufTests
    Implements IDisposable

    ''' <summary>
    ''' All keys start at 990000, the bound of every delete in Aufräumen; addresses are limited to
    ''' below 991000.
    ''' </summary>
    Private Const PJ As Long = 990001
    Private Const PJ2 As Long = 990002
    Private Const KV As Long = 990011
    Private Const AD1 As Long = 990021
    Private Const AD2 As Long = 990022
    ''' <summary>
    ''' Captures gWinUser when the instance is built; Dispose restores it because one test changes
    ''' it.
    ''' </summary>
    Private ReadOnly mBenutzer As String = gWinUser

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        ' Project security is off by default, so project lists are unfiltered unless a test turns
        ' it on.
        gProjektSicherheit = "0"
        Aufräumen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
        gProjektSicherheit = "0"
        gWinUser = mBenutzer
    End Sub

    Private Shared Sub Aufräumen()
        For Each s As String In {"DELETE FROM PROJEKT WHERE PJprojektnr >= 990000", "DELETE FROM PROJEKT_USR WHERE PJUprojektnr >= 990000",
                                 "DELETE FROM TOPS WHERE TOPprojektnr >= 990000", "DELETE FROM TOP_STATUS WHERE TSTprojektnr >= 990000",
                                 "DELETE FROM KVERTRAG WHERE KVKvertragsnr >= 990000", "DELETE FROM KVERTRAG_TOP WHERE KVTvertragsnr >= 990000",
                                 "DELETE FROM KVERTRAG_POS WHERE KVPvertragsnr >= 990000", "DELETE FROM AR WHERE ARKarechnungsnr >= 990000 OR ARKprojektnr >= 990000",
                                 "DELETE FROM AR_POS WHERE ARParechnungsnr >= 990000", "DELETE FROM ZAHLUNG WHERE ZLGzahlungsnr >= 990000",
                                 "DELETE FROM ADRESSE WHERE ADadnr >= 990000 AND ADadnr < 991000"}
            ' The result is not asserted, unlike Sql, so a failing cleanup statement does not stop
            ' the test.
            syFunktionen.OleCommand(New OleDbCommand(s, gCnn), "TEST")
        Next
    End Sub

    ''' <summary>
    ''' Each value becomes a positional "?" parameter, so values must be passed in the order of the
    ''' placeholders.
    ''' </summary>
    Private Shared Sub Sql(ByVal nSql As String, ParamArray nWerte() As Object)
        Dim cmd As New OleDbCommand(nSql, gCnn)
        For Each w As Object In nWerte
            cmd.Parameters.AddWithValue("?", w)
        Next
        Assert.True(syFunktionen.OleCommand(cmd, "TEST"))
    End Sub

    Private Shared Sub Projekt(ByVal nr As Long, ByVal name As String, ByVal bereich As String)
        Dim p As New GBO.PROJEKT With {.PJprojektnr = nr, .PJname = name, .PJbereich = bereich, .PJland = "A", .PJustproz = 20}
        Assert.True(p.Insert_PROJEKT(p))
    End Sub

    ''' <summary>
    ''' Creates a unit with status "1", net = gross / 1.2 (240000 gives 200000) and a usable area of
    ''' 50.
    ''' </summary>
    Private Shared Sub Einheit(ByVal nr As String, ByVal art As String, ByVal brutto As Decimal)
        Dim t As New GBO.TOPS With {.TOPprojektnr = PJ, .TOPeinheitennr = nr, .TOPeinheitenart = art, .TOPehstatus = "1",
                                    .TOPvkpreisbrutto = brutto, .TOPvkpreisnetto = brutto / 1.2D, .TOPnutzflaeche = 50}
        Assert.True(t.Insert_TOPS(t))
    End Sub

    ''' <summary>
    ''' Ein Kaufvertrag über die Einheiten (Einheit, Bruttopreis) mit den Käufern AD1 und AD2.
    ''' </summary>
    Private Shared Sub Kaufvertrag(ByVal ParamArray einheiten() As Object)
        ' Both buyer addresses go in through one multi-row VALUES statement. The keys are fixed,
        ' so this helper is used once per test.
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube) VALUES (?, ?), (?, ?)", AD1, "Käufer Eins", AD2, "Käuferin Zwei")
        Dim k As New GBO.KVERTRAG With {.KVKvertragsnr = KV, .KVKprojektnr = PJ, .KVKvertragsart = "1", .KVKadnr = AD1, .KVKadnr2 = AD2, .KVKmwstproz = 20}
        Assert.True(k.Insert_KVERTRAG(k))
        ' The arguments come in pairs of unit and gross. The included 20 % VAT is gross / 6,
        ' rounded to cents: 200000 gives 33333.33 VAT and 166666.67 net.
        For i As Integer = 0 To einheiten.Length - 1 Step 2
            Dim brutto As Decimal = CDec(einheiten(i + 1))
            Dim t As New GBO.KVERTRAG_TOP With {.KVTvertragsnr = KV, .KVTprojektnr = PJ, .KVTeinheitennr = CStr(einheiten(i)),
                                                .KVTbrutto = brutto, .KVTmwstproz = 20, .KVTmwst = Math.Round(brutto / 6, 2), .KVTnetto = brutto - Math.Round(brutto / 6, 2)}
            Assert.True(t.Insert_KVERTRAG_TOP(t))
        Next
    End Sub

    Private Shared Function Status(ByVal einheit As String) As String
        Return New GBO.TOPS().Read_TOPS(PJ, einheit, "").TOPehstatus
    End Function

    <Fact>
    Public Sub Projekt_LesenNachAnlegenUndÄndern_ListeMitWhereUndBerechtigung()
        ' The user set here is checked as PJeruser and is given project rights below.
        gWinUser = "g3test"
        Projekt(PJ, "Wohnpark Nord", "B")
        Projekt(PJ2, "Wohnpark Süd", "A")

        Dim p As GBO.PROJEKT = New GBO.PROJEKT().Read_PROJEKT(PJ)
        Assert.Equal("Wohnpark Nord", p.PJname)
        Assert.Equal("g3test", p.PJeruser)
        p.PJname = "Wohnpark Nord II"
        p.PJweb = True
        p.PJbaubeginn = #4/1/2026#
        Assert.True(p.Update_PROJEKT(p))
        p = New GBO.PROJEKT().Read_PROJEKT(PJ)
        Assert.Equal("Wohnpark Nord II", p.PJname)
        Assert.True(p.PJweb)
        Assert.Equal(#4/1/2026#, p.PJbaubeginn)
        Assert.Equal("Wohnpark Nord II", GBO.PROJEKT.GetF_PJname(PJ))
        p.PJprojektstatus = "5"
        p.PJname = "nicht geschrieben"
        ' The status update writes only the status; the name changed just before is not stored.
        Assert.True(p.Update_PROJEKT_status(p))
        p = New GBO.PROJEKT().Read_PROJEKT(PJ)
        Assert.Equal("5", p.PJprojektstatus)
        Assert.Equal("Wohnpark Nord II", p.PJname)

        Dim l As New GBO.PROJEKTListe
        ' PJweb=-1 is Jet's true, so only PJ matches. Ordering by PJbereich puts A (PJ2) before B
        ' (PJ).
        l.Load_PROJEKT_Liste("", "WHERE PJprojektnr >= 990000 AND PJweb=-1 ORDER BY PJbereich", False, True)
        Assert.Equal(1, CInt(l.Count_PROJEKT))
        l.Load_PROJEKT_Liste("", "WHERE PJprojektnr >= 990000 ORDER BY PJbereich", True, True)
        Assert.Equal({PJ2, PJ}, {l.Get_PROJEKT(1).PJprojektnr, l.Get_PROJEKT(2).PJprojektnr})
        Assert.Null(l.Get_PROJEKT(3))

        ' Projektsicherheit: ohne nAlle nur die berechtigten Projekte des Benutzers
        gProjektSicherheit = "1"
        Dim u As New GBO.PROJEKT_USR With {.PJUprojektnr = PJ2, .PJUbenutzer = "g3test"}
        Assert.True(u.Insert_PROJEKT_USR(u))
        l.Load_PROJEKT_Liste("", "WHERE PJprojektnr >= 990000", False, False)
        Assert.Equal(PJ2, l.Get_PROJEKT(1).PJprojektnr)
        Assert.Equal(1, CInt(l.Count_PROJEKT))
        l.Load_PROJEKT_Liste("", "WHERE PJprojektnr >= 990000", True, False)
        Assert.Equal(2, CInt(l.Count_PROJEKT))
    End Sub

    <Fact>
    Public Sub Einheiten_LesenNachÄndern_ListeNachEinheitenartMitKäufern()
        Projekt(PJ, "Wohnpark Nord", "A")
        Einheit("T2", "W", 240000)
        Einheit("AP1", "AP", 12000)
        Einheit("T1", "W", 200000)
        Kaufvertrag("T1", 200000)

        Dim t As GBO.TOPS = New GBO.TOPS().Read_TOPS(PJ, "T2", "1")
        t.TOPwohnflaeche = 75.4D
        t.TOPmiete = True
        Assert.True(t.Update_TOPS(t))
        t = New GBO.TOPS().Read_TOPS(PJ, "T2", "1")
        Assert.Equal(75.4D, t.TOPwohnflaeche)
        Assert.True(t.TOPmiete)
        Assert.Equal("Wohnpark Nord", t._PJname)
        ' Type W is a main unit ("1" in the EINHEITENART code), so the list below excludes AP1 and
        ' returns T1 with its contract and both buyers.
        Assert.Equal("1", t._TOPeinheitenart3)
        Assert.True(GBO.TOPS.Check_TOPS(PJ, "AP1"))
        Assert.False(GBO.TOPS.Check_TOPS(PJ, "AP9"))

        ' wie Listendruck.Projektuebersicht und Top_LST: Haupteinheiten über die Abfrage, Sortierung nach CTPtxt3
        Dim l As New GBO.TOPSListe
        l.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & PJ & " AND [Abfrage CODE_POS EINHEITENART].CTPtxt3 = '1' ORDER BY TOPeinheitennr", False)
        Assert.Equal({"T1", "T2"}, {l.Get_TOPS(1).TOPeinheitennr, l.Get_TOPS(2).TOPeinheitennr})
        Assert.Equal(KV, l.Get_TOPS(1)._KVKvertragsnr)
        Assert.Equal("Käufer Eins", l.Get_TOPS(1)._ADsube1)
        Assert.Equal("Käuferin Zwei", l.Get_TOPS(1)._ADsube2)
        ' Only T2 is marked as rented.
        l.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & PJ & " AND TOPmiete = true ORDER BY CTPtxt3 DESC, TOPeinheitennr", False)
        Assert.Equal("T2", l.Get_TOPS(1).TOPeinheitennr)
        Assert.Equal(1, CInt(l.Count_TOPS))
        ' Searching by the first buyer's name finds T1.
        l.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & PJ & " AND (ADRESSE1.ADsube LIKE '%Eins%' OR PJname LIKE '%xyz%')", False)
        Assert.Equal("T1", l.Get_TOPS(1).TOPeinheitennr)
    End Sub

    <Fact>
    Public Sub Kaufvertrag_LesenNachÄndern_ListeMitKäufernUndKaufpreis()
        Projekt(PJ, "Wohnpark Nord", "A")
        Einheit("T1", "W", 200000)
        Einheit("AP1", "AP", 12000)
        Kaufvertrag("T1", 200000, "AP1", 12000)

        Dim k As GBO.KVERTRAG = New GBO.KVERTRAG().Read_KVERTRAG(KV)
        k.KVKunterschrift = #3/15/2026#
        k.KVKsteuertyp = "1"
        Assert.True(k.Update_KVERTRAG(k))
        ' Update_KVERTRAG_Tops writes only the units field; the tax type stays "1" as written
        ' before.
        k.KVKtops = "T1 | AP1"
        k.KVKsteuertyp = "nicht geschrieben"
        Assert.True(k.Update_KVERTRAG_Tops(k))

        Dim l As New GBO.KVERTRAGListe
        l.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & PJ & " AND KVKvertragsart='1' ORDER BY KVKvertragsnr DESC")
        k = l.Get_KVERTRAG(1)
        Assert.Equal(#3/15/2026#, k.KVKunterschrift)
        Assert.Equal("1", k.KVKsteuertyp)
        Assert.Equal("T1 | AP1", k.KVKtops)
        Assert.Equal("Käufer Eins", k._ADsube)
        Assert.Equal("Wohnpark Nord", k._PJname)
        ' 200000 + 12000 = 212000. _Tops holds the main unit T1 and _TopsTG holds AP1.
        Assert.Equal(212000D, k._TopBrutto)
        Assert.Equal("T1", k._Tops)
        Assert.Equal("AP1", k._TopsTG)
        ' The two buyers are joined with " + ".
        Assert.Equal("Käufer Eins + Käuferin Zwei", GBO.KVERTRAG.GetF_Käufer(KV))
    End Sub

    <Fact>
    Public Sub TOPS_UpdateVKstatus_FolgtReservierungUndKaufvertrag()
        Projekt(PJ, "Wohnpark Nord", "A")
        Einheit("T1", "W", 200000)
        ' A reservation with status "3" for AD1; UpdateVKstatus copies it into the unit.
        Dim s As New GBO.TOP_STATUS With {.TSTprojektnr = PJ, .TSTeinheitennr = "T1", .TSTadnr = AD1, .TSTvkstatus = "3"}
        Assert.True(s.Insert_TOP_STATUS(s))
        GBO.A_BO.TOPS_UpdateVKstatus(PJ, "T1")
        Assert.Equal("3", Status("T1"))

        ' A contract status "4" for AD2 takes over from the reservation.
        Dim k As New GBO.TOP_STATUS With {.TSTprojektnr = PJ, .TSTeinheitennr = "T1", .TSTadnr = AD2, .TSTvkstatus = "4", .TSTvertragsnr = KV}
        Assert.True(k.Insert_TOP_STATUS(k))
        GBO.A_BO.TOPS_UpdateVKstatus(PJ, "T1")
        Assert.Equal("4", Status("T1"))

        ' Einheit aus dem Vertrag: der Käufer wird wieder Interessent, die Reservierung bleibt
        Sql("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKvertragsart) VALUES (?, ?, '1')", KV, PJ)
        GBO.A_BO.TOP_STATUS_ResetVerkauft(KV, AD2, 0, "T1")
        Assert.Equal("1", New GBO.TOP_STATUS().Read_TOP_STATUS(PJ, "T1", AD2).TSTvkstatus)
        Assert.Equal("3", Status("T1"))

        ' With the reservation gone as well, the unit status returns to "1".
        s.Delete_TOP_STATUS(s)
        Assert.Null(New GBO.TOP_STATUS().Read_TOP_STATUS(PJ, "T1", AD1))
        GBO.A_BO.TOPS_UpdateVKstatus(PJ, "T1")
        Assert.Equal("1", Status("T1"))
    End Sub

    <Fact>
    Public Sub Kaufvertrag_neu_berechnen_VerteiltKaufpreisNachAnteilen()
        Projekt(PJ, "Wohnpark Nord", "A")
        ' The total gross is 212000.01, split over shares of 30, 45 and 25 %.
        Kaufvertrag("T1", 200000, "AP1", 12000.01)
        For Each p As Object() In {New Object() {10, 30D}, New Object() {20, 45D}, New Object() {30, 25D}}
            Dim pos As New GBO.KVERTRAG_POS With {.KVPvertragsnr = KV, .KVPposnr = CLng(p(0)), .KVPpositionsart = "V", .KVPanteilproz = CDec(p(1)), .KVPzahlung = "0" & p(0) \ 10}
            Assert.True(pos.Insert_KVERTRAG_POS(pos))
        Next
        Dim mp As New GBO.KVERTRAG_POS With {.KVPvertragsnr = KV, .KVPposnr = 40, .KVPpositionsart = "M", .KVPbrutto = 1200, .KVPnetto = 1000, .KVPmwst = 200, .KVParechnungsnr = 990031, .KVPzahlung = "04"}
        Assert.True(mp.Insert_KVERTRAG_POS(mp))

        Assert.True(GBO.A_BO.Kaufvertrag_neu_berechnen(KV))
        Dim p1 As GBO.KVERTRAG_POS = New GBO.KVERTRAG_POS().Read_KVERTRAG_POS(KV, 10)
        Dim p3 As GBO.KVERTRAG_POS = New GBO.KVERTRAG_POS().Read_KVERTRAG_POS(KV, 30)
        ' 30 % of 212000.01 rounds to 63600, of which a sixth (10600) is VAT. 45 % rounds to
        ' 95400. The last position takes the remainder, 212000.01 − 63600 − 95400 = 53000.01.
        Assert.Equal(63600D, p1.KVPbrutto)
        Assert.Equal(10600D, p1.KVPmwst)
        Assert.Equal(53000D, p1.KVPnetto)
        Assert.Equal(95400D, New GBO.KVERTRAG_POS().Read_KVERTRAG_POS(KV, 20).KVPbrutto)
        Assert.Equal(53000.01D, p3.KVPbrutto)

        Dim k As GBO.KVERTRAG = New GBO.KVERTRAG().Read_KVERTRAG(KV)
        Assert.Equal(212000.01D, k.KVKbrutto)
        ' The 1200 of the "M" position counts both as MP and, because it carries an invoice
        ' number, as invoiced. Its payment term 04 is the last one. The next position is 40 + 10 =
        ' 50.
        Assert.Equal(1200D, k.KVKbruttoMP)
        Assert.Equal(1200D, k.KVKbruttoRE)
        Assert.Equal("04", k.KVKletztzahltermin)
        Assert.Equal("0", k.KVKstatus)
        Assert.Equal(50L, GBO.A_BO.KVERTRAG_POS_GetPosnr(KV))
    End Sub

    <Fact>
    Public Sub GetARBelegnummer_ZähltJeJahrUndProjektWeiter()
        ' Format "1" is prefix, two-digit year and a four-digit counter. After 260041 is stored
        ' the next is 260042, and the other year's 250077 is ignored. Format "4" is prefix, year,
        ' "-" and the counter. "6" continues project-counter from 0009 to 0010. "7" puts the
        ' counter first. "M" returns "".
        Assert.Equal("G3T260001", GBO.A_BO.GetARBelegnummer("1", "G3T", PJ, "ZA", 0, "0", "2026"))
        Sql("INSERT INTO AR (ARKarechnungsnr, ARKprojektnr, ARKbelegnummer) VALUES (?, ?, ?), (?, ?, ?)",
            990031, PJ, "G3T260041", 990032, PJ, "G3T250077")
        Assert.Equal("G3T260042", GBO.A_BO.GetARBelegnummer("1", "G3T", PJ, "ZA", 0, "0", "2026"))
        Assert.Equal("G3T2026-0001", GBO.A_BO.GetARBelegnummer("4", "G3T", PJ, "ZA", 0, "0", "2026"))
        Sql("INSERT INTO AR (ARKarechnungsnr, ARKprojektnr, ARKbelegnummer) VALUES (?, ?, ?)", 990033, PJ, PJ & "-0009")
        Assert.Equal(PJ & "-0010", GBO.A_BO.GetARBelegnummer("6", "", PJ, "SF", 0, "0", "2026"))
        Assert.Equal("0001-" & PJ2, GBO.A_BO.GetARBelegnummer("7", "", PJ2, "SF", 0, "0", "2026"))
        Assert.Equal("", GBO.A_BO.GetARBelegnummer("M", "G3T", PJ, "ZA", 0, "0", "2026"))
    End Sub

    <Fact>
    Public Sub AR_BetragOffen_UndAnzahlung_AusZahlungenUndAnzahlungsrechnungen()
        Dim ar As New GBO.AR With {.ARKarechnungsnr = 990031, .ARKprojektnr = PJ, .ARKvertragsnr = KV, .ARKbrutto = 1200, .ARKnetto = 1000, .ARKoffen = 1200, .ARKrechart = "V"}
        Assert.True(ar.Insert_AR(ar))
        Dim az As New GBO.AR With {.ARKarechnungsnr = 990032, .ARKprojektnr = PJ, .ARKvertragsnr = KV, .ARKbrutto = 600, .ARKnetto = 500, .ARKrechart = "A", .ARKazok = "*"}
        Assert.True(az.Insert_AR(az))
        For Each z As Object() In {New Object() {990041, "K", 300D, #2/1/2026#}, New Object() {990042, "K", 200D, #2/9/2026#}, New Object() {990043, "T", 5000D, #2/10/2026#}}
            Dim zl As New GBO.ZAHLUNG With {.ZLGzahlungsnr = CLng(z(0)), .ZLGart = CStr(z(1)), .ZLGbetrag = CDec(z(2)), .ZLGdatum = CDate(z(3)), .ZLGarechnungsnr = 990031, .ZLGvertragsnr = KV}
            Assert.True(zl.Insert_ZAHLUNG(zl))
        Next

        ' Open is 1200 − (300 + 200) = 700; the type "T" payment of 5000 is not counted against
        ' the invoice.
        Assert.Equal(700D, GBO.A_BO.AR_BetragOffen(990031))
        Dim r As GBO.AR = New GBO.AR().Read_AR(990031)
        Assert.Equal(500D, r.ARKbezahlt)
        Assert.Equal(700D, r.ARKoffen)

        ' A further 700 leaves 0 open, and the date of that payment becomes ARKdatbezahlt.
        Sql("INSERT INTO ZAHLUNG (ZLGzahlungsnr, ZLGart, ZLGbetrag, ZLGdatum, ZLGarechnungsnr) VALUES (?, 'K', 700, ?, ?)", 990044, #3/1/2026#, 990031)
        Assert.Equal(0D, GBO.A_BO.AR_BetragOffen(990031))
        Assert.Equal(#3/1/2026#, New GBO.AR().Read_AR(990031).ARKdatbezahlt)

        ' Read returns the 500 net of the down-payment invoice marked "*". Write marks it "J", so
        ' a second Read gives 0.
        Assert.Equal(500D, GBO.A_BO.Anzahlung_Check(KV, "Read"))
        GBO.A_BO.Anzahlung_Check(KV, "Write")
        Assert.Equal(0D, GBO.A_BO.Anzahlung_Check(KV, "Read"))
        Assert.Equal("J", New GBO.AR().Read_AR(990032).ARKazok)
    End Sub

    <Fact>
    Public Sub Ausgangsrechnung_löschen_StorniertAusgestellteUndLöschtEntwürfe()
        Sql("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKvertragsart) VALUES (?, ?, '1')", KV, PJ)
        Dim pos As New GBO.KVERTRAG_POS With {.KVPvertragsnr = KV, .KVPposnr = 10, .KVPpositionsart = "V", .KVPbrutto = 1200, .KVParechnungsnr = 990031, .KVPangefordert = #2/1/2026#}
        Assert.True(pos.Insert_KVERTRAG_POS(pos))
        ' 990031 has a document number and is linked to contract position 10. 990032 has no
        ' document number and has one position row.
        Sql("INSERT INTO AR (ARKarechnungsnr, ARKprojektnr, ARKvertragsnr, ARKbelegnummer, ARKbrutto, ARKoffen, ARKstatus) VALUES (?, ?, ?, 'RE260001', 1200, 1200, '0'), (?, ?, ?, '', 50, 50, '0')",
            990031, PJ, KV, 990032, PJ, KV)
        Sql("INSERT INTO AR_POS (ARParechnungsnr, ARParechnungspos, ARPbrutto) VALUES (?, 1, 50)", 990032)

        ' The numbered invoice stays as status "4" with 0 open, and the contract position is
        ' unlinked: invoice number 0 and requested date MinValue.
        Assert.True(GBO.A_BO.Ausgangsrechnung_löschen(990031))
        Dim r As GBO.AR = New GBO.AR().Read_AR(990031)
        Assert.Equal("4", r.ARKstatus)
        Assert.Equal(0D, r.ARKoffen)
        pos = New GBO.KVERTRAG_POS().Read_KVERTRAG_POS(KV, 10)
        Assert.Equal(0L, pos.KVParechnungsnr)
        Assert.Equal(Date.MinValue, pos.KVPangefordert)
        Dim l As New GBO.ARListe
        l.Load_AR_Liste("", "WHERE ARKvertragsnr = " & KV & " AND ARKstatus <> '4' ORDER BY ARKarechnungsnr")
        Assert.Equal(990032L, l.Get_AR(1).ARKarechnungsnr)
        Assert.Equal(1, CInt(l.Count_AR))

        ' The invoice without a number is deleted together with its position rows.
        Assert.True(GBO.A_BO.Ausgangsrechnung_löschen(990032))
        Assert.Null(New GBO.AR().Read_AR(990032))
        Assert.Null(New GBO.AR_POS().Read_AR_POS(990032, 1))
    End Sub
End Class
