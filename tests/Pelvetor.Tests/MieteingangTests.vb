Imports OleDb
Imports Xunit
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Zahlungseingang einer Vorschreibung (Mvertrag_ZA_LST): die Eingabezeile ist mit dem offenen Betrag
''' vorbelegt; nur was der Benutzer darin eingibt, wird zur Zahlung, ein bloßes Durchgehen nicht. Ein zweiter
''' Eingang im Monat liest die früheren (der Monat steht als deutsches Datum im SQL) und zählt sie mit.
''' Die Vorschreibung (MVERTRAG_VS_Gen) halbiert bei halber Miete auch Steuer und Summe der Einheit und
''' schreibt einen Vertrag, der in der Monatsmitte endet, in seinem letzten Monat noch vor.
''' </summary>
<Collection("Datenbank")>
Public Class MieteingangTests
    Implements IDisposable

    Private Const MV As Long = 995801
    Private Const MV2 As Long = 995802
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
        For Each s As String In {"MVERTRAG WHERE MVKvertragsnr", "MVERTRAG_TOP WHERE MVTvertragsnr", "MVERTRAG_VS WHERE MVVvertragsnr", "MVERTRAG_VST WHERE MVSvertragsnr"}
            syFunktionen.OleCommand(New OleDbCommand("DELETE FROM " & s & " = " & MV2, gCnn), "TEST")
        Next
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

    ' erstellt die Vorschreibung des Monats für den Vertrag MV2, wie der Benutzer es tut
    Private Shared Sub Vorschreiben(ByVal nMonat As Date, ByVal nHalbeMiete As Boolean)
        Keine(Maske.Meldungen(Sub()
                                  Using frm As New Form
                                      Dim dlg As New GUI.MVERTRAG_VS_Gen
                                      frm.Controls.Add(dlg)
                                      dlg.MVERTRAG_VS_Gen_show(MV2, "Mieter")
                                      frm.Show()
                                      CType(Feld(dlg, "xxxMonat"), Infragistics.Win.UltraWinEditors.UltraDateTimeEditor).Value = nMonat
                                      CType(Feld(dlg, "chkXXXhalbemiete"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = nHalbeMiete
                                      Klicken(dlg, "cmdOK")
                                  End Using
                              End Sub))
    End Sub

    <Fact>
    Public Sub Vorschreibung_HalbeMieteDerEinheitUndLetzterMonatEinesVertrags()
        ' Vertrag vom 1.3. bis 15.5.2024, monatlich, eine Einheit mit 500 netto, 100 Steuer, 600 brutto
        Ausführen("INSERT INTO MVERTRAG (MVKvertragsnr, MVKbeginn, MVKende, MVKintervall, MVKtopstatus) VALUES (?, ?, ?, 'M', '0')", MV2, New Date(2024, 3, 1), New Date(2024, 5, 15))
        Ausführen("INSERT INTO MVERTRAG_TOP (MVTvertragsnr, MVTeinheitennr, MVTnetto, MVTmwstproz, MVTmwst, MVTbrutto) VALUES (?, 'T1', 500, 20, 100, 600)", MV2)
        Vorschreiben(New Date(2024, 3, 1), True)
        Using r = New OleDbCommand("SELECT MVSnetto, MVSmwst, MVSbrutto, MVSbruttoG FROM MVERTRAG_VST WHERE MVSvertragsnr = " & MV2, gCnn).ExecuteReader()
            Assert.True(r.Read())
            Assert.Equal({250D, 50D, 300D, 300D}, {CDec(r(0)), CDec(r(1)), CDec(r(2)), CDec(r(3))})
        End Using
        Vorschreiben(New Date(2024, 5, 1), False)
        Assert.Equal(600D, CDec(Wert("SELECT MVVbruttoG FROM MVERTRAG_VS WHERE MVVvertragsnr = ? AND MVVmonat = ?", MV2, New Date(2024, 5, 1))))
    End Sub

    <Fact>
    Public Sub Zahlungseingang_NurDerMehrbetragGehtAufOffeneMonate()
        ' 1200 auf die 935 des März: 935 bleiben im März, die 265 darüber gehen auf den offenen April
        Dim cmd As New OleDbCommand("INSERT INTO MVERTRAG_VS (MVVvertragsnr, MVVmonat, MVVbruttoG) VALUES (?, ?, 935)", gCnn)
        cmd.Parameters.AddWithValue("?", MV)
        cmd.Parameters.AddWithValue("?", mMonat.AddMonths(1))
        cmd.ExecuteNonQuery()
        Assert.Equal({"Betrag aufteilen: Sollen der Mehrbetrag auf offene Positionen aufgeteilt werden?"}, Eingang(935, False, "1200"))
        Dim l As New List(Of Decimal)
        Using r = New OleDbCommand("SELECT MVVbezahlt FROM MVERTRAG_VS WHERE MVVvertragsnr = " & MV & " ORDER BY MVVmonat", gCnn).ExecuteReader()
            While r.Read()
                l.Add(CDec(r(0)))
            End While
        End Using
        Assert.Equal({935D, 265D}, l)
    End Sub
End Class
