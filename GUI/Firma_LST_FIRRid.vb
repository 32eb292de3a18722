''' <summary>
''' Shows up to 100 firm records, starting at a given FIRRid, in an Infragistics grid, and lets the
''' user create, edit or delete them from the toolbar or by double-clicking a row.
''' Firma_LST_FIRRid_show fills mFIRMAListe through the shared SQL globals, copies each entry into
''' the reused DataTable and binds it to the grid. The active grid row is mapped back to the list
''' entry by position. Update_Record opens FIRMA_DTL in a modal FormWindow and reloads the same page
''' when the dialog reports "ok". Grid layout and toolbar are restored from a per-user file, or else
''' from a default config file, and are saved back when the user changes them.
''' </summary>
Public Class Firma_LST_FIRRid

    Public mFIRMAListe As New GBO.FIRMAListe
    ''' <summary>
    ''' Start id of the page on display, so that refreshes after a delete or an edit reload the same
    ''' page.
    ''' </summary>
    Private lFIRRid As Long
    ''' <summary>
    ''' Access level for this list. Toolbar actions that change data need "2", and "1" turns the
    ''' detail window title into "Anzeige".
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Kept across calls, so its columns are created only on the first load and later loads only
    ''' clear its rows.
    ''' </summary>
    Dim dT As New DataTable

    Public Sub Firma_LST_FIRRid_show(ByVal nAnfang As Long) 'Laden der Liste

        lFIRRid = nAnfang
        On Error GoTo MyErrorHandler

        gSec = "1"

        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Mandant", GetType(Long))
            dT.Columns.Add("Name-1", GetType(String))
            dT.Columns.Add("Name-2", GetType(String))
            dT.Columns.Add("Land", GetType(String))
            dT.Columns.Add("Plz", GetType(String))
            dT.Columns.Add("Ort", GetType(String))
            dT.Columns.Add("UID-Nummer", GetType(String))
            dT.Columns.Add("DB-Path", GetType(String))
            dT.Columns.Add("Vorlagepfad", GetType(String))
            dT.Columns.Add("Ablagepfad", GetType(String))
            dT.Columns.Add("Löschkennzeichen", GetType(String))
            dT.Columns.Add("geändert am", GetType(Date))
            dT.Columns.Add("geändert von", GetType(String))
        End If

        VELLENIA.syKonstanten.gSQLlimit = "TOP 100"
        ' For nAnfang = 5 this gives "WHERE FIRRid >= 5 ORDER BY FIRRid". Combined with the TOP
        ' 100 limit, the page holds the first 100 firms from id 5 upward.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE FIRRid >= " & nAnfang & " ORDER BY FIRRid"
        mFIRMAListe.Load_FIRMA_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

        Dim j As Integer
        ' The list is read 1-based. Rows are added in list order, so grid ListIndex 0 corresponds
        ' to Get_FIRMA(1).
        For j = 1 To mFIRMAListe.Count_FIRMA
            Dim mFIRMA As New GBO.FIRMA
            mFIRMA = mFIRMAListe.Get_FIRMA(j)

            Dim dC As DataRow
            dC = dT.NewRow
            dC("Mandant") = mFIRMA.FIRRid
            dC("Name-1") = mFIRMA.FIRname1
            dC("Name-2") = mFIRMA.FIRname2
            ' The grid shows the country as its code description looked up in the "LAND" code
            ' table, not as the raw FIRland code.
            dC("Land") = GBO.A_BO.LadeCodebezeichnung("LAND", mFIRMA.FIRland, "A")
            dC("Plz") = mFIRMA.FIRplz
            dC("Ort") = mFIRMA.FIRort
            dC("UID-Nummer") = mFIRMA.FIRuidnr
            dC("DB-Path") = mFIRMA.FIRdir_db
            dC("Vorlagepfad") = mFIRMA.FIRdir_dokvl
            dC("Ablagepfad") = mFIRMA.FIRdir_dokabl
            dC("Löschkennzeichen") = mFIRMA.FIRloek
            ' Dates not later than 1/1/1900 leave the cell DBNull, so the grid shows it empty
            ' instead of a placeholder date.
            If mFIRMA.FIRaeda > #1/1/1900# Then
                dC("geändert am") = mFIRMA.FIRaeda
            End If
            dC("geändert von") = mFIRMA.FIRaeuser
            dT.Rows.Add(dC)
        Next

        UltraGrid1.DataSource = dT
        ' Clearing the active row means Ändern and Löschen report "Kein Datensatz ausgewählt"
        ' until the user picks a row.
        UltraGrid1.ActiveRow = Nothing
        Exit Sub

MyErrorHandler:
        ' Any error during loading ends up here and is shown with its number and description. The
        ' grid keeps whatever it was bound to before.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in FIRMA_LST_show")
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo MyErrorHandler

        Select Case e.Tool.Key
            Case "Neu"
                ' Neu, Ändern and Löschen proceed only when gSec equals "2". Every other value
                ' shows the permission message.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung FIRMA")
                Else
                    Update_Record("NEW")
                End If

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung FIRMA")
                Else
                    Update_Record("UPD")
                End If

            Case "Löschen"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung FIRMA")
                Else
                    If UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                        Exit Sub
                    End If
                    Dim mFIRMA As New GBO.FIRMA
                    ' Converts the zero-based grid index into the 1-based list position, e.g. the
                    ' third grid row (ListIndex 2) reads Get_FIRMA(3).
                    mFIRMA = mFIRMAListe.Get_FIRMA(UltraGrid1.ActiveRow.ListIndex + 1)

                    VELLENIA.syKonstanten.rC = MsgBox("Datensatz » " & mFIRMA.FIRRid & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
                    If VELLENIA.syKonstanten.rC = vbYes Then
                        mFIRMA.Delete_FIRMA(mFIRMA)
                        ' Reloads from the remembered start id so the deleted record disappears
                        ' from the same page.
                        Firma_LST_FIRRid_show(lFIRRid)
                    End If
                End If

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select

        Exit Sub

MyErrorHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Double-clicking skips the gSec check used by the toolbar and goes straight to the edit
        ' path.
        Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        'Datei "Firma_LST_FIRRid.layout" im User-AppData laden, sonst diese Default-Datei im GBS-Verzeichnis laden
        Dim nDefaultFile As String = VELLENIA.syKonstanten.gPath & "\config\Firma_LST_FIRRid.layout"
        Dim nUserFile As String = VELLENIA.syKonstanten.gUserApplPath & "\Firma_LST_FIRRid.layout"
        ' A per-user layout takes precedence over the default in the config folder under gPath. If
        ' neither file exists, the grid keeps its built-in layout.
        If VELLENIA.syFunktionen.FileExists(nUserFile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(nUserFile)
        Else
            If VELLENIA.syFunktionen.FileExists(nDefaultFile) Then
                UltraGrid1.DisplayLayout.LoadFromXml(nDefaultFile)
            End If
        End If

        'Toolbar "Firma_LST_FIRRid.toolbar" im User-AppData laden, sonst diese Default-Datei im GBS-Verzeichnis laden
        Dim nToolDefaultFile As String = VELLENIA.syKonstanten.gPath & "\config\Firma_LST_FIRRid.toolbar"
        Dim nToolUserFile As String = VELLENIA.syKonstanten.gUserApplPath & "\Firma_LST_FIRRid.toolbar"
        ' Uses the same user-before-default lookup as the grid layout, for the toolbar definition.
        If VELLENIA.syFunktionen.FileExists(nToolUserFile) Then
            Toolbar.LoadFromXml(nToolUserFile)
        Else
            If VELLENIA.syFunktionen.FileExists(nToolDefaultFile) Then
                Toolbar.LoadFromXml(nToolDefaultFile)
            End If
        End If

        'Konfiguration setzen
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim nUserFile As String = VELLENIA.syKonstanten.gUserApplPath & "\Firma_LST_FIRRid.layout"
        ' Each column move overwrites the per-user layout file, which InitializeLayout then
        ' prefers on the next open.
        UltraGrid1.DisplayLayout.SaveAsXml(nUserFile, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim nUserFile As String = VELLENIA.syKonstanten.gUserApplPath & "\Firma_LST_FIRRid.toolbar"
        ' Persists toolbar changes to the per-user file that InitializeLayout loads first.
        Toolbar.SaveAsXml(nUserFile, True)
    End Sub

    Private Sub Update_Record(ByVal nModus As String)

        Dim mFIRMA As New GBO.FIRMA
        Dim nTableRC As Long

        If nModus = "UPD" Then

            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If

            ' The selected grid row is translated into the matching 1-based list entry, whose
            ' FIRRid is then re-read for editing.
            Dim lx As Long = UltraGrid1.ActiveRow.ListIndex + 1
            mFIRMA = mFIRMAListe.Get_FIRMA(lx)
            nTableRC = mFIRMA.FIRRid
        Else
            ' For a new record, 0 is passed to Read_FIRMA instead of an existing id.
            nTableRC = 0
        End If

        mFIRMA = mFIRMA.Read_FIRMA(nTableRC)
        Dim x As New FIRMA_Args(mFIRMA)
        Dim nFormWindow As New FormWindow
        Dim nForm As New FIRMA_DTL

        If nModus = "NEW" Then nFormWindow.Text = "   Neuanlage"
        If nModus = "UPD" Then nFormWindow.Text = "   Ändern"
        ' Checked last, so with gSec "1" the title reads "Anzeige" whether the mode is NEW or UPD.
        If gSec = "1" Then nFormWindow.Text = "   Anzeige"

        nFormWindow.Controls.Add(nForm)
        nForm.FIRMA_DTL_show("", x)
        ' Blocks until the detail window closes. The window is disposed right after because it is
        ' created anew on each call.
        nFormWindow.ShowDialog()
        nFormWindow.Dispose()

        ' Refreshes only when the shared gCmdRC holds "ok" after the dialog has closed. Otherwise
        ' the list stays as it was.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then Firma_LST_FIRRid_show(lFIRRid)

    End Sub

End Class
