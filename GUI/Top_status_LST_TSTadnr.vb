' Lists the status records of one address in an Infragistics grid and lets the user create,
' change, replace or delete them, clear reservations and open the linked contract.
' Top_status_LST_TSTadnr_show loads the records into mTOP_STATUSListe and copies them into the
' DataTable dT bound to UltraGrid1. Because rows are added in list order, each handler maps a grid
' row back to its record with ListIndex + 1. Editing opens a detail control in a modal FormWindow,
' and the list is reloaded for lTSTadnr only when the global gCmdRC comes back as "ok". The access
' level in gSec is read by show and gates the write actions, while grid layout and toolbar state
' are stored as per-user XML files.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win


Public Class Top_status_LST_TSTadnr

    ''' <summary>
    ''' Holds the records currently shown; the list is 1-based, so entry i belongs to the grid row
    ''' with ListIndex i - 1.
    ''' </summary>
    Public mTOP_STATUSListe As New GBO.TOP_STATUSListe


    ''' <summary>
    ''' Address passed to the last show call; it is reused for every reload and as the address of
    ''' new records, and 0 makes creating and replacing refuse with a message.
    ''' </summary>
    Private lTSTadnr As Long
    ''' <summary>
    ''' Access level read in show; the write actions compare it with "2", and "1" only changes the
    ''' dialog titles to display mode.
    ''' </summary>
    Private gSec As String

    ''' <summary>
    ''' Kept across calls: its columns are built on the first show only, and later calls just clear
    ''' the rows.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Set when a double-click on the KV cell opened a contract, so that the DoubleClickRow of the
    ''' same double-click skips the status editor; this relies on DoubleClickCell running first.
    ''' </summary>
    Private DocumentClick As Boolean 'cs

    '********************************************************************************************
    'V1 TOP_STATUS_LST_Show muss als Public deklariert werden, damit das Formular von anderen Objekten
    'aus aufgerufen und eine Einheit als Parameter übergeben werden kann.
    '********************************************************************************************
    Public Sub Top_status_LST_TSTadnr_show(ByVal nAnfang As Long)

        ' Stored before the access check, so a later reload or new record still uses this address
        ' even if access was denied here.
        lTSTadnr = nAnfang

        On Error GoTo fehler


        gSec = GBO.A_BO.GetSecurity(gWinUser, "TOP_STATUS") '     ' Berechtigung prüfen. Rückgabe : '0'= kein Zugriff / '1'= nur Anzeige / '2'= Anzeigen und Pflegen
        ' Without access the method returns before clearing, so the grid keeps whatever it showed
        ' before.
        If gSec = "0" Then Exit Sub     ' keine Berechtigung

        ' Clear removes the rows but keeps the columns, so the schema check below is true only on
        ' the first call.
        dT.Clear()

        If dT.Columns.Count = 0 Then
            ' Pflichtfelder und immer sichtbare Felder
            dT.Columns.Add("Projekt", GetType(Long))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Projektbezeichnung", GetType(String))
            dT.Columns.Add("Einheit", GetType(String))
            dT.Columns.Add("Einheit Wunsch", GetType(String))
            dT.Columns.Add("Status", GetType(String))
            ' Gets the contract icon only when the record has a contract number above 0; otherwise
            ' the cell stays empty, which DoubleClickCell uses to tell the cases apart.
            dT.Columns.Add("KV", GetType(Bitmap))
            dT.Columns.Add("VK-Brutto", GetType(Decimal))
            dT.Columns.Add("VK-Netto", GetType(Decimal))
            dT.Columns.Add("Bemerkung", GetType(String))
            dT.Columns.Add("Erstkontakt", GetType(Date))

            dT.Columns.Add("geändert am", GetType(Date))
            dT.Columns.Add("geändert von", GetType(String))

        End If

        ' These are shared globals, reset here so that a filter left by other code is not reused.
        gSQLlimit = ""
        gSQLwhere = ""

        ' Example: nAnfang = 4711 gives "WHERE TSTadnr = 4711 ORDER BY TSTaeda DESC", newest
        ' change first; with 0 the where string stays empty and no ordering is requested.
        If nAnfang > 0 Then
            gSQLwhere = "WHERE TSTadnr = " & nAnfang & " ORDER BY TSTaeda DESC"
        End If



        'Ermittelt die Einheiten mit Angebotsstatus
        mTOP_STATUSListe.Load_TOP_STATUS_Liste(gSQLlimit, gSQLwhere, Nothing)

        ' Count and Get use positions 1 to Count, matching the ListIndex + 1 lookups in the
        ' handlers.
        For i As Integer = 1 To mTOP_STATUSListe.Count_TOP_STATUS

            Dim m As New GBO.TOP_STATUS


            m = mTOP_STATUSListe.Get_TOP_STATUS(i)

            Dim neueZeile As DataRow = dT.NewRow

            neueZeile.Item("Projekt") = m.TSTprojektnr
            neueZeile.Item("Projektcode") = m._PJkurzzeichen
            neueZeile.Item("Projektbezeichnung") = m._PJname

            neueZeile.Item("Einheit") = m.TSTeinheitennr
            ' Turns the stored codes into display text by looking them up under the code groups
            ' "VKSTATUS_ART" and "VKSTATUS".
            neueZeile.Item("Einheit Wunsch") = GBO.A_BO.LadeCodebezeichnung("VKSTATUS_ART", m.TSTvkstatusEH, "A")
            neueZeile.Item("Status") = GBO.A_BO.LadeCodebezeichnung("VKSTATUS", m.TSTvkstatus, "A")

            If m.TSTvertragsnr > 0 Then neueZeile.Item("KV") = gIconKV
            neueZeile.Item("VK-Brutto") = m._TOPvkISTbrutto
            neueZeile.Item("VK-Netto") = m._TOPvkISTnetto
            neueZeile.Item("Bemerkung") = m.TSTbemerkung

            ' Dates not after 1/1/1900 count as unset and leave the cell empty; the first-contact
            ' date is formatted as a short date string before going into the Date column.
            If m.TSTerstdat > #1/1/1900# Then neueZeile.Item("Erstkontakt") = Format(m.TSTerstdat, "d")
            If m.TSTaeda > #1/1/1900# Then neueZeile.Item("geändert am") = m.TSTaeda
            neueZeile.Item("geändert von") = m.TSTaeuser


            dT.Rows.Add(neueZeile)

        Next

        ' Rebinding after the loop shows the new rows; clearing ActiveRow means the change,
        ' replace and delete actions need a fresh selection after every reload.
        UltraGrid1.DataSource = dT
        UltraGrid1.ActiveRow = Nothing

        ' Filtering does not break the row-to-record mapping because ListIndex refers to the
        ' position in dT, not to the visible position.
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True


        '#############################################################
        If Not gPgmMV Then
            ' The rental creation tool is hidden when gPgmMV is off.
            Me.Toolbar.Tools.Item("Neu Miete").SharedProps.Visible = False
        End If
        '#############################################################


        Exit Sub



' Any error above ends up here and is shown with its number and description; rows added before the
' error stay in dT.
fehler:

        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_STATUS_LST_show")


    End Sub


    ''' <summary>
    ''' Dispatches on the tool key, so the keys here must match the keys of the toolbar tools,
    ''' including those loaded from the XML files.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick


        On Error GoTo Fehler


        Select Case e.Tool.Key
            Case "Neu Verkauf"

                ' Creating and changing need level "2"; replace, delete and reservation removal do
                ' their own check.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP_STATUS")
                    Exit Sub
                End If

                ' "NEW" creates a sale entry and "NEW-M" a rental entry; Update_Record turns the
                ' mode into "VK" or "MV".
                Update_Record("NEW")

            Case "Neu Miete"

                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP_STATUS")
                    Exit Sub
                End If

                Update_Record("NEW-M")

            Case "Ändern"

                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP_STATUS")
                    Exit Sub
                End If

                Update_Record("UPD")

            Case "Ersetzen"

                Replace_Record()

            Case "Löschen"

                Delete_Record()

            Case "Spalten"
                ' Opens the shared column chooser for this grid.
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"

                ' Brings back the toolbar and its "Toolbar" band if they were hidden.
                Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True

            Case "Reservierung löschen"

                Delete_Reservierung()

        End Select

        Exit Sub

Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Raised on a single click with the record under the mouse, so a host can follow the
    ''' selection.
    ''' </summary>
    Public Event Top_status_LST_TSTadnr_Click As Top_status_LST_TSTadnr_EventHandler

    Private Sub UltraGrid1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseClick

        'Auswahl des Datensatzes in der Tabelle


        Dim rowUIElement As UltraWinGrid.RowUIElement
        ' Hit-tests the click point and walks up to the enclosing row element; clicks on headers
        ' or empty space find no row.
        rowUIElement = DirectCast(Me.UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(UltraWinGrid.RowUIElement)), UltraWinGrid.RowUIElement)
        If rowUIElement Is Nothing Then
            ' The user didn't click on a row, so just exit
            Return
        End If

        '####################################################'

        Dim m As New GBO.TOP_STATUS
        ' ListIndex is 0-based, the list is 1-based.
        Dim i As Long = rowUIElement.Row.ListIndex + 1
        m = mTOP_STATUSListe.Get_TOP_STATUS(i)

        Dim e1 As New TOP_STATUS_Args(m)
        RaiseEvent Top_status_LST_TSTadnr_Click(Me, e1)


    End Sub


    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow


        ' Consumes the flag set by the contract double-click so that one double-click does not
        ' open two dialogs.
        If DocumentClick Then
            DocumentClick = False
            Exit Sub
        End If

        ' A double-click on any other row opens the status editor in change mode.
        Call Update_Record("UPD")

    End Sub

    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        '##############################################'
        'Click KV Vertrag --> Anzeige Kaufvertrag

        If e.Cell.Column.Key = "KV" Then
            Dim mTOP_STATUS As New GBO.TOP_STATUS
            ' Uses the active row, which the double-click has already set to the clicked row.
            mTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(Me.UltraGrid1.ActiveRow.ListIndex + 1)

            ' Empty text means no icon, i.e. contract number 0, so nothing opens.
            If e.Cell.Text <> "" Then
                '##############################################'
                ' Kaufvertrag
                If mTOP_STATUS.TSTvkstatus = "4" Then
                    If gSecVKpreise = True Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Kaufvertrag")
                        Exit Sub
                    End If
                    ' Set before the dialog so the following DoubleClickRow is skipped even though
                    ' this dialog is modal.
                    DocumentClick = True
                    Dim mKv As New GBO.KVERTRAG
                    mKv = mKv.Read_KVERTRAG(mTOP_STATUS.TSTvertragsnr)
                    Dim KVERTRAG_a = New KVERTRAG_Args(mKv)

                    Dim F As New FormWindow

                    ' Contract type "1" uses KVERTRAG_DTL; any other type uses KVERTRAG_DTL_GU,
                    ' which also gets the project number.
                    If mKv.KVKvertragsart = "1" Then '   Kaufvertrag
                        Dim d As New KVERTRAG_DTL
                        d.KVERTRAG_DTL_show("", KVERTRAG_a)

                        F.Controls.Add(d)
                        F.Text = "   Ändern"
                        ' The title only signals display mode for level "1"; no reload follows,
                        ' since the contract dialog does not change the status list.
                        If gSec = "1" Then F.Text = "   Anzeige"

                        F.ShowDialog()
                        F.Dispose()
                    Else
                        Dim d As New KVERTRAG_DTL_GU
                        d.KVERTRAG_DTL_GU_show("", KVERTRAG_a, mKv.KVKprojektnr)

                        F.Controls.Add(d)
                        F.Text = "   Ändern"
                        If gSec = "1" Then F.Text = "   Anzeige"

                        F.ShowDialog()
                        F.Dispose()

                    End If

                End If
                '##############################################'
                ' Mietvertrag
                If mTOP_STATUS.TSTvkstatus >= "6" Then


                    ' Reached for status codes comparing as text at or above "6": "6" and "7"
                    ' pass, but "10" does not because '1' sorts before '6'.
                    DocumentClick = True
                    Dim mMv As New GBO.MVERTRAG
                    mMv = mMv.Read_MVERTRAG(mTOP_STATUS.TSTvertragsnr)
                    Dim MVERTRAG_a = New MVERTRAG_Args(mMv)

                    Dim F As New FormWindow

                    Dim d As New Mvertrag_DTL
                    d.MVERTRAG_DTL_show("", MVERTRAG_a, mTOP_STATUS.TSTprojektnr)

                    F.Controls.Add(d)
                    F.Text = "   Ändern"
                    If gSec = "1" Then F.Text = "   Anzeige"

                    F.ShowDialog()
                    F.Dispose()

                End If

            End If

        End If
        '##############################################'
    End Sub

    ''' <summary>
    ''' Loads the user's saved layout first and falls back to the shipped config file, then applies
    ''' the app-wide appearances.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim configFile As String
        Dim userFile As String
        ' Both file names are keyed on the control name, so each list type has its own layout.
        configFile = gPath & "\config\" & Me.Name & ".layout"
        userFile = gUserApplPath & "\" & Me.Name & ".layout"

        If FileExists(userFile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(userFile)
        ElseIf FileExists(configFile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(configFile)
        End If

        Dim configToolbar As String
        Dim userToolbar As String
        configToolbar = gPath & "\config\" & Me.Name & ".toolbar"
        userToolbar = gUserApplPath & "\" & Me.Name & ".toolbar"

        If FileExists(userToolbar) Then
            Toolbar.LoadFromXml(userToolbar)
        ElseIf FileExists(configToolbar) Then
            Toolbar.LoadFromXml(configToolbar)
        End If
        Toolbar.DockAreaAppearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow


        ' Band 0 is the only band, since dT is a flat table.
        Dim mBand As UltraWinGrid.UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)


        ' The NoEdit check makes these defaults apply only when no loaded layout has set the
        ' column yet; once a saved layout has NoEdit, the user's own Hidden and format settings
        ' are kept.
        If mBand.Columns.Item("Projektbezeichnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            mBand.Columns.Item("Projektbezeichnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            mBand.Columns.Item("Projektbezeichnung").Hidden = True
        End If

        If mBand.Columns.Item("Einheit Wunsch").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            mBand.Columns.Item("Einheit Wunsch").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            mBand.Columns.Item("Einheit Wunsch").Hidden = True
        End If


        If mBand.Columns.Item("VK-Brutto").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            mBand.Columns.Item("VK-Brutto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            mBand.Columns.Item("VK-Brutto").Hidden = True
            mBand.Columns.Item("VK-Brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' Example: 1234567.5 shows as 1,234,567.50 with the current culture's separators.
            mBand.Columns.Item("VK-Brutto").Format = "##,###,##0.00"
        End If

        If mBand.Columns.Item("VK-Netto").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            mBand.Columns.Item("VK-Netto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            mBand.Columns.Item("VK-Netto").Hidden = True
            mBand.Columns.Item("VK-Netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            mBand.Columns.Item("VK-Netto").Format = "##,###,##0.00"
        End If


        ' Fixed 25-pixel icon column without a header caption; the chooser caption names it since
        ' the header is blank.
        If mBand.Columns.Item("KV").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            mBand.Columns.Item("KV").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            mBand.Columns.Item("KV").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            mBand.Columns.Item("KV").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            mBand.Columns.Item("KV").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            mBand.Columns.Item("KV").ColumnChooserCaption = "Symbol Vertrag"
            mBand.Columns.Item("KV").Header.Caption = ""
            mBand.Columns.Item("KV").Width = 25
            mBand.Columns.Item("KV").MinWidth = 25
            mBand.Columns.Item("KV").MaxWidth = 25
        End If

        '### Benutzerdefinierte Felder ###'
        mBand.Columns.Item("Erstkontakt").Header.Caption = gCustOpt01
        ' The custom caption is set on every layout initialization, so it overrides any caption
        ' from a saved layout.
        mBand.Columns.Item("Erstkontakt").ColumnChooserCaption = gCustOpt01


        ' Releases the local reference to the band.
        mBand = Nothing


    End Sub


    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim userFile As String
        userFile = gUserApplPath & "\" & Me.Name & ".layout"
        ' Saved on every column move, so the next InitializeLayout restores the order from the
        ' user file.
        UltraGrid1.DisplayLayout.SaveAsXml(userFile, 4 + 16 + 256)
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim userFile As String
        userFile = gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Saved on every toolbar change; the user file then wins over the config file.
        Toolbar.SaveAsXml(userFile, True)
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

        ' Runs for every row; makes first-contact cells read-only and centers the column's text,
        ' repeating the column setting each time.
        e.Row.Cells.Item("Erstkontakt").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        e.Row.Cells.Item("Erstkontakt").Column.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

    End Sub


#Region "Daten ändern"


    ''' <summary>
    ''' Modes are "UPD" for the selected row and "NEW" or "NEW-M" for a new record of lTSTadnr;
    ''' sModusV_M passes "VK" or "MV" to the detail control.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)


        Dim mTOPS As New GBO.TOP_STATUS
        Dim lPrjnr As Long
        Dim sEHnr As String
        Dim lAdnr As Long
        Dim sModusV_M As String = "VK"

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            Dim i As Long = Me.UltraGrid1.ActiveRow.ListIndex + 1
            mTOPS = mTOP_STATUSListe.Get_TOP_STATUS(i)
            lPrjnr = mTOPS.TSTprojektnr
            sEHnr = mTOPS.TSTeinheitennr
            lAdnr = mTOPS.TSTadnr
            ' Example: status "6" or "1B" opens the rental mode "MV", while "4" or "1" stays "VK";
            ' "10" also stays "VK" because of the text comparison.
            If mTOPS.TSTvkstatus >= "6" Or mTOPS.TSTvkstatus = "1B" Then sModusV_M = "MV"          ' Mieter
        Else
            If lTSTadnr = 0 Then
                MsgBox("Zuerst muß eine Adresse ausgewählt werden", MsgBoxStyle.Critical, "Verkaufsstatus erstellen")
                Exit Sub
            End If
            ' neue Einheit aufnehmen
            lPrjnr = 0
            ' A new record starts without project and unit, on the address given to show.
            sEHnr = ""
            lAdnr = lTSTadnr
            If nModus = "NEW-M" Then sModusV_M = "MV"            ' Mieter
        End If

        ' Reads the record by project, unit and address; for new records the keys are 0, "" and
        ' the address.
        mTOPS = mTOPS.Read_TOP_STATUS(lPrjnr, sEHnr, lAdnr)

        Dim TopsArgs As New TOP_STATUS_Args(mTOPS)
        Dim FTOPS As New FormWindow
        Dim DTOPS As New TOP_STATUS_DTL
        DTOPS.TOP_STATUS_DTL_show("", TopsArgs, lPrjnr, sEHnr, lAdnr, "", #12/30/1899#, sModusV_M)
        FTOPS.Controls.Add(DTOPS)

        ' "NEW-M" sets no title of its own; level "1" replaces any title with display mode.
        If nModus = "NEW" Then FTOPS.Text = "   Neuanlage"
        If nModus = "UPD" Then FTOPS.Text = "   Ändern"
        If gSec = "1" Then FTOPS.Text = "   Anzeige"

        FTOPS.ShowDialog()
        FTOPS.Dispose()


        ' gCmdRC is set by the detail dialog; the list is reloaded only when it returns "ok".
        If gCmdRC = "ok" Then

            Call Top_status_LST_TSTadnr_show(lTSTadnr)
        Else

            Exit Sub
        End If


    End Sub


    'Ersetzt die Einheit
    Private Sub Replace_Record()

        ' Replacing creates a new entry on the same project and address and then deletes the
        ' selected one.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP_STATUS")
            Exit Sub
        End If


        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If


        Dim m As New GBO.TOP_STATUS
        m = mTOP_STATUSListe.Get_TOP_STATUS(Me.UltraGrid1.ActiveRow.ListIndex + 1)

        ' Entries with status "4" or exactly "6" that have a contract number cannot be replaced;
        ' the message speaks of deleting because replacing deletes the old entry.
        If m.TSTvkstatus = "4" And m.TSTvertragsnr <> 0 Then
            MsgBox("Eintrag mit Status 'Käufer' kann nicht gelöscht werden.", MsgBoxStyle.Critical, "Löschen Datensatz")
            Exit Sub
        End If

        If m.TSTvkstatus = "6" And m.TSTvertragsnr <> 0 Then
            MsgBox("Eintrag mit Status 'Mieter' kann nicht gelöscht werden.", MsgBoxStyle.Critical, "Löschen Datensatz")
            Exit Sub
        End If

        If lTSTadnr = 0 Then
            MsgBox("Zuerst muß eine Adresse ausgewählt werden", MsgBoxStyle.Critical, "Verkaufsstatus ersetzen")
            Exit Sub
        End If

        ' The dialog gets no record but is prefilled with the old entry's project, address, remark
        ' and first-contact date, with an empty unit and mode.
        Dim TopsArgs As New TOP_STATUS_Args(Nothing)
        Dim FTOPS As New FormWindow


        Dim DTOPS As New TOP_STATUS_DTL
        DTOPS.TOP_STATUS_DTL_show("", TopsArgs, m.TSTprojektnr, "", m.TSTadnr, m.TSTbemerkung, m.TSTerstdat, "")

        FTOPS.Controls.Add(DTOPS)


        FTOPS.Text = "   Neuanlage"
        FTOPS.ShowDialog()
        FTOPS.Dispose()

        ' Only if the new entry was saved is the old one deleted; cancelling leaves everything
        ' unchanged.
        If gCmdRC = "ok" Then
            Call Top_status_LST_TSTadnr_show(lTSTadnr)
        Else
            Exit Sub
        End If

        ' After deleting, the list is reloaded again and the unit's sales status is recalculated
        ' when the old entry had a unit.
        m.Delete_TOP_STATUS(m)
        Call Top_status_LST_TSTadnr_show(lTSTadnr)
        If m.TSTeinheitennr <> "" Then
            GBO.A_BO.TOPS_UpdateVKstatus(m.TSTprojektnr, m.TSTeinheitennr)
        End If


    End Sub

    'Löscht die Einheit
    Private Sub Delete_Record()

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP_STATUS")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If


        Dim m As New GBO.TOP_STATUS
        m = mTOP_STATUSListe.Get_TOP_STATUS(Me.UltraGrid1.ActiveRow.ListIndex + 1)

        If m.TSTvkstatus = "4" And m.TSTvertragsnr <> 0 Then
            MsgBox("Eintrag mit Status 'Käufer' kann nicht gelöscht werden.", MsgBoxStyle.Critical, "Löschen Datensatz")
            Exit Sub
        End If

        If m.TSTvkstatus = "6" And m.TSTvertragsnr <> 0 Then
            MsgBox("Eintrag mit Status 'Mieter' kann nicht gelöscht werden.", MsgBoxStyle.Critical, "Löschen Datensatz")
            Exit Sub
        End If

        ' rC is a shared result variable.
        rC = MsgBox("Markierten Status löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        If rC = MsgBoxResult.Yes Then

            m.Delete_TOP_STATUS(m)
            Call Top_status_LST_TSTadnr_show(lTSTadnr)
            ' Entries without a unit skip the recalculation.
            If m.TSTeinheitennr <> "" Then
                GBO.A_BO.TOPS_UpdateVKstatus(m.TSTprojektnr, m.TSTeinheitennr)
            End If
        End If


    End Sub

    'Löschen Datensatz mit der Tastie Delete und Ändern Datensatz mit der Eingabetaste
    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Delete and Enter act on the active row only.
        If Me.UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then
            Me.Delete_Record()
        End If

        If e.KeyCode = Keys.Enter Then
            ' Enter opens the editor without checking gSec here; with level "1" the dialog opens
            ' in display mode.
            Call Update_Record("UPD")
        End If
    End Sub

    'Zurück auf Vorgabestaus
    Private Sub Delete_Reservierung()

        ' Resets reservations to status "1" and recalculates the affected units.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP_STATUS")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If


        Dim m As New GBO.TOP_STATUS
        m = mTOP_STATUSListe.Get_TOP_STATUS(Me.UltraGrid1.ActiveRow.ListIndex + 1)


        ' Only entries with status "3" count as reservations.
        If m.TSTvkstatus <> "3" Then
            MsgBox("Eintrag ist keine Reservierung.", MsgBoxStyle.Critical, "Löschen Reservierung")
            Exit Sub
        End If

        rC = MsgBox("Status >reserviert< löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        If rC = MsgBoxResult.Yes Then

            Dim list As New GBO.TOP_STATUSListe()
            ' Resets every reservation of the same project and address, not just the selected row;
            ' example: project 12, address 4711 gives "WHERE TSTprojektnr = 12 and TSTadnr = 4711
            ' and TSTvkstatus='3'".
            list.Load_TOP_STATUS_Liste("", String.Format("WHERE TSTprojektnr = {0} and TSTadnr = {1} and TSTvkstatus='3'", m.TSTprojektnr, m.TSTadnr), Nothing)
            Dim iMaxList As Long = list.Count_TOP_STATUS
            For idx As Long = 1 To iMaxList
                Dim r As New GBO.TOP_STATUS()
                r = list.Get_TOP_STATUS(idx)
                With r
                    ' Each record is saved under its own keys and its unit's status is then
                    ' recalculated.
                    .TSTvkstatus = "1"
                    .Update_TOP_STATUS(r, .TSTprojektnr, .TSTeinheitennr, .TSTadnr)
                    If .TSTeinheitennr <> "" Then
                        GBO.A_BO.TOPS_UpdateVKstatus(.TSTprojektnr, .TSTeinheitennr)
                    End If
                End With
            Next

            ' Reloads once after all records are reset.
            Call Top_status_LST_TSTadnr_show(lTSTadnr)

        End If

    End Sub

#End Region


End Class
