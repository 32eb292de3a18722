Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Stammdaten und Protokoll, wie sie der Benutzer mit allen Rechten pflegt: Indexwerte (MIX),
''' neue Codegruppe, Mitglieder einer Gruppe, Protokoll Bereich System und die Adresssuche.
''' </summary>
<Collection("Datenbank")>
Public Class StammdatenAblaufTests
    Implements IDisposable

    ''' <summary>
    ''' Two distinct address numbers, because the export test needs two addresses at once.
    ''' </summary>
    Private Const AD As Long = 996301
    Private Const AD2 As Long = 996302

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        GBO.A_BO.InitCodetabelle("")
        ' Cleanup runs after the code tables are loaded and before any test inserts, removing
        ' leftovers that would otherwise turn "exactly one row" checks into two.
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Each delete targets only the marker values the tests write: index 'I15', code 'I15TEST',
        ' group 'I15', the two address numbers and the single log entry.
        Sql("DELETE FROM VPV WHERE VPVvpi = 'I15'")
        Sql("DELETE FROM CODE WHERE CTKcodename = 'I15TEST'")
        Sql("DELETE FROM GRUPPE_MBR WHERE GRMgruppe = 'I15'")
        Sql("DELETE FROM ADRESSE WHERE ADadnr = ?", AD)
        Sql("DELETE FROM ADRESSE WHERE ADadnr = ?", AD2)
        Sql("DELETE FROM PGMLOG WHERE LOGentry = 'Log-In  |  I15'")
    End Sub

    ''' <summary>
    ''' Same positional binding as before: values in nWerte fill the "?" markers in order.
    ''' </summary>
    Private Shared Sub Sql(ByVal nSql As String, ByVal ParamArray nWerte() As Object)
        Dim cmd As New OleDbCommand(nSql, gCnn)
        For Each w As Object In nWerte
            cmd.Parameters.AddWithValue("?", w)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' GetProperty without IgnoreCase is case-sensitive, which is why the tests spell both
    ''' "Ultragrid1" and "UltraGrid1" as each control names them.
    ''' </summary>
    Private Shared Function Feld(Of T)(ByVal nObjekt As Object, ByVal nName As String) As T
        Return CType(nObjekt.GetType().GetProperty(nName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(nObjekt), T)
    End Function

    <Fact>
    Public Sub Indexwerte_BenutzerMitAllenRechten_ÄndertUndSpeichert()
        ' One index value of 100 for January 2026; the test changes it to 104.5 through the grid.
        Sql("INSERT INTO VPV (VPVvpi, VPVmonat, VPVwert) VALUES ('I15', ?, 100)", New Date(2026, 1, 1))
        Using lst As New GUI.VPV_LST_VPVguid, frm As New Form
            frm.Controls.Add(lst)
            frm.Show()
            lst.VPV_LST_VPVguid_show()
            Dim grid = Feld(Of UltraGrid)(lst, "Ultragrid1")
            ' First throws if no row shows index I15; the value is set straight on the grid cell,
            ' as an edit would.
            grid.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("Index").Value) = "I15").Cells("Wert").Value = 104.5D
            Feld(Of Button)(lst, "cmdOK").PerformClick()
        End Using
        ' Reads the stored value directly from the table, so the check does not depend on the list
        ' reloading it.
        Assert.Equal(104.5D, CDec(New OleDbCommand("SELECT VPVwert FROM VPV WHERE VPVvpi = 'I15'", gCnn).ExecuteScalar()))
    End Sub

    <Fact>
    Public Sub NeueCodegruppe_OhneSortierfeld_WirdGespeichert()
        Dim mMeldungen As New List(Of String)
        Using t As New Meldungen(mMeldungen), dtl As New GUI.CODE_DTL, frm As New Form
            frm.Controls.Add(dtl)
            ' CODE_Args(Nothing) opens the mask for a new code group; here the control is added to
            ' the form before show is called.
            dtl.CODE_DTL_show(Nothing, New GUI.CODE_Args(Nothing))
            frm.Show()
            Feld(Of Control)(dtl, "TxtCTKcodename").Text = "I15TEST"
            Feld(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(dtl, "TxtCTKcodeart").Value = "A"
            Feld(Of Control)(dtl, "TxtCTKtxt1").Text = "Bezeichnung"
            ' No sort field was filled before saving, which is the case the test name describes.
            Feld(Of Button)(dtl, "cmdOK").PerformClick()
        End Using
        Assert.Empty(mMeldungen)
        Dim c As GBO.CODE = New GBO.CODE().Read_CODE("I15TEST")
        Assert.Equal("A", c.CTKcodeart)
        Assert.Equal("Bezeichnung", c.CTKtxt1)
    End Sub

    <Fact>
    Public Sub Gruppenmitglieder_NachSuchbegriff_ListeZeigtSie()
        ' ADsube 'I15 Mitglied' is what the list shows in its Suchbegriff column.
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADznf1) VALUES (?, 'I15 Mitglied', 'Mitglied')", AD)
        ' Group type 'A', project 0 and group 'I15' are the same three values passed to the list
        ' below, so the list must find exactly this member.
        Sql("INSERT INTO GRUPPE_MBR (GRMhgruppe, GRMprojektnr, GRMgruppe, GRMadnr) VALUES ('A', 0, 'I15', ?)", AD)
        Dim mMeldungen As New List(Of String)
        Using t As New Meldungen(mMeldungen), lst As New GUI.Gruppe_mbr_LST_GRMgruppe, frm As New Form
            frm.Controls.Add(lst)
            frm.Show()
            lst.Gruppe_mbr_LST_GRMgruppe_show("A", 0, "I15")
            Dim grid = Feld(Of UltraGrid)(lst, "UltraGrid1")
            Assert.Equal({"I15 Mitglied"}, grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Suchbegriff").Value)))
        End Using
        Assert.Empty(mMeldungen)
    End Sub

    <Fact>
    Public Sub Programmprotokoll_BereichSystem_ZeigtDieAnmeldung()
        ' Writes a log entry for today, whose text Dispose deletes again.
        GBO.A_BO.PelvetorLog("Log-In  |  I15", "")
        Using lst As New GUI.Abfrage_MELLATRA_Journal, frm As New Form
            frm.Controls.Add(lst)
            frm.Show()
            ' Nothing as the end date, so the list runs from today without an upper limit.
            lst.Logdatei_anzeigen_show("LOG", Today, Nothing)
            Dim grid = Feld(Of UltraGrid)(lst, "UltraGrid1")
            Assert.Contains("Log-In  |  I15", grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Eintrag").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub Programmprotokoll_BisDatum_BegrenztDieEinträge()
        GBO.A_BO.PelvetorLog("Log-In  |  I15", "")
        Using lst As New GUI.Abfrage_MELLATRA_Journal, frm As New Form
            frm.Controls.Add(lst)
            frm.Show()
            Dim grid = Feld(Of UltraGrid)(lst, "UltraGrid1")
            ' bis gestern: der heutige Eintrag gehört nicht dazu
            lst.Logdatei_anzeigen_show("LOG", Today.AddDays(-3), Today.AddDays(-1))
            Assert.DoesNotContain("Log-In  |  I15", grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Eintrag").Value)))
            ' bis heute: der Tag des Bis-Datums gehört dazu
            lst.Logdatei_anzeigen_show("LOG", Today.AddDays(-3), Today)
            Assert.Contains("Log-In  |  I15", grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Eintrag").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub Adresssuche_AufrufPerTaste_FindetDieAdresse()
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADort) VALUES (?, 'I15 Suchtest', 'Graz')", AD)
        Dim mMeldungen As New List(Of String)
        Using t As New Meldungen(mMeldungen)
            ' Creating this object opens the search form; the variable itself is not used
            ' afterwards.
            Dim aufruf As New GUI.Adresse_SUCHEN_show("FT")
            ' The title must match exactly, including its two leading spaces; Last picks the most
            ' recent matching form in the OpenForms collection.
            Dim suche As Form = Application.OpenForms.Cast(Of Form).Last(Function(f) f.Text = "  Adressen suchen")
            ' Single throws unless the form holds exactly one search control.
            Dim maske As Control = suche.Controls.OfType(Of GUI.Adresse_SUCHEN).Single()
            Feld(Of Control)(maske, "xAnfang").Text = "I15 Such"
            Feld(Of Button)(maske, "cmdSearch").PerformClick()
            Dim grid = Feld(Of UltraGrid)(maske, "Ultragrid1")
            ' Exactly one hit is expected, so another address starting with "I15 Such" would fail
            ' the test.
            Assert.Equal({"I15 Suchtest"}, grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Suchbegriff").Value)))
            suche.Close()
        End Using
        Assert.Empty(mMeldungen)
    End Sub

    <Fact>
    Public Sub Adresssuche_DreiBegriffeMitDoppeltemLeerzeichen_FindetDieAdresse()
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADort) VALUES (?, 'I15 Suchtest', 'Graz')", AD)
        Dim mMeldungen As New List(Of String)
        Using t As New Meldungen(mMeldungen)
            Dim aufruf As New GUI.Adresse_SUCHEN_show("FT")
            Dim suche As Form = Application.OpenForms.Cast(Of Form).Last(Function(f) f.Text = "  Adressen suchen")
            Dim maske As Control = suche.Controls.OfType(Of GUI.Adresse_SUCHEN).Single()
            ' Three terms separated by a double space: "I15" and "Suchtest" match ADsube and
            ' "Graz" matches ADort; the empty term between the spaces must not prevent the hit.
            Feld(Of Control)(maske, "xAnfang").Text = "I15  Suchtest Graz"
            Feld(Of Button)(maske, "cmdSearch").PerformClick()
            Dim grid = Feld(Of UltraGrid)(maske, "Ultragrid1")
            Assert.Equal({"I15 Suchtest"}, grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Suchbegriff").Value)))
            suche.Close()
        End Using
        Assert.Empty(mMeldungen)
    End Sub

    <Fact>
    Public Sub Adresssuche_SortiertUndGefiltert_ExportNimmtDieGezeigteAdresse()
        ' Two addresses sharing the prefix "I15 Export", so sorting and filtering have something
        ' to choose between.
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADort) VALUES (?, 'I15 Export A', 'Graz')", AD)
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADort) VALUES (?, 'I15 Export B', 'Graz')", AD2)
        Dim mMeldungen As New List(Of String)
        Using t As New Meldungen(mMeldungen)
            Dim aufruf As New GUI.Adresse_SUCHEN_show("FT")
            Dim suche As Form = Application.OpenForms.Cast(Of Form).Last(Function(f) f.Text = "  Adressen suchen")
            Dim suchmaske As Control = suche.Controls.OfType(Of GUI.Adresse_SUCHEN).Single()
            Feld(Of Control)(suchmaske, "xAnfang").Text = "I15 Export"
            Feld(Of Button)(suchmaske, "cmdSearch").PerformClick()
            Dim grid = Feld(Of UltraGrid)(suchmaske, "Ultragrid1")
            ' absteigend sortiert und nur B gezeigt: B steht oben, A darunter ausgefiltert
            grid.DisplayLayout.Bands(0).SortedColumns.Add(grid.DisplayLayout.Bands(0).Columns("Suchbegriff"), True)
            ' Filters the grid down to B only, so A stays loaded but hidden.
            grid.DisplayLayout.Bands(0).ColumnFilters("Suchbegriff").FilterConditions.Add(FilterComparisionOperator.Equals, "I15 Export B")
            ' "Export Details" füllt mit LadeDatenExport die Liste UltraGrid2, die es exportiert (ohne den
            ' Speichern-Dialog, den Mono offen halten kann)
            GetType(GUI.Adresse_SUCHEN).GetMethod("LadeDatenExport", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(suchmaske, Nothing)
            Dim export = Feld(Of UltraGrid)(suchmaske, "UltraGrid2")
            ' The export grid must hold exactly B, meaning the export follows the rows the
            ' filtered search grid shows.
            Assert.Equal({"I15 Export B"}, export.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Suchbegriff").Value)))
            suche.Close()
        End Using
    End Sub
End Class
