' A user control shows the positions of one contract in an Infragistics grid and lets the user
' add, edit, delete or generate positions through modal dialogs. The show method loads the
' positions for a contract number into a list object and copies them into a DataTable bound to the
' grid. It also keeps the project number, contract number and VAT percentage in fields that the
' toolbar, double-click and key handlers reuse when they open dialogs and reload. A permission
' value read at show time gates the work: "0" stops loading, "2" is required for changes, and "1"
' makes the detail dialog open as a display. Grid layout and toolbar come from a per-user file or
' else a standard config file, and are written back to the user file whenever the user changes
' them.
Imports GBO.A_BO
Imports GBO.KVERTRAG_POS
Imports GBO.KVERTRAG_POSListe
Public Class Kvertrag_pos_LST_GU_KVPvertragsnr
    ''' <summary>
    ''' Holds the loaded positions; Update_Record and Delete_Record look up the selected grid row
    ''' here with ActiveRow.ListIndex + 1, because the list is read 1-based (see the loop from 1 to
    ''' Count_KVERTRAG_POS).
    ''' </summary>
    Public mKVERTRAG_POSListe As GBO.KVERTRAG_POSListe = New GBO.KVERTRAG_POSListe
    Dim lKVPprojektnr As Long
    Dim lKVPvertragsnr As Long
    Dim lMwstProz As Double
    ''' <summary>
    ''' Permission value for "KVERTRAG_POS", set on each show call and checked by every editing
    ''' action.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Reused across reloads; only its rows are cleared, so the columns are defined once on the
    ''' first call.
    ''' </summary>
    Dim dT As DataTable = New DataTable
    ''' <summary>
    ''' nAnfang is the contract number; all three arguments are stored so that later reloads after a
    ''' dialog use the same values.
    ''' </summary>
    Public Sub Kvertrag_pos_LST_GU_KVPvertragsnr_show(ByVal nProjektnr As Long, ByVal nAnfang As Long, ByVal nMwstProz As Double)
        Dim I As Integer
        lKVPprojektnr = nProjektnr
        lKVPvertragsnr = nAnfang
        lMwstProz = nMwstProz
        ' Any runtime error jumps to L0, which only reports number and description in a message
        ' box.
        On Error GoTo L0
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "KVERTRAG_POS")
        ' With permission "0" the method returns before clearing, so the grid keeps whatever it
        ' showed before.
        If gSec = "0" Then Exit Sub
        dT.Clear()
        If dT.Columns().Count() = 0 Then
            dT.Columns.Add("Pos", GetType(Long))
            dT.Columns.Add("Bezeichnung", GetType(String))
            ' Amounts are stored as preformatted text, so the grid sorts and filters them as
            ' strings; InitializeLayout right-aligns two of these columns.
            dT.Columns.Add("Nettobetrag", GetType(String))
            dT.Columns.Add("MwSt", GetType(String))
            dT.Columns.Add("Bruttobetrag", GetType(String))
            dT.Columns.Add("Rechnungsnr.", GetType(Long))
            dT.Columns.Add("Rechnungsdatum", GetType(Date))
        End If
        VELLENIA.syKonstanten.gSQLlimit = ""
        ' The filter goes through shared global fields; for example, contract 4711 gives "WHERE
        ' KVPvertragsnr = 4711 ORDER BY KVPvertragsnr, KVPposnr", so rows appear in position
        ' order.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE KVPvertragsnr = " & nAnfang & " ORDER BY KVPvertragsnr, KVPposnr"
        mKVERTRAG_POSListe.Load_KVERTRAG_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
        For I = 1 To mKVERTRAG_POSListe.Count_KVERTRAG_POS
            Dim FT As GBO.KVERTRAG_POS = New GBO.KVERTRAG_POS
            FT = mKVERTRAG_POSListe.Get_KVERTRAG_POS(I)
            Dim dr As DataRow = dT.NewRow()
            dr("Pos") = FT.KVPposnr
            dr("Bezeichnung") = FT.KVPtext
            dr("Nettobetrag") = Format(FT.KVPnetto, "##,###,##0.00")
            dr("MwSt") = Format(FT.KVPmwst, "###,##0.00")
            dr("Bruttobetrag") = Format(FT.KVPbrutto, "###,##0.00")
            dr("Rechnungsnr.") = FT.KVParechnungsnr
            ' Dates on or before 1/1/1900 count as "not yet billed", and the date cell stays empty
            ' (DBNull).
            If FT.KVPangefordert > #1/1/1900# Then
                dr("Rechnungsdatum") = Format(FT.KVPangefordert, "d")
            End If
            dT.Rows.Add(dr)
        Next I
        ' Clearing the source first makes the grid bind afresh to the same DataTable instance.
        UltraGrid1.DataSource = Nothing
        UltraGrid1.DataSource = dT
        ' No row is active after a reload, so Enter, Delete and "Ändern" need a new selection
        ' first.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KVERTRAG_POS_LST_show")
    End Sub
    ''' <summary>
    ''' Tool keys must match the keys in the loaded toolbar file; "Löschen" leaves its permission
    ''' check to Delete_Record.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L0
        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung KVERTRAG_POS")
                    Exit Sub
                End If
                Update_Record("NEW")
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung KVERTRAG_POS")
                    Exit Sub
                End If
                Update_Record("UPD")
            Case "Löschen"
                Delete_Record()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
            ' Opens the generation dialog with an empty position and the stored project, contract
            ' and VAT values; the list reloads only if the shared result flag gCmdRC is "ok" after
            ' the dialog closes.
            Case "Positionen generieren"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung KVERTRAG_POS")
                    Exit Sub
                End If
                Dim mKVERTRAG_POS_ As GBO.KVERTRAG_POS = New GBO.KVERTRAG_POS
                Dim argPos3 As KVERTRAG_POS_Args = New KVERTRAG_POS_Args(mKVERTRAG_POS_)
                Dim fw As FormWindow = New FormWindow
                Dim NEW_M As Kvertrag_POS_NEW_GU = New Kvertrag_POS_NEW_GU
                NEW_M.Kvertrag_POS_NEW_GU_show("", argPos3, lKVPprojektnr, lKVPvertragsnr, lMwstProz)
                fw.Controls.Add(NEW_M)
                fw.Text = "   Neuanlage"
                fw.ShowDialog()
                fw.Dispose()
                If VELLENIA.syKonstanten.gCmdRC = "ok" Then Call Kvertrag_pos_LST_GU_KVPvertragsnr_show(lKVPprojektnr, lKVPvertragsnr, lMwstProz)
        End Select

        Exit Sub
L0:

        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub



    ''' <summary>
    ''' Opens the edit dialog without checking permission; Update_Record shows it as "Anzeige" when
    ''' the permission is "1".
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Call Update_Record("UPD")
    End Sub

    ''' <summary>
    ''' A per-user layout file takes precedence over the standard one in the config folder, and the
    ''' same rule applies to the toolbar.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim StandardpfadLayout As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim UserpfadLayout As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(UserpfadLayout) Then
            UltraGrid1.DisplayLayout.LoadFromXml(UserpfadLayout)
        Else
            If VELLENIA.syFunktionen.FileExists(StandardpfadLayout) Then
                UltraGrid1.DisplayLayout.LoadFromXml(StandardpfadLayout)
            End If
        End If
        Dim StandardpfadToolbar As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim UserpfadToolbar As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(UserpfadToolbar) Then
            Toolbar.LoadFromXml(UserpfadToolbar)
        Else
            If VELLENIA.syFunktionen.FileExists(StandardpfadToolbar) Then
                Toolbar.LoadFromXml(StandardpfadToolbar)
            End If
        End If

        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
        UltraGrid1.DisplayLayout.Bands(0).Columns("Mwst").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bruttobetrag").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' The VAT column caption, both in the header and in the column chooser, comes from a
        ' global short text instead of the fixed key "MwSt".
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").Header.Caption = VELLENIA.syKonstanten.gMwStTextKurz
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").ColumnChooserCaption = VELLENIA.syKonstanten.gMwStTextKurz
    End Sub

    ''' <summary>
    ''' Every column move immediately overwrites the per-user layout file.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim UserpfadLayout As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(UserpfadLayout, 276)
    End Sub

    ''' <summary>
    ''' Toolbar changes are saved only to the per-user file, never to the standard config file.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim UserpfadToolbar As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(UserpfadToolbar, True)
    End Sub

    ''' <summary>
    ''' "UPD" takes the contract and position numbers from the list item behind the active row, so
    ''' the second grid row (ListIndex 1) maps to list item 2. Any other mode uses the stored
    ''' contract number with position 0.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim mKVERTRAG_POS_ As GBO.KVERTRAG_POS = New GBO.KVERTRAG_POS
        Dim IndexSelectedRow As Long
        Dim nKVPvertragsnr As Long
        Dim lKVPposnr As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            IndexSelectedRow = UltraGrid1.ActiveRow.ListIndex + 1
            mKVERTRAG_POS_ = mKVERTRAG_POSListe.Get_KVERTRAG_POS(IndexSelectedRow)
            nKVPvertragsnr = mKVERTRAG_POS_.KVPvertragsnr
            lKVPposnr = mKVERTRAG_POS_.KVPposnr
        Else
            nKVPvertragsnr = lKVPvertragsnr
            lKVPposnr = 0
        End If
        ' The position is read again by its key, so the dialog gets stored data rather than the
        ' list copy.
        mKVERTRAG_POS_ = mKVERTRAG_POS_.Read_KVERTRAG_POS(nKVPvertragsnr, lKVPposnr)
        Dim argPos3 As KVERTRAG_POS_Args = New KVERTRAG_POS_Args(mKVERTRAG_POS_)

        Dim fw As FormWindow = New FormWindow
        Dim KLAN_POS_DTL_GU As KVERTRAG_POS_DTL_GU = New KVERTRAG_POS_DTL_GU
        KLAN_POS_DTL_GU.KVERTRAG_POS_DTL_GU_show("", argPos3, lKVPprojektnr, nKVPvertragsnr, lMwstProz)

        fw.Controls.Add(KLAN_POS_DTL_GU)
        If nModus = "NEW" Then fw.Text = "   Neuanlage"
        If nModus = "UPD" Then fw.Text = "   Ändern"
        ' Set last, so permission "1" replaces the "Neuanlage" or "Ändern" title.
        If gSec = "1" Then fw.Text = "   Anzeige"
        fw.ShowDialog()
        fw.Dispose()
        ' The reload uses the stored contract number, not the one of the edited row.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then Call Kvertrag_pos_LST_GU_KVPvertragsnr_show(lKVPprojektnr, lKVPvertragsnr, lMwstProz)
    End Sub

    ''' <summary>
    ''' Requires permission "2" and an active row, and confirms with the position number before
    ''' deleting and reloading.
    ''' </summary>
    Private Sub Delete_Record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung KVERTRAG_POS")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim mKVERTRAG_POS As New GBO.KVERTRAG_POS
        mKVERTRAG_POS = mKVERTRAG_POSListe.Get_KVERTRAG_POS(UltraGrid1.ActiveRow.ListIndex + 1)
        VELLENIA.syKonstanten.rC = MsgBox("Position » " & mKVERTRAG_POS.KVPposnr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If VELLENIA.syKonstanten.rC = vbYes Then
            Call mKVERTRAG_POS.Delete_KVERTRAG_POS(mKVERTRAG_POS)
            Kvertrag_pos_LST_GU_KVPvertragsnr_show(lKVPprojektnr, lKVPvertragsnr, lMwstProz)
        End If
    End Sub

    ''' <summary>
    ''' Without an active row both keys are ignored; Delete goes through Delete_Record's permission
    ''' check, and Enter opens the edit dialog.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Call Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then Call Update_Record("UPD")
    End Sub


End Class
