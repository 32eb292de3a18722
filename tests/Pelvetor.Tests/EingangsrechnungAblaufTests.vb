Imports System.IO
Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Der Weg einer Eingangsrechnung ohne Werkvertrag (ERwvnr 0, wie aus der Rechnungsliste gebucht):
''' Freigabebeleg aus der Vorlage des Projekts (Er_DTL cmdZFdoc), dann die Prüfliste
''' (Er_LST_FIBU "P"); die Rechnungsliste baut ihr Menü "Neuer Geschäftsfall" aus den Vorlagen.
''' </summary>
<Collection("Datenbank")>
Public Class EingangsrechnungAblaufTests
    Implements IDisposable

    ''' <summary>
    ''' Serves as the project number and, because ERposnr = PJ, also as the position of the invoice
    ''' the constructor inserts. The tests also use it as ADadnr and as the MIVILOR storeid, and
    ''' Dispose deletes by it.
    ''' </summary>
    Private Const PJ As Long = 996201
    ''' <summary>
    ''' Holds the template, the document store and the SEPA output. Dispose deletes it together with
    ''' its contents.
    ''' </summary>
    Private ReadOnly mOrdner As String = Path.Combine(Path.GetTempPath(), "pelvetor-freigabe")

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        GBO.A_BO.InitAppUser("")
        ' Clears rows and the folder left by an interrupted run before anything is inserted again.
        Dispose()
        Directory.CreateDirectory(mOrdner)
        ' gFilePath is a prefix that stored file names are appended to, not a folder that paths
        ' are combined with. For example, "ZF996201.DOCX" becomes mOrdner &
        ' "/ablageZF996201.DOCX", which still lies inside mOrdner.
        gFilePath = mOrdner & "/ablage"
        ' The template is plain text under a .docx name. The first test reads the produced
        ' document as text and looks for the invoice number in it.
        File.WriteAllText(Path.Combine(mOrdner, "freigabe.docx"), "Freigabe Projekt [[Projektnummer]] Rechnung [[Rechnungsnummer]] von [[Benutzer]]")
        Sql("INSERT INTO PROJEKT (PJprojektnr, PJname, PJzfdokument) VALUES (?, 'Freigabetest', ?)", PJ, Path.Combine(mOrdner, "freigabe.docx"))
        ' ERwvnr 0 means the invoice has no contract, and (0, PJ) is the key that every Read_ER
        ' call in these tests uses. Both check users are "pelvetor", the gWinUser set above.
        Dim rER As New GBO.ER With {.ERwvnr = 0, .ERposnr = PJ, .ERprojektnr = PJ, .ERrechnungsart = "ER", .ERerechnungsnr = "R-4711",
                                    .ERdatum = Today, .ERbrutto = 1200D, .ERfbUser2 = "pelvetor", .ERfbUser = "pelvetor"}
        ' Insert_ER reports failure by returning False, so the assert stops setup at this point.
        Assert.True(rER.Insert_ER(rER))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' MIVILOR rows are found through ER.ERstoreid and GFALL_AKT rows through GFALL, so these
        ' deletes must run before ER and GFALL are emptied.
        Sql("DELETE FROM MIVILOR WHERE STstoreid IN (SELECT ERstoreid FROM ER WHERE ERprojektnr = ?)", PJ)
        Sql("DELETE FROM ER_EINBEHALTE WHERE EREwvnr = 0 AND EREposnr = ?", PJ)
        ' "V" & PJ gives "V996201", the template number the Einbehalte test assigns to the
        ' invoice.
        Sql("DELETE FROM EINBEHALTE_POS WHERE EAPeavorlagenr = ?", "V" & PJ)
        Sql("DELETE FROM GFALL_AKT WHERE GFAgfnummer IN (SELECT GFgfnummer FROM GFALL WHERE GFprojektnr = ?)", PJ)
        Sql("DELETE FROM GFALL WHERE GFprojektnr = ?", PJ)
        Sql("DELETE FROM GFALL_VORLAGE WHERE GVLprojektnr = ?", PJ)
        Sql("DELETE FROM FIBU WHERE FIBprojektnr = ?", PJ)
        Sql("DELETE FROM ADRESSE WHERE ADadnr = ?", PJ)
        Sql("DELETE FROM ER WHERE ERprojektnr = ?", PJ)
        Sql("DELETE FROM PROJEKT WHERE PJprojektnr = ?", PJ)
        If Directory.Exists(mOrdner) Then Directory.Delete(mOrdner, True)
    End Sub

    ''' <summary>
    ''' Adds one positional "?" parameter per value. OleDb binds parameters by position, so the
    ''' values must follow the order of the placeholders in the SQL.
    ''' </summary>
    Private Shared Sub Sql(ByVal nSql As String, ByVal ParamArray nWerte() As Object)
        Dim cmd As New OleDbCommand(nSql, gCnn)
        For Each w As Object In nWerte
            cmd.Parameters.AddWithValue("?", w)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Shared Function Feld(ByVal nObjekt As Object, ByVal nName As String) As Object
        ' Unlike Feld in DetailmaskenTests, this also finds public properties and returns Object.
        ' That lets calls be chained, as in Feld(Feld(main, ...), "DockMgr"), while callers cast
        ' the result.
        Return nObjekt.GetType().GetProperty(nName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(nObjekt)
    End Function

    <Fact>
    Public Sub Freigabebeleg_RechnungOhneWerkvertrag_BelegEntstehtUndPrüflisteZeigtSie()
        Dim mMeldungen As New List(Of String)
        Using dtl As New GUI.Er_DTL, frm As New Form
            ' Loads the constructor's invoice with Read_ER(0, PJ) and passes 0 as the contract
            ' number.
            dtl.ER_DTL_show(Nothing, New GUI.ER_Args(New GBO.ER().Read_ER(0, PJ)), PJ, 0)
            frm.Controls.Add(dtl)
            frm.Show()
            ' Any modal box opened by cmdZFdoc is noted by its title and closed; disposing stops
            ' the timer.
            Using t As New Meldungen(mMeldungen)
                CType(Feld(dtl, "cmdZFdoc"), Button).PerformClick()
            End Using
        End Using
        Assert.DoesNotContain("Freigabebeleg", mMeldungen)
        Dim rER As GBO.ER = New GBO.ER().Read_ER(0, PJ)
        ' The click handler stores the document, the Geschäftsfall and the releasing user on the
        ' invoice in the database, so the invoice is read again to check them.
        Assert.NotEqual(0L, rER.ERstoreid)
        Assert.NotEqual(0L, rER.ERgfnummer)
        Assert.Equal("pelvetor", rER.ERfreivon)
        Dim rST As GBO.MIVILOR = New GBO.MIVILOR().Read_MIVILOR(rER.ERstoreid)
        ' The stored file name is appended to the gFilePath prefix, as explained for the
        ' constructor, to reach the produced document.
        Assert.Contains("R-4711", File.ReadAllText(gFilePath & rST.STfilename))

        ' gebucht und mit Beleg steht sie in der Prüfliste ihres Prüfers
        mMeldungen.Clear()
        Using t As New Meldungen(mMeldungen), lst As New GUI.Er_LST_FIBU, frm As New Form
            frm.Controls.Add(lst)
            frm.Show()
            ' Status "P" with user pelvetor, the check user set on the invoice in the constructor.
            lst.Er_LST_FIBU_show(PJ, "pelvetor", "P")
            Assert.Empty(mMeldungen)
            Dim grid = CType(Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
            ' Exactly one row, because project PJ has only the constructor's invoice.
            Assert.Equal(1, grid.Rows.Count)
            Assert.Equal("R-4711", CStr(grid.Rows(0).Cells("Rechnungsnr.").Value))
            ' geprüft (Kontrolliert-OK) steht sie in der Freigabe, die der Benutzer im Status wählt
            grid.Rows(0).Cells("Auswahl").Value = True
            Dim m = CType(Feld(lst, "Toolbar"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            ' RaiseToolClick is non-public; invoking it by reflection raises ToolClick as a click
            ' on the tool would.
            m.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m, {m.Tools("Kontrolliert-OK")})
            ' Changing the status combo to "F" must reload the grid, and the checked invoice has
            ' to show up there.
            CType(Feld(lst, "txtStatus"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = "F"
            Assert.Equal({"R-4711"}, grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Rechnungsnr.").Value)))
            ' Exactly one modal box opened during the whole list part of the test.
            Assert.Equal({"Rechnungen prüfen"}, mMeldungen)
        End Using
        ' Checking leaves ERfbStatus at "1"; the banking tests set "2" themselves.
        Assert.Equal("1", New GBO.ER().Read_ER(0, PJ).ERfbStatus)
    End Sub

    <Fact>
    Public Sub Rechnungsliste_ProjektWechsel_MenüNeuerGeschäftsfallHatDieVorlagenDesProjekts()
        ' Inserts one template of category "EE" for the project; Dispose removes it by
        ' GVLprojektnr.
        Sql("INSERT INTO GFALL_VORLAGE (GVLgfvorlagenr, GVLprojektnr, GVLkategorie, GVLbezeichnung) VALUES (?, ?, 'EE', 'Mahnung Lieferant')", PJ, PJ)
        Dim mMeldungen As New List(Of String)
        Using t As New Meldungen(mMeldungen), lst As New GUI.Er_LST_ERdatum, frm As New Form
            frm.Controls.Add(lst)
            frm.Show()
            ' Resetting mProjektnr to 0 makes the following show call come with a different
            ' project than the last one.
            mProjektnr = 0
            lst.Er_LST_ERdatum_show(PJ, Nothing, 0)
            Dim menü = CType(CType(Feld(lst, "Toolbar"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools("GFALL"), Infragistics.Win.UltraWinToolbars.PopupMenuTool)
            ' The popup holds exactly one tool, captioned with the template's name.
            Assert.Equal({"Mahnung Lieferant"}, menü.Tools.Cast(Of Infragistics.Win.UltraWinToolbars.ToolBase).Select(Function(b) b.SharedProps.Caption))
        End Using
        Assert.Empty(mMeldungen)
    End Sub

    <Fact>
    Public Sub ElectronicBanking_Ausgabe_ÜberweisungInSepaDateiUndRechnungÜberwiesen()
        ' freigegeben (FIBU-Eintrag, Freigabebeleg), fällig, mit Zahlbetrag und Zahldatum
        Sql("UPDATE PROJEKT SET PJbankbic = 'BKAUATWW', PJbankiban = 'AT611904300234573201' WHERE PJprojektnr = ?", PJ)
        ' The address with number PJ becomes the invoice's payee through ERadnr below, and Dispose
        ' deletes it by ADadnr.
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADbankbic, ADbankiban) VALUES (?, 'Installateur Lechner', 'RZOOAT2L', 'AT483200000012345864')", PJ)
        ' Sets a nonzero ERstoreid, an amount to pay, and due and paid dates of today, which fall
        ' within the Today + 14 days passed to the list.
        Sql("UPDATE ER SET ERadnr = ?, ERstoreid = 1, ERzahlbetrag = 1150, ERfaellig = ?, ERdatbezahlt = ? WHERE ERprojektnr = ?", PJ, Today, Today, PJ)
        Dim rER As GBO.ER = New GBO.ER().Read_ER(0, PJ)
        rER.ERfbStatus = "2"
        Assert.True(rER.Update_ER_FB(rER, False))
        GBO.Programmoptionen.PARELB.x1 = mOrdner
        Dim mFenster As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        ' Each modal window is noted. Its AcceptButton is clicked through BeginInvoke, so the
        ' click runs after Tick returns, inside the window's own message loop; a window without
        ' one is closed.
        Using t As New Timer With {.Interval = 200}, lst As New GUI.Er_LST_ELBA, frm As New Form
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso Maske.Wieder(f, gesehen, mFenster) Then Exit For
                                       If f.Modal Then
                                           mFenster.Add(f.Text)
                                           If f.AcceptButton IsNot Nothing Then f.BeginInvoke(New MethodInvoker(AddressOf f.AcceptButton.PerformClick)) Else f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
            frm.Controls.Add(lst)
            frm.Show()
            ' The invoice, due today, falls within the 14-day limit, so the grid starts with its
            ' one row.
            lst.Er_LST_ELBA_show(PJ, "O", Nothing, Today.AddDays(14))
            Dim grid = CType(Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
            Assert.Equal(1, grid.Rows.Count)
            ' Started before Ausgabe, because Ausgabe opens modal windows and would block without
            ' the timer.
            t.Start()
            Dim m = CType(Feld(lst, "Toolbar"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            m.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m, {m.Tools("Ausgabe")})
            t.Stop()
            ' After the output the grid is empty.
            Assert.Equal(0, grid.Rows.Count)
        End Using
        ' Exactly two modal windows opened during the output.
        Assert.Equal(2, mFenster.Count)
        ' die Datei liegt in PARELB.x1 (ohne Windows-Pfade: neben dem Ordner, mit "\" im Namen)
        Dim datei As String = Directory.GetFiles(mOrdner, "sepa_BKAUATWW_*.xml").Concat(Directory.GetFiles(Path.GetTempPath(), "*sepa_BKAUATWW_*.xml")).Single()
        Dim sepa As String = File.ReadAllText(datei)
        File.Delete(datei)
        Assert.Contains("<IBAN>AT483200000012345864</IBAN>", sepa)
        ' The amount 1150 is written with two decimals and a period.
        Assert.Contains(">1150.00</InstdAmt>", sepa)
        ' ERebStatus "1" is what the output writes to the invoice.
        Assert.Equal("1", New GBO.ER().Read_ER(0, PJ).ERebStatus)
    End Sub

    <Fact>
    Public Sub ElectronicBanking_Ausgabe_ZweiRechnungenAnDenselbenEmpfänger_DateiZähltBeideÜberweisungen()
        ' zwei freigegebene Rechnungen desselben Unternehmers, bezahlt vom selben Projektkonto
        Sql("UPDATE PROJEKT SET PJbankbic = 'BKAUATWW', PJbankiban = 'AT611904300234573201' WHERE PJprojektnr = ?", PJ)
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADbankbic, ADbankiban) VALUES (?, 'Installateur Lechner', 'RZOOAT2L', 'AT483200000012345864')", PJ)
        ' The second invoice shares project PJ at position PJ + 1. The following UPDATE filters by
        ' ERprojektnr and so sets both rows alike.
        Dim rER2 As New GBO.ER With {.ERwvnr = 0, .ERposnr = PJ + 1, .ERprojektnr = PJ, .ERrechnungsart = "ER", .ERerechnungsnr = "R-4712",
                                     .ERdatum = Today, .ERbrutto = 600D, .ERfbUser2 = "pelvetor", .ERfbUser = "pelvetor"}
        Assert.True(rER2.Insert_ER(rER2))
        Sql("UPDATE ER SET ERadnr = ?, ERstoreid = 1, ERzahlbetrag = 500, ERfaellig = ?, ERdatbezahlt = ? WHERE ERprojektnr = ?", PJ, Today, Today, PJ)
        ' Each invoice is read by its own key (0, posnr) and released with status "2".
        For Each posnr As Long In {PJ, PJ + 1}
            Dim rER As GBO.ER = New GBO.ER().Read_ER(0, posnr)
            rER.ERfbStatus = "2"
            Assert.True(rER.Update_ER_FB(rER, False))
        Next
        GBO.Programmoptionen.PARELB.x1 = mOrdner
        Dim mFenster As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        Using t As New Timer With {.Interval = 200}, lst As New GUI.Er_LST_ELBA, frm As New Form
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso Maske.Wieder(f, gesehen, mFenster) Then Exit For
                                       If f.Modal Then
                                           mFenster.Add(f.Text)
                                           If f.AcceptButton IsNot Nothing Then f.BeginInvoke(New MethodInvoker(AddressOf f.AcceptButton.PerformClick)) Else f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
            frm.Controls.Add(lst)
            frm.Show()
            lst.Er_LST_ELBA_show(PJ, "O", Nothing, Today.AddDays(14))
            t.Start()
            Dim m = CType(Feld(lst, "Toolbar"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            m.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m, {m.Tools("Ausgabe")})
            t.Stop()
        End Using
        Dim datei As String = Directory.GetFiles(mOrdner, "sepa_BKAUATWW_*.xml").Concat(Directory.GetFiles(Path.GetTempPath(), "*sepa_BKAUATWW_*.xml")).Single()
        Dim sepa As String = File.ReadAllText(datei)
        File.Delete(datei)
        ' die Kopfzeile zählt jede geschriebene Überweisung
        Assert.Equal(2, sepa.Split({"<CdtTrfTxInf>"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("<NbOfTxs>2</NbOfTxs>", sepa)
    End Sub

    <Fact>
    Public Sub Einbehalte_AktualisierenBeiTeilrechnungOhneWerkvertrag_ÜbernimmtDieVorlage()
        ' Teilrechnung ohne Werkvertrag; ihre Vorlage hat einen Einbehalt für Teilrechnungen und einen für alle Rechnungen
        Sql("UPDATE ER SET ERrechnungsart = 'TR', EReavorlagennr = ? WHERE ERprojektnr = ?", "V" & PJ, PJ)
        ' Two template positions follow: Haftrücklass at 5 % and Skonto at 3 %. The count at the
        ' end expects both to be copied to ER_EINBEHALTE.
        Sql("INSERT INTO EINBEHALTE_POS (EAPeavorlagenr, EAPeanr, EAPabzugsart, EAPbezeichnung, EAPbezugsgroesse, EAPberbastr, EAPprozent) VALUES (?, 1, 'H', 'Haftrücklass', '1', '1', 5)", "V" & PJ)
        Sql("INSERT INTO EINBEHALTE_POS (EAPeavorlagenr, EAPeanr, EAPabzugsart, EAPbezeichnung, EAPbezugsgroesse, EAPberbastr, EAPprozent) VALUES (?, 2, 'S', 'Skonto', '4', '3', 3)", "V" & PJ)
        Dim mMeldungen As List(Of String)
        Using lst As New GUI.Er_einbehalte_LST_EREwvnr, frm = Maske.Fenster(lst)
            lst.Er_einbehalte_LST_EREwvnr_show(0, PJ, "2")
            Dim m = CType(Feld(lst, "Toolbar"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            ' Maske.Meldungen runs the tool click and returns the messages it collected while the
            ' click ran.
            mMeldungen = Maske.Meldungen(Sub() m.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m, {m.Tools("Aktualisieren")}))
        End Using
        Assert.Single(mMeldungen)
        Assert.StartsWith("Einbehalte/Abzüge", mMeldungen(0))
        ' Two rows for (0, PJ), one per template position.
        Assert.Equal(2L, CLng(Maske.Wert("SELECT COUNT(*) FROM ER_EINBEHALTE WHERE EREwvnr = 0 AND EREposnr = ?", PJ)))
    End Sub

    <Fact>
    Public Sub Freigabe_WordBelegMitGroßerEndungImPdfModus_BelegBleibtAlsPdfErhalten()
        ' geprüft, mit einem Freigabebeleg, dessen Endung groß geschrieben ist; freigegeben wird als PDF
        File.WriteAllText(gFilePath & "ZF996201.DOCX", "Freigabe [[FreigabeF]]")
        Sql("INSERT INTO MIVILOR (STstoreid, STtitel, STfilename, STfiletype) VALUES (?, 'Freigabe', 'ZF996201.DOCX', 'DOCX')", PJ)
        ' Marks the invoice as checked, with a document and a Geschäftsfall number, so that it
        ' appears in list "F".
        Sql("UPDATE ER SET ERstoreid = ?, ERgfnummer = 1, ERfbStatus = '1' WHERE ERprojektnr = ?", PJ, PJ)
        ' The option value is saved here and put back in Finally, so the change does not carry
        ' over to later tests.
        Dim alt As String = GBO.Programmoptionen.PARKM3.x4
        GBO.Programmoptionen.PARKM3.x4 = "F"
        Dim mMeldungen As New List(Of String)
        Try
            Using t As New Meldungen(mMeldungen), lst As New GUI.Er_LST_FIBU, frm As New Form
                frm.Controls.Add(lst)
                frm.Show()
                lst.Er_LST_FIBU_show(PJ, "pelvetor", "F")
                Dim grid = CType(Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                Assert.Equal(1, grid.Rows.Count)
                grid.Rows(0).Cells("Auswahl").Value = True
                Dim m = CType(Feld(lst, "Toolbar"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
                m.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m, {m.Tools("Kontrolliert-OK")})
            End Using
        Finally
            GBO.Programmoptionen.PARKM3.x4 = alt
        End Try
        Assert.Equal({"Rechnungen freigeben"}, mMeldungen)
        Dim rST As GBO.MIVILOR = New GBO.MIVILOR().Read_MIVILOR(PJ)
        ' The stored name now has the lower-case ".pdf" extension in place of ".DOCX".
        Assert.Equal("ZF996201.pdf", rST.STfilename)
        Assert.True(File.Exists(gFilePath & rST.STfilename))
    End Sub

    <Fact>
    Public Sub Eingangsrechnungen_BenutzerMitPrüfUndFreigaberecht_BehältPrüfungUndFreigabe()
        ' Both options are set only for this test and emptied in Finally, not restored to earlier
        ' values.
        GBO.Programmoptionen.PARKM6.x4 = "2"
        GBO.Programmoptionen.PARKM6.x5 = "J"
        Try
            Using main As New Pelvetor.Main2010
                Dim m = CType(Feld(main, "UltraToolbarsManager1"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
                ' The "ERE" tool is clicked by reflection, like the list tools above; this test
                ' then reads its panes from CTL_Eingangsrechnungen.
                m.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m, {m.Tools("ERE")})
                Dim dm = CType(Feld(Feld(main, "CTL_Eingangsrechnungen"), "DockMgr"), Infragistics.Win.UltraWinDock.UltraDockManager)
                ' None of the panes PRUF, FIBU and ZAVIS may be closed.
                Assert.Equal({False, False, False}, {"PRUF", "FIBU", "ZAVIS"}.Select(Function(k) dm.ControlPanes(k).Closed))
            End Using
        Finally
            GBO.Programmoptionen.PARKM6.x4 = ""
            GBO.Programmoptionen.PARKM6.x5 = ""
        End Try
    End Sub
End Class

''' <summary>
''' Notiert den Titel jedes Meldungsfensters, das während des Tests aufgeht, und schließt es.
''' </summary>
Public Class Meldungen
    Implements IDisposable

    Private ReadOnly mTimer As New Timer With {.Interval = 100}

    ''' <summary>
    ''' The timer starts in the constructor, so boxes are handled from creation until Dispose, and
    ''' titles are added to the caller's list in place.
    ''' </summary>
    Public Sub New(ByVal nTitel As List(Of String))
        Dim gesehen As New HashSet(Of String)
        AddHandler mTimer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        ' The set is shared across ticks; when Maske.Wieder
                                        ' returns True, the tick stops there.
                                        If f.Modal AndAlso Maske.Wieder(f, gesehen, nTitel) Then Exit For
                                        If f.Modal Then
                                            nTitel.Add(f.Text)
                                            ' Closing ends the box's modal loop, so the call that
                                            ' opened it returns; Exit For handles one box per
                                            ' tick.
                                            f.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        mTimer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the timer ends further ticks.
        mTimer.Dispose()
    End Sub
End Class
