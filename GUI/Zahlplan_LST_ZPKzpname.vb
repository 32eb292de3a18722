''' <summary>
''' A Windows Forms user control that lists payment plans (ZAHLPLAN records) in an Infragistics
''' grid, starting from a given name, and lets the user create, edit, mark as deleted and pick
''' entries. Zahlplan_LST_ZPKzpname_show loads mZAHLPLANListe and copies it row by row into the
''' shared DataTable dT bound to UltraGrid1. Grid rows map back to list entries through ListIndex +
''' 1, so dT must be filled in list order. gSec, set by the show method, controls access: "0" stops
''' the load, "2" is required for new, change and delete, and "1" titles the detail dialog as a
''' display view. Row clicks and deletions raise Zahlplan_LST_ZPKzpname_Click with the affected
''' record, and grid layout and toolbar are stored per user as XML files.
''' </summary>
Public Class Zahlplan_LST_ZPKzpname
   Inherits System.Windows.Forms.UserControl

   ''' <summary>
   ''' Raised on a row click and after a confirmed deletion, carrying the record in a ZAHLPLAN_Args.
   ''' </summary>
   Public Event Zahlplan_LST_ZPKzpname_Click As Zahlplan_LST_ZPKzpname_EventHandler
   ''' <summary>
   ''' Entries are 1-based, and entry i is row i-1 of dT, which is why handlers add 1 to the grid's
   ''' ListIndex.
   ''' </summary>
   Public mZAHLPLANListe As New GBO.ZAHLPLANListe
   ''' <summary>
   ''' Start name of the last load, reused by refreshes after editing or deleting so the list keeps
   ''' the same starting point.
   ''' </summary>
   Private lZPKzpname As String
   ''' <summary>
   ''' Stays Nothing until the show method has run, so the checks against "2" refuse every action
   ''' before the first load.
   ''' </summary>
   Dim gSec As String
   ''' <summary>
   ''' Reused across loads: the columns are created once, and only the rows are cleared on each
   ''' reload.
   ''' </summary>
   Dim dT As DataTable = New DataTable

#Region " Vom Komponenten-Designer generierter Code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Loads records whose ZPKzpname is at or after nAnfang, sorted by ZPKsort and then ZPKzpname;
    ''' any error is shown in a message box instead of being passed to the caller.
    ''' </summary>
    Public Sub Zahlplan_LST_ZPKzpname_show(ByVal nAnfang As String)

        lZPKzpname = nAnfang

      On Error GoTo L0

        ' On "0" the method leaves before clearing, so the grid keeps what it showed before.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "ZAHLPLAN")
      If gSec = "0" Then
         Exit Sub
      End If

      dT.Clear()
      ' Columns are added only on the first call, because adding them again would fail on
      ' duplicate names.
      If dT.Columns.Count = 0 Then
         dT.Columns.Add("Zahlplan", GetType(String))
         dT.Columns.Add("Sort", GetType(Long))
         dT.Columns.Add("Bezeichnung", GetType(String))
         dT.Columns.Add("Land", GetType(String))
         dT.Columns.Add("Bemerkungen", GetType(String))
         dT.Columns.Add("gelöscht", GetType(String))
         dT.Columns.Add("geändert am", GetType(DateTime))
         dT.Columns.Add("geändert von", GetType(String))
      End If

      VELLENIA.syKonstanten.gSQLlimit = ""
        ' Single quotes are doubled, so a start name O'Neil becomes O''Neil inside the SQL
        ' literal.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE ZPKzpname >= '" & Replace(nAnfang, "'", "''") & "' ORDER BY ZPKsort, ZPKzpname"
      mZAHLPLANListe.Load_ZAHLPLAN_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

      Dim i As Integer
      ' The loop is 1-based to match Get_ZAHLPLAN, and adding rows in order keeps row i-1 paired
      ' with entry i.
      For i = 1 To mZAHLPLANListe.Count_ZAHLPLAN

         Dim zpk As New GBO.ZAHLPLAN
         zpk = mZAHLPLANListe.Get_ZAHLPLAN(i)

         Dim dR As System.Data.DataRow = dT.NewRow()
         dR("Zahlplan") = zpk.ZPKzpname
         dR("Sort") = zpk.ZPKsort
         dR("Bezeichnung") = zpk.ZPKbezeichnung
         ' The country is shown by its code description, not by the raw code.
         dR("Land") = GBO.A_BO.LadeCodebezeichnung("LAND", zpk.ZPKland, "A")
         dR("Bemerkungen") = zpk.ZPKbemerkung
         dR("gelöscht") = zpk.ZPKloek
         ' Dates on or before 1 Jan 1900 leave the cell DBNull, so the grid shows no change date.
         If zpk.ZPKaeda > #1/1/1900# Then
            dR("geändert am") = zpk.ZPKaeda
         End If
         dR("geändert von") = zpk.ZPKaeuser
         dT.Rows.Add(dR)
      Next i

        UltraGrid1.DataSource = dT
        ' With no active row after binding, edit and delete report that no record is selected
        ' until the user picks one.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

      Exit Sub

L0:
      MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ZAHLPLAN_LST_show")

    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

      On Error GoTo L6

        ' Löschen checks permission inside Delete_Record. Aktualisieren reloads from an empty
        ' start name, which then also becomes the start for later refreshes.
        Select Case CType(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key
            Case "Neu"
             If gSec <> "2" Then
               MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ZAHLPLAN")
               Exit Sub
            End If

            Update_Record("NEW")
         Case "Ändern"
             If gSec <> "2" Then
               MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ZAHLPLAN")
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
            Case "Aktualisieren"
                Call Zahlplan_LST_ZPKzpname_show("")
        End Select

        Exit Sub

L6:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseClick

        Dim Row As Infragistics.Win.UltraWinGrid.RowUIElement
        ' Hit-tests the click point and walks up to the enclosing row element; clicks on headers
        ' or empty space give Nothing and are ignored.
        Row = CType(UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)

        If (Row Is Nothing) Then
            Return
        End If

        Dim nKey As String
        Dim ZahlplanGBO As New GBO.ZAHLPLAN
        ' ListIndex 2 (the third row) maps to list entry 3; nKey is a String, so it is converted
        ' on both assignments.
        nKey = (Row.Row.ListIndex + 1)
        ZahlplanGBO = mZAHLPLANListe.Get_ZAHLPLAN(nKey)
        Dim e_Zahlplan As New ZAHLPLAN_Args(ZahlplanGBO)
        RaiseEvent Zahlplan_LST_ZPKzpname_Click(Me, e_Zahlplan)

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow

        ' Permission is not checked here, so with level "1" the change dialog still opens, titled
        ' for display.
        Call Update_Record("UPD")

    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        ' A per-user layout file takes precedence over the shipped default under config; if
        ' neither exists, the designer layout stays.
        Dim nPathDefault As String = VELLENIA.syKonstanten.gPath & "\config\Zahlplan_LST_ZPKzpname.layout"
        Dim nPathUser As String = VELLENIA.syKonstanten.gUserApplPath & "\Zahlplan_LST_ZPKzpname.layout"
        If VELLENIA.syFunktionen.FileExists(nPathUser) Then
            UltraGrid1.DisplayLayout.LoadFromXml(nPathUser)
        Else
            If VELLENIA.syFunktionen.FileExists(nPathDefault) Then UltraGrid1.DisplayLayout.LoadFromXml(nPathDefault)
        End If

        ' The toolbar follows the same order: the user file first, then the default.
        Dim tPathDefault As String = VELLENIA.syKonstanten.gPath & "\config\Zahlplan_LST_ZPKzpname.toolbar"
        Dim tPathUser As String = VELLENIA.syKonstanten.gUserApplPath & "\Zahlplan_LST_ZPKzpname.toolbar"
        If VELLENIA.syFunktionen.FileExists(tPathUser) Then
            Toolbar.LoadFromXml(tPathUser)
        Else
            If VELLENIA.syFunktionen.FileExists(tPathDefault) Then Toolbar.LoadFromXml(tPathDefault)
        End If

        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        ' Header icons open the filter dialog; row filtering itself is switched on in the show
        ' method.
        Dim filterUI As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = filterUI
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons

    End Sub

   Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
      ' Rows whose deletion flag is "*" are tinted wheat, so deleted plans stay listed but stand
      ' out.
      If e.Row.Cells("gelöscht").Value = "*" Then
         e.Row.Appearance.BackColor = Color.FromKnownColor(KnownColor.Wheat)
         e.Row.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
      End If
   End Sub

   Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
      Dim nPath As String = VELLENIA.syKonstanten.gUserApplPath & "\Zahlplan_LST_ZPKzpname.layout"
      ' Writes to the user file that the layout loader prefers, so the new column order is
      ' restored next time.
      UltraGrid1.DisplayLayout.SaveAsXml(nPath, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
   End Sub

   Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
      Dim nPathLST As String = VELLENIA.syKonstanten.gUserApplPath & "\Zahlplan_LST_ZPKzpname.toolbar"
      ' Toolbar changes go to the per-user file that is read back in InitializeLayout.
      Toolbar.SaveAsXml(nPathLST, True)
   End Sub

    ''' <summary>
    ''' For "UPD" the active row selects the list entry and its name becomes the key; for "NEW" the
    ''' key is 0. Either way the record is read again through Read_ZAHLPLAN before the dialog is
    ''' shown.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

        Dim Zahlplan As New GBO.ZAHLPLAN
        Dim nKey As String
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Return
            End If
            nKey = (UltraGrid1.ActiveRow.ListIndex + 1)
            Zahlplan = mZAHLPLANListe.Get_ZAHLPLAN(nKey)
            nKey = Zahlplan.ZPKzpname
        Else
            nKey = 0
        End If
        Zahlplan = Zahlplan.Read_ZAHLPLAN(nKey)

        Dim e_Zahlplan As New ZAHLPLAN_Args(Zahlplan)

        Dim Dlg_Window As New FormWindow
        Dim Dlg As New ZAHLPLAN_DTL
        Dlg.ZAHLPLAN_DTL_show("", e_Zahlplan)
        Dlg_Window.Controls.Add(Dlg)

        If nModus = "NEW" Then
            Dlg_Window.Text = "   Neuanlage"
        End If
        If nModus = "UPD" Then
            Dlg_Window.Text = "   Ändern"
        End If
      ' Level "1" overrides the mode titles set just above.
      If gSec = "1" Then
         Dlg_Window.Text = "   Anzeige"
      End If

        Dlg_Window.ShowDialog()
        Dlg_Window.Dispose()

      ' The modal dialog reports back through the global gCmdRC, and only "ok" reloads from the
      ' remembered start name.
      If VELLENIA.syKonstanten.gCmdRC = "ok" Then
         Call Zahlplan_LST_ZPKzpname_show(lZPKzpname)
      End If

    End Sub

    Private Sub Delete_Record()

      If gSec <> "2" Then
         MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ZAHLPLAN")
         Exit Sub
      End If

      If UltraGrid1.ActiveRow Is Nothing Then
         MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
         Exit Sub
      End If

      Dim ZAHLPLAN As New GBO.ZAHLPLAN
      ZAHLPLAN = mZAHLPLANListe.Get_ZAHLPLAN(UltraGrid1.ActiveRow.ListIndex + 1)

      VELLENIA.syKonstanten.rC = MsgBox("Zahlplan » " & ZAHLPLAN.ZPKzpname & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
      If VELLENIA.syKonstanten.rC = vbYes Then

       ' The record is marked through SetLoeschKz, not removed from the list here; its name is
       ' quoted by doubling single quotes.
       GBO.A_BO.SetLoeschKz("ZAHLPLAN", "ZPK", "ZPKzpname ='" & Replace(ZAHLPLAN.ZPKzpname, "'", "''") & "'")
       ' The reload runs before the event, but the event carries the object taken from the list
       ' before the reload.
       Call Zahlplan_LST_ZPKzpname_show(lZPKzpname)

         ZAHLPLAN.ZPKzpname = ZAHLPLAN.ZPKzpname
         Dim e_Zahlplan As New ZAHLPLAN_Args(ZAHLPLAN)
         RaiseEvent Zahlplan_LST_ZPKzpname_Click(Me, e_Zahlplan)
      End If

   End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown

       ' Delete goes through Delete_Record's permission check, while Enter opens change mode
       ' without a check, like a double-click.
       If UltraGrid1.ActiveRow Is Nothing Then
            Return
        End If

        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If

        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If

    End Sub

End Class
