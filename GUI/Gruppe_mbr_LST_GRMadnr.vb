' Lists the group memberships of one address in a grid and lets the user add, edit, delete or copy
' them. Gruppe_mbr_LST_GRMadnr_show loads the memberships into mGRUPPE_MBRListe, copies them into
' the DataTable dT and binds that table to UltraGrid1. The toolbar, double-click and keyboard
' handlers route to Update_Record, Delete_Record and Copy_Record. Each of these finds the selected
' membership by turning the grid row's ListIndex back into a 1-based list position. After every
' change, the show method runs again with the stored address and send code, so the grid and the
' list stay in step.
Imports GBO
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports VELLENIA.Systemfunktionen
Imports VELLENIA.syFunktionen

Public Class Gruppe_mbr_LST_GRMadnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The loaded memberships; its 1-based positions match the grid rows because dT is filled in
    ''' the same order, so ListIndex 0 is list item 1.
    ''' </summary>
    Public mGRUPPE_MBRListe As New GRUPPE_MBRListe()

    ' ----------------------------------------------------------------
    Private lGRMadnr As Long
    ''' <summary>
    ''' Send code given to every membership that this control inserts.
    ''' </summary>
    Private lGRMzusendekez As String
    ' ----------------------------------------------------------------
    Private gSec As String
    ''' <summary>
    ''' Reused across reloads: only its rows are cleared, and its columns are created once.
    ''' </summary>
    Private dT As New DataTable
    ' ----------------------------------------------------------------
    Sub Gruppe_mbr_LST_GRMadnr_show(ByVal nAnfang As Long, ByVal nZusendekez As String)
        lGRMadnr = nAnfang
        lGRMzusendekez = nZusendekez
        On Error GoTo Err_Form
        ' ----------------------------------------------------------------
        gSec = A_BO.GetSecurity(gWinUser, "GRUPPE_MBR")
        ' Without access the method returns before dT is cleared or the grid is bound, so nothing
        ' new is shown.
        If gSec = "0" Then Exit Sub
        ' --------------- DataTable Aufbau -------------------------------
        dT.Clear()
        ' Columns survive Clear, so they are added only on the first call; adding them again would
        ' fail on duplicate names.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Hauptgruppe", GetType(String))
            dT.Columns.Add("Projekt", GetType(String))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Gruppe", GetType(String))
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Zusende-Kz", GetType(String))
            dT.Columns.Add("noMail-Kennzeichen", GetType(Boolean))
        End If
        ' ----------------------------------------------------------------
        gSQLlimit = ""
        gSQLwhere = ""
        ' With nAnfang 0 or less the where clause stays empty, so the load gets no address filter
        ' and no sort order.
        If nAnfang > 0 Then
            gSQLwhere = "WHERE GRMadnr = " & nAnfang
            gSQLwhere = gSQLwhere & " ORDER BY GRMadnr, GRMgruppe"
        End If
        mGRUPPE_MBRListe.Load_GRUPPE_MBR_Liste(gSQLlimit, gSQLwhere, "NO")
        ' ==== Laden der Objekte ========================================
        Dim i As Int32
        Dim nli As Int32 = mGRUPPE_MBRListe.Count_GRUPPE_MBR()
        ' The list is 1-based, so the loop runs from 1 to the count; with a count of 0 no rows are
        ' added.
        For i = 1 To nli
            Dim GRUPPE_MBR As New GRUPPE_MBR
            GRUPPE_MBR = mGRUPPE_MBRListe.Get_GRUPPE_MBR(i)
            Dim datRow As DataRow = dT.NewRow
            ' Main group and send code are shown as code descriptions rather than raw codes.
            datRow("Hauptgruppe") = A_BO.LadeCodebezeichnung("HAUPTGRUPPE", GRUPPE_MBR.GRMhgruppe)
            datRow("Projekt") = GRUPPE_MBR.GRMprojektnr
            datRow("Projektcode") = GRUPPE_MBR._PJkurzzeichen
            datRow("Gruppe") = GRUPPE_MBR.GRMgruppe
            datRow("Bezeichnung") = GRUPPE_MBR._GRPbezeichnung
            datRow("Zusende-Kz") = A_BO.LadeCodebezeichnung("ZUSENDEKENNZEICHEN", GRUPPE_MBR.GRMzusendekez)
            datRow("noMail-Kennzeichen") = GRUPPE_MBR.GRMnomail
            dT.Rows.Add(datRow)
        Next
        ' ----- Ausgabe Anzeige Formular --------------------------
        UltraGrid1.DataSource = dT
        UltraGrid1.ActiveRow = Nothing
        ' Row filtering is switched off.
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Exit Sub
Err_Form:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GRUPPE_MBR_LST_show")
    End Sub
    ' -----------------------------------------------------------------
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' --------------------------------------------------------------
        On Error GoTo Err_ToolClick
        ' New, Change and Copy check for access level "2" here; Delete does its own check in
        ' Delete_Record.
        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
                    Exit Sub
                End If
                Call Update_Record("NEW")
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
                    Exit Sub
                End If
                Call Update_Record("UPD")
            Case "Löschen"
                Call Delete_Record()
            Case "Spalten"
                ' Opens the column chooser for UltraGrid1 over the parent form.
                Call ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True
            Case "Kopieren"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
                    Exit Sub
                End If
                Call Copy_Record()
        End Select
        Exit Sub
Err_ToolClick:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub
    ' --------------------------------------------------------------------------------------
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Double-click opens the detail window without the "2" check; with level "1" the window is
        ' titled as display only.
        Call Update_Record("UPD")
    End Sub
    ' --------------------------------------------------------------------------------------
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' The per-user layout file takes precedence over the shared one under the config folder;
        ' if neither exists, the designer layout stays.
        Dim Lpath As String = gPath & "\config\" & Me.Name & ".layout"
        Dim Lpath_user As String = gUserApplPath & "\" & Me.Name & ".layout"
        ' ------------------------------------------------------------------------------------------
        If FileExists(Lpath_user) = True Then
            UltraGrid1.DisplayLayout.LoadFromXml(Lpath_user)
        Else
            If FileExists(Lpath) = True Then UltraGrid1.DisplayLayout.LoadFromXml(Lpath)
        End If
        ' ------------------------------------------------------------------------------------------
        Lpath = gPath & "\config\" & Me.Name & ".toolbar"
        Lpath_user = gUserApplPath & "\" & Me.Name & ".toolbar"
        If FileExists(Lpath_user) = True Then
            Toolbar.LoadFromXml(Lpath_user)
        Else
            If FileExists(Lpath) = True Then Toolbar.LoadFromXml(Lpath)
        End If
        ' Applies the global appearances after loading, so they override any appearance stored in
        ' the layout files.
        Toolbar.DockAreaAppearance = gAppHeader
        ' ------------------------------------------------------------------------------------------
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        ' ------------------------------------------------------------------------------------------
        If Not Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Hauptgruppe").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Hauptgruppe").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Hauptgruppe").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Hauptgruppe").Hidden = True
        End If
        ' ------------------------------------------------------------------------------------------
        If Not Me.UltraGrid1.DisplayLayout.Bands(0).Columns("noMail-Kennzeichen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            Me.UltraGrid1.DisplayLayout.Bands(0).Columns("noMail-Kennzeichen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Me.UltraGrid1.DisplayLayout.Bands(0).Columns("noMail-Kennzeichen").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.UltraGrid1.DisplayLayout.Bands(0).Columns("noMail-Kennzeichen").Hidden = True
        End If
        ' The caption is set on every layout initialisation, whatever the layout files contain.
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns("noMail-Kennzeichen").Header.Caption = "NoMail"
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns("noMail-Kennzeichen").ColumnChooserCaption = "NoMail"
    End Sub
    ' ------------------------------------------------------------------
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim Lpath_user As String = gUserApplPath & "\" & Me.Name & ".layout"
        ' Saves after every column move, so the user's layout file is what InitializeLayout loads
        ' next time.
        UltraGrid1.DisplayLayout.SaveAsXml(Lpath_user, 276)
    End Sub
    ' ------------------------------------------------------------------
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim Lpath_user As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Saving on every toolbar change keeps the per-user toolbar file current for the next
        ' InitializeLayout.
        Toolbar.SaveAsXml(Lpath_user, True)
    End Sub
    ' ----------------------------------------------------------------------------------------
    Private Sub Update_Record(ByVal nModus As String)
        Dim ZUpdate As New GRUPPE_MBR
        Dim hgr As String
        Dim prn As Long
        Dim cgr As String
        Dim adn As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Ändern Gruppenzuordnung")
            Else
                ' cgr is a String here and briefly holds the list position, for example ListIndex
                ' 2 gives "3", before it is reused for the group code.
                cgr = UltraGrid1.ActiveRow.ListIndex + 1
                ZUpdate = mGRUPPE_MBRListe.Get_GRUPPE_MBR(cgr)
                hgr = ZUpdate.GRMhgruppe
                prn = ZUpdate.GRMprojektnr
                cgr = ZUpdate.GRMgruppe
                adn = ZUpdate.GRMadnr
                Dim GRUPPE_MBR_Arg As New GRUPPE_MBR_Args(ZUpdate)
                ' Arbeitsbereich eröffnen
                Dim WindowForm As New FormWindow
                Dim GRUPPE_MBR_DTL As New GUI.GRUPPE_MBR_DTL
                ' The detail control is opened in "ADR" mode with the key fields (main group,
                ' project number, group, address) of the selected membership.
                GRUPPE_MBR_DTL.GRUPPE_MBR_DTL_show("ADR", GRUPPE_MBR_Arg, hgr, prn, cgr, adn)
                WindowForm.Controls.Add(GRUPPE_MBR_DTL)
                If nModus = "NEW" Then WindowForm.Text = "   Neuanlage"
                If nModus = "UPD" Then WindowForm.Text = "   Ändern"
                If gSec = "1" Then WindowForm.Text = "   Anzeige"
                ' ShowDialog blocks until the detail window closes; only then is the window
                ' disposed and the grid reloaded, so the grid reflects the edit.
                WindowForm.ShowDialog()
                WindowForm.Dispose()
                Call Gruppe_mbr_LST_GRMadnr_show(lGRMadnr, lGRMzusendekez)
            End If
        Else
            ' New memberships need a concrete address, so an unfiltered list with address 0 cannot
            ' take inserts.
            If lGRMadnr = 0 Then
                MsgBox("Zuerst muß eine Adresse ausgewählt werden", MsgBoxStyle.Critical, "Neuanlage Gruppenzuordnung")
                Exit Sub
            End If
            prn = 0
            cgr = 0
            adn = lGRMadnr
            ' The mouse position is stored in globals before the selection control is created.
            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y
            Dim Gruppen_list As New Gruppe_SLM_GRPbezeichnung_show
            ' If gCmdRC is "exit", the method returns without inserting anything or reloading the
            ' grid.
            If gCmdRC = "exit" Then Exit Sub
            If Gruppen_list.ErgGRPlist.Count > 0 Then
                Dim GRP As New GRUPPE
                Dim gix As Long
                ' ErgGRPlist is 0-based, hence gix - 1; each selected group is checked on its own.
                For gix = 1 To Gruppen_list.ErgGRPlist.Count
                    Dim zGM As New GRUPPE_MBR
                    GRP = CType(Gruppen_list.ErgGRPlist.Item(gix - 1), GRUPPE)
                    zGM = zGM.Read_GRUPPE_MBR(GRP.GRPhgruppe, GRP.GRPprojektnr, GRP.GRPgruppe, lGRMadnr)
                    ' Inserts only when Read_GRUPPE_MBR finds no membership for this main group,
                    ' project, group and address, so groups the address already has are skipped
                    ' and not logged.
                    If zGM Is Nothing Then
                        zGM = New GRUPPE_MBR
                        zGM.GRMhgruppe = GRP.GRPhgruppe
                        zGM.GRMadnr = lGRMadnr
                        zGM.GRMgruppe = GRP.GRPgruppe
                        zGM.GRMprojektnr = GRP.GRPprojektnr
                        zGM.GRMzusendekez = lGRMzusendekez
                        ' New memberships start with the no-mail flag at 0, and each insert is
                        ' logged with "+" and the group's GRPauto value.
                        zGM.GRMnomail = 0
                        zGM.Insert_GRUPPE_MBR(zGM)
                        Call Newsletter_Log(GRP.GRPauto, zGM.GRMadnr, "+")
                    End If
                Next
            End If
            Call Gruppe_mbr_LST_GRMadnr_show(lGRMadnr, lGRMzusendekez)
        End If
    End Sub
    ' -----------------------------------------------------------------------------------------
    Private Sub Delete_Record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
            Exit Sub
        End If
        ' Delete needs a selected row; the membership is found through the same ListIndex + 1
        ' mapping as in Update_Record.
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim DRec As New GRUPPE_MBR
        DRec = mGRUPPE_MBRListe.Get_GRUPPE_MBR(UltraGrid1.ActiveRow.ListIndex + 1)
        rC = MsgBox("Datensatz aus » " & DRec.GRMgruppe & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        ' Any answer other than Yes cancels, so nothing is deleted or logged.
        If rC <> vbYes Then Exit Sub
        DRec.Delete_GRUPPE_MBR(DRec)
        ' Logs the removal with "-" using the deleted record's _GRPauto, then reloads the grid
        ' from the database.
        Call Newsletter_Log(DRec._GRPauto, DRec.GRMadnr, "-")
        Call Gruppe_mbr_LST_GRMadnr_show(lGRMadnr, lGRMzusendekez)
    End Sub
    ' -----------------------------------------------------------------------------------------
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Delete and Enter only act when a row is selected; Enter takes the same path as a
        ' double-click.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Call Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then
            Call Update_Record("UPD")
        End If
    End Sub
    ' -----------------------------------------------------------------------------------------
    Private Sub Copy_Record()
        If lGRMadnr = 0 Then
            MsgBox("Zuerst muß eine Adresse ausgewählt werden", MsgBoxStyle.Critical, "Kopieren Gruppenzuordnung")
            Exit Sub
        End If
        ' ----- Projektfirma der angezeigten Adresse ermitteln -------------------------------------------
        Dim adx As Long = lGRMadnr
        Dim rex As New ADRESSE
        ' The shown address is read again to get the company address number used as the filter
        ' below.
        rex = rex.Read_ADRESSE(lGRMadnr)
        ' ----- Gruppenzuordnung der Firma laden ---------------------------------------------------------
        Dim griProj As New GRUPPE_MBRListe
        Dim gix As Long
        griProj.Load_GRUPPE_MBR_Liste("", "WHERE GRMadnr = " & rex.ADfadnr, "NO")
        Dim zeI As Long = 0
        If griProj.Count_GRUPPE_MBR > 0 Then
            For gix = 1 To griProj.Count_GRUPPE_MBR
                Dim ZGruMb As New GRUPPE_MBR
                ZGruMb = griProj.Get_GRUPPE_MBR(gix)
                Dim zGru As New GRUPPE_MBR
                ' An existing membership with the same main group, project and group is left
                ' unchanged and is not counted.
                zGru = zGru.Read_GRUPPE_MBR(ZGruMb.GRMhgruppe, ZGruMb.GRMprojektnr, ZGruMb.GRMgruppe, lGRMadnr)
                If zGru Is Nothing Then
                    zGru = New GRUPPE_MBR
                    zGru.GRMadnr = lGRMadnr
                    zGru.GRMhgruppe = ZGruMb.GRMhgruppe
                    zGru.GRMgruppe = ZGruMb.GRMgruppe
                    zGru.GRMprojektnr = ZGruMb.GRMprojektnr
                    zGru.GRMzusendekez = lGRMzusendekez
                    ' The no-mail flag comes from the company's membership, while the send code
                    ' comes from the shown address.
                    zGru.GRMnomail = ZGruMb.GRMnomail
                    zGru.Insert_GRUPPE_MBR(zGru)
                    ' Only memberships with no-mail 0 are logged with "+"; the others are inserted
                    ' and counted but not logged.
                    If zGru.GRMnomail = 0 Then Call Newsletter_Log(ZGruMb._GRPauto, zGru.GRMadnr, "+")
                    zeI = zeI + 1
                End If
            Next
        End If
        ' zeI counts only new inserts; for example, with three company memberships of which one
        ' already exists, the message reports 2.
        MsgBox(zeI & " " & "Gruppenzuordnungen von Firma übernommen", MsgBoxStyle.Information, "Gruppenzuordnungen kopieren")
        Call Gruppe_mbr_LST_GRMadnr_show(lGRMadnr, lGRMzusendekez)
    End Sub
End Class
