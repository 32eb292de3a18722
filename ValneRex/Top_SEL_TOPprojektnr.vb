Imports VELLENIA
Imports GBO
''' <summary>
''' Unit picker for one project: the show method loads the units into a grid and hides columns by
''' project type. Double-click, Enter or the select button write the chosen unit into the Erg fields
''' and dispose the parent.
''' </summary>
Public Class Top_SEL_TOPprojektnr


    ''' <summary>
    ''' Grid rows are added in this list's order, so a grid row's ListIndex plus one is its 1-based
    ''' position here.
    ''' </summary>
    Public mTOPListe As New TOPSListe
    Public ErgTOPprojektnr As Long
    Public ErgTOPeinheitennr As String
    Public ErgTOPpreisbrutto, ErgTOPpreisnetto As Long
    ''' <summary>
    ''' "ok" after a selection, "exit" after cancel; until then it stays empty.
    ''' </summary>
    Public ErgButton As String

    Private lTOPprojektnr As Long
    Private lSelect As String
    ''' <summary>
    ''' Security level for "TOP"; only "2" unlocks the toolbar commands Neu, Ändern and Löschen.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Reused across calls to the show method: rows are cleared each time and columns are created
    ''' only once.
    ''' </summary>
    Private dT As New DataTable

    ''' <summary>
    ''' "M" selects the layout file variant and which columns stay visible.
    ''' </summary>
    Private xxProjektart As String
    Public Sub Top_SEL_TOPprojektnr_show(ByVal nAnfang As Long, ByVal nSelect As String)

        lTOPprojektnr = nAnfang
        lSelect = nSelect
        ' Any runtime error in the rest of this method jumps to L0 and is shown as a message.
        On Error GoTo L0

        gSec = A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "TOP")
        ' A level of "0" is raised to "1"; it still does not allow the edit commands.
        If gSec = "0" Then
            gSec = "1"
        End If
        xxProjektart = GBO.PROJEKT.GetF_PJprojektart(lTOPprojektnr)

        dT.Clear()
        ' Columns are created only on the first call, so the delete command can call this method
        ' again without adding duplicate columns.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Projekt", GetType(Long))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Einheit", GetType(String))
            dT.Columns.Add("Parifiz.", GetType(String))
            dT.Columns.Add("Art", GetType(String))
            dT.Columns.Add("Zi", GetType(Decimal))
            dT.Columns.Add("NFL m²", GetType(Decimal))
            dT.Columns.Add("VK-Brutto", GetType(Decimal))
            dT.Columns.Add("VK-Netto", GetType(Decimal))
            dT.Columns.Add("Geschoss", GetType(String))
            dT.Columns.Add("Status", GetType(String))
            dT.Columns.Add("Käufer", GetType(String))
            dT.Columns.Add("ObjektKurz", GetType(String))
            dT.Columns.Add("Auftraggeber", GetType(String))
            dT.Columns.Add("KM", GetType(String))
            dT.Columns.Add("Brutto", GetType(Decimal))
            dT.Columns.Add("Netto", GetType(Decimal))
            dT.Columns.Add("BK-Brutto", GetType(Decimal))
            dT.Columns.Add("BK-Netto", GetType(Decimal))

        End If
        gSQLlimit = ""
        ' nSelect is inserted as SQL between the filter and ORDER BY, so it must be empty or start
        ' with AND. With nAnfang 12 and an empty nSelect the clause reads "WHERE TOPprojektnr = 12
        ' AND TOPloek <> '*'  ORDER BY TOPeinheitennr".
        gSQLwhere = "WHERE TOPprojektnr = " & nAnfang & " AND TOPloek <> '*' " & nSelect & " ORDER BY TOPeinheitennr"
        mTOPListe.Load_TOPS_Liste(gSQLlimit, gSQLwhere, False)
        ' The list is 1-based, from 1 to Count_TOPS.
        For i As Integer = 1 To mTOPListe.Count_TOPS
            Dim oTOPS As New TOPS
            oTOPS = mTOPListe.Get_TOPS(i)

            Dim dRow As DataRow = dT.NewRow
            dRow.Item("Projekt") = oTOPS.TOPprojektnr
            dRow.Item("Projektcode") = oTOPS._PJkurzzeichen
            dRow.Item("Einheit") = oTOPS.TOPeinheitennr
            dRow.Item("Parifiz.") = oTOPS.TOPparifizierung
            ' Coded fields are shown as their descriptions from the code tables, here EINHEITENART
            ' and below GESCHOSS, EHSTATUS and OBJEKTART.
            dRow.Item("Art") = A_BO.LadeCodebezeichnung("EINHEITENART", oTOPS.TOPeinheitenart, "A")
            dRow.Item("Zi") = oTOPS.TOPzimmer
            dRow.Item("NFL m²") = oTOPS.TOPnutzflaeche
            dRow.Item("VK-Brutto") = oTOPS.TOPvkpreisbrutto
            dRow.Item("VK-Netto") = oTOPS.TOPvkpreisnetto
            dRow.Item("Geschoss") = A_BO.LadeCodebezeichnung("GESCHOSS", oTOPS.TOPgeschoss, "A")
            dRow.Item("Status") = A_BO.LadeCodebezeichnung("EHSTATUS", oTOPS.TOPehstatus, "A")
            ' Käufer is set only when a name exists. With a second buyer both names go on two
            ' lines, for example "A" and "B" become "A" + newline + "B". If both are empty the
            ' cell stays DBNull.
            If oTOPS._ADsube1 <> "" Then
                dRow.Item("Käufer") = oTOPS._ADsube1
            End If
            If oTOPS._ADsube2 <> "" Then
                dRow.Item("Käufer") = oTOPS._ADsube1 & vbNewLine & oTOPS._ADsube2
            End If
            If oTOPS._ADsube <> "" Then
                dRow.Item("Auftraggeber") = oTOPS._ADsube
            End If
            dRow.Item("ObjektKurz") = oTOPS.TOPobjektKurz
            dRow.Item("KM") = A_BO.LadeCodebezeichnung("OBJEKTART", oTOPS.TOPobjektart, "A")

            ' For object type "K" the Brutto/Netto columns show sale prices; for every other type
            ' they show rent.
            If oTOPS.TOPobjektart = "K" Then
                dRow.Item("Brutto") = oTOPS.TOPvkpreisbrutto
                dRow.Item("Netto") = oTOPS.TOPvkpreisnetto
            Else
                dRow.Item("Brutto") = oTOPS.TOPmieteB
                dRow.Item("Netto") = oTOPS.TOPmieteN
            End If
            dRow.Item("BK-Brutto") = oTOPS.TOPbkB
            dRow.Item("BK-Netto") = oTOPS.TOPbkN

            dT.Rows.Add(dRow)
        Next i

        Ultragrid1.DataSource = dT


        ' The first row is made active, so Enter or the select button works without a click.
        If Ultragrid1.Rows.Count > 0 Then
            Ultragrid1.ActiveRow = Ultragrid1.Rows(0)
        End If


        ' For "M" projects the sale columns are hidden, otherwise the rent, client and object
        ' columns are. ExcludeFromColumnChooser keeps hidden columns out of the grid's column
        ' chooser.
        If xxProjektart = "M" Then
            Ultragrid1.DisplayLayout.Bands(0).Columns("Parifiz.").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("Parifiz.").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            Ultragrid1.DisplayLayout.Bands(0).Columns("Käufer").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("Käufer").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            Ultragrid1.DisplayLayout.Bands(0).Columns("VK-Brutto").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("VK-Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            Ultragrid1.DisplayLayout.Bands(0).Columns("VK-Netto").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("VK-Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True

        Else
            Ultragrid1.DisplayLayout.Bands(0).Columns("ObjektKurz").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("ObjektKurz").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            Ultragrid1.DisplayLayout.Bands(0).Columns("Auftraggeber").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("Auftraggeber").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            Ultragrid1.DisplayLayout.Bands(0).Columns("KM").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("KM").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            Ultragrid1.DisplayLayout.Bands(0).Columns("Brutto").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            Ultragrid1.DisplayLayout.Bands(0).Columns("Netto").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            Ultragrid1.DisplayLayout.Bands(0).Columns("BK-Brutto").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("BK-Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            Ultragrid1.DisplayLayout.Bands(0).Columns("BK-Netto").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("BK-Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True

        End If


        ' Called directly so the saved layout, colours and Käufer settings are applied after each
        ' reload; the handler does not use its arguments, so Nothing is passed.
        UltraGrid1_InitializeLayout(Nothing, Nothing)
        ' Keeps the normal path out of the error handler below.
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_LST_show")

    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L0
        Select Case e.Tool.Key

            Case "Neu"
                ' Each of the three edit commands checks the security level first and stops with a
                ' message unless it is "2".
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung TOP")
                    Exit Sub
                End If
                Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung TOP")
                    Exit Sub
                End If
                Update_Record("UPD")

            Case "Löschen"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung TOP")
                    Exit Sub
                End If
                If Ultragrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim oTOPS As New TOPS
                ' Maps the active grid row back to its TOPS object through ListIndex plus one.
                oTOPS = mTOPListe.Get_TOPS(CDbl(Ultragrid1.ActiveRow.ListIndex.ToString) + 1)
                rC = MsgBox("Einheit » " & oTOPS.TOPeinheitennr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

                If rC = vbYes Then '= Ja
                    A_BO.Einheit_löschen(oTOPS.TOPprojektnr, oTOPS.TOPeinheitennr)
                    ' Reloads with the stored project number and filter, so the deleted unit is
                    ' gone from the grid and from mTOPListe.
                    Top_SEL_TOPprojektnr_show(lTOPprojektnr, lSelect)

                End If

            Case "Spalten"
                ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Ultragrid1.DoubleClickRow
        Select_Record()
    End Sub

    ''' <summary>
    ''' A user copy of the layout in gUserApplPath wins over the default in gPath\config. "M"
    ''' projects use their own file because they show other columns. The toolbar uses one file for
    ''' both project types.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid1.InitializeLayout
        Dim configLayoutSourceFile As String
        Dim configLayoutDestFile As String

        If xxProjektart <> "M" Then
            configLayoutSourceFile = gPath & "\config\Top_SEL_TOPprojektnr.layout"
            configLayoutDestFile = gUserApplPath & "\Top_SEL_TOPprojektnr.layout"
        Else
            configLayoutSourceFile = gPath & "\config\Top_SEL_TOPprojektnr_M.layout"
            configLayoutDestFile = gUserApplPath & "\Top_SEL_TOPprojektnr_M.layout"

        End If

        If FileExists(configLayoutDestFile) Then
            Ultragrid1.DisplayLayout.LoadFromXml(configLayoutDestFile)
        Else
            If FileExists(configLayoutSourceFile) Then
                Ultragrid1.DisplayLayout.LoadFromXml(configLayoutSourceFile)
            End If
        End If

        Dim configLayoutSourceFileToolbar = gPath & "\config\Top_SEL_TOPprojektnr.toolbar"
        Dim configLayoutDestFileToolbar = gUserApplPath & "\Top_SEL_TOPprojektnr.toolbar"
        If FileExists(configLayoutDestFileToolbar) Then
            Toolbar.LoadFromXml(configLayoutDestFileToolbar)
        Else
            If FileExists(configLayoutSourceFileToolbar) Then
                Toolbar.LoadFromXml(configLayoutSourceFileToolbar)
            End If
        End If

        Toolbar.DockAreaAppearance = gAppHeader
        grpBottom.Appearance = gAppBottom

        Ultragrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow


        ' Cleared after loading, so no column filter is active when the list opens.
        Ultragrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        ' Käufer is read-only and multi-line, and rows grow to fit, so both buyer names on two
        ' lines stay visible.
        Ultragrid1.DisplayLayout.Bands(0).Columns("Käufer").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Ultragrid1.DisplayLayout.Bands(0).Columns("Käufer").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        Ultragrid1.DisplayLayout.Bands(0).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Ultragrid1.DisplayLayout.Bands(0).Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow

    End Sub
    ''' <summary>
    ''' Moving a column saves the layout to the user file for the current project type, which
    ''' InitializeLayout prefers on the next load.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid1.AfterColPosChanged
        Dim configLayoutDestFile As String
        If xxProjektart <> "M" Then
            configLayoutDestFile = gUserApplPath & "\Top_SEL_TOPprojektnr.layout"

        End If
        If xxProjektart = "M" Then
            configLayoutDestFile = gUserApplPath & "\Top_SEL_TOPprojektnr_M.layout"

        End If

        Ultragrid1.DisplayLayout.SaveAsXml(configLayoutDestFile, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    ''' <summary>
    ''' Toolbar changes are written to the user file that InitializeLayout loads first.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim configLayoutDestFile = gUserApplPath & "\Top_SEL_TOPprojektnr.toolbar"
        Toolbar.SaveAsXml(configLayoutDestFile, True)

    End Sub
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ultragrid1.KeyDown
        If Ultragrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If
        ' Enter selects the active row; without an active row the key is ignored.
        If e.KeyCode = Keys.Enter Then
            Select_Record()
        End If
    End Sub
    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Select_Record()
    End Sub

    ''' <summary>
    ''' Project 0 and an empty unit together with "exit" tell the caller that nothing was chosen.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ErgButton = "exit"
        ErgTOPprojektnr = 0
        ErgTOPeinheitennr = ""
        Me.Parent.Dispose()

    End Sub
    ''' <summary>
    ''' Shared by double-click, Enter and the select button. It copies project, unit and sale prices
    ''' of the active row, sets "ok" and closes the hosting parent.
    ''' </summary>
    Private Sub Select_Record()
        If Ultragrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Select_Record")
            Exit Sub
        End If
        Dim xx As Long
        Dim oTOPS As New TOPS
        xx = CDbl(Ultragrid1.ActiveRow.ListIndex.ToString) + 1
        oTOPS = mTOPListe.Get_TOPS(xx)
        ErgTOPprojektnr = oTOPS.TOPprojektnr
        ErgTOPeinheitennr = oTOPS.TOPeinheitennr
        ErgTOPpreisbrutto = oTOPS.TOPvkpreisbrutto
        ErgTOPpreisnetto = oTOPS.TOPvkpreisnetto
        ErgButton = "ok"

        Me.Parent.Dispose()

    End Sub
    Private Sub Update_Record(ByVal nModus As String)


    End Sub
End Class
