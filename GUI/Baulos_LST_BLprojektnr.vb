' Lists the construction lots of one project in a grid and combines each lot's milestone dates and
' VS values into the public x and y fields. Show gets the security level, loads the lots filtered
' by project number, copies each one into dT and updates the combined values. Toolbar clicks,
' double-clicks and keys lead to Update_Record and Delete_record. Both find the lot through the
' active row's ListIndex + 1, then reload the list through Show and raise the update event. Grid
' layout and toolbar come from a per-user file, else from the config default, and are saved back
' when changed.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Public Class Baulos_LST_BLprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised with Nothing for both arguments, only after a dialog returns "ok" or a delete is
    ''' confirmed, and always after the list has been reloaded.
    ''' </summary>
    Public Event Baulos_LST_BLprojektnr_Update As Baulos_LST_BLprojektnr_EventHandler
    ''' <summary>
    ''' Filled by Show in the same order as the dT rows, so a grid row's ListIndex + 1 is the
    ''' 1-based position of its lot here.
    ''' </summary>
    Public mBAULOSListe As New GBO.BAULOSListe

    ''' <summary>
    ''' Project number from the last Show call; new records and every reload use it.
    ''' </summary>
    Dim lBLprojektnr As Long
    ''' <summary>
    ''' Security level set by Show: "0" stops loading, "2" is needed for new, change and delete from
    ''' the toolbar, and "1" turns the dialog title into a display title.
    ''' </summary>
    Dim gSec As String

    ''' <summary>
    ''' Kept between calls: the columns are added once and only the rows are cleared on each reload.
    ''' </summary>
    Dim dT As New DataTable

    ''' <summary>
    ''' For each milestone, the latest date across all lots, or 1/1/1900 if a lot has a date before
    ''' 1901. Example: lots with 3/1/2021 and 5/1/2021 give 5/1/2021, but adding a lot with 1/1/1900
    ''' gives 1/1/1900. With no lots, the value stays at Date's default.
    ''' </summary>
    Public xBaubeginn As Date
    Public xRohbau As Date
    Public xDach As Date
    Public xInstall As Date
    Public xFenster As Date
    Public xFliesen As Date
    Public xBezug As Date
    Public xFertigdat As Date

    ''' <summary>
    ''' True only if no lot has 0 in the matching VS field; they stay True when the project has no
    ''' lots.
    ''' </summary>
    Public yBaubeginn As Boolean
    Public yRohbau As Boolean
    Public yDach As Boolean
    Public yInstall As Boolean
    Public yFenster As Boolean
    Public yFliesen As Boolean
    Public yBezug As Boolean
    Public yFertigdat As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fills the grid and recomputes the x and y fields for project nAnfang; Update_Record and
    ''' Delete_record call it again to refresh.
    ''' </summary>
    Public Sub Baulos_LST_BLprojektnr_show(ByVal nAnfang As Long)

        lBLprojektnr = nAnfang

        On Error GoTo errHandler

        ' With level "0" the method returns before resetting anything, so the grid and the x and y
        ' fields keep their previous contents.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "BAULOS")
        If gSec = "0" Then Exit Sub ' -->

        ' All flags start True so that any single lot with a 0 VS value can clear them.
        yBaubeginn = True
        yRohbau = True
        yDach = True
        yInstall = True
        yFenster = True
        yFliesen = True
        yBezug = True
        yFertigdat = True

        ' Nothing sets each date to Date's default, which is below any real date, so the first
        ' lot's date always wins the comparison.
        xBaubeginn = Nothing
        xRohbau = Nothing
        xDach = Nothing
        xInstall = Nothing
        xFenster = Nothing
        xFliesen = Nothing
        xBezug = Nothing
        xFertigdat = Nothing

        Dim i As Integer
        Dim dR As DataRow

        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Projekt", GetType(Long))
            dT.Columns.Add("Baulos", GetType(String))
            dT.Columns.Add("Anschrift", GetType(String))
            dT.Columns.Add("Bemerkungen", GetType(String))
            dT.Columns.Add("geändert am", GetType(DateTime))
            dT.Columns.Add("geändert von", GetType(String))
        End If

        ' The filter and limit go through shared globals, and the number is joined straight into
        ' the WHERE text; the sort order decides row order and therefore the ListIndex mapping.
        VELLENIA.syKonstanten.gSQLlimit = ""
        VELLENIA.syKonstanten.gSQLwhere = "WHERE BLprojektnr = " & nAnfang & " ORDER BY BLsort, BLbaulos"
        mBAULOSListe.Load_BAULOS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)     'gSQLlimit macht die Sortierung kaputt

        ' The list is 1-based, which matches the ListIndex + 1 used elsewhere.
        For i = 1 To mBAULOSListe.Count_BAULOS
            Dim mBAULOS1 As New GBO.BAULOS
            mBAULOS1 = mBAULOSListe.Get_BAULOS(i)

            dR = dT.NewRow()
            dR("Projekt") = mBAULOS1.BLprojektnr
            dR("Baulos") = mBAULOS1.BLbaulos
            dR("Anschrift") = mBAULOS1.BLanschrift
            dR("Bemerkungen") = mBAULOS1.BLbemerkung

            'neu 29.03.2020
            dR("geändert von") = mBAULOS1.BLaeuser
            ' Dates not after 1/1/1900 leave the cell empty rather than showing a placeholder
            ' date.
            If mBAULOS1.BLaeda > #1/1/1900# Then dR("geändert am") = mBAULOS1.BLaeda
            'Ende neu 29.03.2020

            dT.Rows.Add(dR)

            ' Keeps a running maximum for each milestone.
            If mBAULOS1.BLbaubeginn > xBaubeginn Then
                xBaubeginn = mBAULOS1.BLbaubeginn
            End If

            If mBAULOS1.BLrohbau > xRohbau Then
                xRohbau = mBAULOS1.BLrohbau
            End If

            If mBAULOS1.BLdach > xDach Then
                xDach = mBAULOS1.BLdach
            End If

            If mBAULOS1.BLinstall > xInstall Then
                xInstall = mBAULOS1.BLinstall
            End If

            If mBAULOS1.BLfenster > xFenster Then
                xFenster = mBAULOS1.BLfenster
            End If

            If mBAULOS1.BLfliesen > xFliesen Then
                xFliesen = mBAULOS1.BLfliesen
            End If

            If mBAULOS1.BLbezug > xBezug Then
                xBezug = mBAULOS1.BLbezug
            End If

            If mBAULOS1.BLfertigdat > xFertigdat Then
                xFertigdat = mBAULOS1.BLfertigdat
            End If


            ' A lot with no real date sets 12/31/2099 as a marker. Later lots cannot beat it
            ' unless their date is later still, so the marker normally lasts until the conversion
            ' after the loop.
            If mBAULOS1.BLbaubeginn < #1/1/1901# Then
                xBaubeginn = #12/31/2099#
            End If

            If mBAULOS1.BLrohbau < #1/1/1901# Then
                xRohbau = #12/31/2099#
            End If

            If mBAULOS1.BLdach < #1/1/1901# Then
                xDach = #12/31/2099#
            End If

            If mBAULOS1.BLinstall < #1/1/1901# Then
                xInstall = #12/31/2099#
            End If

            If mBAULOS1.BLfenster < #1/1/1901# Then
                xFenster = #12/31/2099#
            End If

            If mBAULOS1.BLfliesen < #1/1/1901# Then
                xFliesen = #12/31/2099#
            End If

            If mBAULOS1.BLbezug < #1/1/1901# Then
                xBezug = #12/31/2099#
            End If

            If mBAULOS1.BLfertigdat < #1/1/1901# Then
                xFertigdat = #12/31/2099#
            End If


            ' A single lot with 0 clears the flag for the whole project.
            If mBAULOS1.BLbaubeginnVS = 0 Then
                yBaubeginn = False
            End If

            If mBAULOS1.BLrohbauVS = 0 Then
                yRohbau = False
            End If

            If mBAULOS1.BLdachVS = 0 Then
                yDach = False
            End If

            If mBAULOS1.BLinstallVS = 0 Then
                yInstall = False
            End If

            If mBAULOS1.BLfensterVS = 0 Then
                yFenster = False
            End If

            If mBAULOS1.BLfliesenVS = 0 Then
                yFliesen = False
            End If

            If mBAULOS1.BLbezugVS = 0 Then
                yBezug = False
            End If

            If mBAULOS1.BLfertigdatVS = 0 Then
                yFertigdat = False
            End If

        Next

        UltraGrid1.DataSource = dT
        UltraGrid1.ActiveRow = Nothing 'wichtig, sonst wird im dataRow_changed das falsche Projekt genommen
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

        ' Turns the marker back into 1/1/1900, so callers see "missing date" instead of a
        ' far-future date.
        If xBaubeginn = #12/31/2099# Then xBaubeginn = #1/1/1900#
        If xRohbau = #12/31/2099# Then xRohbau = #1/1/1900#
        If xDach = #12/31/2099# Then xDach = #1/1/1900#
        If xInstall = #12/31/2099# Then xInstall = #1/1/1900#
        If xFenster = #12/31/2099# Then xFenster = #1/1/1900#
        If xFliesen = #12/31/2099# Then xFliesen = #1/1/1900#
        If xBezug = #12/31/2099# Then xBezug = #1/1/1900#
        If xFertigdat = #12/31/2099# Then xFertigdat = #1/1/1900#

        Exit Sub

' Execution jumps here partway through, so the grid and the x and y fields may be only partly
' updated.
errHandler:
        MsgBox("" & Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in BAULOS_LST_show")

    End Sub

    ''' <summary>
    ''' Routes toolbar buttons by key. New and Change check for level "2" here, and Delete does its
    ''' own check.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo errHandler

        Select Case e.Tool.Key

            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung BAULOS")
                    Exit Sub '->
                End If

                Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung BAULOS")
                    Exit Sub '->
                End If

                Update_Record("UPD")

            Case "Löschen"

                Delete_record()

            Case "Spalten"

                ' The column-selection dialog gets the parent form and the grid.
                Dim sender1 As System.Object = Me.ParentForm
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(sender1, UltraGrid1)

            Case "Toolbar anzeigen"

                ' Makes both the toolbar manager and the toolbar named "Toolbar" visible again.
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select

        Exit Sub

errHandler:
        MsgBox("" & Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")


    End Sub

    ''' <summary>
    ''' Opens the active lot for editing, the same as Change, with no permission check before
    ''' Update_Record.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow

        Update_Record("UPD")

    End Sub

    ''' <summary>
    ''' Tries the per-user layout first and falls back to the config default; if neither exists, the
    ''' grid keeps its built-in layout.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim sDateiNameOrg As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim sDateiNameNeu As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(sDateiNameNeu) Then
            UltraGrid1.DisplayLayout.LoadFromXml(sDateiNameNeu)
        Else
            If VELLENIA.syFunktionen.FileExists(sDateiNameOrg) Then
                UltraGrid1.DisplayLayout.LoadFromXml(sDateiNameOrg)
            End If
        End If
        '
        ' Toolbar aus Datei laden
        '
        Dim sDTB_FileNameOrg As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim sDTB_FileNameNeu As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(sDTB_FileNameNeu) Then
            Toolbar.LoadFromXml(sDTB_FileNameNeu)
        Else
            If VELLENIA.syFunktionen.FileExists(sDTB_FileNameOrg) Then
                Toolbar.LoadFromXml(sDTB_FileNameOrg)
            End If
        End If
        '
        ' Gestaltung
        '
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        Dim band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)

        ' Hides Anschrift only when it is still editable, so a loaded layout that already set
        ' NoEdit keeps its own Hidden setting.
        If band0.Columns("Anschrift").CellActivation <> Activation.NoEdit Then
            band0.Columns("Anschrift").CellActivation = Activation.NoEdit
            band0.Columns("Anschrift").Hidden = True
        End If

        band0 = Nothing

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

        Dim sDateiNameNeu As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Writes to the per-user path, which InitializeLayout prefers on the next load.
        UltraGrid1.DisplayLayout.SaveAsXml(sDateiNameNeu, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))

    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified

        Dim sDTB_FileNameNeu As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Saved to the same per-user file that InitializeLayout tries first.
        Toolbar.SaveAsXml(sDTB_FileNameNeu, True)

    End Sub

    ''' <summary>
    ''' Delete and Return act only when a row is active; other keys are ignored.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown

        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub '->
        End If

        If e.KeyCode = Keys.Delete Then
            Delete_record()
        End If

        If e.KeyCode = Keys.Return Then
            Update_Record("UPD")
        End If


    End Sub

    ''' <summary>
    ''' Opens the detail dialog for a new lot ("NEW") or for the active lot ("UPD"), then refreshes
    ''' the list if the dialog reports success.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

        Dim lindex As Long
        ' This local hides the field of the same name, which is why the new-record branch and the
        ' dialog call use Me.lBLprojektnr.
        Dim lBLprojektnr As Long
        Dim lBLBaulos As String
        Dim mBAULOS As New GBO.BAULOS

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub '->
            End If

            ' Turns the 0-based grid position into the 1-based list position; this is only correct
            ' while the grid order matches the loaded list.
            lindex = UltraGrid1.ActiveRow.ListIndex + 1
            mBAULOS = mBAULOSListe.Get_BAULOS(lindex)
            lBLprojektnr = mBAULOS.BLprojektnr
            lBLBaulos = mBAULOS.BLbaulos
        Else
            lBLprojektnr = Me.lBLprojektnr
            lBLBaulos = ""
        End If

        ' Reads the record again through Read_BAULOS; for a new record the lot key is empty.
        mBAULOS = mBAULOS.Read_BAULOS(lBLprojektnr, lBLBaulos)
        Dim arg1 As New BAULOS_Args(mBAULOS)

        Dim frm As New FormWindow
        Dim dtl As New BAULOS_DTL

        ' The dialog always gets the control's own project number, even when editing.
        dtl.BAULOS_DTL_show("", arg1, Me.lBLprojektnr)
        frm.Controls.Add(dtl)

        If nModus = "NEW" Then
            frm.Text = "   Neuanlage"
        End If

        If nModus = "UPD" Then
            frm.Text = "   Ändern"
        End If

        ' Level "1" replaces the title that was just set, so the dialog is labelled as a display
        ' window.
        If gSec = "1" Then
            frm.Text = "   Anzeige"
        End If

        frm.ShowDialog()
        frm.Dispose()

        ' Only the shared return code "ok" triggers a reload and the event; any other value leaves
        ' the list unchanged.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Me.Baulos_LST_BLprojektnr_show(Me.lBLprojektnr)
            RaiseEvent Baulos_LST_BLprojektnr_Update(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Needs level "2" and an active row, then asks the user to confirm before deleting.
    ''' </summary>
    Private Sub Delete_record()

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung BAULOS")
            Exit Sub '->
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub '->
        End If

        Dim mBAULOS As New GBO.BAULOS

        mBAULOS = mBAULOSListe.Get_BAULOS(UltraGrid1.ActiveRow.ListIndex + 1)

        ' The answer is stored in the shared rC global before it is compared with vbYes.
        VELLENIA.syKonstanten.rC = MsgBox("Baulos » " & mBAULOS.BLbaulos & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        If VELLENIA.syKonstanten.rC = vbYes Then
            mBAULOS.Delete_BAULOS(mBAULOS)
            ' Reloads with the field's project number, which also resets the x and y fields.
            Me.Baulos_LST_BLprojektnr_show(lBLprojektnr)
            RaiseEvent Baulos_LST_BLprojektnr_Update(Nothing, Nothing)
        End If

    End Sub

End Class
