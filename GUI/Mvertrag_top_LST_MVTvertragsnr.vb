''' <summary>
''' Lists the units belonging to one rental contract in UltraGrid1 and lets the user add, change or
''' remove them. Mvertrag_top_LST_MVTvertragsnr_show reads the contract into rMVK, loads its unit
''' list into mMvertrag_topListe, copies that list into dT for the grid and sets the rights level in
''' gSec. The toolbar, double-click and key handlers depend on that state, so show must run first.
''' Update_Record opens Mvertrag_top_DTL in a modal FormWindow and Delete_Record removes a unit, and
''' both end by reloading through show and raising the Click event for the host. Grid and toolbar
''' layouts are kept as XML files named after the control.
''' </summary>
Public Class Mvertrag_top_LST_MVTvertragsnr

    Public Event Mvertrag_top_LST_MVTvertragsnr_Click As Mvertrag_top_LST_MVTvertragsnr_EventHandler

    ''' <summary>
    ''' Public unit list for the current contract, read with 1-based indexes (1 To
    ''' Count_MVERTRAG_TOP), while grid ListIndex starts at 0.
    ''' </summary>
    Public mMvertrag_topListe As New GBO.MVERTRAG_TOPListe
    Dim lVermieter As Long
    ''' <summary>
    ''' Holds the unit number of the last row copied in the loop below, and Update_Record passes it
    ''' with the Click event after a new unit is saved.
    ''' </summary>
    Dim lEinheitennr As String
    Dim lMVTprojektnr As Long
    Dim lMVTvertragsnr As Long
    Dim gSec As String
    ''' <summary>
    ''' Reused on every reload: rows are cleared each time, but the columns are added only once.
    ''' </summary>
    Dim dT As New DataTable
    Dim rMVK As New GBO.MVERTRAG

    '-----------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub
	'-----------------------------------------------------------------------------------------------------------------------------------------------------
	Public Sub Mvertrag_top_LST_MVTvertragsnr_show(ByVal nProjektnr As Long, ByVal nVertragsnr As Long)

		lMVTprojektnr = nProjektnr
		lMVTvertragsnr = nVertragsnr

		' If no contract is found under this number, a new MVERTRAG is filled from the arguments
		' and the parent's tenant fields, so rMVK is never Nothing for the handlers.
		rMVK = rMVK.Read_MVERTRAG(lMVTvertragsnr)

		If rMVK Is Nothing Then
			rMVK = New GBO.MVERTRAG

			rMVK.MVKprojektnr = nProjektnr
			rMVK.MVKvertragsnr = nVertragsnr
			rMVK.MVKadnr = Parent.Controls("txtMVKadnr").Text
			rMVK.MVKadnr2 = Parent.Controls("txtMVKadnr2").Text
			rMVK.MVKadnr3 = Parent.Controls("txtMVKadnr3").Text

		End If

		' Sicherheit laden
		On Error GoTo err_
		gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "MVERTRAG")
		' Level "0" leaves before dT is cleared, so the grid keeps its earlier rows and gSec stays
		' "0" for the handlers.
		If gSec = "0" Then Exit Sub
		dT.Clear()

		If dT.Columns.Count = 0 Then
			dT.Columns.Add("Einheit", GetType(String))
			dT.Columns.Add("Nettobetrag", GetType(Decimal))
			dT.Columns.Add("MwSt%", GetType(Decimal))
			dT.Columns.Add("Bruttobetrag", GetType(Decimal))
			dT.Columns.Add("DatumNeu", GetType(Date))
			dT.Columns.Add("NettoNeu", GetType(Decimal))
			dT.Columns.Add("BruttoNeu", GetType(Decimal))
			dT.Columns.Add("Netto2", GetType(Decimal))
			dT.Columns.Add("MwSt%2", GetType(Decimal))
			dT.Columns.Add("Brutto2", GetType(Decimal))
		End If

		VELLENIA.syKonstanten.gSQLlimit = ""
		' Load_MVERTRAG_TOP_Liste reads its filter from these shared globals, so both must be set
		' just before the call. Rows are ordered by the unit-type text (CTPtxt3) descending, then
		' by unit number.
		VELLENIA.syKonstanten.gSQLwhere = "WHERE MVTvertragsnr = " & nVertragsnr & " ORDER BY [Abfrage CODE_POS EINHEITENART].CTPtxt3 DESC, TOPeinheitennr"
		mMvertrag_topListe.Load_MVERTRAG_TOP_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

		' dT rows are added in list order, so grid ListIndex n maps to list item n+1, which
		' Update_Record and Delete_Record rely on.
		For i As Integer = 1 To mMvertrag_topListe.Count_MVERTRAG_TOP
			Dim tMvertrag_top As New GBO.MVERTRAG_TOP
			tMvertrag_top = mMvertrag_topListe.Get_MVERTRAG_TOP(i)

			Dim dr As DataRow = dT.NewRow()
			dr("Einheit") = tMvertrag_top.MVTeinheitennr
			dr("Nettobetrag") = tMvertrag_top.MVTnetto
			dr("MwSt%") = tMvertrag_top.MVTmwstproz
			dr("Bruttobetrag") = tMvertrag_top.MVTbrutto

			' Format with "d" turns the date into short-date text, and the Date column takes it
			' back in.
			dr("DatumNeu") = Format(tMvertrag_top.MVTdatum, "d")
			dr("NettoNeu") = tMvertrag_top.MVTnettoA
			dr("BruttoNeu") = tMvertrag_top.MVTbruttoA

			dr("Netto2") = tMvertrag_top.MVTnetto2
			dr("MwSt%2") = tMvertrag_top.MVTmwstproz2
			dr("Brutto2") = tMvertrag_top.MVTbrutto2

			If tMvertrag_top._TOPvkadnr > 0 Then
				lVermieter = tMvertrag_top._TOPvkadnr
			End If

			lEinheitennr = tMvertrag_top.MVTeinheitennr
			dT.Rows.Add(dr)

		Next

		UltraGrid1.DataSource = dT
		UltraGrid1.ActiveRow = Nothing
		UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

		' When the contract's MVKindexanp2 holds this default literal date, the three "Neu"
		' columns are hidden and kept out of the column chooser. Otherwise only the chooser
		' exclusion is lifted, and whether they show depends on the loaded layout.
		If rMVK.MVKindexanp2 = #1/1/1900# Then
			UltraGrid1.DisplayLayout.Bands(0).Columns("DatumNeu").Hidden = True
			UltraGrid1.DisplayLayout.Bands(0).Columns("DatumNeu").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]

			UltraGrid1.DisplayLayout.Bands(0).Columns("NettoNeu").Hidden = True
			UltraGrid1.DisplayLayout.Bands(0).Columns("NettoNeu").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]

			UltraGrid1.DisplayLayout.Bands(0).Columns("BruttoNeu").Hidden = True
			UltraGrid1.DisplayLayout.Bands(0).Columns("BruttoNeu").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
		Else
			UltraGrid1.DisplayLayout.Bands(0).Columns("DatumNeu").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[False]
			UltraGrid1.DisplayLayout.Bands(0).Columns("NettoNeu").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[False]
			UltraGrid1.DisplayLayout.Bands(0).Columns("BruttoNeu").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[False]

		End If

        Exit Sub
err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Mvertrag_top_LST_show")
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        ' Fehlerbehandlung
        On Error GoTo err_
        ' A status of "1" or "beendet" on the parent blocks every toolbar action, including
        ' Spalten and Toolbar anzeigen.
        If Parent.Controls("txtMVKtopstatus").Text = "1" Or Parent.Controls("txtMVKtopstatus").Text = "beendet" Then Exit Sub

        ' Tenant numbers are copied again from the parent on each click, so edits made there after
        ' show reach the detail dialog and the status reset in Delete_Record.
        rMVK.MVKadnr = Parent.Controls("txtMVKadnr").Text
        rMVK.MVKadnr2 = Parent.Controls("txtMVKadnr2").Text
        rMVK.MVKadnr3 = Parent.Controls("txtMVKadnr3").Text

        ' A tenant number of 0 stops all actions, the same as an empty status field.
        If rMVK.MVKadnr = 0 Then
            MsgBox("Mieter fehlt", MsgBoxStyle.OkOnly, "Mietvertrag")
            Exit Sub
        End If

        ' Menu bestimmen ------------------------
        Select Case e.Tool.Key
            Case "Neu"
                ' Zugriff Sicherheit bestimmen
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Mvertrag_top")
                    Exit Sub
                End If
                Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Mvertrag_top")
                    Exit Sub
                End If
                Update_Record("UPD")

            Case "Löschen"
                ' Delete_Record checks rights itself.
                Delete_Record()

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select
        Exit Sub

err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Double-click skips the tenant and rights checks that the toolbar does and relies on the
        ' status and on Update_Record.
        If Parent.Controls("txtMVKtopstatus").Text = "1" Or Parent.Controls("txtMVKtopstatus").Text = "beendet" Then Exit Sub
        Update_Record("UPD")
    End Sub
    '----------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' gridlayout from config folder (nach update von version) 
        ' gridlayout vom user zuletzt gespeichert, Vorrang 
        Dim sGridLayoutConfigFileName As String = VELLENIA.syKonstanten.gPath & "\config\" & Name & ".layout"
        Dim sGridLayoutFileName As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(sGridLayoutFileName) Then
            UltraGrid1.DisplayLayout.LoadFromXml(sGridLayoutFileName)
        Else
            If VELLENIA.syFunktionen.FileExists(sGridLayoutConfigFileName) Then
                UltraGrid1.DisplayLayout.LoadFromXml(sGridLayoutConfigFileName)
            End If
        End If

        ' toolbar from config folder (nach update von version) 
        ' toolbar vom user zuletzt gespeichert, Vorrang 
        Dim sToolbarConfigFileName As String = VELLENIA.syKonstanten.gPath & "\config\" & Name & ".toolbar"
        Dim sToolbarFileName As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(sToolbarFileName) Then
            Toolbar.LoadFromXml(sToolbarFileName)
        Else
            If VELLENIA.syFunktionen.FileExists(sToolbarConfigFileName) Then
                Toolbar.LoadFromXml(sToolbarConfigFileName)
            End If
        End If
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        ' gridlayout speichern
        Dim sFileName As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".layout"
        ' Only the property categories in the given flag set are written to the user layout file,
        ' which InitializeLayout prefers on the next load.
        UltraGrid1.DisplayLayout.SaveAsXml(sFileName, CType(2324, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        ' toolbar speichern
        Dim sFileName As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".toolbar"
        ' Writes the user toolbar file that InitializeLayout reads before the config copy.
        Toolbar.SaveAsXml(sFileName, True)
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Update_Record(ByVal nModus As String)

        Dim rMvertrag_top As New GBO.MVERTRAG_TOP
        Dim lvnr, lproj As Long
        Dim lEinhnr As String

        ' UPD takes the unit number from the selected row, for example ListIndex 0 gives list item
        ' 1. NEW passes an empty unit number to Read_MVERTRAG_TOP.
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If

            Dim i As Long = UltraGrid1.ActiveRow.ListIndex + 1
            rMvertrag_top = mMvertrag_topListe.Get_MVERTRAG_TOP(i)

            lvnr = lMVTvertragsnr
            lproj = lMVTprojektnr
            lEinhnr = rMvertrag_top.MVTeinheitennr
        Else
            lvnr = lMVTvertragsnr
            lproj = lMVTprojektnr
            lEinhnr = ""
        End If

        rMvertrag_top = rMvertrag_top.Read_MVERTRAG_TOP(lvnr, lEinhnr)

        ' The same rArgs object goes to the detail dialog and, after NEW, out with the Click
        ' event.
        Dim rArgs As New MVERTRAG_TOP_Args(rMvertrag_top)
        Dim fw As New FormWindow
        Dim top_dtl As New Mvertrag_top_DTL
        top_dtl.MVERTRAG_TOP_DTL_show("", rArgs, rMVK, lMVTvertragsnr, lMVTprojektnr)
        fw.Controls.Add(top_dtl)

        If nModus = "NEW" Then
            fw.Text = "   Neuanlage"
        End If
        If nModus = "UPD" Then
            fw.Text = "   Ändern"
        End If
        ' Level "1" overrides the title set by the mode.
        If gSec = "1" Then fw.Text = "   Anzeige"
        fw.ShowDialog()
        fw.Dispose()

        ' The list is reloaded only when the shared return code is "ok" after the dialog closes.
        ' Only non-UPD modes raise the Click event, using lEinheitennr as set by that reload.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Mvertrag_top_LST_MVTvertragsnr_show(lMVTprojektnr, lMVTvertragsnr)
            If nModus <> "UPD" Then RaiseEvent Mvertrag_top_LST_MVTvertragsnr_Click(lEinheitennr, rArgs)
        End If

    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Delete_Record()

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Mvertrag_top")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim rMvertrag_top As New GBO.MVERTRAG_TOP
        ' ListIndex plus one turns the grid row into the 1-based list index, as the list has no
        ' item 0.
        Dim i As Long = UltraGrid1.ActiveRow.ListIndex + 1
        rMvertrag_top = mMvertrag_topListe.Get_MVERTRAG_TOP(i)

        VELLENIA.syKonstanten.rC = MsgBox("Einheit » " & rMvertrag_top.MVTeinheitennr & " « aus Mietvertrag entfernen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        If VELLENIA.syKonstanten.rC = MsgBoxResult.Yes Then
            Cursor = Cursors.WaitCursor
            ' Resets the unit's status for the contract's first two tenant numbers before the unit
            ' row is deleted, while the unit number is still read from rMvertrag_top.
            GBO.A_BO.TOP_STATUS_ResetVermietet(rMVK, rMVK.MVKadnr, rMVK.MVKadnr2, rMvertrag_top.MVTeinheitennr)

            rMvertrag_top.Delete_MVERTRAG_TOP(rMvertrag_top)
            ' The grid is rebuilt from the database, and the event carries Nothing for both
            ' arguments, so handlers must accept null.
            Mvertrag_top_LST_MVTvertragsnr_show(lMVTprojektnr, lMVTvertragsnr)
            RaiseEvent Mvertrag_top_LST_MVTvertragsnr_Click(Nothing, Nothing)
            Cursor = Cursors.Default
        End If

    End Sub
    '----------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Keys are ignored with no row selected.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If Parent.Controls("txtMVKtopstatus").Text = "1" Or Parent.Controls("txtMVKtopstatus").Text = "beendet" Then Exit Sub
        ' Enter and Delete use the same contract status check as toolbar clicks and
        ' double-click. Delete_Record still checks rights itself.
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter opens the same dialog as a double-click.
            Update_Record("UPD")
        End If
    End Sub
End Class
