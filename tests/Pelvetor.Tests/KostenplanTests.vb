Imports System.IO
Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Kostenplan (Gewerke_LST_GEWprojektnr, Ribbon "PJK"): die Liste lädt die Gewerke des Projekts mit
''' der Projektwährung im Werkzeug "Umrechnen", und "KALK exportieren" im Menü des Knopfs KALK schreibt
''' die Vorkalkulationstabelle des Projekts in die gewählte Datei.
''' </summary>
<Collection("Datenbank")>
Public Class KostenplanTests
    Implements IDisposable

    Private Const PJ As Long = 995931
    Private Const ST As Long = 995932
    Private ReadOnly mFilePath As String = gFilePath
    Private ReadOnly mOrdner As String = Path.Combine(Path.GetTempPath(), "kostenplan-" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Aufräumen()
        Directory.CreateDirectory(mOrdner)
        gFilePath = mOrdner & "/"
        File.WriteAllText(Path.Combine(mOrdner, "kalk995931.xlsx"), "Vorkalkulation 995931")
        For Each s As String In {"INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJland, PJland3, PJwcd, PJvorkalk) VALUES (995931, 'Kostentest', 'KT', 'A', 'A', 'EUR', 995932)",
                                 "INSERT INTO GEWERKE (GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr, GEWbezeichnung) VALUES (995931, '', '2', '201', 'Baumeister')",
                                 "INSERT INTO MIVILOR (STstoreid, STtitel, STfilename, STfiletype) VALUES (995932, 'Vorkalkulation', 'kalk995931.xlsx', 'xlsx')"}
            Call New OleDbCommand(s, gCnn).ExecuteNonQuery()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
        gFilePath = mFilePath
        If Directory.Exists(mOrdner) Then Directory.Delete(mOrdner, True)
    End Sub

    Private Shared Sub Aufräumen()
        For Each s As String In {"PROJEKT WHERE PJprojektnr = 995931", "GEWERKE WHERE GEWprojektnr = 995931", "MIVILOR WHERE STstoreid = 995932"}
            syFunktionen.OleCommand(New OleDbCommand("DELETE FROM " & s, gCnn), "TEST")
        Next
    End Sub

    ' wie der Bereich Kosten (CTL_Projekte_KM): init, dann show
    Private Shared Function Laden(ByVal frm As Form, ByVal nMeldungen As List(Of String)) As GUI.Gewerke_LST_GEWprojektnr
        Dim gesehen As New HashSet(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, nMeldungen) Then Exit For
                                   If f.Modal Then nMeldungen.Add(f.Text) : f.Close() : Exit For
                               Next
                           End Sub
        Dim lst As New GUI.Gewerke_LST_GEWprojektnr
        frm.Size = New Drawing.Size(1000, 700)
        frm.Controls.Add(lst)
        frm.Show()
        t.Start()
        lst.Gewerke_LST_GEWprojektnr_init(PJ)
        lst.Gewerke_LST_GEWprojektnr_show(PJ)
        t.Stop()
        t.Dispose()
        Return lst
    End Function

    <Fact>
    Public Sub Kostenplan_LädtDieGewerkeDesProjekts()
        Dim mMeldungen As New List(Of String)
        Using frm As New Form, lst As GUI.Gewerke_LST_GEWprojektnr = Laden(frm, mMeldungen)
            Assert.Empty(mMeldungen)
            Dim grid = CType(lst.Controls.Find("UltraGrid1", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
            Assert.Contains("201", grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Gew.Nr.").Value)))
            Dim tb = CType(GetType(GUI.Gewerke_LST_GEWprojektnr).GetProperty("Toolbar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(lst), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
            Assert.Equal("EUR", CType(tb.Tools("Umrechnen"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).Value)
        End Using
    End Sub

    <Fact>
    Public Sub KalkExportieren_SchreibtDieVorkalkulationInDieGewählteDatei()
        Dim mMeldungen As New List(Of String)
        Dim sZiel As String = Path.Combine(mOrdner, "export.xlsx")
        Using frm As New Form, lst As GUI.Gewerke_LST_GEWprojektnr = Laden(frm, mMeldungen)
            Assert.Empty(mMeldungen)
            ' das Menü gehört zum Knopf KALK; im Speichern-Dialog wird die Zieldatei eingetragen
            Dim kalk = lst.Controls.Find("cmdKALK", True)(0)
            Dim menü = kalk.ContextMenu.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "KALK exportieren")
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal Then
                                           t.Stop()
                                           mMeldungen.Add(f.Text)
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
        Assert.Equal("Vorkalkulation 995931", File.ReadAllText(sZiel))
    End Sub
End Class
