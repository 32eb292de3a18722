Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Listendruck mit Ausgabe eMail über PDFCreator 2 (der PDF-Drucker des Benutzers): er wird Standarddrucker, die Liste
''' wird als PDF gedruckt und hängt an der neuen Mail.
''' </summary>
<Collection("Datenbank")>
Public Class ListendruckTests

    <Fact>
    Public Sub Adressliste_PerMail_HängtDieListeAlsPdfAn()
        ' Meldungen, Fenster, Tippen and Klicken below rely on the connections, options and
        ' folders that Anmelden sets up.
        Maske.Anmelden()
        Dim report As String = Path.Combine(Application.StartupPath, "Report")
        ' This flag records whether the Report folder already existed. Finally then removes the
        ' folder only if this test created it.
        Dim neu As Boolean = Not Directory.Exists(report)
        Directory.CreateDirectory(report)
        ' The report definition is copied from the test output into the Report folder below
        ' StartupPath, overwriting any earlier copy.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Report", "Adressliste.rpt"), Path.Combine(report, "Adressliste.rpt"), True)
        Dim anlagen As New List(Of String)
        Dim rep As New GUI.Listendruck
        Try
            ' Meldungen runs the action while a timer answers modal windows. The function passed
            ' second handles the mail window itself; any other modal window is recorded and
            ' closed.
            Dim m = Maske.Meldungen(Sub()
                                        rep.Listendruck_show(Nothing, Nothing, "REPORT1", 0, 0, 0)
                                        Using frm = Maske.Fenster(rep)
                                            ' Choosing "eMail" as output makes cmdOK print the
                                            ' list as a PDF and open a new mail with it attached.
                                            Maske.Tippen(rep, "txtAusgabe", "eMail")
                                            Maske.Klicken(rep, "cmdOK")
                                        End Using
                                    End Sub, Function(f)
                                                 ' die neue Mail: ihre Anlagen notieren, dann schließen
                                                 If Not f.Controls.Find("Ultragrid4", True).Any() Then Return False
                                                 ' Each row of Ultragrid4 holds one attachment path
                                                 ' in its "File" cell.
                                                 For Each r As UltraGridRow In CType(Maske.Feld(f, "Ultragrid4"), UltraGrid).Rows
                                                     anlagen.Add(CStr(r.Cells("File").Value))
                                                 Next
                                                 ' Returning True after closing the mail keeps
                                                 ' Meldungen from recording or answering it.
                                                 f.Close()
                                                 Return True
                                             End Function)
            ' Any other modal window, such as an error or a question, fails the test here with its
            ' title and text.
            Maske.Keine(m)
            ' Single also fails if the mail had no attachment or more than one.
            Assert.EndsWith("Adressliste.pdf", anlagen.Single())
            ' A PDF file begins with the characters "%PDF". The first four characters read as text
            ' show that a real PDF was written, not just a file with that name.
            Assert.Equal("%PDF", New String(File.ReadAllText(anlagen.Single()).Take(4).ToArray()))
        Finally
            File.Delete(Path.Combine(report, "Adressliste.rpt"))
            If neu Then Directory.Delete(report)
        End Try
    End Sub

    ''' <summary>
    ''' Preisliste3: eine Wohnung und ein Abstellplatz, beide von einem Ehepaar reserviert (je Einheit zwei
    ''' Reservierungen): die Zeile der Wohnung zählt den Abstellplatz einmal mit seinem eigenen Preis dazu.
    ''' </summary>
    <Fact>
    Public Sub Preisliste3_PaarReserviertWohnungUndAbstellplatz()
        ' Every row this test inserts is keyed by PJ, so Finally can delete all of them by that
        ' value.
        Const PJ As Long = 996401
        Maske.Anmelden()
        Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJbereich, PJprojektart, PJland, PJwcd) VALUES (?, 'Preisliste', 'PL', '0', '0', 'A', 'EUR')", PJ)
        ' W1 costs 300,000 and P1 costs 20,000, and both units get the same status value.
        Maske.Ausführen("INSERT INTO TOPS (TOPprojektnr, TOPeinheitennr, TOPeinheitenart, TOPehstatus, TOPvkISTbrutto, TOPwohnflaeche) VALUES (?, 'W1', 'W', '4', 300000, 80), (?, 'P1', 'AP', '4', 20000, 0)", PJ, PJ)
        Maske.Ausführen("INSERT INTO ADRESSE (ADadnr, ADznf1, ADvnf2, ADsube) VALUES (996411, 'Paar', 'Anna', 'Paar Anna'), (996412, 'Paar', 'Bernd', 'Paar Bernd')")
        ' Each unit gets two reservations, one per address. A sum over reservations would count
        ' the parking space twice: 300,000 + 2 × 20,000 = 340,000.
        For Each t As String In {"W1", "P1"}
            Maske.Ausführen("INSERT INTO TOP_STATUS (TSTprojektnr, TSTeinheitennr, TSTadnr, TSTvkstatus, TSTvertragsnr) VALUES (?, ?, 996411, '4', 0), (?, ?, 996412, '4', 0)", PJ, t, PJ, t)
        Next
        Dim rep As New GUI.Listendruck
        Try
            Dim m = Maske.Meldungen(Sub()
                                        ' PJ is a Long, not a String, so Tippen sets the field's
                                        ' Value instead of its Text.
                                        Maske.Tippen(rep, "txtSelProjektnr", PJ)
                                        rep.Preisliste3()
                                    End Sub)
            Maske.Keine(m)
            ' Preisliste3 writes its rows to ZREPORT13 in the temporary database (gCnnT), one set
            ' per ReportUser. The query reads only the row of the main unit.
            Dim cmd As New OleDb.OleDbCommand("SELECT EURverkauft FROM ZREPORT13 WHERE PJprojektnr = ? AND Haupteinheit = '1' AND ReportUser = ?", gCnnT)
            cmd.Parameters.AddWithValue("?", PJ) : cmd.Parameters.AddWithValue("?", gWinUser)
            ' The expected 320,000 is 300,000 for the dwelling plus the parking space's own
            ' 20,000, counted once.
            Assert.Equal(320000D, CDec(cmd.ExecuteScalar()))
        Finally
            ' The form is disposed first, then rows are deleted children first: reservations,
            ' units, addresses, and the project last.
            rep.Dispose()
            Maske.Ausführen("DELETE FROM TOP_STATUS WHERE TSTprojektnr = ?", PJ)
            Maske.Ausführen("DELETE FROM TOPS WHERE TOPprojektnr = ?", PJ)
            Maske.Ausführen("DELETE FROM ADRESSE WHERE ADadnr IN (996411, 996412)")
            Maske.Ausführen("DELETE FROM PROJEKT WHERE PJprojektnr = ?", PJ)
        End Try
    End Sub

    ''' <summary>
    ''' Zahlungsbilanz: eine Rechnung über 10.000 (fällig 1.1.2024) in drei verspäteten Raten; die Zinsen der
    ''' dritten Rate (4.000 am 1.4.2024, 91 Tage, 4 %) gehen vom noch offenen Rest 4.000 aus: 40,44.
    ''' </summary>
    <Fact>
    Public Sub Zahlungsbilanz_DritteRateVerzinstDenRest()
        Const PJ As Long = 996402
        Maske.Anmelden()
        Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJbereich, PJprojektart, PJland, PJwcd) VALUES (?, 'Zahlungsbilanz', 'ZB', '0', '0', 'A', 'EUR')", PJ)
        Maske.Ausführen("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKadnr, KVKvertragsart) VALUES (?, ?, 0, '1')", PJ, PJ)
        Maske.Ausführen("INSERT INTO AR (ARKarechnungsnr, ARKprojektnr, ARKvertragsnr, ARKrechart, ARKstatus, ARKbrutto, ARKfaellig) VALUES (?, ?, ?, 'A', '1', 10000, '2024-01-01')", PJ, PJ, PJ)
        ' The three payments are 3,000, 3,000 and 4,000. After the first two, 4,000 of the 10,000
        ' are still open, exactly the amount of the third payment.
        Maske.Ausführen("INSERT INTO ZAHLUNG (ZLGzahlungsnr, ZLGarechnungsnr, ZLGart, ZLGbetrag, ZLGdatum) VALUES (996421, ?, 'K', 3000, '2024-02-01'), (996422, ?, 'K', 3000, '2024-03-01'), (996423, ?, 'K', 4000, '2024-04-01')", PJ, PJ, PJ)
        ' The interest rate is a shared global option. It is saved here, set to 4 and restored in
        ' Finally so other tests see the old value.
        Dim zins As Double = GBO.Programmoptionen.PARSTD.z2
        GBO.Programmoptionen.PARSTD.z2 = 4
        Dim rep As New GUI.Listendruck
        Try
            ' Unlike the other tests, this one has no Meldungen wrapper, so a modal window here
            ' would block the test run.
            Maske.Tippen(rep, "txtSelProjektnr", PJ)
            rep.Zahlungsbilanz()
            ' Zahlungsbilanz writes one row per payment to ZREPORT8 in the temporary database. The
            ' query picks the row of the third payment for the current user.
            Dim cmd As New OleDb.OleDbCommand("SELECT Zinsen FROM ZREPORT8 WHERE KVKvertragsnr = ? AND ZLGdatum = '2024-04-01' AND ReportUser = ?", gCnnT)
            cmd.Parameters.AddWithValue("?", PJ) : cmd.Parameters.AddWithValue("?", gWinUser)
            ' 4,000 × 0.04 × 91 / 360 = 40.444, which rounds to 40.44. Interest on the full 10,000
            ' would give a far larger amount.
            Assert.Equal(40.44D, CDec(cmd.ExecuteScalar()))
        Finally
            ' The option is restored before the rows are deleted, so a failing delete cannot leave
            ' the rate at 4.
            GBO.Programmoptionen.PARSTD.z2 = zins
            rep.Dispose()
            Maske.Ausführen("DELETE FROM ZAHLUNG WHERE ZLGarechnungsnr = ?", PJ)
            Maske.Ausführen("DELETE FROM AR WHERE ARKarechnungsnr = ?", PJ)
            Maske.Ausführen("DELETE FROM KVERTRAG WHERE KVKvertragsnr = ?", PJ)
            Maske.Ausführen("DELETE FROM PROJEKT WHERE PJprojektnr = ?", PJ)
        End Try
    End Sub
End Class
