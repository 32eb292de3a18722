Imports OleDb
Imports Xunit
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA.syKonstanten

''' <summary>
''' Fertigstellung im Gewerk (GEWERKE_DTL): im Raster geänderte und neue Zeilen landen in GEWFST.
''' Gewerkplan erstellen (GEWERKE_NEW): ein vorhandener Plan wird erst nach Rückfrage ersetzt, und
''' das Neuberechnen eines Bauloses lässt die anderen Baulose stehen.
''' </summary>
<Collection("Datenbank")>
Public Class GewerkeTests
    Implements IDisposable
    Private Const PJ As Long = 995302
    Private Const PJ2 As Long = 995303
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
        Maske.Ausführen("DELETE FROM GEWERKE WHERE GEWprojektnr = ?", PJ2)
        Maske.Ausführen("DELETE FROM BAULOS WHERE BLprojektnr = ?", PJ2)
        Maske.Ausführen("DELETE FROM PROJEKT WHERE PJprojektnr = ?", PJ2)
        Maske.Ausführen("DELETE FROM GEWERK_VORLAGE WHERE GWKgwvorlage = 'T995'")
    End Sub

    ' ein Projekt mit den Baulosen A und B und in jedem eine Gewerkzeile "BK%" (10 % der Baukosten,
    ' kalkuliert 111); dann die Maske "Gewerkplan erstellen" mit Baulos A und der Vorlage nVorlage
    Private Shared Function Gewerkplan(ByVal nVorlage As String) As GUI.GEWERKE_NEW
        Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname) VALUES (?, 'Gewerkplan')", PJ2)
        For Each b As String In {"A", "B"}
            Maske.Ausführen("INSERT INTO BAULOS (BLprojektnr, BLbaulos) VALUES (?, ?)", PJ2, b)
            Maske.Ausführen("INSERT INTO GEWERKE (GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr, GEWart, GEWberechnung, GEWwert, GEWustproz, GEWka_netto) VALUES (?, ?, 'G1', 'G01', '2', 'BK%', 10, 20, 111)", PJ2, b)
        Next
        Dim neu As New GUI.GEWERKE_NEW
        Maske.Fenster(neu)
        neu.GEWERKE_NEW_show("", Nothing, PJ2)
        For Each f As String() In {New String() {"txtGEWbaulos", "A"}, New String() {"TxtGEWgwvorlage", nVorlage}}
            Dim c = CType(Maske.Feld(neu, f(0)), Infragistics.Win.UltraWinEditors.UltraComboEditor)
            c.SelectedItem = c.Items.Cast(Of Infragistics.Win.ValueListItem).First(Function(i) CStr(i.DataValue) = f(1))
        Next
        Application.DoEvents()
        Return neu
    End Function

    Private Shared Function Kalkuliert(ByVal nBaulos As String) As Decimal
        Return CDec(Maske.Wert("SELECT GEWka_netto FROM GEWERKE WHERE GEWprojektnr = ? AND GEWbaulos = ?", PJ2, nBaulos))
    End Function

    <Fact>
    Public Sub Gewerkplan_VorlageBeiVorhandenemPlan_FragtVorDemLöschen()
        Maske.Ausführen("INSERT INTO GEWERK_VORLAGE (GWKgwvorlage, GWKbezeichnung, GWKland) VALUES ('T995', 'Vorlage', '')")
        Dim neu = Gewerkplan("T995")
        Dim gefragt As Boolean
        ' die Rückfrage wird mit "Abbrechen" beantwortet
        Dim abbrechen = Function(f As Form)
                            If f.Text <> "Löschen bestätigen" Then Return False
                            gefragt = True
                            f.BeginInvoke(New MethodInvoker(AddressOf f.CancelButton.PerformClick))
                            Return True
                        End Function
        Maske.Keine(Maske.Meldungen(Sub() Maske.Klicken(neu, "cmdOK"), abbrechen))
        If neu.ParentForm IsNot Nothing Then neu.ParentForm.Dispose()
        Assert.True(gefragt)
        Assert.Equal(111D, Kalkuliert("A"))
    End Sub

    <Fact>
    Public Sub Gewerkplan_NeuBerechnenEinesBauloses_LässtAndereBauloseStehen()
        Dim neu = Gewerkplan("*")
        Maske.Tippen(neu, "txtBK", 5000D)
        Maske.Meldungen(Sub() Maske.Klicken(neu, "cmdOK"))
        If neu.ParentForm IsNot Nothing Then neu.ParentForm.Dispose()
        Assert.Equal(500D, Kalkuliert("A"))
        Assert.Equal(111D, Kalkuliert("B"))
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
