Imports Xunit
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Lieferantenbewertung einer Adresse: der Benutzer ändert eine Bewertung in der Liste und schließt
''' die Zeile ab; gespeichert wird die geänderte Bewertung, keine zweite.
''' </summary>
<Collection("Datenbank")>
Public Class LieferantenbewertungTests
    Implements IDisposable

    Private Const AD As Long = 996346

    Public Sub New()
        Maske.Anmelden()
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Maske.Ausführen("DELETE FROM AD_LB WHERE ALBadnr = ?", AD)
    End Sub

    <Fact>
    Public Sub DatumGeändert_BewertungWirdGeändertNichtVerdoppelt()
        Maske.Ausführen("INSERT INTO AD_LB (ALBadnr, ALBdatum, ALBjahr, ALBpreis, ALBgesamt, ALBuser) VALUES (?, ?, '2024', 2, 2, 'pelvetor')", AD, #3/1/2024#)
        Dim lb As New GUI.Adresse_Lieferantenbewertung
        Dim f As Form = Maske.Fenster(lb, "Lieferantenbewertung")
        Try
            Maske.Keine(Maske.Meldungen(Sub()
                                            lb.Adresse_Lieferantenbewertung_show(AD)
                                            ' in die Zelle Datum der Bewertung (über ihr steht die Zeile für neue), das neue Datum
                                            ' tippen, weiter und die Zeile abschließen
                                            Dim grid = CType(Maske.Feld(lb, "UltraGrid1"), UltraGrid)
                                            Dim view = CType(grid.Controls(0), DataGridView)
                                            Dim spalte As Integer = view.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = "Datum").Index
                                            view.CurrentCell = view(spalte, Enumerable.Range(0, view.RowCount).First(Function(i) CStr(view(spalte, i).FormattedValue) = "01.03.2024"))
                                            view.BeginEdit(True)
                                            view.EditingControl.Text = "15.04.2024"
                                            grid.PerformAction(UltraGridAction.NextCell)
                                            grid.PerformAction(UltraGridAction.CommitRow)
                                            Application.DoEvents()
                                        End Sub))
        Finally
            f.Close()
        End Try
        Assert.Equal(1, CInt(Maske.Wert("SELECT COUNT(*) FROM AD_LB WHERE ALBadnr = ?", AD)))
        Assert.Equal(#4/15/2024#, CDate(Maske.Wert("SELECT ALBdatum FROM AD_LB WHERE ALBadnr = ?", AD)))
    End Sub
End Class
