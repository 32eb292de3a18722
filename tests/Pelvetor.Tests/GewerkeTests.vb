Imports OleDb
Imports Xunit
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA.syKonstanten

''' <summary>Fertigstellung im Gewerk (GEWERKE_DTL): im Raster geänderte und neue Zeilen landen in GEWFST.</summary>
<Collection("Datenbank")>
Public Class GewerkeTests
    Implements IDisposable
    Private Const PJ As Long = 995302
    Public Sub New()
        Call New VELLENIA.dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        For Each m As Integer In {1, 2}
            Dim f As New GBO.GEWFST With {.GFSprojektnr = PJ, .GFSgewgruppe = "T1", .GFSgewerknr = "T01", .GFSdat = New Date(2024, m, 1), .GFSfstproz = m * 10}
            Assert.True(f.Insert_GEWFST(f))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        VELLENIA.syFunktionen.OleCommand(New OleDbCommand("DELETE FROM GEWFST WHERE GFSprojektnr = " & PJ, gCnn), "TEST")
    End Sub

    ' tippt in die Zelle (Zeile, Spalte) und geht wie mit der Tastatur weiter
    Private Shared Sub Tippen(ByVal grid As UltraGrid, ByVal nZeile As Integer, ByVal nSpalte As Integer, ByVal nText As String, ByVal nWeiter As UltraGridAction)
        Dim view = CType(grid.Controls(0), DataGridView)
        view.CurrentCell = view(nSpalte, nZeile)
        view.BeginEdit(True)
        view.EditingControl.Text = nText
        grid.PerformAction(nWeiter)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Fertigstellung_ÄnderungUndNeueZeileWerdenGespeichert()
        Using dtl As New GUI.GEWERKE_DTL, frm As New Form
            ' das Gewerk wie nach GEWERKE_DTL_show, das (sonst unsichtbare) Raster auf einem Fenster
            CType(dtl.Controls.Find("txtGEWprojektnr", True)(0), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = PJ
            dtl.Controls.Find("txtGEWgewgruppe", True)(0).Text = "T1"
            dtl.Controls.Find("txtGEWgewerknr", True)(0).Text = "T01"
            Dim grid = CType(dtl.Controls.Find("Fertigstellung", True)(0), UltraGrid)
            frm.Controls.Add(grid)
            grid.Visible = True
            frm.Show()
            GetType(GUI.GEWERKE_DTL).GetMethod("Fertigstellung_einlesen", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dtl, Nothing)
            ' Zeile 0 ist der Februar (neuestes Datum oben): Datum und Prozent ändern, mit Pfeil nach unten weiter
            Tippen(grid, 0, 0, New Date(2024, 3, 15).ToShortDateString, UltraGridAction.NextCell)
            Tippen(grid, 0, 1, "35", UltraGridAction.BelowCell)
            ' Vorlagezeile (Zeile 2): Datum, dann Prozent in der neuen Zeile, mit Pfeil nach oben weiter
            Tippen(grid, 2, 0, New Date(2024, 5, 20).ToShortDateString, UltraGridAction.NextCell)
            Tippen(grid, 2, 1, "50", UltraGridAction.AboveCell)
            Dim l As New GBO.GEWFSTListe
            l.Load_GEWFST_Liste("", "WHERE GFSprojektnr = " & PJ & " ORDER BY GFSdat")
            Assert.Equal({"2024-01-01=10", "2024-03-01=35", "2024-05-01=50"},
                         Enumerable.Range(1, l.Count_GEWFST).Select(Function(i) l.Get_GEWFST(i).GFSdat.ToString("yyyy-MM-dd") & "=" & l.Get_GEWFST(i).GFSfstproz.ToString("0")))
        End Using
    End Sub
End Class
