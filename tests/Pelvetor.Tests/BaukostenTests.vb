Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Baukosten auf der ausgelieferten Datenbank, wie ein Benutzer sie eingibt: eine Eingangsrechnung zu
''' einem Gewerk der Kostenübersicht (Einbehaltevorlage, Rechnungsart, Fälligkeit aus den Optionen)
''' und ein Werkvertrag (Rechnungsermittlung, Arbeiten "0", Einbehaltevorlage) mit einem Nachtrag
''' (Nachtragsart); das Neuberechnen des Gewerks zählt eine Rechnung ohne Werkvertrag mit; Einbehalte und
''' Nachträge eines abgerechneten Werkvertrags bleiben, wie ihre Listen sie zeigen.
''' </summary>
<Collection("Datenbank")>
Public Class BaukostenTests
    Implements IDisposable

    ''' <summary>
    ''' Three separate keys. WV is used only by the helper that inserts a settled contract; the form
    ''' test reads whatever number the form assigns.
    ''' </summary>
    Private Const PJ As Long = 996001
    Private Const LIEFERANT As Long = 996011
    Private Const WV As Long = 996021

    ''' <summary>
    ''' Seeds a project, the trade with group '2' and number '01' (empty lot), and a supplier
    ''' address. The tests type and filter on this same triple.
    ''' </summary>
    Public Sub New()
        Maske.Anmelden()
        Dispose()
        Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJbereich, PJprojektart, PJland, PJland2, PJland3, PJwcd, PJrekreis)" &
                      " VALUES (?, 'Kostentest', 'KT', '0', '0', 'A', '1', 'A', 'EUR', '0')", PJ)
        Maske.Ausführen("INSERT INTO GEWERKE (GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr, GEWbezeichnung) VALUES (?, '', '2', '01', 'Baumeister')", PJ)
        Maske.Ausführen("INSERT INTO ADRESSE (ADadnr, ADznf1, ADsube, ADanrede, ADzuskennz, ADland) VALUES (?, 'Kostentest Bau', 'Kostentest Bau', '3', 'H', 'A')", LIEFERANT)
    End Sub

    ''' <summary>
    ''' Addendums and deductions are keyed by contract number, not project, so they are found
    ''' through WVERTRAG and deleted before it. ER_EINBEHALTE comes before ER, PROJEKT_AD before
    ''' PROJEKT, and the address goes last by its own key.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Maske.Ausführen("DELETE FROM WVERTRAG_NACHTRAG WHERE WVNwvnr IN (SELECT WVwvnr FROM WVERTRAG WHERE WVprojektnr = ?)", PJ)
        Maske.Ausführen("DELETE FROM WVERTRAG_EA WHERE WVEwvnr IN (SELECT WVwvnr FROM WVERTRAG WHERE WVprojektnr = ?)", PJ)
        For Each t As String() In {New String() {"ER_EINBEHALTE", "EREprojektnr"}, New String() {"ER", "ERprojektnr"},
                                   New String() {"WVERTRAG", "WVprojektnr"}, New String() {"GEWERKE", "GEWprojektnr"},
                                   New String() {"PROJEKT_AD", "PJAprojektnr"}, New String() {"PROJEKT", "PJprojektnr"}}
            Maske.Ausführen("DELETE FROM " & t(0) & " WHERE " & t(1) & " = ?", PJ)
        Next
        Maske.Ausführen("DELETE FROM ADRESSE WHERE ADadnr = ?", LIEFERANT)
    End Sub

    <Fact>
    Public Sub Eingangsrechnung_ZumGewerkOhneWerkvertrag()
        Dim dtl As New GUI.Er_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.ER_DTL_show("", New GUI.ER_Args(Nothing), PJ, 0, "", "", "", Nothing)
                                    Using frm = Maske.Fenster(dtl, "   Neuanlage")
                                        ' Reiter Neuanlage: Gewerk und Lieferant, dann die Rechnung selbst
                                        Maske.Tippen(dtl, "xxxERgewgruppe", "2")
                                        Maske.Tippen(dtl, "xxxERgewerknr", "01")
                                        Maske.Tippen(dtl, "xxxERadnr", LIEFERANT)
                                        ' The first OK accepts trade and supplier and keeps the
                                        ' form open for the invoice fields; the second OK, after
                                        ' them, saves.
                                        Maske.Klicken(dtl, "cmdOK")
                                        Maske.Tippen(dtl, "txtERerechnungsnr", "R-4711")
                                        Maske.Tippen(dtl, "txtERdatum", Today)
                                        Maske.Tippen(dtl, "txtEReindat", Today)
                                        Maske.Tippen(dtl, "txtERnetto", 1000D)
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' Only this one ER row exists for the project, so the scalar read is its invoice number.
        Assert.Equal("R-4711", Maske.Wert("SELECT ERerechnungsnr FROM ER WHERE ERprojektnr = ?", PJ))
    End Sub

    <Fact>
    Public Sub Werkvertrag_MitNachtrag()
        Dim dtl As New GUI.WVERTRAG_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.WVERTRAG_DTL_show("", New GUI.WVERTRAG_Args(Nothing), PJ, "", "", "")
                                    Using frm = Maske.Fenster(dtl, "   Neuanlage")
                                        Maske.Tippen(dtl, "txtWVgewgruppe", "2")
                                        Maske.Tippen(dtl, "txtWVgewerknr", "01")
                                        Maske.Tippen(dtl, "txtWVadnr", LIEFERANT)
                                        Maske.Tippen(dtl, "txtWVarbeiten", "Baumeisterarbeiten")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        Dim wv As Long = CLng(Maske.Wert("SELECT WVwvnr FROM WVERTRAG WHERE WVprojektnr = ?", PJ))
        ' WVreermittlung is never typed, so the value checked here is the one the form fills in by
        ' itself.
        Assert.Equal("E", Maske.Wert("SELECT WVreermittlung FROM WVERTRAG WHERE WVwvnr = ?", wv))
        ' der Nachtrag, wie ihn die Nachtragsliste des Werkvertrags neu anlegt
        Dim nt As New GUI.WVERTRAG_NACHTRAG_DTL
        m = Maske.Meldungen(Sub()
                                ' The contract number comes from the saved row above; 20 and "EUR"
                                ' are the same arguments the addendum list test passes.
                                nt.WVERTRAG_NACHTRAG_DTL_show("", New GUI.WVERTRAG_NACHTRAG_Args(Nothing), wv, 20, "EUR")
                                Using frm = Maske.Fenster(nt, "   Neuanlage")
                                    Maske.Tippen(nt, "TxtWVNtext", "Mehrleistung Keller")
                                    Maske.Tippen(nt, "TxtWVNnetto", 5000D)
                                    Maske.Klicken(nt, "cmdOK")
                                End Using
                            End Sub)
        Maske.Keine(m)
        ' The addendum type is never typed either; the form sets it.
        Assert.Equal("1", Maske.Wert("SELECT WVNnachtragsart FROM WVERTRAG_NACHTRAG WHERE WVNwvnr = ?", wv))
    End Sub

    <Fact>
    Public Sub Gewerk_NeuBerechnen_ZähltDieRechnungOhneWerkvertrag()
        ' The invoice is inserted directly with ERwvnr 0, so it belongs to the trade without any
        ' contract. Its ERnetto4 of 1000 is what the recalculation must pick up.
        Maske.Ausführen("INSERT INTO ER (ERwvnr, ERposnr, ERprojektnr, ERbaulos, ERgewgruppe, ERgewerknr, ERrechnungsart, ERnetto4)" &
                      " VALUES (0, ?, ?, '', '2', '01', 'ER', 1000)", PJ, PJ)
        Dim dtl As New GUI.GEWERKE_DTL
        Dim netto As Decimal
        Dim m = Maske.Meldungen(Sub()
                                    ' The args carry the trade record read by the same project,
                                    ' group and number that the show call receives.
                                    dtl.GEWERKE_DTL_show("", New GUI.GEWERKE_Args(New GBO.GEWERKE().Read_GEWERKE(PJ, "", "2", "01")), PJ, "", "2", "01")
                                    Using frm = Maske.Fenster(dtl)
                                        ' Doppelklick auf das Kopfbild, die Rückfrage mit Ja
                                        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Maske.Feld(dtl, "picHeader"), {EventArgs.Empty})
                                        netto = CDec(CType(Maske.Feld(dtl, "txtGEWre_netto"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value)
                                    End Using
                                End Sub)
        ' Each message is cut at the first ":" to keep only its title, and exactly one title is
        ' expected.
        Assert.Equal({"Gewerk neu berechnen"}, m.Select(Function(t) t.Split(":"c)(0)))
        ' The recalculated net equals the 1000 of the invoice without a contract, which shows that
        ' invoice is counted.
        Assert.Equal(1000D, netto)
    End Sub

    ' ein abgerechneter Werkvertrag mit einem Skonto und einem Nachtrag
    Private Sub AbgerechneterWerkvertrag()
        ' Every row uses the fixed WV number, so the count checks in the list tests expect exactly
        ' one deduction and one addendum.
        Maske.Ausführen("INSERT INTO WVERTRAG (WVwvnr, WVprojektnr, WVbaulos, WVgewgruppe, WVgewerknr, WVadnr, WVstatus) VALUES (?, ?, '', '2', '01', ?, 1)", WV, PJ, LIEFERANT)
        Maske.Ausführen("INSERT INTO WVERTRAG_EA (WVEwvnr, WVEeanr, WVEbezeichnung, WVEabzugsart, WVEprozent) VALUES (?, 1, 'Skonto', 'S', 3)", WV)
        Maske.Ausführen("INSERT INTO WVERTRAG_NACHTRAG (WVNwvnr, WVNposnr, WVNnachtragsart, WVNtext, WVNnetto) VALUES (?, 1, '1', 'Mehrleistung Keller', 5000)", WV)
    End Sub

    <Fact>
    Public Sub Einbehalte_AbgerechneterWerkvertrag_AktualisierenÄndertNichts()
        AbgerechneterWerkvertrag()
        Dim lst As New GUI.Wvertrag_ea_LST_WVEwvnr
        Dim m = Maske.Meldungen(Sub()
                                    Using frm = Maske.Fenster(lst)
                                        ' The list is shown inside the window scope, so it is
                                        ' disposed after the click.
                                        lst.Wvertrag_ea_LST_WVEwvnr_show(WV, True)
                                        ' "Aus Vorlage aktualisieren" im Kontextmenü der Liste
                                        Dim grid = CType(Maske.Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                                        ' The context menu is opened at a point inside the grid
                                        ' and closed before the click. First throws if no item has
                                        ' the AccessibleName "Aktualisieren".
                                        grid.ContextMenuStrip.Show(grid, New Drawing.Point(10, 30))
                                        Dim aktualisieren = grid.ContextMenuStrip.Items.Cast(Of ToolStripItem).First(Function(i) i.AccessibleName = "Aktualisieren")
                                        grid.ContextMenuStrip.Close()
                                        aktualisieren.PerformClick()
                                        ' Lets queued window messages run before the window is
                                        ' disposed.
                                        Application.DoEvents()
                                    End Using
                                End Sub)
        ' The only message is the permission one, and the single deduction row is still there.
        Assert.Equal({"Berechtigung WVERTRAG_NACHTRAG"}, m.Select(Function(t) t.Split(":"c)(0)))
        Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM WVERTRAG_EA WHERE WVEwvnr = ?", WV)))
    End Sub

    <Fact>
    Public Sub Nachtrag_AbgerechneterWerkvertrag_EntfLöschtNicht()
        AbgerechneterWerkvertrag()
        Dim lst As New GUI.Wvertrag_nachtrag_LST_WVNwvnr
        Dim m = Maske.Meldungen(Sub()
                                    Using frm = Maske.Fenster(lst)
                                        lst.Wvertrag_nachtrag_LST_WVNwvnr_show(WV, 20, "EUR", True)
                                        Dim grid = CType(Maske.Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                                        ' Makes the only addendum the active row, then sends the
                                        ' Delete key through the protected OnKeyDown.
                                        grid.ActiveRow = grid.Rows(0)
                                        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New KeyEventArgs(Keys.Delete)})
                                        Application.DoEvents()
                                    End Using
                                End Sub)
        Assert.Equal({"Berechtigung WVERTRAG_NACHTRAG"}, m.Select(Function(t) t.Split(":"c)(0)))
        ' The addendum is not deleted; the permission message is the only reaction.
        Assert.Equal(1L, CLng(Maske.Wert("SELECT COUNT(*) FROM WVERTRAG_NACHTRAG WHERE WVNwvnr = ?", WV)))
    End Sub
End Class
