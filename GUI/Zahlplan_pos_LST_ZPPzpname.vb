''' <summary>
''' Shows the payment plan positions whose ZPPzpname matches a given value in an UltraGrid, and lets
''' the user add, change or delete them. Zahlplan_pos_LST_ZPPzpname_show loads the records into
''' mZAHLPLAN_POSListe, copies them into a DataTable in the same order, and binds that table to the
''' grid. Grid rows map back to list items by ListIndex + 1. The gSec value read during show decides
''' which toolbar actions are allowed. Update_Record and Delete_Record call show again afterwards so
''' the grid reflects the changes, and the grid layout and toolbar are saved to and restored from
''' per-user XML files.
''' </summary>
Public Class Zahlplan_pos_LST_ZPPzpname
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Kept after loading because grid rows are looked up here by position; the DataTable holds
    ''' display copies only.
    ''' </summary>
    Public mZAHLPLAN_POSListe As New GBO.ZAHLPLAN_POSListe
    ''' <summary>
    ''' Remembered so reloads after an edit or delete, and new records, use the same plan name; it
    ''' is empty until show has been called.
    ''' </summary>
    Private lZPPzpname As String
    ''' <summary>
    ''' Set on each show call; the toolbar, Update_Record and Delete_Record compare it with "0", "1"
    ''' and "2", so show must run before they do.
    ''' </summary>
    Private gSec As String
    Dim dT As New DataTable

    Public Sub Zahlplan_pos_LST_ZPPzpname_show(ByVal nAnfang As String)

        lZPPzpname = nAnfang

        ' Any runtime error below jumps to the message box, leaving rows already added in dT and
        ' the grid not rebound.
        On Error GoTo Err_Render

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "ZAHLPLAN_POS")
        If gSec = "0" Then
            ' With no permission nothing is loaded and the grid keeps whatever it showed before.
            Exit Sub
        End If

        dT.Clear()

        ' dT lives across reloads and Clear only removes rows, so the columns are created once;
        ' adding them again would fail on duplicate names.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Zahlplan", GetType(String))
            dT.Columns.Add("Pos", GetType(Long))
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Zahlungstermin", GetType(String))
            dT.Columns.Add("Anteil (%)", GetType(Decimal))
            dT.Columns.Add("geändert am", GetType(DateTime))
            dT.Columns.Add("geändert von", GetType(String))
        End If

        VELLENIA.syKonstanten.gSQLlimit = ""
        ' Doubling apostrophes keeps the name inside the SQL literal, so A'B becomes 'A''B'. The
        ' shared globals are overwritten here before being passed to the loader.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE ZPPzpname = '" & Replace(nAnfang, "'", "''") & "' ORDER BY ZPPposnr"
        mZAHLPLAN_POSListe.Load_ZAHLPLAN_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
        ' Rows are added in list order 1..Count, which is what makes ListIndex + 1 in the other
        ' methods point at the matching list item.
        For i = 1 To mZAHLPLAN_POSListe.Count_ZAHLPLAN_POS
            Dim myZAHLPLAN_POS As New GBO.ZAHLPLAN_POS
            myZAHLPLAN_POS = mZAHLPLAN_POSListe.Get_ZAHLPLAN_POS(i)
            Dim dR As DataRow = dT.NewRow
            dR.Item("Zahlplan") = myZAHLPLAN_POS.ZPPzpname
            dR.Item("Pos") = myZAHLPLAN_POS.ZPPposnr
            dR.Item("Bezeichnung") = myZAHLPLAN_POS.ZPPbezeichnung
            ' When _ZPKgrundlage is "GU" the cell stays empty; otherwise the code text is looked
            ' up using the position's _ZPKland.
            If myZAHLPLAN_POS._ZPKgrundlage <> "GU" Then
                dR.Item("Zahlungstermin") = GBO.A_BO.LadeCodebezeichnung("ZAHLUNGSTERMIN", myZAHLPLAN_POS.ZPPzahlungstermin, myZAHLPLAN_POS._ZPKland)
            Else
                dR.Item("Zahlungstermin") = ""
            End If
            dR.Item("Anteil (%)") = myZAHLPLAN_POS.ZPPanteil
            ' A date on or before 1/1/1900 is left unset, so the cell shows DBNull (blank) instead
            ' of a placeholder date.
            If myZAHLPLAN_POS.ZPPaeda > #1/1/1900# Then
                dR.Item("geändert am") = myZAHLPLAN_POS.ZPPaeda
            End If
            dR.Item("geändert von") = myZAHLPLAN_POS.ZPPaeuser
            dT.Rows.Add(dR)
        Next i

        Me.UltraGrid1.DataSource = dT
        ' Clearing the active row means edit and delete need an explicit user selection after each
        ' reload.
        Me.UltraGrid1.ActiveRow = Nothing

        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

        Exit Sub
Err_Render:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler in ZAHLPLAN_POS_LST_show")
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        On Error GoTo Err_Toolbar

        Select Case e.Tool.Key

            Case "Neu"
                ' New records are refused for gSec "0" or "1"; changes only for "1", and deletion
                ' is checked inside Delete_Record.
                If gSec = "0" Or gSec = "1" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung " + "ZAHLPLAN_POS")
                    Exit Sub
                End If
                Call Update_Record("NEW")

            Case "Ändern"
                If gSec = "1" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung " + "ZAHLPLAN_POS")
                    Exit Sub
                End If
                Call Update_Record("UPD")

            Case "Löschen"
                Call Delete_Record()

            Case "Spalten"
                Call VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True

        End Select

        ' Skips the error message on the normal path.
        GoTo Render_Exit
Err_Toolbar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler in ToolBar")
Render_Exit:
        On Error GoTo 0
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' No permission check here; with gSec "1" Update_Record opens the dialog titled as
        ' view-only.
        Call Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' A per-user layout file wins over the shared config default; if neither exists the
        ' designer layout stays.
        Dim path As String = VELLENIA.syKonstanten.gPath & "\config\Zahlplan_pos_LST_ZPPzpname.layout"
        Dim pathUser As String = VELLENIA.syKonstanten.gUserApplPath & "\Zahlplan_pos_LST_ZPPzpname.layout"
        If VELLENIA.syFunktionen.FileExists(pathUser) Then
            UltraGrid1.DisplayLayout.LoadFromXml(pathUser)
        Else
            If VELLENIA.syFunktionen.FileExists(path) Then
                UltraGrid1.DisplayLayout.LoadFromXml(path)
            End If
        End If

        Dim pathT As String = VELLENIA.syKonstanten.gPath & "\config\Zahlplan_pos_LST_ZPPzpname.toolbar"
        Dim pathUserT As String = VELLENIA.syKonstanten.gUserApplPath & "\Zahlplan_pos_LST_ZPPzpname.toolbar"
        If VELLENIA.syFunktionen.FileExists(pathUserT) Then
            Toolbar.LoadFromXml(pathUserT)
        Else
            If VELLENIA.syFunktionen.FileExists(pathT) Then
                Toolbar.LoadFromXml(pathT)
            End If
        End If

        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim pathUser As String = VELLENIA.syKonstanten.gUserApplPath & "\Zahlplan_pos_LST_ZPPzpname.layout"
        ' Saving on column moves creates the user file that InitializeLayout prefers on the next
        ' load.
        UltraGrid1.DisplayLayout.SaveAsXml(pathUser, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim pathUser As String = VELLENIA.syKonstanten.gUserApplPath & "\Zahlplan_pos_LST_ZPPzpname.toolbar"
        ' Written to the user path, which InitializeLayout then prefers over the config toolbar.
        Toolbar.SaveAsXml(pathUser, True)
    End Sub

    Private Sub Update_Record(ByVal nModus As String)

        Dim x As String
        Dim z As Integer

        Dim myZAHLPLAN_POS As New GBO.ZAHLPLAN_POS

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                Exit Sub
            Else
                ' x first holds the 1-based list index, then it is reused for the plan name read
                ' from that item.
                x = UltraGrid1.ActiveRow.ListIndex + 1
                myZAHLPLAN_POS = mZAHLPLAN_POSListe.Get_ZAHLPLAN_POS(x)
                x = myZAHLPLAN_POS.ZPPzpname
                z = myZAHLPLAN_POS.ZPPposnr
            End If
        Else
            ' Len treats an unset string as 0, so this also catches show never having been called.
            If Len(lZPPzpname) = 0 Then
                MsgBox("Zuerst muß ein Zahlplan ausgewählt werden", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Position erstellen")
                Exit Sub
            End If
            x = lZPPzpname
            ' Position number 0 is passed for a new record together with the remembered plan name.
            z = 0
        End If

        myZAHLPLAN_POS = myZAHLPLAN_POS.Read_ZAHLPLAN_POS(x, z)

        Dim da As New ZAHLPLAN_POS_Args(myZAHLPLAN_POS)

        ' Create a new form window
        Dim formWin As New FormWindow
        Dim formDtl As New ZAHLPLAN_POS_DTL
        formDtl.ZAHLPLAN_POS_DTL_show("", da, x)

        formWin.Controls.Add(formDtl)

        If nModus = "NEW" Then
            formWin.Text = "   Neuanlage"
        End If
        If nModus = "UPD" Then
            formWin.Text = "   Ändern"
        End If

        ' Overrides the title set above, so users with gSec "1" see the dialog as a view.
        If gSec = "1" Then
            formWin.Text = "   Anzeige"
        End If

        formWin.ShowDialog()

        ' A form shown with ShowDialog is not disposed on close, so it is released here.
        formWin.Dispose()

        ' The list is reloaded only when the shared gCmdRC global reads "ok" after the dialog
        ' closes.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Call Zahlplan_pos_LST_ZPPzpname_show(lZPPzpname)
        End If

    End Sub

    Private Sub Delete_Record()
        ' Only gSec "2" may delete; this also covers the Delete key.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung " + "ZAHLPLAN_POS")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim myZAHLPLAN_POS As New GBO.ZAHLPLAN_POS
        myZAHLPLAN_POS = mZAHLPLAN_POSListe.Get_ZAHLPLAN_POS(UltraGrid1.ActiveRow.ListIndex + 1)

        ' The Yes/No answer is kept in the shared rC global and compared with vbYes.
        VELLENIA.syKonstanten.rC = MsgBox("Position » " & myZAHLPLAN_POS.ZPPzpname & " - " & myZAHLPLAN_POS.ZPPposnr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If VELLENIA.syKonstanten.rC = vbYes Then
            myZAHLPLAN_POS.Delete_ZAHLPLAN_POS(myZAHLPLAN_POS)
            Call Zahlplan_pos_LST_ZPPzpname_show(lZPPzpname)
        End If

    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Delete and Enter both act on the active row, so the key is ignored when none is
        ' selected.
        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then
            Call Delete_Record()
        End If

        If e.KeyCode = Keys.Enter Then
            Call Update_Record("UPD")
        End If
    End Sub

End Class
