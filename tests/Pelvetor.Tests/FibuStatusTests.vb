Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Übergabestand der FIBU-Einträge: die Stapelübergabe (FIBU_Stapel) eines Mandanten, dessen
''' Codetabelle MANDANT keinen Weg "PDF" nennt, ein Beleg des ER-Buchs ohne Dokument auf dem Weg "PDF"
''' und die FIBU-Liste (FIBU_Detail) mit ihrem Feld STATUS und ihrer SEPA-Ausgabe.
''' </summary>
<Collection("Datenbank")>
Public Class FibuStatusTests
    Implements IDisposable

    ''' <summary>
    ''' NR is the project, the first invoice number (NR+1 the second), the address and the ER-Buch
    ''' id, so Dispose removes everything through it.
    ''' </summary>
    Private Const NR As Long = 996031

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        ' The project belongs to F31M. The MANDANT code F31 maps to F31M with an empty CTPtxt5,
        ' which is the mandant without PDF. Both invoices carry storeid 1.
        Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname, PJmandant) VALUES (?, 'FIBU-Status', 'F31M')", NR)
        Maske.Ausführen("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPtxt1, CTPtxt5) VALUES ('MANDANT', 'F31', 'A', 'F31M', '')")
        Maske.Ausführen("INSERT INTO AR (ARKarechnungsnr, ARKprojektnr, ARKbelegnummer, ARKdatum, ARKstoreid) VALUES (?, ?, 'AR-F31', ?, 1)", NR, NR, Today)
        Maske.Ausführen("INSERT INTO AR (ARKarechnungsnr, ARKprojektnr, ARKbelegnummer, ARKdatum, ARKstoreid) VALUES (?, ?, 'AR-F31-2', ?, 1)", NR + 1, NR, Today)
    End Sub

    ''' <summary>
    ''' The CODE_POS row is deleted here because the ER-Buch test rewrites its CTPtxt5 to 'PDF'.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Maske.Ausführen("DELETE FROM CODE_POS WHERE CTPcodename = 'MANDANT' AND CTPindex = 'F31'")
        Maske.Ausführen("DELETE FROM FIBU WHERE FIBprojektnr = ?", NR)
        Maske.Ausführen("DELETE FROM ER_BUCH WHERE ERBid = ?", NR)
        Maske.Ausführen("DELETE FROM AR WHERE ARKprojektnr = ?", NR)
        Maske.Ausführen("DELETE FROM ER WHERE ERprojektnr = ?", NR)
        Maske.Ausführen("DELETE FROM ADRESSE WHERE ADadnr = ?", NR)
        Maske.Ausführen("DELETE FROM PROJEKT WHERE PJprojektnr = ?", NR)
    End Sub

    <Fact>
    Public Sub Stapelübergabe_MandantOhnePDF_ListetJedenBelegBisZumEnde()
        ' Two records with FIBgebucht '1', one for each invoice.
        Maske.Ausführen("INSERT INTO FIBU (FIBkzEA, FIBgebucht, FIBprojektnr, FIBarechnungsnr) VALUES ('A', '1', ?, ?)", NR, NR)
        Maske.Ausführen("INSERT INTO FIBU (FIBkzEA, FIBgebucht, FIBprojektnr, FIBarechnungsnr) VALUES ('A', '1', ?, ?)", NR, NR + 1)
        Dim mMeldungen As New List(Of String)
        Dim zeilen As String()
        ' The current synchronization context is saved. AutoInstall is switched off after Show so
        ' that forms created later do not install a WindowsFormsSynchronizationContext over
        ' Fensterkontext. Fensterkontext delivers the worker's progress to the stapel window.
        Dim vorher = Threading.SynchronizationContext.Current
        Using t As New Meldungen(mMeldungen), stapel As New GUI.FIBU_Stapel
            stapel.Show()
            Application.DoEvents()
            WindowsFormsSynchronizationContext.AutoInstall = False
            Threading.SynchronizationContext.SetSynchronizationContext(New Fensterkontext(stapel))
            Dim firma = CType(Maske.Feld(stapel, "xxxFirma"), UltraWinEditors.UltraComboEditor)
            ' The entry is chosen by its display text.
            firma.SelectedItem = firma.Items.Cast(Of ValueListItem).First(Function(i) i.DisplayText = "F31M Ausgangsrechnungen")
            Maske.Klicken(stapel, "cmdOK")
            Dim bw = CType(stapel.GetType().GetProperty("BW", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(stapel), ComponentModel.BackgroundWorker)
            Dim ende As Date = Now.AddSeconds(20)
            ' Pumps messages for at most 20 seconds so that posted progress calls run. The extra
            ' DoEvents delivers calls posted just before IsBusy turned False.
            Do While bw.IsBusy AndAlso Now < ende
                Application.DoEvents()
            Loop
            Application.DoEvents()
            zeilen = CType(Maske.Feld(stapel, "ListBox"), ListBox).Items.Cast(Of Object).Select(Function(z) CStr(z)).ToArray
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(vorher)
        WindowsFormsSynchronizationContext.AutoInstall = True
        Assert.Empty(mMeldungen)
        ' Each invoice gets its own line starting with type, project and receipt number. The end
        ' marker must come last, so the run went on past the first receipt.
        Assert.Contains(zeilen, Function(z) z.StartsWith("AR | " & NR & " | AR-F31 |"))
        Assert.Contains(zeilen, Function(z) z.StartsWith("AR | " & NR & " | AR-F31-2 |"))
        Assert.Equal("STAPELÜBERGABE ENDE", zeilen.Last())
    End Sub

    <Fact>
    Public Sub Liste_StatusÜbergeben_ZeigtDieÜbergebenenEinträge()
        ' The first record is '1' and the second '2' with a date. Status '1' is shown as "bereit"
        ' and lists only AR-F31. Choosing '2' shows "übergeben" and switches the list to AR-F31-2.
        Maske.Ausführen("INSERT INTO FIBU (FIBkzEA, FIBgebucht, FIBprojektnr, FIBarechnungsnr) VALUES ('A', '1', ?, ?)", NR, NR)
        Maske.Ausführen("INSERT INTO FIBU (FIBkzEA, FIBgebucht, FIBprojektnr, FIBarechnungsnr, FIBdatum) VALUES ('A', '2', ?, ?, ?)", NR, NR + 1, Today)
        Dim mMeldungen As New List(Of String)
        Using t As New Meldungen(mMeldungen), lst As New GUI.FIBU_Detail, frm = Maske.Fenster(lst)
            lst.FIBU_Detail_show(NR, "1")
            Dim status = CType(Maske.Feld(lst, "txtSTATUS"), UltraWinEditors.UltraComboEditor)
            Dim belege = Function() CType(Maske.Feld(lst, "UltraGrid1"), UltraGrid).Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Belegnummer").Value)).ToArray
            Assert.Equal("bereit", status.Text)
            Assert.Equal({"AR-F31"}, belege())
            status.SelectedItem = status.Items.Cast(Of ValueListItem).First(Function(i) CStr(i.DataValue) = "2")
            Assert.Equal("übergeben", status.Text)
            Assert.Equal({"AR-F31-2"}, belege())
        End Using
        Assert.Empty(mMeldungen)
    End Sub

    <Fact>
    Public Sub SepaAusgabe_RechnungOhneZahlbetrag_WirdNichtÜberwiesen()
        ' eine freigegebene Eingangsrechnung mit beiden Belegen und Bankverbindungen, aber ohne Zahlbetrag
        Maske.Ausführen("UPDATE PROJEKT SET PJbankbic = 'BKAUATWW', PJbankiban = 'AT611904300234573201' WHERE PJprojektnr = ?", NR)
        ' The address and the project have bank data. The ER has both storeids and fbStatus '2',
        ' but ERzahlbetrag is 0. The FIBU 'E' record refers to it through FIBrechnungsnr 0 =
        ' ERwvnr and FIBposnr NR.
        Maske.Ausführen("INSERT INTO ADRESSE (ADadnr, ADsube, ADbankbic, ADbankiban) VALUES (?, 'Installateur Lechner', 'RZOOAT2L', 'AT483200000012345864')", NR)
        Maske.Ausführen("INSERT INTO ER (ERwvnr, ERposnr, ERprojektnr, ERadnr, ERrechnungsart, ERerechnungsnr, ERdatum, ERdatbezahlt, ERstoreid, ERstoreid2, ERzahlbetrag, ERfbStatus) VALUES (0, ?, ?, ?, 'ER', 'R-F31', ?, ?, 1, 1, 0, '2')", NR, NR, NR, Today, Today)
        Maske.Ausführen("INSERT INTO FIBU (FIBkzEA, FIBgebucht, FIBprojektnr, FIBrechnungsnr, FIBposnr, FIBadnr) VALUES ('E', '1', ?, 0, ?, ?)", NR, NR, NR)
        ' The option x1 is pointed at the test folder for the output and restored in Finally.
        Dim x1 As String = GBO.Programmoptionen.PARELB.x1
        GBO.Programmoptionen.PARELB.x1 = Maske.Ordner
        Dim mMeldungen As List(Of String)
        Try
            Using lst As New GUI.FIBU_Detail, frm = Maske.Fenster(lst)
                lst.FIBU_Detail_show(NR, "1")
                CType(Maske.Feld(lst, "UltraGrid1"), UltraGrid).Rows(0).Cells("Auswahl").Value = True
                Dim m = CType(lst.GetType().GetProperty("Toolbar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(lst), UltraWinToolbars.UltraToolbarsManager)
                ' Raises the click of the "Ausgabe" tool through the toolbar manager's non-public
                ' RaiseToolClick, as a user click would.
                mMeldungen = Maske.Meldungen(Sub() m.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m, {m.Tools("Ausgabe")}))
            End Using
        Finally
            GBO.Programmoptionen.PARELB.x1 = x1
        End Try
        ' The missing amount is the only message.
        Assert.Equal({"SEPA-XML erstellen: Zahlungsbetrag fehlt oder negativ."}, mMeldungen)
        ' COALESCE makes a NULL status count as not set. The invoice must not be marked with '1'.
        Assert.NotEqual("1", CStr(Maske.Wert("SELECT COALESCE(ERebStatus, '') FROM ER WHERE ERwvnr = 0 AND ERposnr = ?", NR)))
    End Sub

    <Fact>
    Public Sub Stapelübergabe_ERBuchOhneDokument_BleibtBereit()
        ' Weg "PDF"; ein Beleg des ER-Buchs, zu dem kein Dokument abgelegt ist
        Maske.Ausführen("UPDATE CODE_POS SET CTPtxt5 = 'PDF' WHERE CTPcodename = 'MANDANT' AND CTPindex = 'F31'")
        Maske.Ausführen("INSERT INTO ER_BUCH (ERBid, ERBmandant, ERBbarcode, ERBdatum, ERBstoreid) VALUES (?, 'F31M', 1234567, ?, 0)", NR, Today)
        Maske.Ausführen("INSERT INTO FIBU (FIBkzEA, FIBgebucht, FIBprojektnr, FIBvertragsnr) VALUES ('B', '1', ?, ?)", NR, NR)
        Dim mMeldungen As New List(Of String)
        Dim zeilen As String()
        Dim vorher = Threading.SynchronizationContext.Current
        Dim x4 As String = GBO.Programmoptionen.PARFB2.x4
        ' The FIBU output folder x4 is redirected to a subfolder of the test folder, with a
        ' trailing backslash, and restored in Finally.
        GBO.Programmoptionen.PARFB2.x4 = IO.Path.Combine(Maske.Ordner, "FIBU") & "\"
        Try
            Using t As New Meldungen(mMeldungen), stapel As New GUI.FIBU_Stapel
                stapel.Show()
                Application.DoEvents()
                WindowsFormsSynchronizationContext.AutoInstall = False
                Threading.SynchronizationContext.SetSynchronizationContext(New Fensterkontext(stapel))
                Dim firma = CType(Maske.Feld(stapel, "xxxFirma"), UltraWinEditors.UltraComboEditor)
                ' die drei Einträge des Mandanten haben denselben Wert, daher über die Stelle
                firma.SelectedIndex = firma.Items.Cast(Of ValueListItem).ToList.FindIndex(Function(i) i.DisplayText = "F31M Eingangsrechnungen [ER-Buch]")
                Maske.Klicken(stapel, "cmdOK")
                Dim bw = CType(stapel.GetType().GetProperty("BW", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(stapel), ComponentModel.BackgroundWorker)
                Dim ende As Date = Now.AddSeconds(20)
                Do While bw.IsBusy AndAlso Now < ende
                    Application.DoEvents()
                Loop
                Application.DoEvents()
                zeilen = CType(Maske.Feld(stapel, "ListBox"), ListBox).Items.Cast(Of Object).Select(Function(z) CStr(z)).ToArray
            End Using
        Finally
            Threading.SynchronizationContext.SetSynchronizationContext(vorher)
            WindowsFormsSynchronizationContext.AutoInstall = True
            GBO.Programmoptionen.PARFB2.x4 = x4
        End Try
        Assert.Empty(mMeldungen)
        ' The failed conversion is listed as a line of the run, not shown as a message.
        Assert.Contains("   > Fehler bei PDF-Konvertierung", zeilen)
        ' The receipt keeps FIBgebucht '1', so it stays ready for the next run.
        Assert.Equal("1", Maske.Wert("SELECT FIBgebucht FROM FIBU WHERE FIBkzEA = 'B' AND FIBvertragsnr = ?", NR))
    End Sub
End Class
