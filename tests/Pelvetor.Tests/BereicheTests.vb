Imports Xunit
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Bereiche des Hauptfensters (CTL_ mit DockManager) laden ihre Listen in DockMgr_PaneDisplayed.
''' Der Start zeigt das Fenster vor der Anmeldung; ein Bereich, den ein Werkzeug danach nach vorn holt
''' (Main2010, "CODE"), lädt seine Listen dann.
''' </summary>
<Collection("Datenbank")>
Public Class BereicheTests

    <Fact>
    Public Sub Codetabelle_NachDerAnmeldungNachVornGeholt_LädtIhreListe()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = ""
        Using frm As New Form With {.Size = New Drawing.Size(900, 600)}
            ' wie im Hauptfenster: der Hintergrund vor den Bereichen
            Dim hintergrund As New Panel With {.Dock = DockStyle.Fill}
            Dim ctl As New CTL_Codetabelle With {.Dock = DockStyle.Fill}
            frm.Controls.Add(hintergrund)
            frm.Controls.Add(ctl)
            frm.Show()
            Application.DoEvents()
            ' Anmeldung, dann das Werkzeug
            gWinUser = "pelvetor"
            ctl.BringToFront()
            Application.DoEvents()
            ' die Liste der Codetabellen zeigt die Tabellen der Benutzer
            Dim grid = CType(ctl.Controls.Find("Code_LST_CTKcodename1", True)(0).Controls.Find("UltraGrid1", True)(0), UltraGrid)
            Assert.NotEqual(0, CType(grid.Controls(0), DataGridView).RowCount)
        End Using
    End Sub
End Class
