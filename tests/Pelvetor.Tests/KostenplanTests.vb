Imports System.IO
Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Kostenplan (Gewerke_LST_GEWprojektnr, Ribbon "PJK"): die Liste lädt die Gewerke des Projekts mit
''' der Projektwährung im Werkzeug "Umrechnen", und "KALK exportieren" im Menü des Knopfs KALK schreibt
''' die Vorkalkulationstabelle des Projekts in die gewählte Datei. "Umrechnen" in eine andere Währung
''' rechnet alle Beträge mit deren Kurs um; "Einstellungen speichern" mit Nein lässt die gespeicherten stehen.
''' "als Vorlage sichern" (Recht "2") sichert den Gewerkeplan als neue Vorlage mit Land und Position.
''' </summary>
<Collection("Datenbank")>
Public Class KostenplanTests
    Implements IDisposable

    ''' <summary>
    ''' PJ is the project number. ST is the store id that PJvorkalk of the project points to and
    ''' MIVILOR uses as its key.
    ''' </summary>
    Private Const PJ As Long = 995931
    Private Const ST As Long = 995932
    ''' <summary>
    ''' Holds the global gFilePath so Dispose can restore it after the constructor redirects it.
    ''' </summary>
    Private ReadOnly mFilePath As String = gFilePath
    ''' <summary>
    ''' A new folder name per instance, from a Guid in "N" format (32 hex digits without hyphens),
    ''' so parallel or leftover runs do not share files.
    ''' </summary>
    Private ReadOnly mOrdner As String = Path.Combine(Path.GetTempPath(), "kostenplan-" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        ' Removes leftovers of an earlier run before the inserts, which would otherwise collide
        ' with existing rows.
        Aufräumen()
        Directory.CreateDirectory(mOrdner)
        ' The KALK export test expects the content of kalk995931.xlsx in its target file, so the
        ' stored file is placed in the folder gFilePath now points to.
        gFilePath = mOrdner & "/"
        ' Plain text, not a real workbook; the export test only compares this text.
        File.WriteAllText(Path.Combine(mOrdner, "kalk995931.xlsx"), "Vorkalkulation 995931")
        ' The project uses currency EUR and PJvorkalk 995932. Trade 201 belongs to it, and the
        ' MIVILOR row for 995932 names the file written above.
        For Each s As String In {"INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJland, PJland3, PJwcd, PJvorkalk) VALUES (995931, 'Kostentest', 'KT', 'A', 'A', 'EUR', 995932)",
                                 "INSERT INTO GEWERKE (GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr, GEWbezeichnung) VALUES (995931, '', '2', '201', 'Baumeister')",
                                 "INSERT INTO MIVILOR (STstoreid, STtitel, STfilename, STfiletype) VALUES (995932, 'Vorkalkulation', 'kalk995931.xlsx', 'xlsx')"}
            ' Executed directly, so a failing insert throws and fails the constructor.
            Call New OleDbCommand(s, gCnn).ExecuteNonQuery()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
        gFilePath = mFilePath
        If Directory.Exists(mOrdner) Then Directory.Delete(mOrdner, True)
    End Sub

    Private Shared Sub Aufräumen()
        ' Each entry is completed to a DELETE FROM statement below. The WCODE entry removes only
        ' the rates with the test date, so other rates stay.
        For Each s As String In {"PROJEKT WHERE PJprojektnr = 995931", "GEWERKE WHERE GEWprojektnr = 995931", "MIVILOR WHERE STstoreid = 995932",
                                 "BENUTZER_GEW WHERE USGprojektnr = 995931", "GEWERK_VORLAGE WHERE GWKgwvorlage = 'KT995931'", "GEWERK_VORLAGE_POS WHERE GWPgwvorlage = 'KT995931'",
                                 "WCODE WHERE WCDwcode IN ('USD', 'CHF') AND WCDdatum = '2000-01-01'"}
            syFunktionen.OleCommand(New OleDbCommand("DELETE FROM " & s, gCnn), "TEST")
        Next
        ' Reloads the exchange rates after the test rates are deleted. The currency test calls it
        ' again after inserting them, so they are seen.
        GBO.A_BO.InitWährungsKurse()
    End Sub

    ' wie der Bereich Kosten (CTL_Projekte_KM): init, dann show
    Private Shared Function Laden(ByVal frm As Form, ByVal nMeldungen As List(Of String)) As GUI.Gewerke_LST_GEWprojektnr
        Dim gesehen As New HashSet(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, nMeldungen) Then Exit For
                                   ' In a single-line If, every colon-separated statement belongs
                                   ' to Then, so recording, closing and leaving the loop all
                                   ' happen only for a modal form.
                                   If f.Modal Then nMeldungen.Add(f.Text) : f.Close() : Exit For
                               Next
                           End Sub
        Dim lst As New GUI.Gewerke_LST_GEWprojektnr
        frm.Size = New Drawing.Size(1000, 700)
        frm.Controls.Add(lst)
        ' The form is shown before init and show, so the list's controls have windows when they
        ' load.
        frm.Show()
        ' The timer runs only around init and show. Dialogs raised while loading are recorded and
        ' closed, and later dialogs in a test need their own handling.
        t.Start()
        lst.Gewerke_LST_GEWprojektnr_init(PJ)
        lst.Gewerke_LST_GEWprojektnr_show(PJ)
        t.Stop()
        t.Dispose()
        ' The list remains on frm. The caller's Using disposes lst first and frm after it, in
        ' reverse order of declaration.
        Return lst
    End Function

    <Fact>
    Public Sub Kostenplan_LädtDieGewerkeDesProjekts()
        Dim mMeldungen As New List(Of String)
        Using frm As New Form, lst As GUI.Gewerke_LST_GEWprojektnr = Laden(frm, mMeldungen)
            Assert.Empty(mMeldungen)
            ' Find searches all nested controls; index 0 throws if no grid of that name exists.
            Dim grid = CType(lst.Controls.Find("UltraGrid1", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
            ' "201" is GEWgewerknr of the trade inserted in the constructor.
            Assert.Contains("201", grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Gew.Nr.").Value)))
            Dim tb = CType(GetType(GUI.Gewerke_LST_GEWprojektnr).GetProperty("Toolbar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(lst), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            ' EUR comes from PJwcd of the test project.
            Assert.Equal("EUR", CType(tb.Tools("Umrechnen"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).Value)
        End Using
    End Sub

    ' USD, dann gleich CHF im Werkzeug "Umrechnen"; der angebotene Kurs wird übernommen
    <Fact>
    Public Sub Umrechnen_InEineAndereWährung_RechnetAlleBeträgeMitIhremKurs()
        Maske.Anmelden()
        ' Rates 1.5 for USD and 0.8 for CHF. The trade gets 100 as KA and PS netto and 80 as KS
        ' netto.
        For Each s As String In {"INSERT INTO WCODE (WCDwcode, WCDdatum, WCDwkurs) VALUES ('USD', '2000-01-01', 1.5)",
                                 "INSERT INTO WCODE (WCDwcode, WCDdatum, WCDwkurs) VALUES ('CHF', '2000-01-01', 0.8)",
                                 "UPDATE GEWERKE SET GEWart = '2', GEWka_netto = 100, GEWps_netto = 100, GEWks_netto = 80 WHERE GEWprojektnr = 995931"}
            Call New OleDbCommand(s, gCnn).ExecuteNonQuery()
        Next
        GBO.A_BO.InitWährungsKurse()
        Dim mMeldungen As New List(Of String)
        Dim angeboten As New List(Of Double)
        Using frm As New Form, lst As GUI.Gewerke_LST_GEWprojektnr = Laden(frm, mMeldungen)
            Dim tb = CType(GetType(GUI.Gewerke_LST_GEWprojektnr).GetProperty("Toolbar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(lst), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            Dim tool = CType(tb.Tools("Umrechnen"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
            For Each w As String In {"USD", "CHF"}
                ' Setting Text and then raising the non-public close-up event through reflection
                ' stands for picking a currency in the combo box.
                tool.Text = w
                ' The callback returns False for forms without the xxxKurs editor. For the rate
                ' form, it records the offered rate and queues the OK click on that form's loop.
                Maske.Keine(Maske.Meldungen(Sub() tb.GetType.GetMethod("RaiseAfterToolCloseup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tb, {tool}),
                                            Function(f As Form)
                                                Dim kurs = f.Controls.Find("xxxKurs", True)
                                                If kurs.Length = 0 Then Return False
                                                angeboten.Add(CDbl(CType(kurs(0), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value))
                                                f.BeginInvoke(New MethodInvoker(AddressOf CType(Maske.Feld(f, "cmdOK"), Button).PerformClick))
                                                Return True
                                            End Function))
            Next
            Dim grid = CType(lst.Controls.Find("UltraGrid1", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
            Dim zeile = grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("Gew.Nr.").Value) = "201")
            ' Each choice offers the rate stored for its currency, in the order chosen.
            Assert.Equal({1.5, 0.8}, angeboten)
            ' The expected values equal the EUR amounts times the CHF rate 0.8: KA 100 becomes 80,
            ' and PS minus KS, 100 − 80 = 20, becomes 16. The USD step at 1.5 in between leaves no
            ' trace.
            Assert.Equal(80D, CDec(zeile.Cells("Vorkalkulation netto").Value))
            Assert.Equal(16D, CDec(zeile.Cells("PS-KS netto").Value))
        End Using
    End Sub

    <Fact>
    Public Sub EinstellungenSpeichern_MitNein_BehältDieGespeichertenEinstellungen()
        Maske.Anmelden()
        ' One saved settings row for this user and project; a No answer must leave it in place.
        Call New OleDbCommand("INSERT INTO BENUTZER_GEW (USGbenutzer, USGprojektnr, USGnetto) VALUES ('pelvetor', 995931, 1)", gCnn).ExecuteNonQuery()
        Dim mMeldungen As New List(Of String)
        Using frm As New Form, lst As GUI.Gewerke_LST_GEWprojektnr = Laden(frm, mMeldungen)
            Dim gefragt As Boolean
            Maske.Keine(Maske.Meldungen(Sub() Maske.Werkzeug(lst, "Einstellungen speichern"),
                                        Function(f As Form)
                                            ' The No button is found by its DialogResult or its
                                            ' text. Forms without one return False.
                                            Dim nein = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.No OrElse b.Text = "No")
                                            If nein Is Nothing Then Return False
                                            gefragt = True
                                            f.BeginInvoke(New MethodInvoker(AddressOf nein.PerformClick))
                                            Return True
                                        End Function))
            ' The question must have been asked at all, or the row count below would prove
            ' nothing.
            Assert.True(gefragt)
        End Using
        Assert.Equal(1, CInt(New OleDbCommand("SELECT COUNT(*) FROM BENUTZER_GEW WHERE USGbenutzer = 'pelvetor' AND USGprojektnr = 995931", gCnn).ExecuteScalar()))
    End Sub

    ' Im Bereich Kosten war der Bereich Gewerke geschlossen; die anderen Bereiche sind zuerst zu sehen
    <Fact>
    Public Sub BereichKosten_GewerkeErstSpäterGezeigt_LädtDieGewerkeDesProjekts()
        ' The global mProjektnr is set to the test project only for this test and restored in
        ' Finally, even when an assertion fails.
        Dim nProjektnr As Long = mProjektnr
        mProjektnr = PJ
        Try
            Using frm As New Form With {.Size = New Drawing.Size(1000, 700)}, ctl As New Pelvetor.CTL_Projekte_KM With {.Dock = DockStyle.Fill}
                Dim dock = CType(GetType(Pelvetor.CTL_Projekte_KM).GetProperty("DockMgr", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ctl), Infragistics.Win.UltraWinDock.UltraDockManager)
                Dim lst = CType(ctl.Controls.Find("Gewerke_LST_GEWprojektnr1", True)(0), GUI.Gewerke_LST_GEWprojektnr)
                ' The pane is closed before the control is placed on a form, so the list is hidden
                ' when the other areas first appear.
                dock.ControlPanes(lst).Close()
                frm.Controls.Add(ctl)
                frm.Show()
                ' DoEvents processes pending messages, so the showing happens before the pane is
                ' opened.
                Application.DoEvents()
                ' Opening the pane afterwards must still fill the grid with the project's trades.
                dock.ControlPanes(lst).Show()
                Application.DoEvents()
                Dim grid = CType(lst.Controls.Find("UltraGrid1", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
                Assert.Contains("201", grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Gew.Nr.").Value)))
            End Using
        Finally
            mProjektnr = nProjektnr
        End Try
    End Sub

    ' Recht "2" auf GEWERKE (USRberwvertrag) zeigt das Werkzeug; die Maske wird gefüllt und OK sichert Kopf und Position
    <Fact>
    Public Sub AlsVorlageSichern_MitRecht2_SichertVorlageUndPosition()
        Maske.Anmelden()
        ' The user's current right is kept and written back in Finally, so the change to "2" lasts
        ' only for this test.
        Dim recht As Object = Maske.Wert("SELECT USRberwvertrag FROM BENUTZER WHERE USRbenutzer = 'pelvetor'")
        Maske.Ausführen("UPDATE BENUTZER SET USRberwvertrag = '2' WHERE USRbenutzer = 'pelvetor'")
        Try
            Dim mMeldungen As New List(Of String)
            Using frm As New Form, lst As GUI.Gewerke_LST_GEWprojektnr = Laden(frm, mMeldungen)
                Dim gesichert As Boolean
                Maske.Keine(Maske.Meldungen(Sub() Maske.Werkzeug(lst, "als Vorlage sichern"),
                                            Function(f As Form)
                                                ' Only the first form with the txtNEUgwvorlage field
                                                ' is filled. gesichert keeps the callback from
                                                ' handling a later form as well.
                                                If gesichert OrElse Not f.Controls.Find("txtNEUgwvorlage", True).Any() Then Return False
                                                gesichert = True
                                                ' KT995931 is the template name that Aufräumen
                                                ' deletes from both template tables.
                                                Maske.Tippen(f, "txtNEUgwvorlage", "KT995931")
                                                f.BeginInvoke(New MethodInvoker(AddressOf CType(Maske.Feld(f, "cmdOK"), Button).PerformClick))
                                                Return True
                                            End Function))
            End Using
            ' GWKland must take "A" from PJland of the project.
            Assert.Equal("A", CStr(Maske.Wert("SELECT GWKland FROM GEWERK_VORLAGE WHERE GWKgwvorlage = 'KT995931'")))
            ' The template position must copy trade 201 with its name "Baumeister".
            Assert.Equal("Baumeister", CStr(Maske.Wert("SELECT GWPbezeichnung FROM GEWERK_VORLAGE_POS WHERE GWPgwvorlage = 'KT995931' AND GWPgewerknr = '201'")))
        Finally
            Maske.Ausführen("UPDATE BENUTZER SET USRberwvertrag = ? WHERE USRbenutzer = 'pelvetor'", recht)
        End Try
    End Sub

    <Fact>
    Public Sub KalkExportieren_SchreibtDieVorkalkulationInDieGewählteDatei()
        Dim mMeldungen As New List(Of String)
        ' The target lies inside mOrdner, so Dispose removes it.
        Dim sZiel As String = Path.Combine(mOrdner, "export.xlsx")
        Using frm As New Form, lst As GUI.Gewerke_LST_GEWprojektnr = Laden(frm, mMeldungen)
            Assert.Empty(mMeldungen)
            ' das Menü gehört zum Knopf KALK; im Speichern-Dialog wird die Zieldatei eingetragen
            Dim kalk = lst.Controls.Find("cmdKALK", True)(0)
            Dim menü = kalk.ContextMenu.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "KALK exportieren")
            ' Laden's timer is stopped by now, so this separate timer handles the save dialog.
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal Then
                                           ' Stopping at the first modal form means the dialog is
                                           ' handled once.
                                           t.Stop()
                                           mMeldungen.Add(f.Text)
                                           ' The file-name box is recognized by its suggested
                                           ' name. If it is missing, the dialog is closed without
                                           ' a target, and reading sZiel below throws.
                                           Dim name = f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.Text.StartsWith("Vorkalkulation_995931"))
                                           If name IsNot Nothing Then name.Text = sZiel : f.AcceptButton.PerformClick() Else f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
            t.Start()
            menü.PerformClick()
            t.Stop()
            t.Dispose()
        End Using
        Assert.Equal({"Vorkalkulation exportieren"}, mMeldungen)
        ' The target must hold exactly the text of kalk995931.xlsx, so the stored file was copied.
        Assert.Equal("Vorkalkulation 995931", File.ReadAllText(sZiel))
    End Sub
End Class
