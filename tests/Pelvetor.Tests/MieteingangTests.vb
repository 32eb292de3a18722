Imports OleDb
Imports Xunit
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Zahlungseingang einer Vorschreibung (Mvertrag_ZA_LST): die Eingabezeile ist mit dem offenen Betrag
''' vorbelegt; nur was der Benutzer darin eingibt, wird zur Zahlung, ein bloßes Durchgehen nicht. Ein zweiter
''' Eingang im Monat liest die früheren (der Monat steht als deutsches Datum im SQL) und zählt sie mit.
''' </summary>
<Collection("Datenbank")>
Public Class MieteingangTests
    Implements IDisposable

    Private Const MV As Long = 995801
    Private ReadOnly mMonat As New Date(2024, 3, 1)

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        Dim cmd As New OleDbCommand("INSERT INTO MVERTRAG_VS (MVVvertragsnr, MVVmonat, MVVbruttoG) VALUES (?, ?, 935)", gCnn)
        cmd.Parameters.AddWithValue("?", MV)
        cmd.Parameters.AddWithValue("?", mMonat)
        cmd.ExecuteNonQuery()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM MVERTRAG_ZA WHERE MVZvertragsnr = " & MV, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM MVERTRAG_VS WHERE MVVvertragsnr = " & MV, gCnn), "TEST")
    End Sub

    ' geht in die Zelle (Zeile, Spalte), tippt den Text (Nothing: nichts) und geht mit Tab weiter
    Private Shared Sub Eingabe(ByVal grid As UltraGrid, ByVal nZeile As Integer, ByVal nSpalte As String, ByVal nText As String)
        Dim view = CType(grid.Controls(0), DataGridView)
        view.CurrentCell = view(view.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = nSpalte).Index, nZeile)
        view.BeginEdit(True)
        If nText IsNot Nothing Then view.EditingControl.Text = nText
        grid.PerformAction(UltraGridAction.NextCell)
        Application.DoEvents()
    End Sub

    ' öffnet den Zahlungseingang des Monats (offen nOffen), gibt in der vorbelegten Eingabezeile (oben) Datum
    ' und Betrag ein (zuvor nur durchgehen, falls nDurchgehen) und speichert; gibt die Meldungen zurück
    Private Function Eingang(ByVal nOffen As Double, ByVal nDurchgehen As Boolean, ByVal nBetrag As String) As List(Of String)
        gCmdRC = ""
        Dim l = Maske.Meldungen(Sub()
                                    Using frm As New Form With {.Size = New Drawing.Size(600, 300)}
                                        Dim dlg As New GUI.Mvertrag_ZA_LST
                                        frm.Controls.Add(dlg)
                                        dlg.Initialisieren(MV, mMonat, nOffen)
                                        dlg.Dock = DockStyle.Fill
                                        frm.Show()
                                        Dim grid = CType(dlg.Controls.Find("UltraGrid1", True)(0), UltraGrid)
                                        If nDurchgehen Then Eingabe(grid, 0, "Betrag", Nothing)
                                        Eingabe(grid, 0, "Datum", New Date(2024, 3, 15).ToShortDateString)
                                        Eingabe(grid, CType(grid.Controls(0), DataGridView).CurrentCell.RowIndex, "Betrag", nBetrag)
                                        CType(dlg.Controls.Find("cmdOK", True)(0), Button).PerformClick()
                                    End Using
                                End Sub)
        If gCmdRC <> "ok" Then l.Add("gCmdRC " & gCmdRC)
        Return l
    End Function

    <Fact>
    Public Sub Zahlungseingang_NurDieEingegebeneZahlungWirdGebucht()
        Assert.Empty(Eingang(935, True, "500"))
        Dim l As New List(Of String)
        Using r = New OleDbCommand("SELECT MVZdatum, MVZbetrag FROM MVERTRAG_ZA WHERE MVZvertragsnr = " & MV, gCnn).ExecuteReader()
            While r.Read()
                l.Add(CDate(r(0)).ToString("yyyy-MM-dd") & "=" & CDec(r(1)).ToString("0.00", Globalization.CultureInfo.InvariantCulture))
            End While
        End Using
        Assert.Equal({"2024-03-15=500.00"}, l)
    End Sub

    <Fact>
    Public Sub Zahlungseingang_ZweiterEingangEinesMonatsZaehltDenErsten()
        ' von 1045 gehen im Monat 500, dann 545 ein: bezahlt sind 1045
        syFunktionen.OleCommand(New OleDbCommand("UPDATE MVERTRAG_VS SET MVVbruttoG = 1045 WHERE MVVvertragsnr = " & MV, gCnn), "TEST")
        Assert.Empty(Eingang(1045, False, "500"))
        Assert.Empty(Eingang(1045, False, "545"))
        Assert.Equal(1045D, CDec(New OleDbCommand("SELECT MVVbezahlt FROM MVERTRAG_VS WHERE MVVvertragsnr = " & MV, gCnn).ExecuteScalar()))
    End Sub
End Class
