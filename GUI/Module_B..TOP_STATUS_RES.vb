' Shows one project's units in a grid and keeps the user's column layout between sessions.
' InitializeLayout reads a per-user layout file if one exists and otherwise a shared config
' layout, then applies the global appearances. Each column move writes the layout to the per-user
' file, so the next InitializeLayout picks up the new order. Einheiten_laden queries the unit
' list, turns each unit into a table row with code descriptions and formatted prices, and binds
' the table to the grid.
Partial Public Class TOP_STATUS_RES
    Inherits System.Windows.Forms.UserControl


    Private Sub UltraGrid1_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim dateipath As String = VELLENIA.syKonstanten.gPath + "\config\TOP_STATUS_RES.layout"
        Dim AlleDateipath As String = VELLENIA.syKonstanten.gUserApplPath & "\TOP_STATUS_RES.layout"
        If (VELLENIA.syFunktionen.FileExists(AlleDateipath) = True) Then
            ' The per-user file wins. The shared file under gPath is read only when no per-user
            ' file exists. If neither file exists, the grid keeps its designer layout.
            UltraGrid1.DisplayLayout.LoadFromXml(AlleDateipath)
        Else
            If (VELLENIA.syFunktionen.FileExists(dateipath) = True) Then
                UltraGrid1.DisplayLayout.LoadFromXml(dateipath)
            End If
        End If

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
        ' Column filters still present after loading a layout are removed, so the grid opens
        ' unfiltered.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        With UltraGrid1.DisplayLayout.Bands(0)
        End With

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(sender As System.Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim dateipath As String = VELLENIA.syKonstanten.gUserApplPath & "\TOP_STATUS_RES.layout"
        ' This writes to the same per-user path that InitializeLayout checks first. The numeric
        ' argument is cast to PropertyCategories to choose which layout parts are saved.
        UltraGrid1.DisplayLayout.SaveAsXml(dateipath, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Einheiten_laden()
        ' Rows are cleared on every call, but columns are added only when the table has none.
        ' Adding them again would throw on the duplicate column names.
        dT.Clear()
        If (dT.Columns.Count() = 0) Then
            dT.Columns.Add("Baulos", GetType(String))
            dT.Columns.Add("Ausw", GetType(Boolean))
            dT.Columns.Add("Einheit", GetType(String))
            dT.Columns.Add("Parifiz.", GetType(String))
            dT.Columns.Add("Art", GetType(String))
            dT.Columns.Add("Zi", GetType(Decimal))
            dT.Columns.Add("NFL m²", GetType(Decimal))
            dT.Columns.Add("VK-Brutto", GetType(String))
            dT.Columns.Add("VK-Netto", GetType(String))
            dT.Columns.Add("Geschoss", GetType(String))
            dT.Columns.Add("WBF", GetType(Boolean))
            dT.Columns.Add("Status", GetType(String))
        End If

        VELLENIA.syKonstanten.gSQLlimit = ""
        ' Keeps units of the project in txtTSTprojektnr whose status is neither '3' nor '4' and
        ' whose CTPtxt5 is not 'S'. They are sorted by CTPtxt3 descending, then by unit number.
        VELLENIA.syKonstanten.gSQLwhere = String.Format("WHERE TOPprojektnr = {0} AND TOPehstatus <> '4' AND TOPehstatus <> '3' AND CTPtxt5 <> 'S' ORDER BY CTPtxt3 DESC, TOPeinheitennr", txtTSTprojektnr.Value)
        mTOPListe.Load_TOPS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, False)

        ' Get_TOPS is indexed from 1 to Count_TOPS. With a count of zero the loop does not run,
        ' and the grid is bound to an empty table.
        For i As Integer = 1 To CInt(mTOPListe.Count_TOPS)
            Dim mTOP As New GBO.TOPS
            mTOP = mTOPListe.Get_TOPS(i)

            Dim dR As DataRow = dT.NewRow
            dR.Item("Baulos") = mTOP.TOPbaulos
            dR.Item("Ausw") = False
            dR.Item("Einheit") = mTOP.TOPeinheitennr
            dR.Item("Parifiz.") = mTOP.TOPparifizierung
            ' Code fields show the description looked up in their code list (EINHEITENART,
            ' GESCHOSS, EHSTATUS) instead of the raw code.
            dR.Item("Art") = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", mTOP.TOPeinheitenart, "A")
            dR.Item("Zi") = mTOP.TOPzimmer
            dR.Item("NFL m²") = mTOP.TOPnutzflaeche
            ' Prices are stored as text. For example, 1234567.5 becomes "1,234,567.50" with the
            ' current culture's separators, so the grid sorts these columns as strings.
            dR.Item("VK-Brutto") = Format(mTOP.TOPvkISTbrutto, "#,###,##0.00")
            dR.Item("VK-Netto") = Format(mTOP.TOPvkISTnetto, "#,###,##0.00")
            dR.Item("Geschoss") = GBO.A_BO.LadeCodebezeichnung("GESCHOSS", mTOP.TOPgeschoss, "A")
            dR.Item("WBF") = mTOP.TOPwbf
            dR.Item("Status") = GBO.A_BO.LadeCodebezeichnung("EHSTATUS", mTOP.TOPehstatus, "A")

            dT.Rows.Add(dR)
        Next i

        UltraGrid1.DataSource = dT
        ' Clearing ActiveRow after rebinding leaves no row active once loading finishes.
        UltraGrid1.ActiveRow = Nothing

    End Sub

End Class
