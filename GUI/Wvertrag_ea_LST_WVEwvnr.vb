''' <summary>
''' A user control that lists the deduction and retention positions (WVERTRAG_EA) of one work
''' contract in UltraGrid1. It also routes toolbar, double-click and keyboard actions to an edit
''' dialog, to deletion, or to rebuilding all positions from a template.
''' Wvertrag_ea_LST_WVEwvnr_show must run first, because it sets the shared contract number, the
''' settled flag and the security level that every action checks. Grid rows are matched to list
''' entries by position, so the DataTable and mWVERTRAG_EAListe must always be filled together in
''' the same order.
''' </summary>
Public Class Wvertrag_ea_LST_WVEwvnr
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Holds the records behind the grid; item n corresponds to grid row ListIndex n-1, so it is
    ''' reloaded on every show.
    ''' </summary>
    Public mWVERTRAG_EAListe As GBO.WVERTRAG_EAListe = New GBO.WVERTRAG_EAListe
    ''' <summary>
    ''' Contract number of the displayed positions; a value of 0 blocks creating a new position.
    ''' </summary>
    Private lWVEwvnr As Long
    ''' <summary>
    ''' True means the contract is already settled, and the edit, new, delete and refresh actions
    ''' then refuse to run.
    ''' </summary>
    Private lWVstatus As Boolean

    ''' <summary>
    ''' Security level from GetSecurity: "0" stops loading, "2" is required for changes, and "1"
    ''' makes the dialog title read "Anzeige".
    ''' </summary>
    Private gSec As String

    ''' <summary>
    ''' Reused across reloads, so its columns are only created on the first call.
    ''' </summary>
    Private dT As DataTable = New DataTable

    ''' <summary>
    ''' Loads all positions of the given contract into the grid, then stores the contract number and
    ''' settled flag for later actions.
    ''' </summary>
    Public Sub Wvertrag_ea_LST_WVEwvnr_show(ByVal nAnfang As Long, ByVal nWVstatus As Boolean)
        lWVEwvnr = nAnfang
        lWVstatus = nWVstatus
        On Error GoTo L0

        ' With level "0" the method returns before clearing, so the grid keeps whatever it showed
        ' before.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "WVERTRAG_EA")
        If gSec = "0" Then
            Exit Sub
        End If

        ' Clear removes rows but keeps the columns, which is why the column check below only adds
        ' them once.
        dT.Clear()

        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Werkvertrag", GetType(Long))
            dT.Columns.Add("Pos", GetType(Long))
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Einbehalt/Abzug", GetType(String))
            dT.Columns.Add("Prozentsatz", GetType(Decimal))
            dT.Columns.Add("Betrag", GetType(Decimal))
            dT.Columns.Add("Anwendung", GetType(String))
            dT.Columns.Add("BerechnungsbasisTR", GetType(String))
            dT.Columns.Add("Berechnungsbasis SR", GetType(String))
            dT.Columns.Add("geändert am", GetType(Date))
            dT.Columns.Add("geändert von", GetType(String))
        End If

        VELLENIA.syKonstanten.gSQLlimit = ""
        ' The filter goes through shared global variables that the loader reads; nAnfang is a
        ' Long, so 4711 yields "WHERE WVEwvnr = 4711 ORDER BY WVEeanr".
        VELLENIA.syKonstanten.gSQLwhere = "WHERE WVEwvnr = " & nAnfang & " ORDER BY WVEeanr"

        mWVERTRAG_EAListe.Load_WVERTRAG_EA_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

        Dim i As Integer
        ' The list is 1-based, so rows are added in list order and row index plus one finds the
        ' list item again.
        For i = 1 To mWVERTRAG_EAListe.Count_WVERTRAG_EA
            Dim L_WVERTRAG_EA As New Global.GBO.WVERTRAG_EA

            L_WVERTRAG_EA = mWVERTRAG_EAListe.Get_WVERTRAG_EA(CLng(i))

            Dim datR As DataRow
            datR = dT.NewRow()

            datR.Item("Werkvertrag") = L_WVERTRAG_EA.WVEwvnr
            datR.Item("Pos") = L_WVERTRAG_EA.WVEeanr
            datR.Item("Bezeichnung") = L_WVERTRAG_EA.WVEbezeichnung
            ' The type code is shown through its code-table description rather than the raw
            ' letter.
            datR.Item("Einbehalt/Abzug") = GBO.A_BO.LadeCodebezeichnung("ABZUGSART", L_WVERTRAG_EA.WVEabzugsart, "A")

            ' A negative percentage on type A or R is labelled "Zuschlag", and only its absolute
            ' value is shown below; for example, type A with -2.5 becomes "Zuschlag" and 2.50.
            If (L_WVERTRAG_EA.WVEabzugsart = "A" Or
                L_WVERTRAG_EA.WVEabzugsart = "R") And
                L_WVERTRAG_EA.WVEprozent < 0 Then
                datR.Item("Einbehalt/Abzug") = "Zuschlag"
            End If

            ' With customer option 30 set to "J", type R keeps four decimals (-1.23456 becomes
            ' 1.2346); all other cases are rounded to two decimals (1.23).
            If VELLENIA.syKonstanten.gCustOpt30 = "J" And
                    L_WVERTRAG_EA.WVEabzugsart = "R" Then
                datR.Item("Prozentsatz") = Format(Math.Abs(L_WVERTRAG_EA.WVEprozent), "#0.0000")
            Else
                datR.Item("Prozentsatz") = Format(Math.Abs(L_WVERTRAG_EA.WVEprozent), "#0.00")
            End If

            datR.Item("Betrag") = Format(L_WVERTRAG_EA.WVEbetrag, "##,###,##0.00")
            datR.Item("Anwendung") = GBO.A_BO.LadeCodebezeichnung("BEZUGSGROESSE", L_WVERTRAG_EA.WVEbezugsgroesse, "A")
            datR.Item("BerechnungsbasisTR") = GBO.A_BO.LadeCodebezeichnung("BERECHNUNGSBASIS", L_WVERTRAG_EA.WVEberbastr, "A")
            datR.Item("Berechnungsbasis SR") = GBO.A_BO.LadeCodebezeichnung("BERECHNUNGSBASIS", L_WVERTRAG_EA.WVEberbassr, "A")
            ' Dates up to 1/1/1900, including an unset Date, leave the cell empty.
            If L_WVERTRAG_EA.WVEaeda > #1/1/1900# Then
                datR.Item("geändert am") = L_WVERTRAG_EA.WVEaeda
            End If
            datR.Item("geändert von") = L_WVERTRAG_EA.WVEaeuser
            dT.Rows.Add(datR)
        Next

        UltraGrid1.DataSource = dT
        ' Clearing the active row means an edit or delete needs a fresh selection after each
        ' reload.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

        Exit Sub
' Any runtime error in the load ends here with its number and description.
L0:     MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in WVERTRAG_EA_LST_show")

    End Sub

#Region " TOOLBAR FUNKTIONEN"

    ''' <summary>
    ''' Dispatches on the tool key. Permission is checked here for Neu, Ändern and Aktualisieren.
    ''' For Löschen only the settled flag is checked here, because Delete_Record checks permission
    ''' itself.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L6

        Dim tempvar As String


        tempvar = e.Tool.Key

        Select Case tempvar
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung WVERTRAG_EA")
                    Exit Sub
                End If
                If lWVstatus = True Then
                    MsgBox("Werkvertrag bereits abgerechnet. Keine Änderung möglich", , "Berechtigung WVERTRAG_NACHTRAG")
                    Exit Sub
                End If
                Call Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung WVERTRAG_EA")
                    Exit Sub
                End If
                If lWVstatus = True Then
                    MsgBox("Werkvertrag bereits abgerechnet. Keine Änderung möglich", , "Berechtigung WVERTRAG_NACHTRAG")
                    Exit Sub
                End If
                Call Update_Record("UPD")
            Case "Löschen"
                If (lWVstatus = True) Then
                    MsgBox("Werkvertrag bereits abgerechnet. Keine Änderung möglich", , "Berechtigung WVERTRAG_NACHTRAG")
                    Exit Sub
                End If
                Call Delete_Record()

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True
            ' Replaces every position of the contract with the positions of the template
            ' referenced by the contract.
            Case "Aktualisieren"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung WVERTRAG_EA")
                    Exit Sub
                End If
                If lWVstatus = True Then
                    MsgBox("Werkvertrag bereits abgerechnet. Keine Änderung möglich", , "Berechtigung WVERTRAG_NACHTRAG")
                    Exit Sub
                End If
                Dim TRvertrag As New GBO.WVERTRAG

                TRvertrag = TRvertrag.Read_WVERTRAG(lWVEwvnr)
                ' If the contract cannot be read, the action ends without a message.
                If TRvertrag Is Nothing Then
                    Exit Sub
                End If

                If MsgBox("ACHTUNG: Alle Enbehalte/Abzüge werden gelöscht" & vbCrLf &
                    "und neu aus Vorlage »" & TRvertrag.WVeavorlagenr & "« übernommen.", MsgBoxStyle.OkCancel, "Einbehalte/Abzüge") = MsgBoxResult.Cancel Then
                    Exit Sub
                End If

                ' All existing positions are deleted before any insert, so an insert failure below
                ' leaves only the positions inserted so far and skips the reload.
                GBO.A_BO.Delete_ALL("WVERTRAG_EA", "WVEwvnr = " & lWVEwvnr)

                ' One object is reused for every insert; each field is overwritten on each pass.
                Dim pos As New Global.GBO.WVERTRAG_EA
                Dim TemplListe As GBO.EINBEHALTE_POSListe = New GBO.EINBEHALTE_POSListe()
                VELLENIA.syKonstanten.gSQLlimit = ""
                ' Single quotes in the template number are doubled for the SQL literal, so O'Neil
                ' becomes 'O''Neil'.
                VELLENIA.syKonstanten.gSQLwhere = "WHERE EAPeavorlagenr = '" & Replace(TRvertrag.WVeavorlagenr, "'", "''") & "' ORDER BY EAPeanr"
                TemplListe.Load_EINBEHALTE_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

                For i As Long = 1 To TemplListe.Count_EINBEHALTE_POS
                    Dim TemplPos As New Global.GBO.EINBEHALTE_POS
                    TemplPos = TemplListe.Get_EINBEHALTE_POS(i)

                    pos.WVEwvnr = lWVEwvnr
                    pos.WVEeanr = TemplPos.EAPeanr
                    pos.WVEbezeichnung = TemplPos.EAPbezeichnung
                    pos.WVEabzugsart = TemplPos.EAPabzugsart
                    pos.WVEbezugsgroesse = TemplPos.EAPbezugsgroesse
                    pos.WVEberbastr = TemplPos.EAPberbastr
                    pos.WVEberbassr = TemplPos.EAPberbassr
                    pos.WVEprozent = TemplPos.EAPprozent
                    pos.WVEtage = TemplPos.EAPtage
                    pos.WVEtageTR = TemplPos.EAPtageTR
                    pos.WVEbetrag = TemplPos.EAPbetrag
                    pos.WVEerda = Now
                    pos.WVEeruser = VELLENIA.syKonstanten.gWinUser
                    ' A Date set to Nothing holds its minimum value, so the reloaded grid shows an
                    ' empty change date for these new positions.
                    pos.WVEaeda = Nothing
                    pos.WVEaeuser = Nothing
                    If Not pos.Insert_WVERTRAG_EA(pos) Then
                        Exit Sub
                    End If
                Next i
                ' Reloads so the grid and the list reflect the new positions.
                Wvertrag_ea_LST_WVEwvnr_show(lWVEwvnr, lWVstatus)

        End Select
        Exit Sub
L6:     MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

#End Region

#Region " GRID FUNKTIONEN"

    ''' <summary>
    ''' Opens the edit dialog directly, without the gSec or settled-flag checks that the toolbar
    ''' applies.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Call Update_Record("UPD")
    End Sub

    ''' <summary>
    ''' A per-user file under gUserApplPath takes precedence over the default in gPath\config, and
    ''' both are named after the control.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' Alle Appereancen müssen nach dem laden des Layouts neu gesetzt werden !!!


        Dim PathLayoutDefault As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim PathLayoutUser As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(PathLayoutUser) Then
            UltraGrid1.DisplayLayout.LoadFromXml(PathLayoutUser)
        ElseIf VELLENIA.syFunktionen.FileExists(PathLayoutDefault) Then
            UltraGrid1.DisplayLayout.LoadFromXml(PathLayoutDefault)
        End If

        Dim PathToolbarDefault As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim PathToolbarUser As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(PathToolbarUser) Then
            Toolbar.LoadFromXml(PathToolbarUser)
        ElseIf VELLENIA.syFunktionen.FileExists(PathToolbarDefault) Then
            Toolbar.LoadFromXml(PathToolbarDefault)
        End If
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
    End Sub
    ''' <summary>
    ''' Each column move writes the layout to the per-user file, which the next InitializeLayout
    ''' then prefers.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim PathLayoutUser As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(PathLayoutUser, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    ''' <summary>
    ''' Toolbar changes are saved to the per-user file that InitializeLayout loads first.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim PathToolbarUser As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(PathToolbarUser, True)
    End Sub

    ''' <summary>
    ''' "UPD" edits the selected grid row and "NEW" prepares a new position for the current
    ''' contract; both open the detail dialog modally.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim TRVEAOld As New Global.GBO.WVERTRAG_EA
        Dim TRVEAL As Long
        Dim TRVEAP As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' ListIndex is zero-based and the list is one-based, so the first row (ListIndex 0)
            ' maps to item 1; afterwards TRVEAL is reused for the contract number.
            TRVEAL = UltraGrid1.ActiveRow.ListIndex + 1
            TRVEAOld = mWVERTRAG_EAListe.Get_WVERTRAG_EA(TRVEAL)
            TRVEAL = TRVEAOld.WVEwvnr
            TRVEAP = TRVEAOld.WVEeanr
        Else
            If lWVEwvnr = 0 Then
                MsgBox("Zuerst muß ein Werkvertrag ausgewählt werden", MsgBoxStyle.Critical, "Position erstellen")
                Exit Sub
            End If
            TRVEAL = lWVEwvnr
            ' Position number 0 is passed as the key for a new position.
            TRVEAP = 0
        End If

        ' The record is read again by contract and position, so the dialog works on stored data
        ' rather than the list copy.
        TRVEAOld = TRVEAOld.Read_WVERTRAG_EA(TRVEAL, TRVEAP)

        Dim interargs As Global.GUI.WVERTRAG_EA_Args
        interargs = New Global.GUI.WVERTRAG_EA_Args(TRVEAOld)
        Dim WvertragEA_F As Global.GUI.FormWindow = New Global.GUI.FormWindow
        Dim WvertragEA_DTL As Global.GUI.WVERTRAG_EA_DTL = New Global.GUI.WVERTRAG_EA_DTL

        WvertragEA_DTL.WVERTRAG_EA_DTL_show("", interargs, lWVEwvnr)
        WvertragEA_F.Controls.Add(WvertragEA_DTL)

        If nModus = "NEW" Then
            WvertragEA_F.Text = "   Neuanlage"
        End If
        If nModus = "UPD" Then
            WvertragEA_F.Text = "   Ändern"
        End If
        ' With read-only level "1", the title "Anzeige" overrides both mode titles.
        If gSec = "1" Then
            WvertragEA_F.Text = "   Anzeige"
        End If
        WvertragEA_F.ShowDialog()
        WvertragEA_F.Dispose()
        ' The grid reloads only when the global gCmdRC reads "ok" after the dialog closes.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Call Wvertrag_ea_LST_WVEwvnr_show(lWVEwvnr, lWVstatus)
        End If
    End Sub

    ''' <summary>
    ''' Checks permission and selection, asks for confirmation, and then deletes the selected
    ''' position and reloads; callers check the settled flag.
    ''' </summary>
    Private Sub Delete_Record()
        If (gSec <> "2") Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung WVERTRAG_EA")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        Else
            Dim TRVEA As New Global.GBO.WVERTRAG_EA
            ' Uses the same row-to-list mapping as Update_Record: ListIndex plus one.
            TRVEA = mWVERTRAG_EAListe.Get_WVERTRAG_EA(UltraGrid1.ActiveRow.ListIndex + 1)
            ' The prompt identifies the position as "contract /position", for example "4711 /3".
            VELLENIA.syKonstanten.rC = MsgBox("Position » " & TRVEA.WVEwvnr & " /" & TRVEA.WVEeanr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
            If VELLENIA.syKonstanten.rC = MsgBoxResult.Yes Then
                TRVEA.Delete_WVERTRAG_EA(TRVEA)
                Call Wvertrag_ea_LST_WVEwvnr_show(lWVEwvnr, lWVstatus)
            End If
        End If
    End Sub
#End Region

#Region " KEYBOARD FUNKTIONEN"
    ''' <summary>
    ''' The Delete key deletes the selected row after the settled check, and Return opens it for
    ''' editing; nothing happens when no row is active.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            If lWVstatus = True Then
                MsgBox("Werkvertrag bereits abgerechnet. Keine Änderung möglich", , "Berechtigung WVERTRAG_NACHTRAG")
                Exit Sub
            End If
            Call Delete_Record()
        End If
        If e.KeyCode = Windows.Forms.Keys.Return Then
            Call Update_Record("UPD")
        End If
    End Sub
#End Region


End Class
