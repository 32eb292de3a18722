Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Liquiditätsvorschau: Liquidität_Berechnen eines Projekts mit den Werten seines Satzes (BBF-Liquidität,
''' vier künftige Quartale), wie der Listendruck sie je Projekt aufruft.
''' </summary>
<Collection("Datenbank")>
Public Class LiquiditätTests
    Implements IDisposable

    ''' <summary>
    ''' Project number of all rows this class inserts and deletes.
    ''' </summary>
    Private Const PJ As Long = 995001

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Aufräumen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
    End Sub

    Private Shared Sub Aufräumen()
        ' Each entry is completed to "DELETE FROM … = 995001". The quarter and unit rows go before
        ' the project row.
        For Each t As String In {"PROJEKT_LQ WHERE PQprojektnr", "TOPS WHERE TOPprojektnr", "PROJEKT WHERE PJprojektnr"}
            syFunktionen.OleCommand(New OleDbCommand("DELETE FROM " & t & " = " & PJ, gCnn), "TEST")
        Next
    End Sub

    <Fact>
    Public Sub BBF_VerteiltErlösNachPlanEHUndKostenGleichmäßig()
        ' First day of the next quarter. In May, (5 − 1) \ 3 = 1 gives month 4, and adding 3
        ' months gives 1 July. In December, month 10 plus 3 months rolls over to 1 January of the
        ' next year.
        Dim start As Date = New Date(Now.Year, ((Now.Month - 1) \ 3) * 3 + 1, 1).AddMonths(3) ' nur künftige Quartale
        ' A window of four quarters starting at start, with revenue 1,000,000 and costs 800,000.
        ' The construction start in 2020 already lies in the past.
        Dim p As New GBO.PROJEKT With {.PJprojektnr = PJ, .PJname = "LQ-Test", .PJprojektart = "V", .PJland = "A", .PJland2 = "1", .PJland3 = "A",
            .PJvksperre = "N", .PJlq = 4, .PJliquid = start, .PJlqbbf = True, .PJerloesRE = 1000000, .PJkostenRE = 800000,
            .PQbaubeginn = #1/15/2020#, .PQbaubeginnP = 100}
        Assert.True(p.Insert_PROJEKT(p))
        ' Two units of type "W" with status "1"; they are the sales the revenue is split over.
        For Each nr As String In {"1", "2"}
            Dim t As New GBO.TOPS With {.TOPprojektnr = PJ, .TOPeinheitennr = nr, .TOPeinheitenart = "W", .TOPehstatus = "1"}
            Assert.True(t.Insert_TOPS(t))
        Next
        For q As Integer = 1 To 4
            Dim lq As New GBO.PROJEKT_LQ With {.PQprojektnr = PJ, .PQlfd = q, .PQquartal = start.AddMonths(3 * (q - 1)),
                .PQplanEH = If(q <= 2, 1, 0), .PQplankostproz = 25, .PQplaneinn = 7, .PQplankost = 9}
            Assert.True(lq.Insert_PROJEKT_LQ(lq))
        Next
        ' Baubeginn vorbei: die Planeinnahme bleibt im Quartal des geplanten Verkaufs
        Assert.True(New GUI.Liquidität().Liquidität_Berechnen(New GBO.PROJEKT().Read_PROJEKT(PJ), True))
        Dim l As New GBO.PROJEKT_LQListe
        l.Load_PROJEKT_LQ_Liste("", "WHERE PQprojektnr = " & PJ & " ORDER BY PQlfd")
        For q As Integer = 1 To 4
            Dim r As GBO.PROJEKT_LQ = l.Get_PROJEKT_LQ(q)
            ' Two sales at one unit each give 50% per quarter, so 1,000,000 × 50% = 500,000.
            ' Quarters 3 and 4 get nothing.
            Assert.Equal(If(q <= 2, 50D, 0D), r.PQplaneinnproz)
            Assert.Equal(If(q <= 2, 500000D, 0D), r.PQplaneinn)
            Assert.Equal(25D, r.PQplankostproz)
            ' 25% of 800,000 = 200,000 in each of the four quarters.
            Assert.Equal(200000D, r.PQplankost)
        Next
    End Sub

    <Fact>
    Public Sub BBF_MeilensteinEinQuartalNachDemFensterKommtInsLetzteQuartal()
        Dim start As Date = New Date(Now.Year, ((Now.Month - 1) \ 3) * 3 + 1, 1).AddMonths(3)
        ' die Gesamtfertigstellung liegt genau 4 Quartale (PJlq) nach dem Start, also gleich hinter dem Fenster
        Dim p As New GBO.PROJEKT With {.PJprojektnr = PJ, .PJname = "LQ-Test", .PJprojektart = "V", .PJland = "A", .PJland2 = "1", .PJland3 = "A",
            .PJvksperre = "N", .PJlq = 4, .PJliquid = start, .PJlqbbf = True, .PJerloesRE = 1000000, .PJkostenRE = 800000,
            .PQbaubeginn = #1/15/2020#, .PQbaubeginnP = 50, .PQfertigdat = start.AddMonths(12), .PQfertigdatP = 50}
        Assert.True(p.Insert_PROJEKT(p))
        For Each nr As String In {"1", "2"}
            Dim t As New GBO.TOPS With {.TOPprojektnr = PJ, .TOPeinheitennr = nr, .TOPeinheitenart = "W", .TOPehstatus = "1"}
            Assert.True(t.Insert_TOPS(t))
        Next
        For q As Integer = 1 To 4
            Dim lq As New GBO.PROJEKT_LQ With {.PQprojektnr = PJ, .PQlfd = q, .PQquartal = start.AddMonths(3 * (q - 1)), .PQplanEH = If(q <= 2, 1, 0), .PQplankostproz = 25}
            Assert.True(lq.Insert_PROJEKT_LQ(lq))
        Next
        Assert.True(New GUI.Liquidität().Liquidität_Berechnen(New GBO.PROJEKT().Read_PROJEKT(PJ), True))
        Dim l As New GBO.PROJEKT_LQListe
        l.Load_PROJEKT_LQ_Liste("", "WHERE PQprojektnr = " & PJ & " ORDER BY PQlfd")
        ' je Verkauf die Hälfte bei Baubeginn (im Verkaufsquartal), die Hälfte bei Fertigstellung im letzten Quartal
        Assert.Equal({250000D, 250000D, 0D, 500000D}, Enumerable.Range(1, 4).Select(Function(q) l.Get_PROJEKT_LQ(q).PQplaneinn))
    End Sub
End Class
