Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Gewerke, Werkverträge, Eingangsrechnungen, Buchhaltung, Mietverträge und Mängel: Lesen nach
''' Anlegen und Ändern, Listen mit dem WHERE/ORDER-Text der Aufrufer, Löschen mit den abhängigen
''' Sätzen, Nummernvergabe und die Rechenregeln von A_BO (Gewerk_neu_berechnen, Prognose,
''' Mietvertrag_indexieren). Alle Testsätze haben Nummern ab 994000.
''' </summary>
<Collection("Datenbank")>
Public Class KostenTests
    Implements IDisposable

    ''' <summary>
    ''' All keys lie in 994000–994099, the range that Aufräumen deletes. PJ is the project, WV and
    ''' WV2 are contracts, MV is a rental contract, and AD1 and AD2 are the contractor and tenant
    ''' addresses.
    ''' </summary>
    Private Const PJ As Long = 994001
    Private Const WV As Long = 994011
    Private Const WV2 As Long = 994012
    Private Const MV As Long = 994021
    Private Const AD1 As Long = 994031
    Private Const AD2 As Long = 994032
    ''' <summary>
    ''' Holds the values PARKM1.x2 and x6 had when this instance was built. Tests overwrite these
    ''' shared options, so Dispose writes them back.
    ''' </summary>
    Private ReadOnly mOptionen() As String = {Programmoptionen.PARKM1.x2, Programmoptionen.PARKM1.x6}

    ''' <summary>
    ''' gWinUser is set so that the user fields written on insert and update can be checked against
    ''' "g4test". After cleanup, the project and the two addresses are inserted; later reads return
    ''' them through joins as project name, mandant and supplier names.
    ''' </summary>
    Public Sub New()
        Call New dbConnection().Connect("Test\Pelvetor.mdb", "A")
        gWinUser = "g4test"
        Aufräumen()
        Sql("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJmandant, PJwcd) VALUES (" & PJ & ", 'G4 Testprojekt', 'G4T', 'M1', 'EUR')")
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADznf1, ADadtype) VALUES (" & AD1 & ", 'G4 Baufirma', 'G4 Baufirma', 'F')")
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADznf1, ADadtype) VALUES (" & AD2 & ", 'G4 Mieterin', 'G4 Mieterin', 'P')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
        Programmoptionen.PARKM1.x2 = mOptionen(0)
        Programmoptionen.PARKM1.x6 = mOptionen(1)
    End Sub

    ''' <summary>
    ''' Each string ends with a key column, so appending " = " &amp; PJ completes the WHERE clause.
    ''' Rows keyed by project go first and PROJEKT last; child tables keyed by contract number are
    ''' cleared over the whole test range. Then the MV index rows, the test addresses and the G4T
    ''' amendment codes are removed. Sql asserts success, so a failing delete stops the test.
    ''' </summary>
    Private Shared Sub Aufräumen()
        For Each t As String In {"GEWERKE WHERE GEWprojektnr", "WVERTRAG WHERE WVprojektnr", "ER WHERE ERprojektnr", "MVERTRAG WHERE MVKprojektnr",
                                 "MVERTRAG_TOP WHERE MVTprojektnr", "MAENGEL WHERE MNGprojektnr", "FIBU WHERE FIBprojektnr", "PROJEKT WHERE PJprojektnr"}
            Sql("DELETE FROM " & t & " = " & PJ)
        Next
        For Each t As String In {"WVERTRAG_NACHTRAG WHERE WVNwvnr", "WVERTRAG_EA WHERE WVEwvnr", "WVERTRAG_BG WHERE WVBwvnr", "ER_EINBEHALTE WHERE EREwvnr"}
            Sql("DELETE FROM " & t & " BETWEEN 994000 AND 994099")
        Next
        Sql("DELETE FROM MVERTRAG_IDX WHERE MVIvertragsnr = " & MV)
        Sql("DELETE FROM ADRESSE WHERE ADadnr BETWEEN 994000 AND 994099")
        Sql("DELETE FROM CODE_POS WHERE CTPcodename = 'NACHTRAGSART' AND CTPindex LIKE 'G4T%'")
    End Sub

    ''' <summary>
    ''' Runs a statement on gCnn through OleCommand and fails the test if it reports false.
    ''' </summary>
    Private Shared Sub Sql(ByVal text As String)
        Assert.True(syFunktionen.OleCommand(New OleDbCommand(text, gCnn), "TEST"))
    End Sub

    ''' <summary>
    ''' Creates a trade with a cost estimate of 1500 net, 300 VAT and 1800 gross, and with Baulos
    ''' Nothing. Later reads pass either Nothing or "" as Baulos and find the same row.
    ''' </summary>
    Private Shared Function Gewerk(ByVal nr As String, Optional ByVal gruppe As String = "A1") As GBO.GEWERKE
        Dim g As New GBO.GEWERKE With {.GEWprojektnr = PJ, .GEWbaulos = Nothing, .GEWgewgruppe = gruppe, .GEWgewerknr = nr, .GEWart = "2",
                                       .GEWbezeichnung = "Gewerk " & nr, .GEWks_netto = 1500, .GEWks_ust = 300, .GEWks_brutto = 1800}
        Assert.True(g.Insert_GEWERKE(g, True))
        Return g
    End Function

    ''' <summary>
    ''' Creates a contract with an award of 1000 net and 1200 gross at 20 % VAT, exchange rate 1 in
    ''' EUR, with contractor AD1 in group A1.
    ''' </summary>
    Private Shared Function Vertrag(ByVal wvnr As Long, ByVal nr As String) As GBO.WVERTRAG
        Dim w As New GBO.WVERTRAG With {.WVwvnr = wvnr, .WVprojektnr = PJ, .WVbaulos = "", .WVgewgruppe = "A1", .WVgewerknr = nr, .WVadnr = AD1,
                                        .WVvs_netto = 1000, .WVvs_brutto = 1200, .WVustproz = 20, .WVwkurs = 1, .WVwcode = "EUR"}
        Assert.True(w.Insert_WVERTRAG(w))
        Return w
    End Function

    ''' <summary>
    ''' The position comes from ER_GetPosnr before the insert, so consecutive invoices on one
    ''' contract get 1, 2 and so on; wvnr 0 gives an invoice without a contract. VAT is a fifth of
    ''' net and gross is 1.2 times net, so 500 gives 100 and 600. The invoice number includes the
    ''' net amount, so two invoices on one trade differ.
    ''' </summary>
    Private Shared Function Rechnung(ByVal wvnr As Long, ByVal nr As String, ByVal netto As Decimal, ByVal zahlbetrag As Decimal) As GBO.ER
        Dim r As New GBO.ER With {.ERwvnr = wvnr, .ERposnr = GBO.A_BO.ER_GetPosnr(wvnr), .ERprojektnr = PJ, .ERbaulos = "", .ERgewgruppe = "A1", .ERgewerknr = nr,
                                  .ERadnr = AD1, .ERrechnungsart = "TR", .ERdatum = #3/2/2026#, .ERerechnungsnr = "G4-" & nr & "-" & netto,
                                  .ERnetto4 = netto, .ERust4 = netto / 5, .ERbrutto4 = netto * 1.2D, .ERustproz = 20, .ERzahlbetrag = zahlbetrag}
        Assert.True(r.Insert_ER(r))
        Return r
    End Function

    <Fact>
    Public Sub Gewerk_lesen_nach_Anlegen_und_Ändern_und_Liste_mit_Where_Text()
        Dim g As GBO.GEWERKE = Gewerk("01")
        Gewerk("02")
        g.GEWbezeichnung = "Baumeister"
        g.GEWkzvergeben = True
        Assert.True(g.Update_GEWERKE(g))

        ' Besides the updated fields, the read fills _PJname through the project join and both
        ' user fields from gWinUser.
        Dim r As GBO.GEWERKE = New GBO.GEWERKE().Read_GEWERKE(PJ, Nothing, "A1", "01")
        Assert.Equal("Baumeister", r.GEWbezeichnung)
        Assert.True(r.GEWkzvergeben)
        Assert.Equal(1500D, r.GEWks_netto)
        Assert.Equal("G4 Testprojekt", r._PJname)
        Assert.Equal("g4test", r.GEWeruser)
        Assert.Equal("g4test", r.GEWaeuser)
        Assert.Equal("Baumeister", GBO.GEWERKE.GetF_GEWbezeichnung(PJ, "", "A1", "01"))

        ' Where-Text wie GEWERKE_DTL (Preisspiegel der Gruppe) und Sortierung wie Reorganisation
        Dim l As New GBO.GEWERKEListe
        ' Descending trade numbers put "02" first. A position past Count returns Nothing.
        l.Load_GEWERKE_Liste("", "WHERE GEWprojektnr = " & PJ & " AND GEWbaulos = '' AND GEWgewgruppe = 'A1' ORDER BY GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr DESC")
        Assert.Equal(2L, l.Count_GEWERKE)
        Assert.Equal("02", l.Get_GEWERKE(1).GEWgewerknr)
        Assert.Null(l.Get_GEWERKE(3))
        ' The check is true for empty Baulos, which has trades, and false for B9, which has none.
        Assert.True(GBO.A_BO.GEWERKE_Check(PJ, ""))
        Assert.False(GBO.A_BO.GEWERKE_Check(PJ, "B9"))
    End Sub

    <Fact>
    Public Sub Werkvertrag_Prognose_aus_gewichteten_Nachträgen()
        Gewerk("01")
        ' This code row gives amendment type G4T50 a weight of 50 in CTPnum1. Type G4Tx gets no
        ' code row.
        Sql("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPtxt1, CTPnum1) VALUES ('NACHTRAGSART', 'G4T50', 'halb', 50)")
        Dim w As GBO.WVERTRAG = Vertrag(WV, "01")
        For Each n In {New With {.Pos = 1L, .Art = "G4T50", .Netto = 200D}, New With {.Pos = 2L, .Art = "G4Tx", .Netto = 100D}}
            Dim nt As New GBO.WVERTRAG_NACHTRAG With {.WVNwvnr = WV, .WVNposnr = n.Pos, .WVNnachtragsart = n.Art, .WVNnetto = n.Netto, .WVNbrutto = n.Netto * 1.2D}
            Assert.True(nt.Insert_WVERTRAG_NACHTRAG(nt))
        Next
        ' The sum ignores the weights: 200 + 100 = 300 net.
        Dim summe As New GBO.Werkvertrag_Nachträge(WV, False, 0, False)
        Assert.Equal(300D, summe.nt_netto)
        w.WVnt_netto = summe.nt_netto
        w.WVnt_brutto = summe.nt_brutto
        Assert.True(w.Update_WVERTRAG_NT(w))

        Dim r As GBO.WVERTRAG = New GBO.WVERTRAG().Read_WVERTRAG(WV)
        Assert.Equal(1300D, r.WVpr_netto)          ' Vergabe + alle Nachträge
        Assert.Equal(1200D, r.WVvp_netto)          ' Vergabe + 50 % von 200 + 100 % von 100
        ' Update_WVERTRAG_NT stores the amendment sums. The forecast and weighted values read back
        ' are derived from them and from the award, as the worked figures on the asserts above
        ' show.
        Assert.Equal(200D, r.WVnvp_netto)
        Assert.Equal("G4 Baufirma", r._ADsube)
        Assert.Equal(1L, New GBO.WVERTRAG_NACHTRAG().Read_WVERTRAG_NACHTRAG(WV, 1).WVNposnr)
        Assert.True(GBO.A_BO.WVERTRAG_Check(PJ))
        Assert.True(GBO.A_BO.WVERTRAG_Check(PJ, ""))
        Assert.False(GBO.A_BO.WVERTRAG_Check(PJ, "B9"))

        ' das Gewerk trägt die Summen des Vertrags (PARKM1.x2 "N": alle Nachträge)
        Dim g As GBO.GEWERKE = New GBO.GEWERKE().Read_GEWERKE(PJ, "", "A1", "01")
        ' The trade row was written by the contract update: 1300 award including amendments, 1200
        ' weighted, and one contract present.
        Assert.Equal(1300D, g.GEWvs_netto)
        Assert.Equal(1200D, g.GEWvp_netto)
        Assert.Equal(1L, g._WVvorhanden)
    End Sub

    <Fact>
    Public Sub Eingangsrechnung_Positionen_Lesen_und_Doppelprüfung()
        Gewerk("01")
        Vertrag(WV, "01")
        ' With no invoices yet the next position is 1. After two inserts it is 3.
        Assert.Equal(1L, GBO.A_BO.ER_GetPosnr(WV))
        Dim r1 As GBO.ER = Rechnung(WV, "01", 500, 0)
        Dim r2 As GBO.ER = Rechnung(WV, "01", 300, 0)
        Assert.Equal(2L, r2.ERposnr)
        Assert.Equal(3L, GBO.A_BO.ER_GetPosnr(WV))

        r1.ERbemerkung = "geprüft"
        r1.ERzahlbetrag = 600
        ' The update writes remark and paid amount. The read also fills the VAT percentage field
        ' with 20 and the exchange rate with 1, and gives supplier name and mandant through joins.
        Assert.True(r1.Update_ER(r1))
        Dim l As GBO.ER = New GBO.ER().Read_ER(WV, 1)
        Assert.Equal("geprüft", l.ERbemerkung)
        Assert.Equal(20D, l.ERustfikt)
        Assert.Equal(1D, l.ERwkurs)
        Assert.Equal("G4 Baufirma", l._ADsube)
        Assert.Equal("M1", l._PJmandant)

        ' gleiche Rechnungsnummer des Lieferanten an anderer Position
        Assert.True(l.Read_ER_Dupcheck(AD1, l.ERdatum, r1.ERerechnungsnr, WV, 9))
        Assert.False(l.Read_ER_Dupcheck(AD1, l.ERdatum, r1.ERerechnungsnr, WV, 1))
        Assert.True(GBO.A_BO.ER_Check(PJ, ""))
        ' Counts the invoices on the contract: 2.
        Assert.Equal(2L, GBO.A_BO.ER_WVERTRAG_Check(PJ, WV))

        ' Liste wie Er_LST_ERwvnr
        Dim liste As New GBO.ERListe
        ' Descending position order puts position 2 first.
        liste.Load_ER_Liste("", "WHERE ERprojektnr = " & PJ & " AND ERbaulos = '' AND ERgewgruppe = 'A1' AND ERgewerknr = '01' ORDER BY ERwvnr, ERposnr DESC", False)
        Assert.Equal(2L, liste.Count_ER)
        Assert.Equal(2L, liste.Get_ER(1).ERposnr)
    End Sub

    <Fact>
    Public Sub Gewerk_neu_berechnen_summiert_Verträge_Rechnungen_und_Zahlungen()
        ' These shared options stay set for later tests until Dispose restores them.
        Programmoptionen.PARKM1.x2 = "N"
        Programmoptionen.PARKM1.x6 = "1"
        Gewerk("01")
        Vertrag(WV, "01")
        Rechnung(WV, "01", 500, 600)        ' bezahlt 600 brutto = 500 netto + 100 USt
        Rechnung(0, "01", 200, 240)         ' ohne Vertrag: zählt auch als Vergabe

        ' Zeroing the stored totals makes every value read afterwards come from
        ' Gewerk_neu_berechnen.
        Sql("UPDATE GEWERKE SET GEWvs_netto = 0, GEWre_netto = 0, GEWza_netto = 0 WHERE GEWprojektnr = " & PJ)
        GBO.A_BO.Gewerk_neu_berechnen(PJ, "", "A1", "01")

        Dim g As GBO.GEWERKE = New GBO.GEWERKE().Read_GEWERKE(PJ, "", "A1", "01")
        Assert.Equal(1200D, g.GEWvs_netto)      ' 1000 Vertrag + 200 ohne Vertrag
        ' 1440 = 1200 × 1.2.
        Assert.Equal(1440D, g.GEWvs_brutto)
        Assert.Equal(1200D, g.GEWpr_netto)
        ' Invoices 500 + 200 = 700 net and 100 + 40 = 140 VAT. Payments 600 + 240 = 840 gross,
        ' which is 700 net.
        Assert.Equal(700D, g.GEWre_netto)
        Assert.Equal(140D, g.GEWre_ust)
        Assert.Equal(700D, g.GEWza_netto)
        Assert.Equal(840D, g.GEWza_brutto)
        ' Prognose A: Kostenschätzung 1500 bleibt über Prognose und Rechnungen
        Assert.Equal(1500D, g.GEWpr_nettoA)

        ' The recalculation also writes the contract's own invoice total (500 net) and payment
        ' (600 gross).
        Dim w As GBO.WVERTRAG = New GBO.WVERTRAG().Read_WVERTRAG(WV)
        Assert.Equal(500D, w.WVre_netto)
        Assert.Equal(600D, w.WVza_brutto)
    End Sub

    <Fact>
    Public Sub Werkvertrag_löschen_entfernt_Rechnungen_und_rechnet_das_Gewerk()
        Programmoptionen.PARKM1.x6 = "1"
        Gewerk("01")
        Vertrag(WV, "01")
        Vertrag(WV2, "01")
        Dim r As GBO.ER = Rechnung(WV, "01", 500, 600)
        ' ERE_GetPosnr gives 1 before the retention is inserted and 2 after, counted per contract
        ' and invoice position.
        Dim e As New GBO.ER_EINBEHALTE With {.EREwvnr = WV, .EREposnr = r.ERposnr, .EREeavorlagenr = "", .EREeanr = GBO.A_BO.ERE_GetPosnr(WV, r.ERposnr), .EREbetrag = -25}
        Assert.True(e.Insert_ER_EINBEHALTE(e))
        Assert.Equal(2L, GBO.A_BO.ERE_GetPosnr(WV, r.ERposnr))

        ' Deleting the contract removes the contract, its invoice and its retentions, then
        ' recalculates the trade. The only paid invoice belonged to WV, so payments drop to 0.
        Assert.True(GBO.A_BO.Werkvertrag_löschen(WV))
        Assert.Null(New GBO.WVERTRAG().Read_WVERTRAG(WV))
        Assert.Null(New GBO.ER().Read_ER(WV, r.ERposnr))
        Dim rest As New GBO.ER_EINBEHALTEListe
        rest.Load_ER_EINBEHALTE_Liste("", "WHERE EREwvnr = " & WV)
        Assert.Equal(0L, rest.Count_ER_EINBEHALTE)
        Dim g As GBO.GEWERKE = New GBO.GEWERKE().Read_GEWERKE(PJ, "", "A1", "01")
        Assert.Equal(1000D, g.GEWvs_netto)      ' nur noch der zweite Vertrag
        Assert.Equal(0D, g.GEWza_netto)
    End Sub

    <Fact>
    Public Sub Freigegebene_Rechnung_geht_in_die_Buchhaltung()
        Gewerk("01")
        Dim r As GBO.ER = Rechnung(0, "01", 100, 120)
        ' Status "2" with a date, passed to Update_ER_FB with False, creates the accounting entry
        ' listed below.
        r.ERfbStatus = "2"
        r.ERfbDatum = Now
        Assert.True(r.Update_ER_FB(r, False))

        ' Where-Text wie FIBU_Detail, Mandant wie FIBU_Stapel
        Dim l As New GBO.FIBUListe
        ' "*ALL" lets every mandant through. The second load with "M2" excludes the project, whose
        ' mandant is M1, and returns no rows.
        l.Load_FIBU_Liste("", "WHERE FIBprojektnr = " & PJ & " AND FIBgebucht = '1' AND ((FIBkzEA = 'E' and ERstoreid >= 0) or FIBkzEA = 'A' or FIBkzEA = 'B') AND (ADsube like '%Baufirma%' OR ERerechnungsnr like '%x%')", "*ALL", Programmoptionen.PARFB2)
        Assert.Equal(1L, l.Count_FIBU)
        Dim f As GBO.FIBU = l.Get_FIBU(1)
        Assert.Equal("E", f.FIBkzEA)
        Assert.Equal(100D, f._Netto)
        Assert.Equal("M1", f._PJmandant)
        l.Load_FIBU_Liste("", "WHERE FIBgebucht = '1' and FIBkzEA = 'E' and FIBprojektnr = " & PJ & " ORDER BY FIBprojektnr", "M2", Programmoptionen.PARFB2)
        Assert.Equal(0L, l.Count_FIBU)

        ' Marking the entry booked writes "2" back into ERbuchkz of the invoice (contract 0, same
        ' position).
        f.FIBgebucht = "2"
        f.FIBdatum = Today
        Assert.True(f.Update_FIBU_gebucht(f))
        Assert.Equal("2", New GBO.ER().Read_ER(0, r.ERposnr).ERbuchkz)

        ' Ausschliessen lässt den schon übergebenen Eintrag stehen
        r.ERbuchkz = "9"
        ' With True and ERbuchkz "9", the FIBU entry keyed by E, 0 and the position still exists
        ' afterwards.
        Assert.True(r.Update_ER_FB(r, True))
        Assert.NotNull(New GBO.FIBU().Read_FIBU(New GBO.FIBU With {.FIBkzEA = "E", .FIBrechnungsnr = 0, .FIBposnr = r.ERposnr}))
    End Sub

    <Fact>
    Public Sub Mietvertrag_lesen_Liste_und_Indexanpassung_übernehmen()
        ' The rental contract has a fee rate of 10. Its unit has a rent of 500 net plus adjusted
        ' values of 524 net, dated yesterday.
        Dim m As New GBO.MVERTRAG With {.MVKvertragsnr = MV, .MVKprojektnr = PJ, .MVKadnr = AD2, .MVKtopstatus = "0", .MVKtops = "1", .MVKhonorar = 10}
        Assert.True(m.Insert_MVERTRAG(m))
        Dim t As New GBO.MVERTRAG_TOP With {.MVTvertragsnr = MV, .MVTprojektnr = PJ, .MVTeinheitennr = "1", .MVTnetto = 500, .MVTmwst = 50, .MVTbrutto = 550,
                                           .MVTmwstproz = 10, .MVTnettoA = 524, .MVTmwstA = 52.4D, .MVTbruttoA = 576.4D, .MVTdatum = Today.AddDays(-1)}
        Assert.True(t.Insert_MVERTRAG_TOP(t))
        m.MVKbemerkungen = "indexiert"
        m.MVKindexanp2 = Today.AddDays(-1)
        Assert.True(m.Update_MVERTRAG(m))

        ' Liste wie Mvertrag_LST_MVKvertragsnr (Suche über alle Mieter, Sortierung nach AD1sube)
        Dim l As New GBO.MVERTRAGListe
        ' The list joins two address aliases, and the ORDER text sorts by the first one's AD1sube.
        l.Load_MVERTRAG_Liste("", "WHERE MVKprojektnr = " & PJ & " AND (PJname LIKE '%Mieterin%' or ADRESSE.ADsube LIKE '%Mieterin%' or ADRESSE2.Adsube like '%Mieterin%') ORDER BY PJname, AD1sube, MVKtops")
        Assert.Equal(1L, l.Count_MVERTRAG)
        Dim r As GBO.MVERTRAG = l.Get_MVERTRAG(1)
        Assert.Equal("indexiert", r.MVKbemerkungen)
        Assert.Equal("G4 Mieterin", r._ADsube)
        ' The gross comes from the unit (550). The list reports _UPDATE True before indexing.
        Assert.Equal(550D, r.MVKbrutto)
        Assert.True(r._UPDATE)

        Dim a As New GBO.Mietvertrag_aufbereitet(MV)
        Assert.Equal(50D, a.kaHonorarNetto)         ' 10 % der Nettomiete
        Assert.Equal(524D, a.kxTopnetto)

        ' Indexing moves the adjusted values into the contract (gross 576.4) and clears _UPDATE.
        ' It also sets the unit's nettoA to 0 and MVTdatum2 to the adjustment date.
        r = GBO.A_BO.Mietvertrag_indexieren(r)
        Assert.Equal(576.4D, r.MVKbrutto)
        Assert.False(r._UPDATE)
        Dim neu As GBO.MVERTRAG_TOP = New GBO.MVERTRAG_TOP().Read_MVERTRAG_TOP(MV, "1")
        Assert.Equal(0D, neu.MVTnettoA)
        Assert.Equal(Today.AddDays(-1), neu.MVTdatum2)

        ' Deleting the rental contract also removes its unit row.
        Assert.True(GBO.A_BO.Mietvertrag_löschen(MV))
        Assert.Null(New GBO.MVERTRAG().Read_MVERTRAG(MV))
        Assert.Null(New GBO.MVERTRAG_TOP().Read_MVERTRAG_TOP(MV, "1"))
    End Sub

    <Fact>
    Public Sub Mängelliste_mit_Unternehmer_und_Gewerk_ohne_Baulos()
        ' Trade 05 in group B2 has no Baulos, which the list's Baulos condition tests for.
        Gewerk("05", "B2")
        Dim m As New GBO.MAENGEL With {.MNGid = 994051, .MNGprojektnr = PJ, .MNGeinheitennr = "1", .MNGgewgruppe = "B2", .MNGgewerknr = "05",
                                      .MNGadnrWV = AD1, .MNGadnrEH = AD2, .MNGbeschreibung = "Riss"}
        Assert.True(m.Insert_MAENGEL(m))
        m.MNGarchiviert = "1"
        ' Update_MAENGEL_Status writes the archive flag set just above.
        Assert.True(m.Update_MAENGEL_Status(m))

        ' Where-Text wie Maengel_LST_MNGprojektnr (Suche nach Unternehmer, Gewerk ohne Baulos)
        Dim l As New GBO.MAENGELListe
        l.Load_MAENGEL_Liste("", "WHERE ADRESSE.ADSUBE like '%G4 Baufirma%' OR MNGweitere like '%G4 Baufirma%' AND (GEWERKE.GEWbaulos='' or GEWERKE.GEWbaulos is null) ORDER BY MNGeinheitennr, AD1sube")
        Dim r As GBO.MAENGEL = l.Get_MAENGEL(1)
        Assert.Equal(1L, l.Count_MAENGEL)
        Assert.Equal("1", r.MNGarchiviert)
        ' _ADsubeU comes from MNGadnrWV (AD1) and _ADsubeK1 from MNGadnrEH (AD2).
        Assert.Equal("G4 Baufirma", r._ADsubeU)
        Assert.Equal("G4 Mieterin", r._ADsubeK1)
        Assert.Equal("Gewerk 05", r._GEWbezeichnung)
        Assert.Equal("g4test", r.MNGaeuser)

        ' After the delete, a read by id returns Nothing.
        Assert.True(r.Delete_MAENGEL(r))
        Assert.Null(r.Read_MAENGEL(994051))
    End Sub

End Class
