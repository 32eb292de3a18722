' Shows the positions of one contract in a grid and opens them for adding, changing or deleting.
' Kvertrag_pos_LST_KVPvertragsnr_show reads the security level and fills a reusable DataTable from
' the position list. The toolbar, double-click and key handlers all route to Update_Record or
' Delete_Record. After a change, these call show again with the stored contract number. Grid rows
' are matched back to list entries through ListIndex + 1, which works only because rows are added
' in the list's order. Grid and toolbar layouts load from a per-user file, falling back to the
' config folder, and are saved back to the per-user file when changed.
Option Strict Off
Option Explicit On
Imports GBO
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Windows.Forms.Keys

Public Class Kvertrag_pos_LST_KVPvertragsnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Filled by each show call and read back by index starting at 1; Update_Record, Delete_Record
    ''' and the THZ toggle take their positions from here rather than from the grid cells.
    ''' </summary>
    Public mKVERTRAG_POSListe As New KVERTRAG_POSListe
    ''' <summary>
    ''' Contract number of the last show call, reused for every reload and as the contract of new
    ''' positions.
    ''' </summary>
    Private lKVPvertragsnr As Long
    ''' <summary>
    ''' Security level: "0" stops loading, "2" is required for new, change, delete and the THZ
    ''' toggle, and "1" turns the detail dialog title into "Anzeige".
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Kept for the life of the control so reloads reuse the same columns and the grid stays bound
    ''' to one table.
    ''' </summary>
    Private dT As New DataTable


    Sub Kvertrag_pos_LST_KVPvertragsnr_show(ByVal nAnfang As Long)

        lKVPvertragsnr = nAnfang
        ' Any error in loading jumps to L0, which only shows a message; rows added before the
        ' error stay in the table.
        On Error GoTo L0

        gSec = A_BO.GetSecurity(gWinUser, "KVERTRAG_POS")
        ' Exits before the table is cleared, so a control without rights keeps whatever it showed
        ' before.
        If gSec = "0" Then Exit Sub

        Dim i As Integer

        Dim oVertrag As New KVERTRAG
        ' The contract is read only for _PJland, which is the third argument of the payment term
        ' lookup below.
        oVertrag = oVertrag.Read_KVERTRAG(lKVPvertragsnr)

        ' Clear drops the rows but keeps the columns, so the Count = 0 test below adds columns
        ' only on the first call.
        dT.Clear()

        ' Columns anlegen
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Pos", GetType(System.Int64))
            dT.Columns.Add("Art", GetType(System.String))
            dT.Columns.Add("Bezeichnung", GetType(System.String))
            ' Amounts are stored as formatted text, e.g. 1234.5 becomes "1,234.50" with the
            ' current culture's separators.
            dT.Columns.Add("Nettobetrag", GetType(System.String))
            dT.Columns.Add("MwSt", GetType(System.String))
            dT.Columns.Add("Bruttobetrag", GetType(System.String))
            dT.Columns.Add("Rechnungsnr.", GetType(System.Int64))
            dT.Columns.Add("Zahlungstermin", GetType(System.String))
            dT.Columns.Add("%-Anteil", GetType(System.Decimal))
            dT.Columns.Add("Datum angefordert", GetType(System.DateTime))
            dT.Columns.Add("geändert am", GetType(System.DateTime))
            dT.Columns.Add("geändert von", GetType(System.String))
            dT.Columns.Add("THZ", GetType(System.Boolean))
        End If

        gSQLlimit = ""
        ' Both global SQL parts are overwritten here, and the ORDER BY fixes list order to
        ' position number.
        gSQLwhere = "WHERE KVPvertragsnr = " & nAnfang & " ORDER BY KVPposnr"

        mKVERTRAG_POSListe.Load_KVERTRAG_POS_Liste(gSQLlimit, gSQLwhere)

        For i = 1 To mKVERTRAG_POSListe.Count_KVERTRAG_POS
            Dim mKVERTRAG_POS As New KVERTRAG_POS
            mKVERTRAG_POS = mKVERTRAG_POSListe.Get_KVERTRAG_POS(i)

            Dim Row1 As DataRow
            Row1 = dT.NewRow
            Row1("Pos") = mKVERTRAG_POS.KVPposnr
            Row1("Art") = A_BO.LadeCodebezeichnung("POSITIONSART", mKVERTRAG_POS.KVPpositionsart, "A")
            Row1("Bezeichnung") = mKVERTRAG_POS.KVPtext
            Row1("Nettobetrag") = Strings.Format(mKVERTRAG_POS.KVPnetto, "###,##0.00")
            Row1("MwSt") = Strings.Format(mKVERTRAG_POS.KVPmwst, "###,##0.00")
            Row1("Bruttobetrag") = Strings.Format(mKVERTRAG_POS.KVPbrutto, "###,##0.00")
            Row1("Rechnungsnr.") = mKVERTRAG_POS.KVParechnungsnr
            Row1("Zahlungstermin") = A_BO.LadeCodebezeichnung("ZAHLUNGSTERMIN", mKVERTRAG_POS.KVPzahlung, oVertrag._PJland)
            Row1("%-Anteil") = mKVERTRAG_POS.KVPanteilproz
            ' Dates not after 1/1/1900 stay DBNull and show as empty cells.
            If mKVERTRAG_POS.KVPangefordert > #1/1/1900# Then Row1("Datum angefordert") = mKVERTRAG_POS.KVPangefordert
            If mKVERTRAG_POS.KVPaeda > #1/1/1900# Then Row1("geändert am") = mKVERTRAG_POS.KVPaeda
            Row1("geändert von") = mKVERTRAG_POS.KVPaeuser
            ' Any nonzero KVPthz, such as -1, shows as True.
            Row1("THZ") = IIf(mKVERTRAG_POS.KVPthz <> 0, True, False)

            dT.Rows.Add(Row1)
        Next

        UltraGrid1.DataSource = dT
        ' No row is preselected, so changing or deleting needs an explicit selection.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KVERTRAG_POS_LST_show")

    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L5

        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    Call MsgBox("Keine Berechtigung für diese Funktion", vbOKOnly, "Berechtigung KVERTRAG_POS")
                    Exit Sub
                Else
                    Call Update_Record("NEW")
                End If
            Case "Ändern"
                If gSec <> "2" Then
                    Call MsgBox("Keine Berechtigung für diese Funktion", vbOKOnly, "Berechtigung KVERTRAG_POS")
                    Exit Sub
                Else
                    Call Update_Record("UPD")
                End If

            Case "Löschen"
                ' No rights check here; Delete_Record checks gSec itself.
                Call Delete_Record()

            Case "Spalten"
                Call Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                ' Shows the toolbar control and its "Toolbar" bar.
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select

        Exit Sub
L5:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub


    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Opens in change mode without a rights check; Update_Record only sets the title to
        ' "Anzeige" when gSec is "1".
        Call Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim nLayout As String
        Dim gLayout As String

        ' The per-user file in gUserApplPath takes precedence over the default in gPath\config.
        nLayout = gPath & "\config\" & Name & ".layout"
        gLayout = gUserApplPath & "\" & Name & ".layout"

        If FileExists(gLayout) Then
            UltraGrid1.DisplayLayout.LoadFromXml(gLayout)
        Else
            If FileExists(nLayout) Then UltraGrid1.DisplayLayout.LoadFromXml(nLayout)
        End If

        nLayout = gPath & "\config\" & Name & ".toolbar"
        gLayout = gUserApplPath & "\" & Name & ".toolbar"
        If FileExists(gLayout) Then
            Toolbar.LoadFromXml(gLayout)
        Else
            If FileExists(nLayout) Then Toolbar.LoadFromXml(nLayout)
        End If

        Toolbar.DockAreaAppearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow


        ' The MwSt column header and its column chooser caption both use the short tax label from
        ' gMwStTextKurz.
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").Header.Caption = gMwStTextKurz
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").ColumnChooserCaption = gMwStTextKurz

        ' The THZ column is locked and hidden only when it is not already NoEdit, so a loaded
        ' layout that sets NoEdit keeps its own Hidden state.
        If UltraGrid1.DisplayLayout.Bands(0).Columns("THZ").CellActivation <> Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("THZ").CellActivation = Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("THZ").Hidden = True
        End If

        If gTHpgm Then
            ' Swallows the error when a loaded toolbar lacks either tool key.
            Try
                With Toolbar
                    .Tools("Neu").SharedProps.Visible = False
                    .Tools("Löschen").SharedProps.Visible = False
                End With
            Catch ex As System.Exception
            End Try
        End If

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim gLayout As String

        gLayout = gUserApplPath & "\" & Name & ".layout"
        ' Saves to the per-user file that InitializeLayout checks first.
        UltraGrid1.DisplayLayout.SaveAsXml(gLayout, CType(276, PropertyCategories))

    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim gLayout As String

        gLayout = gUserApplPath & "\" & Name & ".toolbar"
        ' Saves to the per-user file that InitializeLayout checks first.
        Toolbar.SaveAsXml(gLayout, True)

    End Sub

    ''' <summary>
    ''' Clicking the THZ header acts as a toggle for all positions instead of sorting; sorts on any
    ''' other column pass through.
    ''' </summary>
    Private Sub Ultragrid1_BeforeSortChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeSortChangeEventArgs) Handles UltraGrid1.BeforeSortChange
        Dim Neu As Boolean = True

        If e.SortedColumns(0).Key = "THZ" Then
            If gSec <> "2" Then
                Call MsgBox("Keine Berechtigung für diese Funktion", vbOKOnly, "Berechtigung KVERTRAG_POS")
                e.Cancel = True
                Exit Sub
            End If
            If UltraGrid1.Rows.Count = 0 Then
                e.Cancel = True
                Exit Sub
            End If
            ' The first grid row's value decides the new value for every position.
            Neu = UltraGrid1.Rows(0).Cells("THZ").Value

            For i As Long = 1 To mKVERTRAG_POSListe.Count_KVERTRAG_POS
                Dim ovkPos As New KVERTRAG_POS
                ovkPos = mKVERTRAG_POSListe.Get_KVERTRAG_POS(i)
                ' Not Neu is converted to a number: if the first row shows True, every KVPthz
                ' becomes 0; if it shows False, every KVPthz becomes -1.
                ovkPos.KVPthz = Not Neu '-1 wahr 0 falsch verkehrt wg. Positionen eines schon bezahlten Vertrag
                ovkPos.Update_KVERTRAG_POS_thz(ovkPos)
            Next

            ' Reloads the grid so it shows the stored values, then cancels the sort so row order
            ' is unchanged.
            Kvertrag_pos_LST_KVPvertragsnr_show(lKVPvertragsnr)
            e.Cancel = True
        End If
    End Sub

    Private Sub Update_Record(ByVal nModus As String)

        Dim oKV As New GBO.KVERTRAG_POS
        Dim nKVPvertragsnr As Long
        Dim nKVPposnr As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            Else
                ' Temporarily holds the list index, e.g. grid ListIndex 2 reads list entry 3,
                ' before being replaced by that position's contract number.
                nKVPvertragsnr = UltraGrid1.ActiveRow.ListIndex + 1
                oKV = mKVERTRAG_POSListe.Get_KVERTRAG_POS(nKVPvertragsnr)
                nKVPvertragsnr = oKV.KVPvertragsnr
                nKVPposnr = oKV.KVPposnr
            End If
        Else
            nKVPvertragsnr = lKVPvertragsnr
            nKVPposnr = 0
        End If

        ' Reads the position again by contract and position number; new positions use position
        ' number 0.
        oKV = oKV.Read_KVERTRAG_POS(nKVPvertragsnr, nKVPposnr)

        Dim mArgs As KVERTRAG_POS_Args
        mArgs = New KVERTRAG_POS_Args(oKV)

        Dim mDTLWindow As FormWindow
        Dim mDTL As KVERTRAG_POS_DTL

        mDTLWindow = New FormWindow
        mDTL = New KVERTRAG_POS_DTL

        mDTL.KVERTRAG_POS_DTL_show("", mArgs, nKVPvertragsnr)
        mDTLWindow.Controls.Add(mDTL)

        ' The title is set in order, so a gSec of "1" overrides both the new and change titles.
        If nModus = "NEW" Then mDTLWindow.Text = "   Neuanlage"
        If nModus = "UPD" Then
            mDTLWindow.Text = "   Ändern"
            ' Only the title marks positions of type "V"; the dialog is opened the same way.
            If oKV.KVPpositionsart = "V" Then mDTLWindow.Text = "   Anzeige (automatisch erstellte Position)"
        End If

        If gSec = "1" Then
            mDTLWindow.Text = "   Anzeige"
        End If

        Call mDTLWindow.ShowDialog()
        Call mDTLWindow.Dispose()

        ' The list is reloaded only when the global gCmdRC reads "ok" after the dialog closes.
        If gCmdRC = "ok" Then
            Kvertrag_pos_LST_KVPvertragsnr_show(lKVPvertragsnr)
        End If

    End Sub

    Private Sub Delete_Record()
        If gSec <> "2" Then
            Call MsgBox("Keine Berechtigung für diese Funktion", vbOKOnly, "Berechtigung KVERTRAG_POS")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
        Else
            Dim oPos As New GBO.KVERTRAG_POS
            Dim nPos As Integer

            nPos = UltraGrid1.ActiveRow.ListIndex + 1
            oPos = mKVERTRAG_POSListe.Get_KVERTRAG_POS(nPos)

            ' Positions with a nonzero invoice number count as invoiced and are never deleted
            ' here.
            If oPos.KVParechnungsnr <> 0 Then
                MsgBox("Bereits fakturierte Positionen können nicht gelöscht werden", vbOKOnly, "Hinweis")
                Exit Sub
            End If

            ' The answer goes into the global rC; the position is deleted and the list reloaded
            ' only on Yes.
            rC = MsgBox("Position » " & oPos.KVPtext & " « löschen?", vbYesNo, "Löschen bestätigen")
            If rC = vbYes Then
                Call oPos.Delete_KVERTRAG_POS(oPos)
                Kvertrag_pos_LST_KVPvertragsnr_show(lKVPvertragsnr)
            End If
        End If
    End Sub

    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Both keys need a selected row; without one, the key is ignored.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Call Delete_Record()
        End If
        ' Keys.Enter and Keys.Return have the same value, so either test matches the same key.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            Call Update_Record("UPD")
        End If
    End Sub

End Class
