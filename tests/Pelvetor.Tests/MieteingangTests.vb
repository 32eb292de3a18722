Imports OleDb
Imports Xunit
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Zahlungseingang einer Vorschreibung (Mvertrag_ZA_LST): die Eingabezeile ist mit dem offenen Betrag
''' vorbelegt; nur was der Benutzer darin eingibt, wird zur Zahlung, ein bloßes Durchgehen nicht.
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

    <Fact>
    Public Sub Zahlungseingang_NurDieEingegebeneZahlungWirdGebucht()
        ' Meldungsfenster (etwa die Frage nach dem Aufteilen eines Mehrbetrags) werden notiert und geschlossen
        Dim mMeldungen As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, mMeldungen) Then Exit For
                                   If f.Modal Then
                                       mMeldungen.Add(f.Text)
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        gCmdRC = ""
        Dim frm As New Form With {.Size = New Drawing.Size(600, 300)}
        Dim dlg As New GUI.Mvertrag_ZA_LST
        frm.Controls.Add(dlg)
        dlg.Initialisieren(MV, mMonat, 935)
        dlg.Dock = DockStyle.Fill
        frm.Show()
        Dim grid = CType(dlg.Controls.Find("UltraGrid1", True)(0), UltraGrid)
        Dim view = CType(grid.Controls(0), DataGridView)
        ' die vorbelegte Eingabezeile (oben) nur durchgehen, dann darin Datum und Betrag eingeben
        Eingabe(grid, 0, "Betrag", Nothing)
        Eingabe(grid, 0, "Datum", New Date(2024, 3, 15).ToShortDateString)
        Eingabe(grid, view.CurrentCell.RowIndex, "Betrag", "500")
        CType(dlg.Controls.Find("cmdOK", True)(0), Button).PerformClick()
        t.Dispose()
        frm.Dispose()
        Assert.Empty(mMeldungen)
        Assert.Equal("ok", gCmdRC)
        Dim l As New List(Of String)
        Using r = New OleDbCommand("SELECT MVZdatum, MVZbetrag FROM MVERTRAG_ZA WHERE MVZvertragsnr = " & MV, gCnn).ExecuteReader()
            While r.Read()
                l.Add(CDate(r(0)).ToString("yyyy-MM-dd") & "=" & CDec(r(1)).ToString("0.00", Globalization.CultureInfo.InvariantCulture))
            End While
        End Using
        Assert.Equal({"2024-03-15=500.00"}, l)
    End Sub
End Class
