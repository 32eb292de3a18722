Imports Xunit
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Listen und Masken zu Eingangsrechnungen: die Lieferanten der Schnellerfassung (ER_LIEF_LST) schreiben
''' jede übernommene Zeile sofort in die Datenbank; die Dokumentauswahl (Dokumente_auswählen) gibt die
''' angehakten Dokumente zurück; ein neuer Abzug einer Rechnung (ER_EINBEHALTE_DTL) ohne Nummer bekommt die
''' nächste Nummer seiner Rechnung.
''' </summary>
<Collection("Datenbank")>
Public Class EingangsrechnungZuordnungenTests
    Implements IDisposable

    ''' <summary>
    ''' Fixed keys for the rows each test creates. PJ is the project, AD1 and AD2 are two addresses
    ''' paired with it in ER_LIEF, and WV is the contract number of the deduction test. Dispose
    ''' deletes by exactly these keys.
    ''' </summary>
    Private Const PJ As Long = 996461
    Private Const AD1 As Long = 996462
    Private Const AD2 As Long = 996463
    Private Const WV As Long = 996464

    ''' <summary>
    ''' Dispose runs before each test as well as after it, so rows left by an aborted earlier run
    ''' cannot turn an insert into a duplicate or change a count.
    ''' </summary>
    Public Sub New()
        Maske.Anmelden()
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Maske.Ausführen("DELETE FROM ER_LIEF WHERE ERLprojektnr = ?", PJ)
        Maske.Ausführen("DELETE FROM MIVILOR WHERE SThnr = ?", PJ)
        Maske.Ausführen("DELETE FROM ER_EINBEHALTE WHERE EREwvnr = ?", WV)
    End Sub

    ' geht in die Zelle (Zeile, Spalte) und tippt den Text
    Private Shared Sub Eingabe(ByVal grid As UltraGrid, ByVal nZeile As UltraGridRow, ByVal nSpalte As String, ByVal nText As String)
        ' Typing goes through the DataGridView that the UltraGrid holds as its first child
        ' control. ActiveRow must be set first, because the target cell takes its row index from
        ' the view's current cell. The column matches by name or by header text. NextCell leaves
        ' the cell so the typed value is committed, and DoEvents lets the queued row handlers run
        ' before the caller continues.
        Dim view = CType(grid.Controls(0), DataGridView)
        grid.ActiveRow = nZeile
        view.CurrentCell = view(view.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Name = nSpalte OrElse c.HeaderText = nSpalte).Index, view.CurrentCell.RowIndex)
        view.BeginEdit(True)
        view.EditingControl.Text = nText
        grid.PerformAction(UltraGridAction.NextCell)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Searches the whole control tree below the mask. If no control has that name, the index 0
    ''' throws instead of returning Nothing.
    ''' </summary>
    Private Shared Function Raster(ByVal nMaske As Control, ByVal nName As String) As UltraGrid
        Return CType(nMaske.Controls.Find(nName, True)(0), UltraGrid)
    End Function

    <Fact>
    Public Sub Lieferant_AufVorhandenesPaarGeändert_AlterEintragBleibt()
        ' Both pairs exist from the start. Changing the AD1 row to AD2 would therefore produce a
        ' second PJ/AD2 pair. The test expects a message, and one row of each pair afterwards, so
        ' the old AD1 entry is neither overwritten nor deleted.
        Maske.Ausführen("INSERT INTO ER_LIEF (ERLprojektnr, ERLadnr) VALUES (?, ?)", PJ, AD1)
        Maske.Ausführen("INSERT INTO ER_LIEF (ERLprojektnr, ERLadnr) VALUES (?, ?)", PJ, AD2)
        Dim lst As New GUI.ER_LIEF_LST
        Dim m = Maske.Meldungen(Sub()
                                    Using frm = Maske.Fenster(lst)
                                        lst.Unternehmer_einlesen(PJ)
                                        Dim grid = Raster(lst, "Unternehmer")
                                        Dim zeile = grid.Rows.Cast(Of UltraGridRow).First(Function(r) CLng(r.Cells("ADNR").Value) = AD1)
                                        Eingabe(grid, zeile, "Adresse", CStr(AD2))
                                        ' Leaving the row ends its edit while the window is still
                                        ' open.
                                        grid.ActiveRow = Nothing
                                    End Using
                                End Sub)
        ' The rejected change must be reported to the user.
        Assert.NotEmpty(m)
        Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM ER_LIEF WHERE ERLprojektnr = ? AND ERLadnr = ?", PJ, AD1)))
        Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM ER_LIEF WHERE ERLprojektnr = ? AND ERLadnr = ?", PJ, AD2)))
    End Sub

    <Fact>
    Public Sub Dokumentauswahl_NachSortierung_KommtDasAngehakteDokument()
        ' The titles are inserted as Zaun, Antrag and loaded with ORDER BY STtitel DESC, so the
        ' list holds Zaun first. The grid is then re-sorted ascending, which puts Antrag on row 0.
        ' Ticking row 0 must return Antrag, not Zaun, which sits at the same position in the
        ' underlying list.
        For Each titel As String In {"Zaun", "Antrag"}
            Dim st As New GBO.MIVILOR With {.STstoreid = GBO.A_BO.GetNewRecordID("ST"), .SThnr = PJ, .STtitel = titel, .STfiletype = "pdf", .STfilename = titel & ".pdf", .STdatum = Today}
            Assert.True(st.Insert_MIVILOR(st))
        Next
        Dim liste As New GBO.MIVILORListe
        liste.Load_MIVILOR_Liste("", "", "WHERE SThnr = " & PJ & " ORDER BY STtitel DESC")
        Dim dlg As New GUI.Dokumente_auswählen
        Dim m = Maske.Meldungen(Sub()
                                    Dim frm = Maske.Fenster(dlg)
                                    dlg.Dokumente_auswählen_show(liste, 0, "")
                                    Dim grid = Raster(dlg, "UltraGrid1")
                                    ' False as the second argument sorts ascending.
                                    grid.DisplayLayout.Bands(0).SortedColumns.Add(grid.DisplayLayout.Bands(0).Columns("Bezeichnung"), False)
                                    Assert.Equal("Antrag", CStr(grid.Rows(0).Cells("Bezeichnung").Value))
                                    grid.Rows(0).Cells("Ausw").Value = True
                                    Maske.Klicken(dlg, "cmdOK")
                                    frm.Dispose()
                                End Sub)
        Maske.Keine(m)
        ' Only the ticked document comes back, identified by its title.
        Assert.Equal({"Antrag"}, dlg.xST.Cast(Of GBO.MIVILOR).Select(Function(s) s.STtitel).ToArray)
    End Sub

    <Fact>
    Public Sub Abzug_OhneNummer_BekommtDieNächsteNummerSeinerRechnung()
        ' Position 1 of contract WV already has a deduction numbered 1 under template T1. A new
        ' one typed with number 0 is expected to be stored as number 2.
        Maske.Ausführen("INSERT INTO ER_EINBEHALTE (EREwvnr, EREposnr, EREeavorlagenr, EREeanr, EREbezeichnung, EREabzugsart) VALUES (?, 1, 'T1', 1, 'Erster', 'A')", WV)
        Dim dtl As New GUI.ER_EINBEHALTE_DTL
        Dim m = Maske.Meldungen(Sub()
                                    Dim frm = Maske.Fenster(dtl)
                                    dtl.ER_EINBEHALTE_DTL_show("", New GUI.ER_EINBEHALTE_Args(Nothing), WV, 1, "T1", "2")
                                    ' Entering 0 leaves the deduction without a number, so the
                                    ' mask must assign it on OK.
                                    Maske.Tippen(dtl, "TxtEREeanr", 0)
                                    Maske.Tippen(dtl, "TxtEREbezeichnung", "Zweiter")
                                    Maske.Klicken(dtl, "cmdOK")
                                    frm.Dispose()
                                End Sub)
        Maske.Keine(m)
        Assert.Equal("Zweiter", CStr(Maske.Wert("SELECT EREbezeichnung FROM ER_EINBEHALTE WHERE EREwvnr = ? AND EREposnr = 1 AND EREeanr = 2", WV)))
    End Sub
End Class
