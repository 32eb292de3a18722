' Fills two Infragistics grids with contract rows read through GBO.KVERTRAG lists, and lets the
' user tick rows in their "Ausw" column for further processing. KVK_laden builds table dK for
' UltraGrid1, and KVK_laden2 builds dK2 for UltraGrid2 from a similar query that also requires
' KVKgarantie = 'J'. Each grid's InitializeLayout restores a per-user XML layout or falls back to
' a shared default, and AfterColPosChanged writes the per-user file back, so column arrangements
' persist between sessions. The Baulos selector filters UltraGrid1 and recomputes its preselection
' with the same rule KVK_laden uses when it first builds the rows.
Imports System.Math
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.Programmoptionen
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Globalization

Partial Public Class Haftbriefe_GEN
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Runs when KVK_laden binds dK as the data source, so the column keys used here must match the
    ''' columns created there.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim xLayFiledefault = gPath & "\config\Haftbriefe_GEN.layout"
        Dim xLayFileUSER = gUserApplPath & "\Haftbriefe_GEN.layout"

        '' Layout laden
        If FileExists(xLayFileUSER) Then
            UltraGrid1.DisplayLayout.LoadFromXml(xLayFileUSER)
        Else
            If FileExists(xLayFiledefault) Then
                UltraGrid1.DisplayLayout.LoadFromXml(xLayFiledefault)
            End If
        End If

        ' These appearances are set after the XML load, so a saved layout cannot replace them.
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        Dim xStr1 As String
        Dim xStr2 As String
        Dim xFilterUIProvider = New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = xFilterUIProvider
        e.Layout.Override.FilterUIType = FilterUIType.FilterRow

        ' The Baulos column is hidden only when the selector offers no lots; otherwise its
        ' visibility is whatever the loaded layout says.
        If txtSELbaulos.Items.Count = 0 Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Baulos").Hidden = True
        End If
        ' These two settings are forced on every bind, so even a saved layout can never show
        ' Projekt or hide the Ausw selection column.
        UltraGrid1.DisplayLayout.Bands(0).Columns("Projekt").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("Ausw").Hidden = False

        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns("Anschrift").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            ' The NoEdit check works as a marker that the column is already set up. A layout
            ' loaded from XML that already has NoEdit keeps its saved Hidden state and captions,
            ' so a user who unhides the column keeps it visible. Only an unconfigured column is
            ' locked, hidden and captioned.
            If Not .Columns("EinheitPar").CellActivation = Activation.NoEdit Then
                .Columns("EinheitPar").CellActivation = Activation.NoEdit
                .Columns("EinheitPar").Hidden = True
                .Columns("EinheitPar").ColumnChooserCaption = "Einheit par."
                .Columns("EinheitPar").Header.Caption = "Einheit par."
            End If
            If Not .Columns("TGPar").CellActivation = Activation.NoEdit Then
                .Columns("TGPar").CellActivation = Activation.NoEdit
                .Columns("TGPar").Hidden = True
                .Columns("TGPar").ColumnChooserCaption = "TG par."
                .Columns("TGPar").Header.Caption = "TG par."
            End If
        End With
    End Sub

    ''' <summary>
    ''' Every column move saves all property categories to the user file only; the shared default is
    ''' only ever read.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim xLayFileUSER = gUserApplPath & "\Haftbriefe_GEN.layout"
        UltraGrid1.DisplayLayout.SaveAsXml(xLayFileUSER, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
    End Sub

    ''' <summary>
    ''' Copies the header checkbox state to each row that is visible and not disabled, and clears
    ''' every other row. For example, with a filter showing 3 of 10 rows, checking the header ticks
    ''' those 3 and unticks the other 7, so no hidden row stays selected.
    ''' </summary>
    Private Sub UltraGrid1_AfterHeaderCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterHeaderCheckStateChangedEventArgs) Handles UltraGrid1.AfterHeaderCheckStateChanged
        Dim xEN As Infragistics.Win.UltraWinGrid.RowEnumerator
        xEN = UltraGrid1.Rows.GetEnumerator
        Do While xEN.MoveNext
            With xEN.Current
                If Not .IsFilteredOut And Not .Cells("Ausw").Activation = Activation.Disabled Then
                    .Cells("Ausw").Value = e.Column.GetHeaderCheckedState(UltraGrid1.Rows)
                Else
                    .Cells("Ausw").Value = False
                End If
            End With
        Loop

    End Sub

    ''' <summary>
    ''' While PARSY9.z1 is 0, only key values 48 and 96 (the 0 key on the main row and on the
    ''' numeric pad) reach the control, so the only digit that can be typed is 0.
    ''' </summary>
    Private Sub txtSELadnrbank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSELadnrbank.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" And PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub


    ''' <summary>
    ''' Same setup as UltraGrid1, but with its own GEN2 layout files so the two grids never
    ''' overwrite each other's saved layout.
    ''' </summary>
    Private Sub UltraGrid2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        Dim xLayFiledefault = gPath & "\config\Haftbriefe_GEN2.layout"
        Dim xLayFileUSER = gUserApplPath & "\Haftbriefe_GEN2.layout"

        '' Layout laden
        If FileExists(xLayFileUSER) Then
            UltraGrid2.DisplayLayout.LoadFromXml(xLayFileUSER)
        Else
            If FileExists(xLayFiledefault) Then
                UltraGrid2.DisplayLayout.LoadFromXml(xLayFiledefault)
            End If
        End If

        UltraGrid2.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid2.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        Dim xStr1 As String
        Dim xStr2 As String
        Dim xFilterUIProvider = New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = xFilterUIProvider
        e.Layout.Override.FilterUIType = FilterUIType.FilterRow

        If txtSELbaulos.Items.Count = 0 Then
            UltraGrid2.DisplayLayout.Bands(0).Columns("Baulos").Hidden = True
        End If
        UltraGrid2.DisplayLayout.Bands(0).Columns("Projekt").Hidden = True
        UltraGrid2.DisplayLayout.Bands(0).Columns("Ausw").Hidden = False

        With UltraGrid2.DisplayLayout.Bands(0)
            .Columns("Anschrift").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            If Not .Columns("EinheitPar").CellActivation = Activation.NoEdit Then
                .Columns("EinheitPar").CellActivation = Activation.NoEdit
                .Columns("EinheitPar").Hidden = True
                .Columns("EinheitPar").ColumnChooserCaption = "Einheit par."
                .Columns("EinheitPar").Header.Caption = "Einheit par."
            End If
            If Not .Columns("TGPar").CellActivation = Activation.NoEdit Then
                .Columns("TGPar").CellActivation = Activation.NoEdit
                .Columns("TGPar").Hidden = True
                .Columns("TGPar").ColumnChooserCaption = "TG par."
                .Columns("TGPar").Header.Caption = "TG par."
            End If
        End With
    End Sub

    ''' <summary>
    ''' Saves only UltraGrid2's own user layout file.
    ''' </summary>
    Private Sub UltraGrid2_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid2.AfterColPosChanged
        Dim xLayFileUSER = gUserApplPath & "\Haftbriefe_GEN2.layout"
        UltraGrid2.DisplayLayout.SaveAsXml(xLayFileUSER, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
    End Sub

    ''' <summary>
    ''' Same selection rule as the UltraGrid1 header handler: filtered-out or disabled rows are
    ''' always set to False.
    ''' </summary>
    Private Sub UltraGrid2_AfterHeaderCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterHeaderCheckStateChangedEventArgs) Handles UltraGrid2.AfterHeaderCheckStateChanged
        Dim xEN As Infragistics.Win.UltraWinGrid.RowEnumerator
        xEN = UltraGrid2.Rows.GetEnumerator
        Do While xEN.MoveNext
            With xEN.Current
                If Not .IsFilteredOut And Not .Cells("Ausw").Activation = Activation.Disabled Then
                    .Cells("Ausw").Value = e.Column.GetHeaderCheckedState(UltraGrid2.Rows)
                Else
                    .Cells("Ausw").Value = False
                End If
            End With
        Loop

    End Sub

    ''' <summary>
    ''' A zero number clears the name field. A positive number fills it from
    ''' GBO.ADRESSE.GetF_ADsube, but only when PARSY9.z1 is above 0; in every other case the text
    ''' stays unchanged.
    ''' </summary>
    Private Sub txtSELadnrbank_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSELadnrbank.Leave
        If txtSELadnrbank.Value = 0 Then
            txtSUBEbank.Text = ""
        End If
        If txtSELadnrbank.Value > 0 And (PARSY9.z1 > 0) Then
            txtSUBEbank.Text = GBO.ADRESSE.GetF_ADsube(txtSELadnrbank.Value, False)
        End If

    End Sub

    ''' <summary>
    ''' Same rule as txtSELadnrbank_Leave, applied to the second pair of fields.
    ''' </summary>
    Private Sub txtSELadnrbank2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSELadnrbank2.Leave
        If txtSELadnrbank2.Value = 0 Then
            txtSUBEbank2.Text = ""
        End If
        If txtSELadnrbank2.Value > 0 And (PARSY9.z1 > 0) Then
            txtSUBEbank2.Text = GBO.ADRESSE.GetF_ADsube(txtSELadnrbank2.Value, False)
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the tick for every row of UltraGrid1. A row is ticked only if its Übergabe is
    ''' after 1/1/1901 and, when a lot is selected, its Baulos equals the selected value. Rows whose
    ''' Übergabe is DBNull, which KVK_laden leaves unset for dates up to 1900, end up unticked.
    ''' </summary>
    Private Sub txtSELbaulos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSELbaulos.ValueChanged
        Dim xcx As Long
        With UltraGrid1
            ' The counter is 1-based, so each access subtracts one to reach the grid's 0-based row
            ' index.
            For xcx = 1 To .Rows.Count
                .Rows(xcx - 1).Cells.Item("Ausw").Value = False
                ' AndAlso keeps a DBNull value from ever reaching the date comparison.
                If Not IsDBNull(.Rows(xcx - 1).Cells.Item("Übergabe").Value) AndAlso .Rows(xcx - 1).Cells.Item("Übergabe").Value > #1/1/1901# Then
                    .Rows(xcx - 1).Cells.Item("Ausw").Value = True
                    If Not txtSELbaulos.SelectedItem Is Nothing Then
                        ' CheckDBNull turns a null Baulos into a string, so the comparison with
                        ' the selected value does not fail on DBNull.
                        If CheckDBNull(.Rows(xcx - 1).Cells.Item("Baulos").Value, enumObjectType.StrType) <> txtSELbaulos.SelectedItem.DataValue Then
                            .Rows(xcx - 1).Cells.Item("Ausw").Value = False
                        End If
                    End If
                End If
            Next
            ' The filter is cleared first so conditions from earlier selections do not pile up. An
            ' Equals condition is added only for a non-empty lot value; an item with an empty
            ' value shows all rows.
            .DisplayLayout.Bands(0).ColumnFilters("Baulos").FilterConditions.Clear()
            If Not txtSELbaulos.SelectedItem Is Nothing Then
                If txtSELbaulos.SelectedItem.DataValue <> "" Then
                    .DisplayLayout.Bands(0).ColumnFilters("Baulos").FilterConditions.Add(FilterComparisionOperator.Equals, txtSELbaulos.SelectedItem.DataValue)
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Each exported column uses the grid's .NET format string as its Excel format, so cells are
    ''' formatted as they appear in the grid.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The invariant culture keeps the workbook's number and date handling independent of the
        ' machine's regional settings.
        e.Workbook.Culture = CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Rebuilds dK from the contract list and binds it to UltraGrid1; the project number used in
    ''' the query comes from txtSELprojektnr.Text.
    ''' </summary>
    Private Sub KVK_laden(ByVal xProjektnr As Long)
        Dim i As Integer, xStr As String
        Dim rK As GBO.KVERTRAG

        ' Rows are cleared on every call, but columns are created only on the first call, so the
        ' schema and the grid's column keys stay stable across reloads.
        dK.Clear()
        If dK.Columns.Count = 0 Then
            dK.Columns.Add("Ausw", GetType(Boolean))
            dK.Columns.Add("Vertrag", GetType(Long))
            dK.Columns.Add("Projekt", GetType(String))
            dK.Columns.Add("Baulos", GetType(String))
            dK.Columns.Add("Einheit", GetType(String))
            dK.Columns.Add("EinheitPar", GetType(String))
            dK.Columns.Add("TG", GetType(String))
            dK.Columns.Add("TGPar", GetType(String))
            dK.Columns.Add("Käufer", GetType(String))
            dK.Columns.Add("Anschrift", GetType(String))
            dK.Columns.Add("Unterschrift", GetType(DateTime))
            dK.Columns.Add("Übergabe", GetType(DateTime))
            dK.Columns.Add("Laufzeit", GetType(DateTime))
            dK.Columns.Add("Betrag", GetType(Decimal))

        End If

        ' gSQLlimit and gSQLwhere are shared fields set immediately before the load call that
        ' receives them. The filter keeps contracts of type '1' that have no
        ' KVERTRAG_BG.KVBbetrag, sorted by KVKtops.
        gSQLlimit = ""
        gSQLwhere = "WHERE KVKprojektnr = " & txtSELprojektnr.Text & " AND KVKvertragsart = '1' AND KVERTRAG_BG.KVBbetrag is NULL ORDER BY KVKtops"


        mKVERTRAGListe.Load_KVERTRAG_Liste_BG(gSQLlimit, gSQLwhere)

        ' The list is read 1-based, from 1 to Count_KVERTRAG.
        For i = 1 To mKVERTRAGListe.Count_KVERTRAG
            rK = New GBO.KVERTRAG
            rK = mKVERTRAGListe.Get_KVERTRAG(i)

            ' Formatted addresses are built for both buyer numbers so the Anschrift column can
            ' show one or two lines.
            Dim xadr As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(rK.KVKadnr, "P", False, True)
            Dim xadr2 As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(rK.KVKadnr2, "P", False, True)

            Dim newDataRow = dK.NewRow()
            newDataRow("Vertrag") = rK.KVKvertragsnr
            newDataRow("Projekt") = rK._PJname
            newDataRow("Baulos") = rK.KVKbaulos
            newDataRow("Einheit") = rK._Tops
            newDataRow("TG") = rK._TopsTG
            newDataRow("EinheitPar") = rK._TopsPar
            newDataRow("TGPar") = rK._TopsTGPar
            ' A second buyer name is added on a new line only when one exists.
            newDataRow("Käufer") = IIf(rK._ADsube2 <> "", rK._ADsube & vbNewLine & rK._ADsube2, rK._ADsube)
            ' The second address is appended only if it is non-empty and differs from the first.
            ' Two buyers at the same address therefore give a single line, and the column is set
            ' to show multiple lines in InitializeLayout.
            newDataRow("Anschrift") = IIf(xadr2.aaStrasseOrt1z <> "" And xadr.aaStrasseOrt1z <> xadr2.aaStrasseOrt1z, xadr.aaStrasseOrt1z & vbNewLine & xadr2.aaStrasseOrt1z, xadr.aaStrasseOrt1z)
            ' Dates up to 1/1/1900 count as unset, so the cell stays DBNull.
            If rK.KVKunterschrift > #1/1/1900# Then
                newDataRow("Unterschrift") = Format(rK.KVKunterschrift, "d")
            End If
            If rK.KVKuebergabe > #1/1/1900# Then
                newDataRow("Übergabe") = Format(rK.KVKuebergabe, "d")
            End If
            ' Unless gCustOpt25 is "J", a KVKsteuertyp of "2" takes the net amount and any other
            ' type takes the gross amount; with "J" the gross amount is always used.
            If gCustOpt25 <> "J" Then
                newDataRow("Betrag") = IIf(rK.KVKsteuertyp = "2", rK._HBnetto, rK._HBbrutto)
            Else
                newDataRow("Betrag") = rK._HBbrutto
            End If
            ' The default term ends three years after the day before handover. For example, a
            ' handover on the 1st of a month gives the last day of the previous month, three years
            ' later.
            If rK.KVKuebergabe > #1/1/1901# Then newDataRow("Laufzeit") = Format(DateAdd(DateInterval.Year, 3, DateAdd(DateInterval.Day, -1, rK.KVKuebergabe)), "d")


            ' A date in txtSELdatum overrides the computed term for every row.
            If txtSELdatum.Value > #1/1/1901# Then newDataRow("Laufzeit") = Format(txtSELdatum.Value, "d")
            ' Preselection follows the same rule as txtSELbaulos_ValueChanged, so a fresh load and
            ' a later lot change give the same ticks.
            newDataRow("Ausw") = False
            If rK.KVKuebergabe > #1/1/1901# Then
                newDataRow("Ausw") = True
                If Not txtSELbaulos.SelectedItem Is Nothing Then
                    If rK.KVKbaulos <> txtSELbaulos.SelectedItem.DataValue Then
                        newDataRow("Ausw") = False
                    End If
                End If
            End If
            dK.Rows.Add(newDataRow)
        Next i

        ' Binding the table triggers UltraGrid1_InitializeLayout; clearing ActiveRow leaves no row
        ' shown as active after a reload.
        UltraGrid1.DataSource = dK
        UltraGrid1.ActiveRow = Nothing

    End Sub

    ''' <summary>
    ''' Builds dK2 for UltraGrid2. It has a Kaufpreis column in place of Übergabe and does no
    ''' preselection, so every row starts unticked.
    ''' </summary>
    Private Sub KVK_laden2(ByVal xProjektnr As Long)
        Dim i As Integer, xStr As String
        Dim rK As GBO.KVERTRAG

        dK2.Clear()
        If dK2.Columns.Count = 0 Then
            dK2.Columns.Add("Ausw", GetType(Boolean))
            dK2.Columns.Add("Vertrag", GetType(Long))
            dK2.Columns.Add("Projekt", GetType(String))
            dK2.Columns.Add("Baulos", GetType(String))
            dK2.Columns.Add("Einheit", GetType(String))
            dK2.Columns.Add("EinheitPar", GetType(String))
            dK2.Columns.Add("TG", GetType(String))
            dK2.Columns.Add("TGPar", GetType(String))
            dK2.Columns.Add("Käufer", GetType(String))
            dK2.Columns.Add("Anschrift", GetType(String))
            dK2.Columns.Add("Unterschrift", GetType(DateTime))
            dK2.Columns.Add("Kaufpreis", GetType(Decimal))
            dK2.Columns.Add("Laufzeit", GetType(DateTime))
            dK2.Columns.Add("Betrag", GetType(Decimal))

        End If

        gSQLlimit = ""
        ' Differs from the KVK_laden filter by also requiring KVKgarantie = 'J'; the project
        ' number comes from txtSELprojektnr2 and the rows are loaded through
        ' Load_KVERTRAG_Liste_BG2.
        gSQLwhere = "WHERE KVKprojektnr = " & txtSELprojektnr2.Text & " AND KVKvertragsart = '1' AND KVKgarantie = 'J' AND KVERTRAG_BG.KVBbetrag is NULL ORDER BY KVKtops"

        mKVERTRAGListe2.Load_KVERTRAG_Liste_BG2(gSQLlimit, gSQLwhere)

        For i = 1 To mKVERTRAGListe2.Count_KVERTRAG
            rK = New GBO.KVERTRAG
            rK = mKVERTRAGListe2.Get_KVERTRAG(i)

            Dim xadr As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(rK.KVKadnr, "P", False, True)
            Dim xadr2 As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(rK.KVKadnr2, "P", False, True)

            Dim newDataRow = dK2.NewRow()
            newDataRow("Vertrag") = rK.KVKvertragsnr
            newDataRow("Projekt") = rK._PJname
            newDataRow("Baulos") = rK.KVKbaulos
            newDataRow("Einheit") = rK._Tops
            newDataRow("TG") = rK._TopsTG
            newDataRow("EinheitPar") = rK._TopsPar
            newDataRow("TGPar") = rK._TopsTGPar
            newDataRow("Käufer") = IIf(rK._ADsube2 <> "", rK._ADsube & vbNewLine & rK._ADsube2, rK._ADsube)
            newDataRow("Anschrift") = IIf(xadr2.aaStrasseOrt1z <> "" And xadr.aaStrasseOrt1z <> xadr2.aaStrasseOrt1z, xadr.aaStrasseOrt1z & vbNewLine & xadr2.aaStrasseOrt1z, xadr.aaStrasseOrt1z)
            If rK.KVKunterschrift > #1/1/1900# Then
                newDataRow("Unterschrift") = Format(rK.KVKunterschrift, "d")
            End If
            ' The price follows the same net/gross rule as KVK_laden, and Betrag is 10% of that
            ' price. For example, a price of 250000 gives 25000.
            If gCustOpt25 <> "J" Then
                newDataRow("Kaufpreis") = IIf(rK.KVKsteuertyp = "2", rK._HBnetto, rK._HBbrutto)
                newDataRow("Betrag") = IIf(rK.KVKsteuertyp = "2", rK._HBnetto * 0.1, rK._HBbrutto * 0.1)
            Else
                newDataRow("Kaufpreis") = rK._HBbrutto
                newDataRow("Betrag") = rK._HBbrutto * 0.1
            End If
            ' The term is the same for every row and is taken from rPJ as it stands when this
            ' method runs.
            If rPJ.PJfertigplan > #1/1/1901# Then newDataRow("Laufzeit") = Format(rPJ.PJfertigplan, "d")

            ' A date in txtSELdatum2 overrides the project-based term for all rows.
            If txtSELdatum2.Value > #1/1/1901# Then newDataRow("Laufzeit") = Format(txtSELdatum2.Value, "d")
            newDataRow("Ausw") = False
            dK2.Rows.Add(newDataRow)
        Next i

        ' Binding dK2 triggers UltraGrid2_InitializeLayout; clearing ActiveRow leaves no row
        ' active.
        UltraGrid2.DataSource = dK2
        UltraGrid2.ActiveRow = Nothing

    End Sub


End Class
