Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Einheitenliste eines Projekts (Top_LST_TOPprojektnr) zeigt nach einer Änderung am Verkaufsstatus
''' (Top_status_Update_TOPvkstatus, UpdateStatusInView) den neuen Status der Einheit.
''' </summary>
<Collection("Datenbank")>
Public Class EinheitenTests
    Implements IDisposable

    Private Const PJ As Long = 995401

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        For Each s As String In {"INSERT INTO PROJEKT (PJprojektnr, PJname, PJbereich) VALUES (?, 'Statustest', 'VK')",
                                 "INSERT INTO TOPS (TOPprojektnr, TOPeinheitennr, TOPehstatus) VALUES (?, 'E1', '1')"}
            Dim cmd As New OleDbCommand(s, gCnn)
            cmd.Parameters.AddWithValue("?", PJ)
            cmd.ExecuteNonQuery()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM TOPS WHERE TOPprojektnr = " & PJ, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM PROJEKT WHERE PJprojektnr = " & PJ, gCnn), "TEST")
    End Sub

    <Fact>
    Public Sub Statusänderung_ZeigtNeuenStatusDerEinheit()
        Using l As New GUI.Top_LST_TOPprojektnr
            l.Top_LST_TOPprojektnr_show(PJ, "VK")
            Dim grid = CType(l.Controls.Find("UltraGrid1", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
            Assert.Equal("frei", CStr(grid.Rows(0).Cells("Status").Value))
            syFunktionen.OleCommand(New OleDbCommand("UPDATE TOPS SET TOPehstatus = '3' WHERE TOPprojektnr = " & PJ, gCnn), "TEST")
            l.UpdateStatusInView(New GUI.TOP_STATUS_Args(New GBO.TOP_STATUS With {.TSTprojektnr = PJ, .TSTeinheitennr = "E1"}))
            Assert.Equal("reserviert", CStr(grid.Rows(0).Cells("Status").Value))
        End Using
    End Sub
End Class
