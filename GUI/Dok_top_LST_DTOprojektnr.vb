' A user control that lists the documents stored for one project unit (project number plus unit
' number) in an UltraGrid and lets the user open, add, edit, delete, drag in or out, mail and
' print them. Dok_top_LST_DTOprojektnr_show fills a reused DataTable from the DOK_TOP list and,
' depending on a program option and the unit status, appends read-only MIVILOR rows flagged "AD";
' every action that changes data calls it again to refresh. The security level read there into
' gSec gates new, edit, delete and drop. Edit and delete map a grid row back to mDOK_TOPListe by
' position, which works because the DOK_TOP rows are added first. Grid and toolbar layouts come
' from per-user XML files with a shared config fallback and are saved back when the user changes
' them.
Imports System.ComponentModel
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class Dok_top_LST_DTOprojektnr

    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Holds the DOK_TOP records of the last show call; edit and delete look entries up by grid
    ''' position (ListIndex + 1), since these records make up the first rows of dT.
    ''' </summary>
    Public mDOK_TOPListe As New GBO.DOK_TOPListe
    ''' <summary>
    ''' Unit keys of the last show call; new, drop and every refresh reuse them, and zero or an
    ''' empty unit number means no unit has been chosen yet.
    ''' </summary>
    Dim lDTOprojektnr As Long
    Dim lDTOeinheitennr As String
    ''' <summary>
    ''' Security level from GetSecurity: "0" leaves the grid empty, and only "2" allows new, edit,
    ''' delete and drop.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Kept across calls so its columns are added only once; Clear removes the rows but keeps the
    ''' schema the grid layout relies on.
    ''' </summary>
    Dim dT As New DataTable

    Public Event Dok_top_LST_DTOprojektnr_Click As Dok_top_LST_DTOprojektnr_EventHandler

    '-- for DragDrop Internal
    Private PrevMouse As New System.Windows.Forms.MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)
    ''' <summary>
    ''' True while this control drags its own files out, so DragEnter returns without offering a
    ''' copy effect and the files cannot be dropped back onto the same list.
    ''' </summary>
    Private OutDrag As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for one unit: first the unit's own DOK_TOP documents, then optionally the
    ''' linked address documents, then it rebinds the grid with no active row and with row filtering
    ''' on.
    ''' </summary>
    Public Sub Dok_top_LST_DTOprojektnr_show(ByVal nDTOprojektnr As Long, ByVal nDTOeinheitennr As String)
        Dim row1 As DataRow
        Dim i As Integer
        Dim objDOK_TOP As GBO.DOK_TOP
        Dim objMIVILORListe As GBO.MIVILORListe
        Dim objMIVILOR As GBO.MIVILOR
        Dim xDTS As GBO.TOPS

        lDTOprojektnr = nDTOprojektnr
        lDTOeinheitennr = nDTOeinheitennr
        ' Any error from here on jumps to L1 and is shown in a message box; in that case the grid
        ' is not rebound.
        On Error GoTo L1
        dT.Clear()

        If dT.Columns.Count = 0 Then
            dT.Columns.Add("verknüpft", GetType(String))
            dT.Columns.Add("miviLor Ablageid", GetType(Long))
            dT.Columns.Add("Symbol", GetType(Bitmap))
            dT.Columns.Add("Dokumentgruppe", GetType(String))
            dT.Columns.Add("Titel", GetType(String))
            dT.Columns.Add("Beschreibung", GetType(String))
            dT.Columns.Add("Dateiname", GetType(String))
            dT.Columns.Add("Web", GetType(Boolean))
            dT.Columns.Add("geändert am", GetType(DateTime))
            dT.Columns.Add("geändert von", GetType(String))
        End If

        ' With level "0" the rows cleared above are not refilled, so the user sees an empty list
        ' instead of an error.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "DOK_TOP")
        If gSec = "0" Then
            GoTo ANZEIGE
        End If

        'Prüfung ob Einheit vorhanden ist
        xDTS = New GBO.TOPS
        ' Read_TOPS yields Nothing when the unit does not exist; the grid is then bound without
        ' rows.
        xDTS = xDTS.Read_TOPS(lDTOprojektnr, lDTOeinheitennr, "Join")

        If xDTS Is Nothing Then
            GoTo ANZEIGE
        End If

        VELLENIA.syKonstanten.gSQLlimit = ""
        ' Single quotes in the unit number are doubled for the SQL literal, so A'1 becomes 'A''1';
        ' the list comes newest store id first.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE " & "DTOprojektnr = " & nDTOprojektnr & " AND " & "DTOeinheitennr = " & "'" & Replace(nDTOeinheitennr, "'", "''") & "'" & " ORDER BY " & "DTOstoreid DESC"
        mDOK_TOPListe.Load_DOK_TOP_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, False)

        For i = 1 To mDOK_TOPListe.Count_DOK_TOP
            objDOK_TOP = New GBO.DOK_TOP
            objDOK_TOP = mDOK_TOPListe.Get_DOK_TOP(i)
            row1 = dT.NewRow
            row1.Item("verknüpft") = ""
            row1.Item("miviLor Ablageid") = objDOK_TOP.DTOstoreid
            row1.Item("Symbol") = VELLENIA.syFunktionen.GetFileIcon(objDOK_TOP._STfiletype)
            row1.Item("Dokumentgruppe") = GBO.A_BO.LadeCodebezeichnung("DOKUMENTGRUPPE", objDOK_TOP._STklasse, "A")
            row1.Item("Titel") = objDOK_TOP._STtitel
            row1.Item("Beschreibung") = objDOK_TOP._STdescription
            row1.Item("Dateiname") = objDOK_TOP._STfilename
            row1.Item("Web") = objDOK_TOP._STweb
            ' Dates up to the 1900 cutoff leave the cell DBNull, so placeholder dates show as an
            ' empty cell.
            If objDOK_TOP.DTOaeda > #1/1/1900# Then
                row1.Item("geändert am") = objDOK_TOP.DTOaeda
            End If
            row1.Item("geändert von") = objDOK_TOP.DTOaeuser
            dT.Rows.Add(row1)
        Next

        'Liste aller Dokumente in MiviLor
        If GBO.Programmoptionen.PARSY8.x5 = "J" And xDTS.TOPehstatus = "4" Then
            Dim i2 As Long
            objMIVILORListe = New GBO.MIVILORListe
            ' Linked documents are added only when option PARSY8.x5 is "J" and the unit status is
            ' "4"; they are found through the unit's contract number and must have a non-empty
            ' title.
            VELLENIA.syKonstanten.gSQLwhere = "WHERE " & "KVKvertragsnr = " & xDTS._KVKvertragsnr & " and STtitel<>''"
            objMIVILORListe.Load_MIVILOR_Liste_zusatz("KV", VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
            For i2 = 1 To objMIVILORListe.Count_MIVILOR
                objMIVILOR = New GBO.MIVILOR
                objMIVILOR = objMIVILORListe.Get_MIVILOR(i2)
                row1 = dT.NewRow
                ' "AD" marks the row as linked: InitializeRow greys it, and edit and delete refuse
                ' it.
                row1.Item("verknüpft") = "AD"
                row1.Item("miviLor Ablageid") = objMIVILOR.STstoreid
                row1.Item("Symbol") = VELLENIA.syFunktionen.GetFileIcon(objMIVILOR.STfiletype)
                row1.Item("Dokumentgruppe") = GBO.A_BO.LadeCodebezeichnung("DOKUMENTGRUPPE", objMIVILOR.STklasse, "A")
                row1.Item("Titel") = objMIVILOR.STtitel
                row1.Item("Beschreibung") = objMIVILOR.STdescription
                row1.Item("Dateiname") = objMIVILOR.STfilename
                row1.Item("Web") = objMIVILOR.STweb
                If objMIVILOR.STaeda > #1/1/1900# Then
                    row1.Item("geändert am") = objMIVILOR.STaeda
                End If
                row1.Item("geändert von") = objMIVILOR.STaeuser
                dT.Rows.Add(row1)
            Next
            i = i + i2
        End If

ANZEIGE:
        ' Reached on every path except errors, including the no-access and missing-unit jumps, so
        ' the grid always shows the current table.
        Me.UltraGrid1.DataSource = dT
        Me.UltraGrid1.ActiveRow = Nothing
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

        Exit Sub
L1:     'error-handling
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in DOK_TOP_LST_show")
    End Sub

    ''' <summary>
    ''' Dispatches toolbar keys. New and edit check gSec here, while delete checks it inside
    ''' Delete_record.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L18
        Dim ss As String = e.Tool.Key
        Select Case ss
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung DOK_TOP")
                    Exit Sub
                End If
                Update_Record("NEW")
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung DOK_TOP")
                    Exit Sub
                End If
                Update_Record("UPD")
            Case "Löschen"
                Delete_record()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
            Case "Senden_PDF"
                Send_Document("PDF")
            Case "Senden_Original"
                Send_Document("ORIG")
            Case "Drucken"
                Print_Document()
            Case "Filter löschen"
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End Select
        ' Clearing the selection after every tool matters for Send and Print, which add the active
        ' row when nothing is selected, so each click starts again from the active row.
        UltraGrid1.Selected.Rows.Clear()
        Exit Sub
L18:    'error-handling
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    Private Sub UltraGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.Click
    End Sub

    ''' <summary>
    ''' Opens the hidden Dateiname file below gFilePath for viewing; a missing file or a name that
    ''' is Nothing shows an error instead.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Dim ss As String

        Dim xFile As String

        ss = UltraGrid1.ActiveRow.Cells("Dateiname").Value
        If Not ss Is Nothing Then
            If VELLENIA.syFunktionen.FileExists(VELLENIA.syKonstanten.gFilePath & ss) Then
                xFile = VELLENIA.syKonstanten.gFilePath & ss
                VELLENIA.syFunktionen.P_OpenFile(xFile, "VIEW")
            Else
                MsgBox("Datei » " & VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & ss) & " « nicht vorhanden !", , "Schwerwiegender Dateifehler !")
            End If
        Else
            MsgBox("Dokumenteintrag in Tabelle MIVILOR nicht vorhanden !", , "Schwerwiegender Dateifehler !")
        End If
    End Sub

    ''' <summary>
    ''' A per-user layout file wins over the shared one in config; if neither exists, the grid keeps
    ''' its defaults. The toolbar below follows the same order.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim ssfileD As String
        ssfileD = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim ssfile As String
        ssfile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(ssfile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(ssfile)
        Else
            If VELLENIA.syFunktionen.FileExists(ssfileD) Then
                UltraGrid1.DisplayLayout.LoadFromXml(ssfileD)
            End If
        End If

        Dim ssfileTD As String
        ssfileTD = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim ssfileT As String
        ssfileT = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(ssfileT) Then
            Toolbar.LoadFromXml(ssfileT)
        Else
            If VELLENIA.syFunktionen.FileExists(ssfileTD) Then
                Toolbar.LoadFromXml(ssfileTD)
            End If
        End If

        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        ' Verknüpft and Dateiname are needed by the code but hidden and kept out of the column
        ' chooser, so users cannot show them.
        UltraGrid1.DisplayLayout.Bands(0).Columns("verknüpft").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("verknüpft").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
        UltraGrid1.DisplayLayout.Bands(0).Columns("Dateiname").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("Dateiname").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

        ' The icon column is pinned first, narrow and centred, and it can be neither edited nor
        ' filtered.
        UltraGrid1.DisplayLayout.Bands(0).Columns("Symbol").Header.Caption = ""
        UltraGrid1.DisplayLayout.Bands(0).Columns("Symbol").Header.VisiblePosition = 0
        UltraGrid1.DisplayLayout.Bands(0).Columns("Symbol").Width = 25
        UltraGrid1.DisplayLayout.Bands(0).Columns("Symbol").CellActivation = Activation.NoEdit
        UltraGrid1.DisplayLayout.Bands(0).Columns("Symbol").AllowRowFiltering = DefaultableBoolean.False
        UltraGrid1.DisplayLayout.Bands(0).Columns("Symbol").CellAppearance.ImageHAlign = HAlign.Center
        UltraGrid1.DisplayLayout.Bands(0).Columns("Symbol").CellAppearance.ImageVAlign = VAlign.Middle
    End Sub

    ''' <summary>
    ''' Each column move overwrites the per-user layout file, which InitializeLayout prefers on the
    ''' next load.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim ssfile As String
        ssfile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(ssfile, PropertyCategories.All)
    End Sub

    ''' <summary>
    ''' Toolbar changes are written to the per-user toolbar file read back in InitializeLayout.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim ssfile As String
        ssfile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(ssfile, True)
    End Sub

    ''' <summary>
    ''' Sorting is saved only with a modifier key: Shift stores the layout, and Control also stores
    ''' the sort indicators, so the sort order comes back on reload.
    ''' </summary>
    Private Sub UltraGrid1_AfterSortChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BandEventArgs) Handles UltraGrid1.AfterSortChange
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            UltraGrid1.DisplayLayout.SaveAsXml(VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout", Infragistics.Win.UltraWinGrid.PropertyCategories.All)
        ElseIf (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            UltraGrid1.DisplayLayout.SaveAsXml(VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout", Infragistics.Win.UltraWinGrid.PropertyCategories.All Or Infragistics.Win.UltraWinGrid.PropertyCategories.SortIndicators)
        End If
    End Sub

    ''' <summary>
    ''' Errors while styling are swallowed, so a problem with one cell never stops the row from
    ''' being initialised.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        Try
            If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("verknüpft").Value) = "AD" Then
                e.Row.Cells("Titel").Appearance.ForeColor = Color.Black
                e.Row.Cells("Titel").Appearance.BackColor = Color.LightGray
                e.Row.Cells("Beschreibung").Appearance.ForeColor = Color.Black
                e.Row.Cells("Beschreibung").Appearance.BackColor = Color.LightGray
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the document detail dialog for the active row ("UPD") or for a new document of the
    ''' current unit ("NEW"), and reloads the list when the dialog reports "ok".
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim xDOK_TOP As New GBO.DOK_TOP
        Dim lprojektnr As Long
        Dim leinheitennr As String
        Dim lastoreid As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            If UltraGrid1.ActiveRow.Cells("verknüpft").Value = "AD" Then
                MsgBox("Verknüpftes Dokument aus Adresse" & vbCrLf & "kann hier nicht bearbeitet werden.", MsgBoxStyle.Information, "Dokument ändern")
                Exit Sub
            End If
            ' ListIndex is zero-based and the list is one-based, so the first grid row reads item
            ' 1; the variable holds this position only until the project number replaces it.
            lprojektnr = UltraGrid1.ActiveRow.ListIndex + 1
            xDOK_TOP = mDOK_TOPListe.Get_DOK_TOP(lprojektnr)
            lprojektnr = xDOK_TOP.DTOprojektnr
            leinheitennr = xDOK_TOP.DTOeinheitennr
            lastoreid = xDOK_TOP.DTOstoreid
        Else
            ' New documents need a chosen unit; both keys are set only by a show call.
            If lDTOprojektnr = 0 Or Len(lDTOeinheitennr) = 0 Then
                MsgBox("Zuerst muß eine Einheit ausgewählt werden", MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End If
            lprojektnr = lDTOprojektnr
            leinheitennr = lDTOeinheitennr
            ' A new document gets a fresh store id of type ST before the dialog opens.
            lastoreid = GBO.A_BO.GetNewRecordID("ST")
        End If

        ' The detail dialog is created here and its result is read from gCmdRC straight after, so
        ' only "ok" reloads the list, always for the unit last shown.
        Dim lmivilor As New Mivilor_DTL_show("TO", lprojektnr, lprojektnr, leinheitennr, "", lastoreid, "", 0, "", 0)
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Dok_top_LST_DTOprojektnr_show(lDTOprojektnr, lDTOeinheitennr)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the active DOK_TOP document after confirmation, together with its stored document
    ''' and web attachment where that applies, and then reloads the list.
    ''' </summary>
    Private Sub Delete_record()
        Dim xDOK_TOP As GBO.DOK_TOP
        Dim xMIVILOR As GBO.MIVILOR
        Dim xDOK_KV As GBO.DOK_KV
        Dim xDOK_MNG As GBO.DOK_MNG


        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung DOK_TOP")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow.Cells("verknüpft").Value = "AD" Then
            MsgBox("Verknüpftes Dokument aus Adresse" & vbCrLf & "kann hier nicht gelöscht werden.", MsgBoxStyle.Information, "Dokument löschen")
            Exit Sub
        End If
        xDOK_TOP = New GBO.DOK_TOP
        xMIVILOR = New GBO.MIVILOR
        ' Uses the same position mapping as Update_Record: grid row 0 is list item 1.
        xDOK_TOP = mDOK_TOPListe.Get_DOK_TOP(UltraGrid1.ActiveRow.ListIndex + 1)
        ' The MIVILOR record is read before anything is deleted, so STweb can still be checked
        ' further down.
        xMIVILOR = xMIVILOR.Read_MIVILOR(xDOK_TOP.DTOstoreid)
        VELLENIA.syKonstanten.rC = MsgBox("Dokument » " & xDOK_TOP.DTOstoreid & " « löschen?", vbYesNo, "Löschen bestätigen")
        If VELLENIA.syKonstanten.rC = vbYes Then
            ' The DOK_TOP link goes first; the MIVILOR document itself is deleted only when no
            ' DOK_KV or DOK_MNG record still uses the same store id.
            xDOK_TOP.Delete_DOK_TOP(xDOK_TOP)
            xDOK_KV = New GBO.DOK_KV
            xDOK_KV = xDOK_KV.Read_DOK_KV(xDOK_TOP.DTOstoreid)
            xDOK_MNG = New GBO.DOK_MNG
            xDOK_MNG = xDOK_MNG.Read_DOK_MNG(xDOK_TOP.DTOstoreid)
            If xDOK_KV Is Nothing And xDOK_MNG Is Nothing Then
                xMIVILOR.Delete_MIVILOR(xMIVILOR)
            End If
            ' With gPgmIP set and the document published on the web, its attachment for this unit
            ' and store id is removed too.
            If VELLENIA.syKonstanten.gPgmIP And xMIVILOR.STweb = True Then
                Dim xDok As New GBO.WWW_ANHANG
                With xDok
                    .WAbereich = "D"
                    .WAprojektnr = xDOK_TOP.DTOprojektnr
                    .WAeinheitennr = xDOK_TOP.DTOeinheitennr
                    .WAstoreid = xDOK_TOP.DTOstoreid
                    .Delete_WWW_ANHANG(xDok)
                End With
            End If
            Dok_top_LST_DTOprojektnr_show(lDTOprojektnr, lDTOeinheitennr)
        End If
    End Sub

    ''' <summary>
    ''' Delete calls Delete_record, which checks rights itself; Enter opens the active row for
    ''' editing after the same rights check as the toolbar.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Delete Then Delete_record()
        If e.KeyCode = Keys.Enter Then
            If gSec <> "2" Then
                MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung DOK_TOP")
                Exit Sub
            End If
            Update_Record("UPD")
        End If

    End Sub
    ''' <summary>
    ''' Offers a copy effect for anything dragged in from outside; the content is checked only on
    ''' drop.
    ''' </summary>
    Private Sub Dok_top_LST_DTOprojektnr_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If OutDrag Then Return
        e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Creates one document per dropped item for the current unit, either from plain files or from
    ''' Outlook items; each item opens the detail dialog with a fresh store id.
    ''' </summary>
    Private Sub Dok_top_LST_DTOprojektnr_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim strFiles() As String = Nothing

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung DOK_TOP")
            Exit Sub
        End If

        If lDTOprojektnr = 0 Or Len(lDTOeinheitennr) = 0 Then
            MsgBox("Zuerst muß eine Einheit ausgewählt werden", MsgBoxStyle.Critical, "Dokument erstellen")
            Exit Sub
        End If

        Try
            ' File control
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then

                strFiles = CType(e.Data.GetData(DataFormats.FileDrop), String())

                For Each file As String In strFiles
                    Dim prj As Long
                    Dim eiz As String
                    prj = lDTOprojektnr
                    eiz = lDTOeinheitennr
                    Dim lastoreid As Long = GBO.A_BO.GetNewRecordID("ST")
                    ' Mid is one-based and LastIndexOf zero-based, hence + 2. For C:\a\Bericht.pdf
                    ' the backslash is at 4, so Mid starts at 6 and gives Bericht.pdf; the dot is
                    ' then at 7, so Mid(…, 1, 7) leaves Bericht as the suggested title.
                    Dim shortname As String = Mid(file, file.LastIndexOf("\") + 2)
                    If shortname.LastIndexOf(".") >= 0 Then shortname = Mid(shortname, 1, shortname.LastIndexOf("."))
                    Dim lmivilor As New Mivilor_DTL_show("TO", prj, prj, eiz, shortname, lastoreid, "", 0, file, 0)
                    If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                        Dok_top_LST_DTOprojektnr_show(lDTOprojektnr, lDTOeinheitennr)
                    End If
                    ' "exit" from the dialog skips the remaining files, while any other result
                    ' moves on to the next one.
                    If VELLENIA.syKonstanten.gCmdRC = "exit" Then
                        Exit Sub
                    End If
                Next

                ' Outlook file control
            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
                ' Outlook items carry names in a descriptor and bytes in FileContents; the flag
                ' chooses the wide descriptor format when gOffice2019 is set.
                Dim oods As New OutlookDataObject(e.Data)
                If VELLENIA.syKonstanten.gOffice2019 = False Then
                    strFiles = CType(oods.GetData("FileGroupDescriptor"), String())
                Else
                    strFiles = CType(oods.GetData("FileGroupDescriptorW"), String())
                End If
                Dim objData() As IO.MemoryStream
                ' An empty name list falls back to reading the raw descriptor at FGD_ALT.
                If strFiles.Length = 0 Then GoTo FGD_ALT

                objData = CType(oods.GetData("FileContents"), System.IO.MemoryStream())

                ' Names and contents are paired by index; each item is written to the temp folder,
                ' handed to the dialog and deleted afterwards.
                For i As Integer = 0 To strFiles.Length - 1

                    Dim xTempName As String = VELLENIA.syKonstanten.gUserApplPath & "\temp\" & Path.GetFileName(strFiles(i))
                    Dim fs As System.IO.FileStream = System.IO.File.Create(xTempName)

                    objData(i).WriteTo(fs)
                    fs.Close()

                    Dim xFile As New IO.FileInfo(xTempName)

                    If xFile.Exists Then
                        Dim prj As Long
                        Dim eiz As String
                        prj = lDTOprojektnr
                        eiz = lDTOeinheitennr
                        Dim lastoreid As Long = GBO.A_BO.GetNewRecordID("ST")
                        Dim shortname As String = strFiles(i)
                        Dim lmivilor As New Mivilor_DTL_show("TO", prj, prj, eiz, shortname, lastoreid, "", 0, xFile.FullName, 0)
                        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                            Dok_top_LST_DTOprojektnr_show(lDTOprojektnr, lDTOeinheitennr)
                        End If
                        xFile.Delete()
                        If VELLENIA.syKonstanten.gCmdRC = "exit" Then
                            Exit Sub
                        End If
                    Else
                        System.Diagnostics.Trace.WriteLine("OLE: Datei wurde nicht erstellt")
                        ' If the temp file was not created, the raw descriptor path is tried
                        ' instead.
                        GoTo FGD_ALT
                    End If

                Next
                Exit Sub

FGD_ALT:
                ' Outlook file control
                Dim fsDescriptor As System.IO.Stream = CType(e.Data.GetData("FileGroupDescriptor"), System.IO.Stream)
                ' Fallback for a single item: its name is read as single-byte characters from a
                ' fixed offset within the first 512 descriptor bytes, up to the first zero byte.
                Dim dbFileGroupDescriptor(511) As Byte
                fsDescriptor.Read(dbFileGroupDescriptor, 0, 512)

                'get ASCII of file title 
                Dim sbFGDTitle As New System.Text.StringBuilder("")
                Dim nPos As Integer = 76
                Do While dbFileGroupDescriptor(nPos) <> 0
                    sbFGDTitle.Append(Convert.ToChar(dbFileGroupDescriptor(nPos)))
                    nPos += 1
                Loop
                fsDescriptor.Close()

                Dim xFilename As String = VELLENIA.syKonstanten.gUserApplPath & "\temp\" & Path.GetFileName(sbFGDTitle.ToString())

                'get filecontent 
                Dim isMemory As System.IO.MemoryStream = CType(e.Data.GetData("FileContents", True), System.IO.MemoryStream)
                ' The whole content stream is copied from position 0 into a buffer of exactly its
                ' length before it is written to the temp file.
                Dim iByteImage(CInt(isMemory.Length - 1)) As Byte
                isMemory.Position = 0
                isMemory.Read(iByteImage, 0, CInt(isMemory.Length))

                'create file to destination
                Dim os As New System.IO.FileStream(xFilename, IO.FileMode.Create)
                os.Write(iByteImage, 0, iByteImage.Length)
                os.Close()

                Dim xTempFile As New IO.FileInfo(xFilename)

                If xTempFile.Exists Then
                    Dim prj As Long
                    Dim eiz As String
                    prj = lDTOprojektnr
                    eiz = lDTOeinheitennr
                    Dim lastoreid As Long = GBO.A_BO.GetNewRecordID("ST")
                    ' The file name without folder and extension becomes the suggested title, as
                    ' in the plain-file case.
                    Dim shortname As String = Mid(xFilename, xFilename.LastIndexOf("\") + 2)
                    If shortname.LastIndexOf(".") >= 0 Then shortname = Mid(shortname, 1, shortname.LastIndexOf("."))
                    Dim lmivilor As New Mivilor_DTL_show("TO", prj, prj, eiz, shortname, lastoreid, "", 0, xFilename, 0)
                    If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                        Dok_top_LST_DTOprojektnr_show(lDTOprojektnr, lDTOeinheitennr)
                    End If
                    xTempFile.Delete()
                Else
                    System.Diagnostics.Trace.WriteLine("OLE: Datei wurde nicht erstellt")
                End If

            End If

        Catch ex As Exception
            System.Diagnostics.Trace.WriteLine("OLE: Datei wurde nicht erstellt" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user drag selected documents out as files: each one whose stored file exists is
    ''' copied to the temp path under a name built from its title and type, and the copies are
    ''' offered as a file drop.
    ''' </summary>
    Private Sub UltraGrid1_SelectionDrag(ByVal sender As Object, ByVal e As CancelEventArgs) Handles UltraGrid1.SelectionDrag

        If UltraGrid1.Selected.Rows.Count() > 0 Then

            Dim data As DataObject = New DataObject()
            Dim files As New ArrayList()

            Dim xMIVILOR As New GBO.MIVILOR
            Dim xrw As UltraGridRow

            For Each xrw In UltraGrid1.Selected.Rows
                ' Each selected row is read through its store id to get the stored file name,
                ' title and type.
                xMIVILOR = xMIVILOR.Read_MIVILOR(xrw.Cells("miviLor Ablageid").Value)
                If VELLENIA.syFunktionen.FileExists(VELLENIA.syKonstanten.gFilePath & xMIVILOR.STfilename) Then
                    Dim strFileName As String = VELLENIA.syKonstanten.gTempPath & "\" & VELLENIA.syFunktionen.CreateFileTemp(xMIVILOR.STtitel, xMIVILOR.STfiletype)
                    FileCopy(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & xMIVILOR.STfilename), strFileName)

                    files.Add(strFileName)
                    OutDrag = True
                End If
            Next

            ' The flag is set only when at least one file was copied, so a selection without files
            ' starts no drag.
            If OutDrag Then
                data.SetData(DataFormats.FileDrop, CType(files.ToArray(GetType(String)), String()))
                Me.UltraGrid1.DoDragDrop(data, DragDropEffects.Copy)
                ' DoDragDrop returns once the drop has finished; the flag is then reset and the
                ' list reloaded.
                OutDrag = False

                Dok_top_LST_DTOprojektnr_show(lDTOprojektnr, lDTOeinheitennr)
            End If

        End If

    End Sub


    ''' <summary>
    ''' Collects the store ids of the selected rows in the requested format ("PDF" or "ORIG") and
    ''' opens the mail dialog in a modal window.
    ''' </summary>
    Private Sub Send_Document(ByVal nFormat As String)
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Dokument senden")
            Exit Sub
        End If
        ' With nothing selected, the active row becomes the selection, so a single click is enough
        ' to send one document.
        If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then
            UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
        End If
        If UltraGrid1.Selected.Rows.Count = 0 Then
            MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Dokument senden")
            Exit Sub
        End If

        Dim lfivonnr As New ArrayList
        Dim lDTOstoreid As New ArrayList
        Dim lprojektnr As Long
        Dim xTitel As String

        ' Stops without a message when CHeckOutlook reports False.
        If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then
            Exit Sub
        End If

        Dim xrw As UltraGridRow
        For Each xrw In UltraGrid1.Selected.Rows
            lprojektnr = xrw.Cells("miviLor Ablageid").Value
            ' The variable holds the row's store id here. GFdok2Mail receives the list collected
            ' so far and returns it extended, so ids build up over all selected rows; rows with id
            ' 0 are skipped.
            If lprojektnr <> 0 Then lDTOstoreid = GBO.A_BO.GFdok2Mail(lprojektnr, nFormat, lDTOstoreid, True, "")
            If xTitel = "" Then xTitel = xrw.Cells("Titel").Value
        Next
        If lDTOstoreid.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Dokument senden")
            Exit Sub
        End If
        Dim lTitel As String
        lTitel = "Dokumente"
        ' The mail title is the first row's title only when exactly one document was collected;
        ' otherwise it is Dokumente.
        If lDTOstoreid.Count = 1 Then lTitel = xTitel

        Dim frmWin As New FormWindow
        Dim esend As New eMailversand
        frmWin.BringToFront()

        ' The control passes itself, the unit keys and the collected store ids to the mail form
        ' before that form is placed in the window.
        esend.eMailversand_show(Me, "MAILWL", lDTOprojektnr, lfivonnr, Nothing, lDTOstoreid, lTitel, "MG:0", "", Nothing, 0, lDTOeinheitennr, Nothing)

        frmWin.Controls.Add(esend)
        frmWin.Text = "   Mailversand"
        frmWin.BringToFront()
        frmWin.ShowDialog()
        frmWin.Dispose()

    End Sub

    ''' <summary>
    ''' Prints the selected documents through their associated application on a printer the user
    ''' chooses, switching the Windows default printer for the duration.
    ''' </summary>
    Private Sub Print_Document()
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Dokument drucken")
            Exit Sub
        End If
        ' As in Send_Document, the active row stands in when nothing is selected.
        If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then
            UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
        End If
        If UltraGrid1.Selected.Rows.Count = 0 Then
            MsgBox("Keine Dokumente ausgewählt", MsgBoxStyle.Critical, "Dokument drucken")
            Exit Sub
        End If

        Dim oWsh As Object
        ' WScript.Network is used to read and set the Windows default printer, because P_OpenFile
        ' prints to that printer.
        oWsh = CreateObject("WScript.Network")

        Dim fPrint As New PrinterSelect_show
        ' The printer dialog reports through gCmdRC; anything but "ok" cancels before the default
        ' printer is touched.
        If VELLENIA.syKonstanten.gCmdRC <> "ok" Then Exit Sub

        Try
            If fPrint.xPrinter <> fPrint.xDefaultPrinter Then
                oWsh.SetDefaultPrinter(fPrint.xPrinter)
            End If
        Catch ex As Exception
            MsgBox("Standarddrucker kann nicht geändert werden." & vbNewLine & ex.ToString, MsgBoxStyle.OkOnly, "Dokumente drucken")
            Exit Sub
        End Try


        Dim xCopy As Long
        ' xCopies counts extra copies: 0 gives one pass, and 2 gives three passes over all
        ' selected rows.
        For xCopy = 1 To fPrint.xCopies + 1
            Dim xrw As UltraGridRow
            For Each xrw In UltraGrid1.Selected.Rows
                Dim xFilename As String = xrw.Cells("Dateiname").Value
                VELLENIA.syFunktionen.P_OpenFile(VELLENIA.syKonstanten.gFilePath & xFilename, "PRINT")
            Next
        Next

        ' The original default printer is set back only when it was changed above.
        If fPrint.xPrinter <> fPrint.xDefaultPrinter Then
            oWsh.SetDefaultPrinter(fPrint.xDefaultPrinter)
        End If
        If UltraGrid1.Selected.Rows.Count = 1 Then
            MsgBox("Dokument wurde gedruckt", , "Dokumente drucken")
        Else
            MsgBox(UltraGrid1.Selected.Rows.Count & " Dokumente wurden gedruckt", , "Dokumente drucken")
        End If

    End Sub

End Class
