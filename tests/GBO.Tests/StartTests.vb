Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports GBO

''' <summary>
''' Start, Benutzer, Codetabellen und Optionen: Nummernkreise, Rechte, Anmeldeprüfung, Codetabellen
''' und Programmoptionen, Benutzer lesen/schreiben, Listen, Löschkennzeichen und Reporttabellen.
''' </summary>
<Collection("Datenbank")>
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' Opens the main file as gCnn and the temp file as gCnnT; cleanup and the report test use
    ''' both.
    ''' </summary>
    Public Sub New()
        Call New dbConnection().Connect("Test\Pelvetor.mdb", "A")
        Call New dbConnectionT().Connect("Test\PelvetorTemp.mdb", "A")
        Aufräumen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
    End Sub

    Private Shared Sub Aufräumen()
        Sql("DELETE FROM BENUTZER WHERE USRbenutzer LIKE 'g1test%'")
        Sql("DELETE FROM CODE_POS WHERE CTPcodename LIKE 'G1TEST%' OR (CTPcodename = 'NUMBERS' AND CTPindex LIKE '%G1T') OR (CTPcodename IN ('*PAR', '*OPT') AND CTPindex IN ('G1T', 'CustOpt46'))")
        Sql("DELETE FROM ZREPORT18b WHERE PJprojektnr = 9191", gCnnT)
    End Sub

    ''' <summary>
    ''' A missing connection falls back to gCnn.
    ''' </summary>
    Private Shared Sub Sql(ByVal text As String, Optional ByVal cnn As OleDbConnection = Nothing)
        Assert.True(syFunktionen.OleCommand(New OleDbCommand(text, If(cnn, gCnn)), "TEST"))
    End Sub

    Private Shared Sub Code(ByVal name As String, ByVal index As String, ByVal text As String, ByVal text2 As String, ByVal sort As Long)
        Dim c As New CODE_POS With {.CTPcodename = name, .CTPindex = index, .CTPtxt1 = text, .CTPtxt2 = text2, .CTPsort = sort}
        Assert.True(c.Insert_CODE_POS(c))
    End Sub

    ''' <summary>
    ''' Formats each row as Code=CodeText, so a whole code table compares as one array in row order.
    ''' </summary>
    Private Shared Function Codes(ByVal dt As DataTable) As String()
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Code")) & "=" & CStr(r("CodeText"))).ToArray
    End Function

    <Fact>
    Public Sub GetNewRecordID_NeuerKreisBeginntBei1UndZähltWeiter_RKreisBeiNummerMal10000()
        ' A new counter starts at 1 and counts up. Its current value is kept in CTPnum1 of the
        ' NUMBERS row, here 3.
        Assert.Equal(1L, A_BO.GetNewRecordID("G1T"))
        Assert.Equal(2L, A_BO.GetNewRecordID("G1T"))
        Assert.Equal(3L, A_BO.GetNewRecordID("G1T"))
        Assert.Equal(3D, New CODE_POS().Read_CODE_POS("NUMBERS", "G1T").CTPnum1)

        ' With the R07 prefix the counter starts at 7 × 10000 = 70000, and the next call gives
        ' 70001.
        Assert.Equal(70000L, A_BO.GetNewRecordID("R07G1T"))
        Assert.Equal(70001L, A_BO.GetNewRecordID("R07G1T"))
    End Sub

    <Fact>
    Public Sub GetSecurity_RechtNachSpalteOderBereich_UnbekanntIst0()
        ' Rights: address 1, project 2, system 0, basis 2, and 0 for the column named elba.
        Dim b As New BENUTZER With {.USRbenutzer = "g1test_r", .USRname = "Rechte", .USRberadresse = "1", .USRberprojekt = "2",
                                    .USRbersystem = "0", .USRberbasis = "2", .USRberelba = "0"}
        Assert.True(b.Insert_BENUTZER(b))

        ' GetSecurity accepts area names (ADRESSE, TOP, CODE_POS, systemverwaltung) or a column
        ' name. As asserted, TOP and CODE_POS return the project and basis values. MVERTRAG and an
        ' unknown user both give "0".
        Assert.Equal("1", A_BO.GetSecurity("g1test_r", "ADRESSE"))
        Assert.Equal("2", A_BO.GetSecurity("g1test_r", "TOP"))
        Assert.Equal("2", A_BO.GetSecurity("g1test_r", "USRberprojekt"))
        Assert.Equal("2", A_BO.GetSecurity("g1test_r", "CODE_POS"))
        Assert.Equal("0", A_BO.GetSecurity("g1test_r", "systemverwaltung"))
        Assert.Equal("0", A_BO.GetSecurity("g1test_r", "MVERTRAG"))
        Assert.Equal("0", A_BO.GetSecurity("g1test_unbekannt", "ADRESSE"))
        ' ChkUSRber is true for the column holding 1 and false for the one holding 0. ChkBERsystem
        ' fails for this user, whose system right is 0.
        Assert.True(A_BO.ChkUSRber("g1test_r", "USRberadresse"))
        Assert.False(A_BO.ChkUSRber("g1test_r", "USRberelba"))
        Assert.False(A_BO.ChkBERsystem("g1test_r"))
        Assert.True(A_BO.ChkBERsystem("pelvetor"))
    End Sub

    <Fact>
    Public Sub ChkPassword_OkFalschesKennwortInaktivUnbekanntUndAndererRechner()
        Dim b As New BENUTZER With {.USRbenutzer = "g1test_p", .USRpassword = "geheim"}
        Assert.True(b.Insert_BENUTZER(b))

        ' Return codes: "0" for a valid login, "2" for a wrong password, "1" for an unknown user.
        Assert.Equal("0", A_BO.ChkPassword("pelvetor", ""))
        Assert.Equal("0", A_BO.ChkPassword("g1test_p", "geheim"))
        Assert.Equal("2", A_BO.ChkPassword("g1test_p", "falsch"))
        Assert.Equal("1", A_BO.ChkPassword("g1test_x", "geheim"))

        ' Login data is split at " | ". Once it is stored, a correct password returns the second
        ' field, the machine name, instead of "0".
        b.USRlogindata = "DOM | PC7 | jemand  |  01.03.2026 | 10:00"
        Assert.True(b.Update_BENUTZER_login(b))
        Assert.Equal("PC7", A_BO.ChkPassword("g1test_p", "geheim"))

        ' An inactive user gets "3" even though login data is stored.
        b.USRinaktiv = True
        Assert.True(b.Update_BENUTZER(b))
        Assert.Equal("3", A_BO.ChkPassword("g1test_p", "geheim"))
    End Sub

    <Fact>
    Public Sub LadeCodetabelle_GültigeCodesNachSortierung_Länderfassung_Bezeichnungen()
        ' Inserted out of order to show that sorting follows CTPsort. C is then soft-deleted with
        ' CTPloek '*' before InitCodetabelle loads the cache.
        Code("G1TEST", "B", "Beta", "zwei", 2)
        Code("G1TEST", "A", "Alpha", "eins", 1)
        Code("G1TEST", "C", "Gamma", "drei", 3)
        Code("G1TEST_D", "X", "Deutsch", "", 0)
        Sql("UPDATE CODE_POS SET CTPloek = '*' WHERE CTPcodename = 'G1TEST' AND CTPindex = 'C'")
        A_BO.InitCodetabelle("")

        ' Language "A" omits the deleted C. "D" reads the table G1TEST_D. "IT", which has no table
        ' of its own, falls back to the base table.
        Assert.Equal({"A=Alpha", "B=Beta"}, Codes(A_BO.LadeCodetabelle("G1TEST", "A")))
        Assert.Equal({"X=Deutsch"}, Codes(A_BO.LadeCodetabelle("G1TEST", "D")))
        Assert.Equal({"A=Alpha", "B=Beta"}, Codes(A_BO.LadeCodetabelle("G1TEST", "IT")))
        Assert.Equal("Beta", A_BO.LadeCodebezeichnung("G1TEST", "B", "A"))
        Assert.Equal("zwei", A_BO.LadeCodebezeichnung_2("G1TEST", "B", "A"))
        ' Code descriptions still resolve the soft-deleted C; an unknown index gives "".
        Assert.Equal("Gamma", A_BO.LadeCodebezeichnung("G1TEST", "C", "A"))
        Assert.Equal("", A_BO.LadeCodebezeichnung("G1TEST", "Z", "A"))
        ' The cache gDTcodepos holds CodeName, CodeIndex and CodeText per row.
        Assert.Equal(1, gDTcodepos.Select("CodeName = 'G1TEST' AND CodeIndex = 'A' AND CodeText = 'Alpha'").Length)

        ' nach einer Änderung liest RefreshCodetabelle die Tabelle neu
        Code("G1TEST", "A0", "Anfang", "", 0)
        ' The code inserted after loading is not seen until RefreshCodetabelle: still 2 rows.
        ' After the refresh, A0 with sort 0 comes first, and the D table is still loaded.
        Assert.Equal(2, A_BO.LadeCodetabelle("G1TEST", "A").Rows.Count)
        A_BO.RefreshCodetabelle("G1TEST")
        Assert.Equal({"A0=Anfang", "A=Alpha", "B=Beta"}, Codes(A_BO.LadeCodetabelle("G1TEST", "A")))
        Assert.Equal({"X=Deutsch"}, Codes(A_BO.LadeCodetabelle("G1TEST", "D")))
    End Sub

    <Fact>
    Public Sub Programmoptionen_WerdenInDieselbenParameterGelesen_CodeSchreibenSchreibtZurück()
        ' Keeps the current IN1 object and its stored row, so that Finally can put the row back.
        Dim in1 As Parameter = Programmoptionen.PARIN1
        Dim vorher As CODE_POS = New CODE_POS().Read_CODE_POS("*PAR", "IN1")
        Try
            Sql("DELETE FROM CODE_POS WHERE CTPcodename = '*PAR' AND CTPindex = 'IN1'")
            Dim c As New CODE_POS With {.CTPcodename = "*PAR", .CTPindex = "IN1", .CTPtxt1 = "J", .CTPtxt6 = "sechs", .CTPnum1 = 3, .CTPmemo1 = "Memo"}
            Assert.True(c.Insert_CODE_POS(c))
            Dim o As New CODE_POS With {.CTPcodename = "*OPT", .CTPindex = "CustOpt46", .CTPtxt1 = "X"}
            Assert.True(o.Insert_CODE_POS(o))

            ' Reloading fills the existing Parameter objects in place (Assert.Same). It maps
            ' txt1→x1, txt2→x2, txt6→x6, memo1→m1 and num1→z1; the missing txt2 becomes "".
            ' PARSTD.x1 gets "20", and gPARSY9 refers to the same object as PARSY9.
            Parameter.Standardwerte_initialisieren()
            Assert.Same(in1, Programmoptionen.PARIN1)
            Assert.Equal({"J", "", "sechs", "Memo"}, {in1.x1, in1.x2, in1.x6, in1.m1})
            Assert.Equal(3.0, in1.z1)
            Assert.Equal("20", Programmoptionen.PARSTD.x1)
            Assert.Same(Programmoptionen.PARSY9, gPARSY9)
            ' InitCodetabelle takes the *OPT row CustOpt46 into gCustOpt46.
            A_BO.InitCodetabelle("")
            Assert.Equal("X", gCustOpt46)

            in1.x2 = "neu"
            in1.z2 = 7
            ' Code_schreiben writes the whole object back: txt1 keeps J, x2 goes to CTPtxt2 and z2
            ' to CTPnum2.
            in1.Code_schreiben(in1)
            Dim w As CODE_POS = New CODE_POS().Read_CODE_POS("*PAR", "IN1")
            Assert.Equal({"J", "neu"}, {w.CTPtxt1, w.CTPtxt2})
            Assert.Equal(7D, w.CTPnum2)
        Finally
            ' Removes the test row, restores the earlier row if there was one, reloads the options
            ' and clears gCustOpt46, so later tests see the options as they were.
            Sql("DELETE FROM CODE_POS WHERE CTPcodename = '*PAR' AND CTPindex = 'IN1'")
            If vorher IsNot Nothing Then vorher.Insert_CODE_POS(vorher)
            Parameter.Standardwerte_initialisieren()
            gCustOpt46 = ""
        End Try
    End Sub

    <Fact>
    Public Sub BENUTZER_LesenNachEinfügenUndÄndern()
        Dim b As New BENUTZER With {.USRbenutzer = "g1test_b", .USRname = "Erst", .USRkurzz = "ER", .USRwvoutlook = True,
                                    .USRprojektnr = 12, .USRbereich = "A|C"}
        Assert.True(b.Insert_BENUTZER(b))

        ' Insert sets USReruser from gWinUser, checked below.
        Dim r As BENUTZER = New BENUTZER().Read_BENUTZER("g1test_b", False)
        Assert.Equal({"Erst", "ER", "A|C"}, {r.USRname, r.USRkurzz, r.USRbereich})
        Assert.True(r.USRwvoutlook)
        Assert.Equal(12L, r.USRprojektnr)
        Assert.Equal(gWinUser, r.USReruser)

        r.USRname = "Zweit"
        r.USRwvoutlook = False
        Assert.True(r.Update_BENUTZER(r))
        ' This overload takes the connection. The update has set USRaeda to a real timestamp.
        Dim u As BENUTZER = New BENUTZER().Read_BENUTZER("g1test_b", gCnn)
        Assert.Equal("Zweit", u.USRname)
        Assert.False(u.USRwvoutlook)
        Assert.True(u.USRaeda > #1/1/1900#)
        Assert.Equal("Zweit", BENUTZER.GetF_USRname("g1test_b"))
    End Sub

    <Fact>
    Public Sub CODE_POSListe_LädtMitDemWhereUndOrderDesAufrufers_SoftDeleteMarkiert()
        ' Sort values 1, 1, 0. Ordering by sort and then text gives 003 first, then Eins before
        ' Zwei (001, 002).
        Code("G1TEST", "002", "Zwei", "", 1)
        Code("G1TEST", "001", "Eins", "", 1)
        Code("G1TEST", "003", "Drei", "", 0)

        Dim l As New CODE_POSListe
        l.Load_CODE_POS_Liste("", "WHERE CTPcodename = 'G1TEST' ORDER BY CTPcodename, CTPsort, CTPtxt1, CTPindex")
        Assert.Equal({"003", "001", "002"}, Enumerable.Range(1, CInt(l.Count_CODE_POS)).Select(Function(i) l.Get_CODE_POS(i).CTPindex).ToArray)

        ' Soft-delete: sets CTPloek to '*' and the change user. Read_CODE_POS still returns the
        ' row, while Lade_CODE_POS skips it.
        Assert.True(A_BO.SetLoeschKz("CODE_POS", "CTP", "CTPcodename = 'G1TEST' AND CTPindex = '001'"))
        Dim d As CODE_POS = New CODE_POS().Read_CODE_POS("G1TEST", "001")
        Assert.Equal("*", d.CTPloek)
        Assert.Equal(gWinUser, d.CTPaeuser)
        Assert.Null(New CODE_POS().Lade_CODE_POS("G1TEST", "001"))
        Assert.NotNull(New CODE_POS().Lade_CODE_POS("G1TEST", "002"))

        ' Of the undeleted rows, TOP 1 in descending order returns 003.
        l.Load_CODE_POS_Liste("TOP 1", "WHERE CTPcodename = 'G1TEST' AND CTPloek <> '*' ORDER BY CTPindex DESC")
        Assert.Equal(1L, l.Count_CODE_POS)
        Assert.Equal("003", l.Get_CODE_POS(1).CTPindex)

        ' Delete_CODE_POS removes the row itself, so even Read returns Nothing.
        Assert.True(d.Delete_CODE_POS(d))
        Assert.Null(New CODE_POS().Read_CODE_POS("G1TEST", "001"))
    End Sub

    <Fact>
    Public Sub ZREPORT_ZeilenDesBenutzersSchreibenLesenUndLöschen()
        For Each m As String In {"24-03", "24-01"}
            Dim z As New ZREPORT18b With {.PJprojektnr = 9191, .DatumSort = m, .WEanz = 1}
            ' Inserted rows are found below by ReportUser = gWinUser, so the insert records the
            ' current user. The filter doubles apostrophes in the name to keep the SQL literal
            ' intact.
            Assert.True(z.Insert_ZREPORT18b(z))
        Next
        Sql("INSERT INTO ZREPORT18b (ReportUser, PJprojektnr, DatumSort) VALUES ('g1test_anderer', 9191, '24-02')", gCnnT)

        Dim l As New ZREPORT18bListe
        l.Load_ZREPORT18b_Liste("", "WHERE ReportUser = '" & Replace(gWinUser, "'", "''") & "' and PJprojektnr = 9191 ORDER BY PJprojektnr, DatumSort, WEkum")
        ' Sorted by DatumSort; the other user's 24-02 row is excluded.
        Assert.Equal({"24-01", "24-03"}, Enumerable.Range(1, CInt(l.Count_ZR18b)).Select(Function(i) l.Get_ZR18b(i).DatumSort).ToArray)

        ' The "1=1" condition still deletes only the current user's rows, so the other user's row
        ' remains.
        Assert.True(A_BO.Delete_ALL_user("ZREPORT18b", "1=1"))
        l.Load_ZREPORT18b_Liste("", "WHERE PJprojektnr = 9191")
        Assert.Equal({"g1test_anderer"}, Enumerable.Range(1, CInt(l.Count_ZR18b)).Select(Function(i) l.Get_ZR18b(i).ReportUser).ToArray)
    End Sub
End Class
