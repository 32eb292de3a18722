Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports GBO

''' <summary>
''' Adressen, Geschäftsfälle und Wiedervorlagen: lesen nach Einfügen und Ändern, Listen mit dem
''' WHERE-/ORDER-Text der Aufrufer, Löschkennzeichen, Adresssuche, Nummernvergabe und die Regeln
''' von A_BO (Adresse_löschen, Geschäftsfall_löschen/-kopieren).
''' </summary>
<Collection("Datenbank")>
Public Class AdressenTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this constructor runs before every test.
    ''' Aufräumen runs only after Connect, because its DELETE commands go through gCnn. It clears
    ''' rows that an earlier run may have left, so the fixed numbers below can be inserted again
    ''' without clashing.
    ''' </summary>
    Public Sub New()
        Call New dbConnection().Connect("Test\Pelvetor.mdb", "A")
        Aufräumen()
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test, even when an assert has failed, so a failing test still
    ''' leaves no rows behind.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
    End Sub

    ''' <summary>
    ''' Every row the tests write carries a number from 9920000 to 9929999, project or contract
    ''' number 992, or a user name that starts with g2test. Deleting those keys in each table the
    ''' tests touch resets the database.
    ''' </summary>
    Private Shared Sub Aufräumen()
        Sql("DELETE FROM ADRESSE WHERE ADadnr BETWEEN 9920000 AND 9929999")
        Sql("DELETE FROM AD_CI WHERE ACIadnr BETWEEN 9920000 AND 9929999")
        Sql("DELETE FROM AD_FLD WHERE ADFadnr BETWEEN 9920000 AND 9929999")
        Sql("DELETE FROM AD_SUC WHERE ADSbenutzer LIKE 'g2test%'")
        Sql("DELETE FROM GRUPPE_MBR WHERE GRMadnr BETWEEN 9920000 AND 9929999")
        Sql("DELETE FROM DOKVL WHERE DVLprojektnr = 992")
        ' Each entry is a table and key column prefix that gets the range appended. For example,
        ' "GFALL_VTL WHERE GFVgfnummer" becomes "DELETE FROM GFALL_VTL WHERE GFVgfnummer BETWEEN
        ' 9920000 AND 9929999".
        For Each t As String In {"GFALL WHERE GFgfnummer", "GFALL_AKT WHERE GFAgfnummer", "GFALL_VTL WHERE GFVgfnummer", "GFALL_MG WHERE GFMgfnummer",
                                 "DOK_GF WHERE DGFgfnummer", "WIEDERVORLAGE WHERE TMNgfnummer"}
            Sql("DELETE FROM " & t & " BETWEEN 9920000 AND 9929999")
        Next
        ' Also removes cases whose number lies outside the range but which carry contract number
        ' 992, the value Fall gives every case it inserts.
        Sql("DELETE FROM GFALL WHERE GFkvertragsnr = 992")
        Sql("DELETE FROM WIEDERVORLAGE WHERE TMNid BETWEEN 9920000 AND 9929999")
        Sql("DELETE FROM WIEDERVORLAGE_SYNCH WHERE TMSid BETWEEN 9920000 AND 9929999")
    End Sub

    ''' <summary>
    ''' The assert on OleCommand's result makes a statement that fails, including one in cleanup,
    ''' fail the test at once.
    ''' </summary>
    Private Shared Sub Sql(ByVal text As String)
        Assert.True(syFunktionen.OleCommand(New OleDbCommand(text, gCnn), "TEST"))
    End Sub

    ''' <summary>
    ''' Runs a single-value query and converts the result with CLng; the tests use it for COUNT(*)
    ''' checks.
    ''' </summary>
    Private Shared Function Zahl(ByVal text As String) As Long
        Return CLng(New OleDbCommand(text, gCnn).ExecuteScalar())
    End Function

    ''' <summary>
    ''' Builds an address of type "F" when no firm is given, or type "P" linked through ADfadnr to
    ''' the firm. ADplz comes from the number's last two digits, so 9920001 gives "101" and 9920012
    ''' gives "1012".
    ''' </summary>
    Private Shared Function NeueAdresse(ByVal nr As Long, ByVal sube As String, Optional ByVal firma As Long = 0, Optional ByVal loek As String = "") As ADRESSE
        Dim a As New ADRESSE With {.ADadnr = nr, .ADsube = sube, .ADznf1 = sube, .ADadtype = If(firma = 0, "F", "P"), .ADfadnr = firma,
                                   .ADplz = "10" & (nr Mod 100), .ADort = "Ort " & sube, .ADloek = loek}
        Assert.True(a.Insert_ADRESSE(a))
        Return a
    End Function

    ''' <summary>
    ''' Inserts a case under contract 992. The sign of each recipient number chooses the copy flag:
    ''' -9920002 adds address 9920002 with GFVkopie True and GFVsort "Sort 9920002", while a
    ''' positive number adds a main recipient.
    ''' </summary>
    Private Shared Sub Fall(ByVal nr As Long, ByVal bezeichnung As String, ParamArray ByVal empfänger() As Long)
        Dim g As New GFALL With {.GFgfnummer = nr, .GFbezeichnung = bezeichnung, .GFdatum = #3/1/2026#, .GFkvertragsnr = 992, .GFAart = "E", .GFAstoreid = 0}
        Assert.True(g.Insert_GFALL(g))
        For Each ad As Long In empfänger
            Dim v As New GFALL_VTL With {.GFVgfnummer = nr, .GFVadnr = Math.Abs(ad), .GFVsort = "Sort " & Math.Abs(ad), .GFVkopie = ad < 0}
            Assert.True(v.Insert_GFALL_VTL_nocheck(v))
        Next
    End Sub

    <Fact>
    Public Sub Adresse_EinfügenÄndernLesen_MitFirmenfeldernZusatzmailUndAnruferkennung()
        ' The firm row gets ADplz "101"; the person row built next sets no ADplz, so the firm is
        ' the only source of that value.
        NeueAdresse(9920001, "G2 Firma")
        Dim p As New ADRESSE With {.ADadnr = 9920002, .ADsube = "G2 Person", .ADfadnr = 9920001, .ADadtype = "P", .ADtelp = "+43 1 234-56", .ADloek = Nothing}
        Assert.True(p.Insert_ADRESSE(p))
        Dim ci As New AD_CI With {.ACIadnr = 9920002, .ACIart = "003", .ACIkontakt = "zwei@g2.example"}
        Assert.True(ci.Insert_AD_CI(ci))

        ' Reading with True fills the underscore properties from the linked firm: _ADsube "G2
        ' Firma", _ADadtype "F" and _ADplz "101". The person's own fields are not used for these.
        ' Mail2 is expected to come from the AD_CI row with ACIart "003", and an ADloek stored as
        ' Nothing is expected to read back as "".
        Dim r As ADRESSE = ADRESSE.Read_ADRESSE(9920002, True)
        Assert.Equal("G2 Firma", r._ADsube)
        Assert.Equal("F", r._ADadtype)
        Assert.Equal("101", r._ADplz)
        Assert.Equal("zwei@g2.example", r._Mail2)
        Assert.Equal("", r.ADloek)
        Assert.Equal(gWinUser, r.ADeruser)

        r.ADort = "Graz"
        Assert.True(r.Update_ADRESSE(r))
        ' Reading with False, and GetF_ADsube with False, both return the person's own values, so
        ' the change to ADort is checked on the person itself.
        Assert.Equal("Graz", New ADRESSE().Read_ADRESSE(9920002, False).ADort)
        Assert.Equal("G2 Person", ADRESSE.GetF_ADsube(9920002, False))

        ' die Telefonnummer der Adresse findet die Anruferkennung (führende Nullen wie beim Anruf)
        Dim tapi As New AD_CIListe
        ' GROUP BY ACIadnr yields one row per address, so a count of 1 means only address 9920002
        ' matches the number prefix.
        tapi.Load_AD_CI_ListeTapi("WHERE ACIcti like '043123456%' GROUP BY ACIadnr")
        Assert.Equal(1L, tapi.Count_AD_CI)
        Assert.Equal(9920002L, tapi.Get_AD_CI(1).ACIadnr)
    End Sub

    <Fact>
    Public Sub AdressListe_WhereUndOrderDesAufrufers_MitGruppen()
        ' Firm 9920010 gets three members, and 9920013 carries the deletion mark "*". A filter on
        ' ADloek therefore has to leave it out of the first list.
        NeueAdresse(9920010, "G2 Firma")
        NeueAdresse(9920011, "G2 c", 9920010)
        NeueAdresse(9920012, "G2 a", 9920010)
        NeueAdresse(9920013, "G2 b", 9920010, "*")
        ' G2B is inserted before G2A, so the expected "G2A, G2B" shows that _Gruppen is sorted and
        ' does not follow the insertion order.
        For Each g As String In {"G2B", "G2A"}
            Dim m As New GRUPPE_MBR With {.GRMhgruppe = "G2", .GRMgruppe = g, .GRMadnr = 9920012}
            Assert.True(m.Insert_GRUPPE_MBR_quiet(m))
        Next

        Dim l As New ADRESSEListe
        l.Load_ADRESSE_Liste("", "WHERE ADRESSE.ADfadnr = 9920010 AND ADRESSE.ADloek <> '*' ORDER BY ADRESSE.ADsube", #1/1/1900#)
        ' The caller's WHERE and ORDER text decide the result: "G2 b" is filtered out as deleted,
        ' and the rest sort to "G2 a", "G2 c". _ADsube on a member holds the firm's name.
        Assert.Equal({"G2 a", "G2 c"}, Enumerable.Range(1, CInt(l.Count_ADRESSE)).Select(Function(i) l.Get_ADRESSE(i).ADsube).ToArray)
        Assert.Equal("G2A, G2B", l.Get_ADRESSE(1)._Gruppen)
        Assert.Equal("G2 Firma", l.Get_ADRESSE(1)._ADsube)

        ' This call has no ADloek filter and no date argument. The DESC order puts "G2 c" ahead of
        ' "G2 b", so TOP 1 returns "G2 c" even though the deleted member is now included.
        l.Load_ADRESSE_Liste("TOP 1", "WHERE ADRESSE.ADfadnr = 9920010 ORDER BY ADRESSE.ADsube DESC")
        Assert.Equal(1L, l.Count_ADRESSE)
        Assert.Equal("G2 c", l.Get_ADRESSE(1).ADsube)
    End Sub

    <Fact>
    Public Sub Adresse_löschen_SetztLöschkennzeichenUndEntferntGruppeUndSuchtreffer()
        NeueAdresse(9920021, "G2 weg")
        Dim m As New GRUPPE_MBR With {.GRMhgruppe = "G2", .GRMgruppe = "G2A", .GRMadnr = 9920021}
        Assert.True(m.Insert_GRUPPE_MBR(m))
        Dim s As New AD_SUC With {.ADSbenutzer = "g2test", .ADSadnr = 9920021}
        Assert.True(s.Insert_AD_SUC(s))

        ' Deleting keeps the ADRESSE row and only sets ADloek to "*". The group membership and
        ' search rows are removed, and an address number with no row returns False.
        Assert.True(A_BO.Adresse_löschen(9920021, False))

        Assert.Equal("*", ADRESSE.Read_ADRESSE(9920021).ADloek)
        Assert.Equal(0L, Zahl("SELECT COUNT(*) FROM GRUPPE_MBR WHERE GRMadnr = 9920021"))
        Assert.Equal(0L, Zahl("SELECT COUNT(*) FROM AD_SUC WHERE ADSadnr = 9920021"))
        Assert.False(A_BO.Adresse_löschen(9929999, False))
    End Sub

    <Fact>
    Public Sub Adresssuche_ZweiterSchrittBehältNurDenSchnitt()
        ' Step one stores hits 31 and 32 under "g2test+". Step two calls Update_AD_SUC under
        ' "g2test" for 32 and 33. Only 32, which appears in both steps, is expected to remain
        ' under "g2test".
        NeueAdresse(9920031, "G2 eins")
        NeueAdresse(9920032, "G2 zwei")
        NeueAdresse(9920033, "G2 drei")
        Dim s As New AD_SUC With {.ADSbenutzer = "g2test+"}
        For Each nr As Long In {9920031, 9920032}
            s.ADSadnr = nr
            Assert.True(s.Insert_AD_SUC(s))
        Next
        s.ADSbenutzer = "g2test"
        For Each nr As Long In {9920032, 9920033}
            s.ADSadnr = nr
            Assert.True(s.Update_AD_SUC(s))
        Next

        Dim l As New AD_SUCListe
        l.Load_AD_SUC_Liste("", "WHERE (ADRESSE.ADadnr is not Null) AND ADSbenutzer ='g2test' AND ADRESSE.ADloek<>'*'")
        Assert.Equal(1L, l.Count_AD_SUC)
        Assert.Equal("G2 zwei", l.Get_AD_SUC(1).ADsube)

        ' The LIKE 'g2test%' count also covers the "g2test+" rows, so Delete_AD_SUC("g2test") is
        ' expected to leave no rows from either step.
        Assert.True(s.Delete_AD_SUC("g2test"))
        Assert.Equal(0L, Zahl("SELECT COUNT(*) FROM AD_SUC WHERE ADSbenutzer LIKE 'g2test%'"))
    End Sub

    <Fact>
    Public Sub Zusatzfeldsuche_ErsteBedingungMitUnterabfrage_UnbekannterTrefferIst0()
        ' Field 99201 gets the value "rot" on 9920041 and 9920043 and "blau" on 9920042. Grouping
        ' by ADFadnr then counts 2 for "rot".
        For Each w In {New With {.Nr = 9920041L, .Wert = "rot"}, New With {.Nr = 9920042L, .Wert = "blau"}, New With {.Nr = 9920043L, .Wert = "rot"}}
            Dim f As New AD_FLD With {.ADFadnr = w.Nr, .ADFnr = 99201, .ADFpos = 1, .ADFwert = w.Wert}
            Assert.True(f.Insert_AD_FLD(f))
        Next

        Dim l As New AD_FLDListe
        l.Load_AD_FLD_ListeSuch("", "WHERE ADFnr = 99201 AND ADFwert = 'rot' GROUP BY ADFadnr", "", False)
        Assert.Equal(2L, l.Count_AD_FLD)
        ' A non-empty third argument narrows the hits to the addresses the subquery returns. Only
        ' 9920043 is both "rot" and in the subquery, so one hit remains.
        l.Load_AD_FLD_ListeSuch("", "WHERE ADFnr = 99201 AND ADFwert = 'rot' GROUP BY ADFadnr", "SELECT ADFadnr FROM AD_FLD WHERE ADFadnr = 9920043", False)
        Assert.Equal(1L, l.Count_AD_FLD)
        Assert.Equal(9920043L, l.Get_AD_FLD_such(1))

        l.Load_AD_FLD_ListeSuch("", "WHERE ADFnr = 99201 AND ADFwert = 'grün' GROUP BY ADFadnr", "", False)
        ' When nothing matches, the count is forced to 1 so that Get_AD_FLD_such(1) reads a
        ' position with no hit. The test expects 0 there.
        If l.Count_AD_FLD = 0 Then l.Count_AD_FLD = 1
        Assert.Equal(0L, l.Get_AD_FLD_such(1))
    End Sub

    <Fact>
    Public Sub GetPosnr_NächsteNummerJeAdresseFeldUndProjekt()
        ' The next position is the highest existing ADFpos plus one, counted per address and
        ' field. With no rows it is 1; after positions 1 and 4 it is 5, not count + 1 = 3; field
        ' 99202 still starts at 1.
        Assert.Equal(1L, A_BO.ADF_GetPosnr(9920051, 99201))
        For Each pos As Long In {1, 4}
            Dim f As New AD_FLD With {.ADFadnr = 9920051, .ADFnr = 99201, .ADFpos = pos, .ADFwert = "x"}
            Assert.True(f.Insert_AD_FLD(f))
        Next
        Assert.Equal(5L, A_BO.ADF_GetPosnr(9920051, 99201))
        Assert.Equal(1L, A_BO.ADF_GetPosnr(9920051, 99202))

        ' DVL_GetPosnr counts the same way per project: 1 for an empty project 992, and 2 once
        ' lfdnr 1 exists.
        Dim d As New DOKVL With {.DVLprojektnr = 992, .DVLlfdnr = A_BO.DVL_GetPosnr(992), .DVLbereich = "RES", .DVLfile = "res.docx"}
        Assert.Equal(1L, d.DVLlfdnr)
        Assert.True(d.Insert_DOKVL(d))
        Assert.Equal(2L, A_BO.DVL_GetPosnr(992))
        Assert.Equal("res.docx", d.Read_DOKVL_Bereich(992, "RES").DVLfile)
    End Sub

    <Fact>
    Public Sub Geschäftsfall_EinfügenÄndernLesen_MitAktivität()
        ' The GFA fields go to the activity table GFALL_AKT, which Aufräumen clears under
        ' GFAgfnummer. The round trip checks them alongside the GFALL fields.
        Dim g As New GFALL With {.GFgfnummer = 9920101, .GFbezeichnung = "G2 Fall", .GFdatum = #3/1/2026 10:30:00 AM#, .GFprojektnr = 7,
                                 .GFAart = "E", .GFAjournal = True, .GFAstoreid = 4711, .GFAvorlage = "brief.msg"}
        Assert.True(g.Insert_GFALL(g))

        Dim r As GFALL = New GFALL().Read_GFALL(9920101)
        Assert.Equal("G2 Fall", r.GFbezeichnung)
        Assert.Equal(#3/1/2026 10:30:00 AM#, r.GFdatum)
        Assert.Equal("E", r.GFAart)
        Assert.True(r.GFAjournal)
        Assert.Equal(4711L, r.GFAstoreid)
        Assert.Equal("brief.msg", r.GFAvorlage)

        r.GFbezeichnung = "G2 geändert"
        r.GFAstoreid = 4712
        ' Update_GFALL does not carry the project number; it has its own update,
        ' Update_GFALL_GFprojektnr. GFaeuser is expected to be gWinUser after the updates.
        Assert.True(r.Update_GFALL(r))
        r.GFprojektnr = 8
        Assert.True(r.Update_GFALL_GFprojektnr(r))

        r = r.Read_GFALL(9920101)
        Assert.Equal("G2 geändert", r.GFbezeichnung)
        Assert.Equal(4712L, r.GFAstoreid)
        Assert.Equal(8L, r.GFprojektnr)
        Assert.Equal(gWinUser, r.GFaeuser)
    End Sub

    <Fact>
    Public Sub GeschäftsfallListe_JeEmpfängerOhneKopien_MitWhereUndOrderDesAufrufers()
        ' Case 9920111 gets a main recipient and a copy recipient, and case 9920112 gets one main
        ' recipient. The WIEDERVORLAGE with TMNid 9920111 is attached to case 9920112.
        Fall(9920111, "G2 alt", 9920001, -9920002)
        Fall(9920112, "G2 neu", 9920003)
        Dim w As New WIEDERVORLAGE With {.TMNid = 9920111, .TMNgfnummer = 9920112, .TMNbenutzer = "g2test", .TMNdatum = #3/9/2026#}
        Assert.True(w.Insert_WIEDERVORLAGE(w))

        Dim l As New GFALLListe
        l.Load_GFALL_Liste_MVK("", "WHERE GFkvertragsnr = 992 AND GFVkopie = 0 ORDER BY GFgfnummer DESC, GFdatum DESC")
        ' GFVkopie = 0 drops the copy recipient, so each case gives one row. _TMNid comes from the
        ' reminder attached to the case and is 0 where there is none, which is why "G2 alt" shows
        ' 0.
        Assert.Equal({"G2 neu|Sort 9920003|9920111", "G2 alt|Sort 9920001|0"},
                     Enumerable.Range(1, CInt(l.Count_GFALL)).Select(Function(i) l.Get_GFALL(i).GFbezeichnung & "|" & l.Get_GFALL(i)._GFVsort & "|" & l.Get_GFALL(i)._TMNid).ToArray)
    End Sub

    <Fact>
    Public Sub Verteiler_KeineDoppelteAdresse_KurzlisteMitOderOhneKopien()
        Fall(9920121, "G2 Verteiler", 9920001, -9920002)
        Dim v As New GFALL_VTL With {.GFVgfnummer = 9920121, .GFVadnr = 9920001, .GFVsort = "nochmal"}
        ' The checking insert returns True yet adds no second row for an address already on the
        ' distribution, so the count stays 1.
        Assert.True(v.Insert_GFALL_VTL(v))
        Assert.Equal(1L, Zahl("SELECT COUNT(*) FROM GFALL_VTL WHERE GFVgfnummer = 9920121 AND GFVadnr = 9920001"))

        Dim l As New GFALL_VTLListe
        ' False lists main recipients only, and True adds the copies. In Access a Yes/No True is
        ' -1, so ORDER BY GFVkopie DESC puts the main recipient (0) before the copy (-1).
        l.Load_GFALL_VTL_Liste_kurz("", "WHERE GFVgfnummer = 9920121 ORDER BY GFVkopie DESC", False)
        Assert.Equal(1L, l.Count_GFALL_VTL)
        l.Load_GFALL_VTL_Liste_kurz(" TOP 2 ", "WHERE GFVgfnummer = 9920121 ORDER BY GFVkopie DESC", True)
        Assert.Equal({9920001L, 9920002L}, {l.Get_GFALL_VTL(1).GFVadnr, l.Get_GFALL_VTL(2).GFVadnr})
        Assert.True(l.Get_GFALL_VTL(2).GFVkopie)
    End Sub

    <Fact>
    Public Sub Geschäftsfall_löschen_EntferntFallEmpfängerMängelDokumenteUndWiedervorlagen()
        ' Both cases get the same child rows, so the check afterwards proves the delete is limited
        ' to its own case number.
        Fall(9920131, "G2 weg", 9920001, -9920002)
        Fall(9920132, "G2 bleibt", 9920001)
        For Each nr As Long In {9920131, 9920132}
            Dim m As New GFALL_MG With {.GFMgfnummer = nr, .GFMmangelid = 5}
            Assert.True(m.Insert_GFALL_MG(m))
            Dim d As New DOK_GF With {.DGFgfnummer = nr, .DGFstoreid = 6}
            Assert.True(d.Insert_DOK_GF(d))
            Dim w As New WIEDERVORLAGE With {.TMNid = nr, .TMNgfnummer = nr, .TMNbenutzer = "g2test"}
            Assert.True(w.Insert_WIEDERVORLAGE(w))
        Next

        Assert.True(A_BO.Geschäftsfall_löschen(9920131, 0))

        For Each t As String In {"GFALL WHERE GFgfnummer", "GFALL_AKT WHERE GFAgfnummer", "GFALL_VTL WHERE GFVgfnummer", "GFALL_MG WHERE GFMgfnummer",
                                 "DOK_GF WHERE DGFgfnummer", "WIEDERVORLAGE WHERE TMNgfnummer"}
            ' The same table and column prefixes as in Aufräumen, here completed with "= number".
            ' Each table must be empty for 9920131 and keep its single row for 9920132.
            Assert.Equal(0L, Zahl("SELECT COUNT(*) FROM " & t & " = 9920131"))
            Assert.Equal(1L, Zahl("SELECT COUNT(*) FROM " & t & " = 9920132"))
        Next
    End Sub

    <Fact>
    Public Sub Geschäftsfall_kopieren_NeueNummerMitEmpfängernUndMängeln()
        Fall(9920141, "G2 Vorlage", 9920001, -9920002)
        Dim m As New GFALL_MG With {.GFMgfnummer = 9920141, .GFMmangelid = 5}
        Assert.True(m.Insert_GFALL_MG(m))

        ' The test does not choose the copy's number, so the Finally deletes it even when an
        ' assert fails.
        Dim neu As Long = A_BO.Geschäftsfall_kopieren(New GFALL With {.GFgfnummer = 9920141})
        Try
            Assert.True(neu > 0 AndAlso neu <> 9920141)
            Dim k As GFALL = New GFALL().Read_GFALL(neu)
            Assert.Equal("G2 Vorlage", k.GFbezeichnung)
            Assert.Equal("E", k.GFAart)
            Assert.Equal(2L, Zahl("SELECT COUNT(*) FROM GFALL_VTL WHERE GFVgfnummer = " & neu))
            Assert.Equal(1L, Zahl("SELECT COUNT(*) FROM GFALL_VTL WHERE GFVgfnummer = " & neu & " AND GFVkopie <> 0"))
            Assert.Equal(1L, Zahl("SELECT COUNT(*) FROM GFALL_MG WHERE GFMgfnummer = " & neu))
            ' The original must still have both of its recipients, which shows that copying adds
            ' rows and leaves the source untouched.
            Assert.Equal(2L, Zahl("SELECT COUNT(*) FROM GFALL_VTL WHERE GFVgfnummer = 9920141"))
        Finally
            A_BO.Geschäftsfall_löschen(neu)
        End Try
    End Sub

    <Fact>
    Public Sub Wiedervorlage_NeuUndGeändertKommtInDieWarteschlangeDesBenutzers_LesenAuchÜberEntryID()
        ' Inserting is expected to queue a WIEDERVORLAGE_SYNCH row with action '1' for the
        ' reminder's user, here a user other than the one reading.
        Dim w As New WIEDERVORLAGE With {.TMNid = 9920151, .TMNbenutzer = "g2test_andere", .TMNsubject = "G2 anrufen", .TMNdatum = #3/9/2026#}
        Assert.True(w.Insert_WIEDERVORLAGE(w))
        Assert.Equal(1L, Zahl("SELECT COUNT(*) FROM WIEDERVORLAGE_SYNCH WHERE TMSid = 9920151 AND TMSbenutzer = 'g2test_andere' AND TMSaktion = '1'"))

        ' Outlook hat die Aufgabe angelegt: EntryID gemerkt, die Wiedervorlage ist darüber lesbar
        w.TMNentryid = "G2-ENTRY"
        ' Update_WIEDERVORLAGE_OL stores the EntryID. After that, the string overload of
        ' Read_WIEDERVORLAGE finds the reminder by it.
        Assert.True(w.Update_WIEDERVORLAGE_OL(w))
        Assert.Equal(9920151L, New WIEDERVORLAGE().Read_WIEDERVORLAGE("G2-ENTRY").TMNid)

        w.TMNsubject = "G2 zurückrufen"
        ' A normal update is expected to queue action '2', and that row carries the stored
        ' EntryID.
        Assert.True(w.Update_WIEDERVORLAGE(w))
        Assert.Equal(1L, Zahl("SELECT COUNT(*) FROM WIEDERVORLAGE_SYNCH WHERE TMSid = 9920151 AND TMSaktion = '2' AND TMSentryid = 'G2-ENTRY'"))
        Assert.Equal("G2 zurückrufen", New WIEDERVORLAGE().Read_WIEDERVORLAGE(9920151).TMNsubject)

        Dim l As New WIEDERVORLAGE_SYNCHListe
        l.Load_WIEDERVORLAGE_SYNCH_Liste("", "WHERE TMSbenutzer = 'g2test_andere' AND TMSaktion ='1'", False)
        Assert.Equal(1L, l.Count_WIEDERVORLAGE_SYNCH)
        Assert.True(l.Get_WIEDERVORLAGE_SYNCH(1).Delete_WIEDERVORLAGE_SYNCH(l.Get_WIEDERVORLAGE_SYNCH(1)))
        Assert.Equal(0L, Zahl("SELECT COUNT(*) FROM WIEDERVORLAGE_SYNCH WHERE TMSid = 9920151 AND TMSaktion = '1'"))
    End Sub
    <Fact>
    Public Sub GFALL_verlinken_LegtFallAusAnwendungMitEmpfängernUndDokumentAusProjektvorlageAn()
        NeueAdresse(9920171, "G2 Käufer")
        NeueAdresse(9920172, "G2 Käuferin")
        ' gDokPath and gFilePath are shared globals, so they are saved here and restored in the
        ' Finally. A Guid makes the temp folder unique for each run.
        Dim altDok As String = gDokPath, altAblage As String = gFilePath
        Dim tmp As String = IO.Path.Combine(IO.Path.GetTempPath(), "g2test_" & Guid.NewGuid.ToString("N"))
        Dim gf As GFALL_verlinken = Nothing
        Try
            gDokPath = tmp & "/vorlagen"
            gFilePath = tmp & "/ablage"
            IO.Directory.CreateDirectory(gDokPath)
            IO.Directory.CreateDirectory(gFilePath)
            IO.File.WriteAllText(gDokPath & "\reservierung.docx", "Vorlage")
            Dim d As New DOKVL With {.DVLprojektnr = 992, .DVLlfdnr = 1, .DVLbereich = "RES", .DVLbezeichnung = "Reservierung", .DVLfile = "reservierung.docx"}
            Assert.True(d.Insert_DOKVL(d))

            ' The asserts expect the constructor to create a case numbered above 0 at position 1
            ' with GFgfvorlagenr -1 and an empty status. The document in aaDocument has the
            ' template's text, its MIVILOR entry has file type "docx", and both addresses are main
            ' recipients.
            gf = New GFALL_verlinken("RES", 992, 9920171, 9920172, 0, d.DVLlfdnr)

            Assert.True(gf.aaGfnummer > 0)
            Assert.Equal(1L, gf.aaGfnrpos)
            Assert.Equal("Vorlage", IO.File.ReadAllText(gf.aaDocument))
            Dim g As GFALL = New GFALL().Read_GFALL(gf.aaGfnummer)
            Assert.Equal("Reservierung", g.GFbezeichnung)
            Assert.Equal(-1L, g.GFgfvorlagenr)
            Assert.Equal("", g.GFstatus)
            Assert.Equal(gf.aaStoreid, g.GFAstoreid)
            Assert.Equal("docx", New MIVILOR().Read_MIVILOR(gf.aaStoreid).STfiletype)
            Assert.Equal(2L, Zahl("SELECT COUNT(*) FROM GFALL_VTL WHERE GFVgfnummer = " & gf.aaGfnummer & " AND GFVkopie = 0"))
        Finally
            ' Each cleanup runs only when the constructor got far enough to set a number above 0.
            If gf IsNot Nothing AndAlso gf.aaGfnummer > 0 Then A_BO.Geschäftsfall_löschen(gf.aaGfnummer)
            If gf IsNot Nothing AndAlso gf.aaStoreid > 0 Then A_BO.miviLor_löschen(gf.aaStoreid)
            gDokPath = altDok
            gFilePath = altAblage
            If IO.Directory.Exists(tmp) Then IO.Directory.Delete(tmp, True)
        End Try
    End Sub

    <Fact>
    Public Sub GFALL_verlinken_MG_GewährleistungsfallMitEmpfängernUndMangelzuordnung()
        NeueAdresse(9920181, "G2 Eigentümer")
        NeueAdresse(9920182, "G2 Firma Bau")
        ' The asserts expect the new case to take number 9920181, a value passed in the arguments.
        ' That keeps it inside Aufräumen's range. The description is "Mangel: " plus the short
        ' text, and one GFALL_MG row links the case to defect 77.
        Dim gf As New GFALL_verlinken_MG("MG", 992, "T1", 9920181, 0, 9920182, 77, "Riss im Putz", "Riss im Putz" & vbCrLf & "Wohnzimmer", #3/2/2026#, 9920181, "")

        Assert.Equal(9920181L, gf.aaGfnummer)
        Dim g As GFALL = New GFALL().Read_GFALL(9920181)
        Assert.Equal("Mangel: Riss im Putz", g.GFbezeichnung)
        Assert.Equal("MG", g.GFlink)
        Assert.Equal(77L, g.GFmangelId)
        Assert.Equal("T1", g.GFeinheitennr)
        Assert.Equal(-1L, g.GFgfvorlagenr)
        Assert.Equal(2L, Zahl("SELECT COUNT(*) FROM GFALL_VTL WHERE GFVgfnummer = 9920181"))
        Assert.Equal(1L, Zahl("SELECT COUNT(*) FROM GFALL_MG WHERE GFMgfnummer = 9920181 AND GFMmangelid = 77"))
    End Sub
End Class
