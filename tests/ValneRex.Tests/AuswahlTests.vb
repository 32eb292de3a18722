Imports OleDb
Imports Xunit
Imports Infragistics.Win.UltraWinGrid

' Die Tests ändern die globalen Werte von syKonstanten und laufen deshalb nacheinander.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Die Auswahldialoge der Add-in-Masken, wie GFALL_DTL und die Gruppenliste sie öffnen, gegen die
''' Datenbank der Firma von db/start: der Dialog wird beantwortet, indem die Zeile markiert und
''' "Auswählen" geklickt wird. Dazu die Masken selbst; ihre Meldungen werden notiert und geschlossen.
''' </summary>
<Collection("Datenbank")>
Public Class AuswahlTests
    Implements IDisposable

    ''' <summary>
    ''' The test rows use fixed high numbers, and Aufräumen deletes by exactly these, so rows left
    ''' by an aborted run are removed before new ones are inserted.
    ''' </summary>
    Private Const Projekt As Long = 990001
    Private Const Kunde As Long = 990002
    Private Const Mieter As Long = 990003
    Private Const Fall As Long = 990004
    ''' <summary>
    ''' This is a second connection to the same database as the application's global one; it only
    ''' seeds and reads back rows.
    ''' </summary>
    Private ReadOnly mFirma As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Test\Pelvetor.mdb")
    ''' <summary>
    ''' While a dialog runs its modal loop, this timer fires every 200 ms and lets Beantworten
    ''' answer it or close it.
    ''' </summary>
    Private ReadOnly mUhr As New Timer With {.Interval = 200}
    ''' <summary>
    ''' Each test sets the selection before opening a dialog; Beantworten applies it once and then
    ''' clears it.
    ''' </summary>
    Private mAntwort As Action(Of UltraGrid)
    ''' <summary>
    ''' These are the captions of modal message windows that Beantworten closed; tests assert them
    ''' empty or as expected.
    ''' </summary>
    Private ReadOnly mMeldungen As New List(Of String)

    Public Sub New()
        ' The masks read through the global VELLENIA connection, and "pelvetor" matches the user
        ' written into the test rows.
        Call New VELLENIA.dbConnection().Connect("Test\Pelvetor.mdb", "A")
        VELLENIA.syKonstanten.gWinUser = "pelvetor"
        mFirma.Open()
        ' The cleanup runs before the inserts so that the fixed numbers are free.
        Aufräumen()
        Sql("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJloek) VALUES (?, ?, ?, ?)", Projekt, "ValneRexTest Wohnpark", "VRT", "")
        Sql("INSERT INTO GRUPPE (GRPhgruppe, GRPprojektnr, GRPgruppe, GRPbezeichnung, GRPloek) VALUES (?, ?, ?, ?, ?)", "VRT", Projekt, "BEIRAT", "ValneRexTest Beirat", "")
        Sql("INSERT INTO GRUPPE (GRPhgruppe, GRPprojektnr, GRPgruppe, GRPbezeichnung, GRPloek) VALUES (?, ?, ?, ?, ?)", "VRT", Projekt, "PRESSE", "ValneRexTest Presse", "")
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADznf1, ADemail, ADadtype, ADzuskennz, ADloek) VALUES (?, ?, ?, ?, ?, ?, ?)", Kunde, "VALNEREXTEST KUNDE", "ValneRexTest Kunde", "kunde@valnerex.test", "P", "P", "")
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADznf1, ADemail, ADadtype, ADzuskennz, ADloek) VALUES (?, ?, ?, ?, ?, ?, ?)", Mieter, "VALNEREXTEST MIETER", "ValneRexTest Mieter", "mieter@valnerex.test", "P", "P", "")
        ' The timer starts only after the test data exists.
        AddHandler mUhr.Tick, AddressOf Beantworten
        mUhr.Start()
    End Sub

    ''' <summary>
    ''' The timer goes first, so no answer fires while rows are deleted and the connection closes.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mUhr.Dispose()
        Aufräumen()
        mFirma.Close()
    End Sub

    ''' <summary>
    ''' OleDb parameters are positional, so the values must come in the order of the ? marks.
    ''' </summary>
    Private Sub Sql(ByVal text As String, ByVal ParamArray werte() As Object)
        Dim cmd As New OleDbCommand(text, mFirma)
        For Each w In werte
            cmd.Parameters.AddWithValue("?", w)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub Aufräumen()
        ' This covers every table the tests or the masks write to, including mask-created
        ' GRUPPE_MBR, GFALL_VTL and WIEDERVORLAGE rows.
        Sql("DELETE FROM GRUPPE_MBR WHERE GRMprojektnr = ?", Projekt)
        Sql("DELETE FROM GRUPPE WHERE GRPprojektnr = ?", Projekt)
        Sql("DELETE FROM PROJEKT WHERE PJprojektnr = ?", Projekt)
        Sql("DELETE FROM ADRESSE WHERE ADadnr IN (?, ?)", Kunde, Mieter)
        Sql("DELETE FROM GFALL_VTL WHERE GFVgfnummer = ?", Fall)
        Sql("DELETE FROM WIEDERVORLAGE WHERE TMNprojektnr = ?", Projekt)
    End Sub

    ' Markiert im offenen Auswahlfenster, was der Test will, und klickt "Auswählen" (einmal).
    Private Sub Beantworten(ByVal sender As Object, ByVal e As EventArgs)
        ' Each tick handles at most one visible form. A grid window with a pending selection is
        ' answered. A grid window that is still modal after its answer is closed, so the test
        ' fails on its asserts instead of hanging. Any other modal window is logged and closed.
        For Each f As Form In Application.OpenForms
            Dim grid = f.Controls.Find("Ultragrid1", True)
            If f.Visible AndAlso grid.Length > 0 AndAlso mAntwort IsNot Nothing Then
                mAntwort(CType(grid(0), UltraGrid))
                mAntwort = Nothing
                ' The click is posted rather than made directly, so it runs after this tick
                ' handler has returned.
                f.BeginInvoke(New MethodInvoker(AddressOf CType(f.Controls.Find("cmdSelect", True)(0), Button).PerformClick))
                Exit Sub
            ElseIf f.Visible AndAlso grid.Length > 0 AndAlso f.Modal Then
                ' nach der Antwort noch offen: geschlossen, der Test scheitert an seiner Auswahl
                f.Close()
                Exit Sub
            ElseIf f.Visible AndAlso f.Modal Then
                ' eine Meldung: notiert und geschlossen
                mMeldungen.Add(f.Text)
                f.Close()
                Exit Sub
            End If
        Next
    End Sub

    Private Shared Function Zeilen(ByVal grid As UltraGrid, ByVal spalte As String, ByVal ParamArray werte() As String) As IEnumerable(Of UltraGridRow)
        ' Cell values are compared as text, so numbers must be passed as strings, as with
        ' CStr(Projekt).
        Return grid.Rows.Cast(Of UltraGridRow).Where(Function(r) werte.Contains(CStr(r.Cells(spalte).Value)))
    End Function

    <Fact>
    Public Sub Projektauswahl_GibtNummerKurzzeichenUndNameDesGewähltenProjekts()
        ' The owning form is shown before the dialog, and afterwards it must be enabled again.
        mAntwort = Sub(g) g.ActiveRow = Zeilen(g, "Projekt", CStr(Projekt)).Single
        ' Das Fenster, aus dem die Auswahl kommt (etwa Outlooks Explorer), sperrt der Dialog nur, solange er offen ist
        Using fenster As New Form
            fenster.Show()

            ' The results are read right after construction, so the selection is expected to be
            ' complete when New returns.
            Dim sel As New ValneRex.Projekt_SEL_PJname_show()

            Assert.Equal(Projekt, sel.ErgPJprojektnr)
            Assert.Equal("VRT", sel.ErgPJprojektcode)
            Assert.Equal("ValneRexTest Wohnpark", sel.ErgPJname)
            Assert.True(fenster.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Gruppenauswahl_NimmtDieAdresseInJedeGewählteGruppeAuf()
        mAntwort = Sub(g)
                       ' Both groups are marked in one answer, so one multi-selection should
                       ' create both memberships.
                       For Each r In Zeilen(g, "Bezeichnung", "ValneRexTest Beirat", "ValneRexTest Presse")
                           r.Selected = True
                       Next
                   End Sub

        Dim sel As New ValneRex.Gruppe_SLM_GRPbezeichnung_show(Kunde, "P")

        Dim cmd As New OleDbCommand("SELECT GRMgruppe, GRMzusendekez FROM GRUPPE_MBR WHERE GRMprojektnr = ? AND GRMadnr = ? ORDER BY GRMgruppe", mFirma)
        cmd.Parameters.AddWithValue("?", Projekt)
        cmd.Parameters.AddWithValue("?", Kunde)
        Dim t As New DataTable
        t.Load(cmd.ExecuteReader())
        ' Group and delivery code are joined per row and ordered by group; the "P" passed to the
        ' dialog must appear in both.
        Assert.Equal({"BEIRAT|P", "PRESSE|P"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(1)).ToArray)
    End Sub

    <Fact>
    Public Sub Mailversand_EmpfängerAuchMitgliedDerGruppe_MaskeWirdGefüllt()
        ' The customer is already a member of BEIRAT, and the mask must still open without any
        ' message.
        Sql("INSERT INTO GRUPPE_MBR (GRMhgruppe, GRMprojektnr, GRMgruppe, GRMadnr, GRMzusendekez, GRMnomail) VALUES (?, ?, ?, ?, ?, ?)", "VRT", Projekt, "BEIRAT", Kunde, "P", 0)
        Dim gruppe As New GBO.GRUPPE With {.GRPhgruppe = "VRT", .GRPprojektnr = Projekt, .GRPgruppe = "BEIRAT"}

        Using m As New ValneRex.eMailversand
            m.eMailversand_show(Nothing, Nothing, False, False, Projekt, New ArrayList From {Kunde}, gruppe, New ArrayList)

            ' An empty join means no modal message appeared.
            Assert.Equal("", String.Join(vbLf, mMeldungen))
            Assert.Equal("NEU", m.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub Verteiler_AdressenNacheinanderGewählt_JedeMitDemProjektDesFalls()
        Using l As New ValneRex.Gfall_vtl_LST_GFVgfnummer
            l.Gfall_vtl_LST_GFVgfnummer_show(Fall, Projekt)
            ' The selection handler is called directly with the address, bypassing the dialog,
            ' once for each address.
            l.Adresse_SEL_ADsube_Click(Nothing, New ValneRex.ADRESSE_Args(GBO.ADRESSE.Read_ADRESSE(Kunde)))
            l.Adresse_SEL_ADsube_Click(Nothing, New ValneRex.ADRESSE_Args(GBO.ADRESSE.Read_ADRESSE(Mieter)))
        End Using

        Dim cmd As New OleDbCommand("SELECT GFVprojektnr FROM GFALL_VTL WHERE GFVgfnummer = ? ORDER BY GFVadnr", mFirma)
        cmd.Parameters.AddWithValue("?", Fall)
        Dim t As New DataTable
        t.Load(cmd.ExecuteReader())
        ' Ordering by GFVadnr gives Kunde then Mieter, and both must carry the project of the
        ' case.
        Assert.Equal({Projekt, Projekt}, t.Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))).ToArray)
    End Sub

    <Fact>
    Public Sub Wiedervorlage_ZumMangel_ÖffnetNichtDieEinesAnderenMangelsImSelbenFall()
        ' Offen: die Wiedervorlage zu Mangel 990005 im Geschäftsfall der Mängel
        Sql("INSERT INTO WIEDERVORLAGE (TMNid, TMNbenutzer, TMNart, TMNgfnummer, TMNmngid, TMNprojektnr, TMNsubject, TMNerledigt) VALUES (?, ?, ?, ?, ?, ?, ?, ?)",
            990007, "pelvetor", "M", Fall, 990005, Projekt, "ValneRexTest Riss", 0)
        ' Defect 990006 differs from 990005 of the open follow-up in the same case, so a new
        ' follow-up ("NEU") is expected instead of that one.
        Dim mangel As New GBO.MAENGEL With {.MNGid = 990006, .MNGprojektnr = Projekt, .MNGzustaendig = "pelvetor", .MNGfaellig = Today, .MNGbeschreibung = "Fleck"}

        Using wv As New ValneRex.WIEDERVORLAGE_DTL
            wv.WIEDERVORLAGE_DTL_show("", New ValneRex.WIEDERVORLAGE_Args(Nothing), "M", "pelvetor", Nothing, "", "Fleck", Fall, 990006, Projekt, "", 0, 0, mangel)

            Assert.Equal("", String.Join(vbLf, mMeldungen))
            Assert.Equal("NEU", wv.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub Geschäftsfall_WeiterleitenAbgewiesenDannOK_OhneWeiterleiten()
        Sql("INSERT INTO GFALL_VTL (GFVgfnummer, GFVadnr, GFVprojektnr, GFVsort) VALUES (?, ?, ?, ?)", Fall, Kunde, Projekt, "VALNEREXTEST KUNDE")

        Using fenster As New Form With {.Text = "ValneRexTest"}
            Dim gf As New ValneRex.GFALL_DTL
            ' GFALL_DTL is a control, so it is hosted on a visible form.
            fenster.Controls.Add(gf)
            fenster.Show()
            gf.GFALL_DTL_show(Microsoft.Office.Interop.Outlook.OlObjectClass.olMail, Fall, "", "", Today, Projekt, "0", "", False, "")
            ' Weiterleiten ohne Bezeichnung wird abgewiesen, mit Bezeichnung dann nur OK
            CType(gf.Controls.Find("cmdForward", True)(0), Button).PerformClick()
            gf.Controls.Find("TxtGFbezeichnung", True)(0).Text = "ValneRexTest Anfrage"
            CType(gf.Controls.Find("cmdOK", True)(0), Button).PerformClick()

            Assert.Equal({"ValneRexTest"}, mMeldungen)
            ' After OK the global result is "ok", and the rejected forward leaves GFforward off.
            Assert.Equal("ok", VELLENIA.syKonstanten.gCmdRC)
            Assert.False(gf.GFforward)
        End Using
    End Sub
End Class
