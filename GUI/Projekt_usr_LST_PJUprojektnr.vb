' Lists the users assigned to one project number in a grid and lets the user add or remove them,
' re-reading the list after each change. The show method fills a private DataTable from the loaded
' list object, and the insert and delete routines call it again with the stored project number and
' mode. The permission level read in the show method gates the toolbar, double-click and key
' actions. Grid and toolbar layouts are loaded from a per-user file first, falling back to a
' shared config file, and saved back to the per-user path on change.
Imports GBO
Imports VELLENIA


Public Class Projekt_usr_LST_PJUprojektnr
    Public mPROJEKT_USRListe As New GBO.PROJEKT_USRListe
    Dim lPJUprojektnr As Long
    Dim lModus As String
    Dim gSec As String
    Dim dT As New DataTable

    ''' <summary>
    ''' In any mode other than "NEU" the permission level is read for the current Windows user, so
    ''' in "NEU" mode it stays "2" and editing is allowed.
    ''' </summary>
    Public Sub Projekt_usr_LST_PJUprojektnr_show(ByVal nAnfang As Long, ByVal nModus As String)
        lPJUprojektnr = nAnfang
        lModus = nModus

        On Error GoTo L0

        gSec = "2"
        If lModus <> "NEU" Then
            gSec = A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "PROJEKT_USR")
        End If

        ' Clear removes only rows, so the columns are added on the first call alone and later
        ' reloads reuse them.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Projektnummer", GetType(Int64))
            dT.Columns.Add("Benutzer-Id", GetType(String))
            dT.Columns.Add("Name", GetType(String))
            dT.Columns.Add("Berechtigung", GetType(String))
        End If

        syKonstanten.gSQLlimit = ""
        ' Rows whose permission is '*' are left out of the grid; for project 42 the filter reads
        ' WHERE PJUprojektnr = 42 AND PJUberechtigung <> '*'.
        syKonstanten.gSQLwhere = "WHERE PJUprojektnr = " & nAnfang & " AND PJUberechtigung <> '*' " &
                "ORDER BY PJUprojektnr"
        mPROJEKT_USRListe.Load_PROJEKT_USR_Liste(syKonstanten.gSQLlimit,
                                                              syKonstanten.gSQLwhere)

        Dim i As Integer
        ' The list is indexed from 1, so rows are appended in list order and grid row n matches
        ' list item n+1.
        For i = 1 To mPROJEKT_USRListe.Count_PROJEKT_USR
            Dim row As DataRow
            Dim mBenutzerRecord As New GBO.PROJEKT_USR
            mBenutzerRecord = mPROJEKT_USRListe.Get_PROJEKT_USR(i)
            row = dT.NewRow
            row.Item("Projektnummer") = mBenutzerRecord.PJUprojektnr
            row.Item("Benutzer-Id") = mBenutzerRecord.PJUbenutzer
            ' The display name is looked up per row from the user table.
            row.Item("Name") = GBO.BENUTZER.GetF_USRname(mBenutzerRecord.PJUbenutzer)
            row.Item("Berechtigung") = mBenutzerRecord.PJUberechtigung
            dT.Rows.Add(row)
        Next i

        UltraGrid1.DataSource = dT
        ' Clearing the active row means delete and Enter do nothing until a row is chosen again.
        UltraGrid1.ActiveRow = Nothing

        Exit Sub

L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in PROJEKT_USR_LST_show")

    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L4


        Select Case e.Tool.Key
            Case "Neu"
                ' Same permission check as in Update_Record, so a refused "Neu" shows its message
                ' once here before Update_Record is reached.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung PROJEKT_USR")
                    Exit Sub
                End If
                Update_Record("NEW")
            Case "Löschen"
                Delete_Record()
            Case "Spalten"
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Me.Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True

        End Select

        Exit Sub

L4:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Both "NEW" and "UPD" lead to the user-selection dialog and an insert, because the mode
        ' argument is not read.
        Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim gridSrc, gridUser, ToolbarSrc, ToolbarUser As String
        gridSrc = syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        gridUser = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ToolbarSrc = syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        ToolbarUser = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"

        ' A layout saved by this user takes precedence; the config copy is loaded only when no
        ' user file exists.
        If syFunktionen.FileExists(gridUser) Then
            UltraGrid1.DisplayLayout.LoadFromXml(gridUser)
        Else
            If syFunktionen.FileExists(gridSrc) Then
                UltraGrid1.DisplayLayout.LoadFromXml(gridSrc)
            End If
        End If

        If syFunktionen.FileExists(ToolbarUser) Then
            Toolbar.LoadFromXml(ToolbarUser)
        Else
            If syFunktionen.FileExists(ToolbarSrc) Then
                Toolbar.LoadFromXml(ToolbarSrc)
            End If
        End If

        With Me
            Toolbar.DockAreaAppearance = syKonstanten.gAppHeader
            UltraGrid1.DisplayLayout.Override.HeaderAppearance = syKonstanten.gAppGridHdr
            UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gAppGridRow
        End With

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim grdDst As String
        grdDst = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Only column moves trigger this save, writing to the per-user path that InitializeLayout
        ' checks first.
        UltraGrid1.DisplayLayout.SaveAsXml(grdDst, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub


    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim tbDst As String

        tbDst = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Saved to the same per-user path that InitializeLayout reads before the config default.
        Toolbar.SaveAsXml(tbDst, True)
    End Sub

    Private Sub Update_Record(ByVal nModus As String)
        Dim PROJEKT_USR_Recd As New PROJEKT_USR

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung PROJEKT_USR")
            Exit Sub
        End If

        ' A project number of zero means no project is loaded, so nothing is inserted.
        If lPJUprojektnr = 0 Then
            MsgBox("Projektnummer fehlt", MsgBoxStyle.OkOnly, "Projektberechtigungen")
            Exit Sub
        End If

        syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        Dim SEL_USER As New Benutzer_SEL_USRname_show("")

        ' A zero-length selection result ends the method without inserting anything.
        If Len(SEL_USER.ErgUSRbenutzer) = 0 Then
            Exit Sub
        End If

        PROJEKT_USR_Recd.PJUbenutzer = SEL_USER.ErgUSRbenutzer
        PROJEKT_USR_Recd.PJUprojektnr = lPJUprojektnr

        ' When the insert reports failure the grid is not reloaded.
        If Not PROJEKT_USR_Recd.Insert_PROJEKT_USR(PROJEKT_USR_Recd) Then
            Exit Sub
        End If

        ' Reloading rebuilds the grid and list from the database, keeping the stored mode.
        Projekt_usr_LST_PJUprojektnr_show(lPJUprojektnr, lModus)
    End Sub

    Private Sub Delete_Record()
        'Berechtigung prüfe
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung PROJEKT_USR")
            Exit Sub
        End If
        'Datensatz steht zum Löschen an?
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim PROJEKT_USR_Recd As New PROJEKT_USR
        ' The grid's ListIndex starts at 0 while the list starts at 1, so row 0 maps to list item
        ' 1.
        PROJEKT_USR_Recd = mPROJEKT_USRListe.Get_PROJEKT_USR(UltraGrid1.ActiveRow.ListIndex + 1)
        syKonstanten.rC = MsgBox("Benutzer » " & PROJEKT_USR_Recd.PJUbenutzer & " « entfernen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If syKonstanten.rC = vbYes Then
            ' After a confirmed delete the grid is rebuilt, which also clears the active row.
            PROJEKT_USR_Recd.Delete_PROJEKT_USR(PROJEKT_USR_Recd)
            Projekt_usr_LST_PJUprojektnr_show(lPJUprojektnr, lModus)
        End If
    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Both keys need a selected row; Delete and Enter go through the same permission checks as
        ' the toolbar.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Replaces every assignment of the given project with active users, skipping the account named
    ''' servicekonto in any casing.
    ''' </summary>
    Public Sub Add_All_User(ByVal nProjektnr As Long, Optional ByVal nOwner As Boolean = False)
        Dim mBenutzerListe As New BENUTZERListe
        Dim mBenutzerRecord As New BENUTZER
        Dim mProjektUserRecord As New PROJEKT_USR
        Dim x As Long

        If nProjektnr = 0 Then
            Exit Sub
        End If
        ' All existing rows for the project are removed first, so calling this twice does not
        ' create duplicates.
        A_BO.Delete_ALL("PROJEKT_USR", "PJUprojektnr = " & nProjektnr)

        mBenutzerListe.Load_BENUTZER_Liste("", "WHERE USRinaktiv = 0")
        For x = 1 To mBenutzerListe.Count_BENUTZER
            mBenutzerRecord = mBenutzerListe.Get_BENUTZER(x)
            ' And binds tighter than Or, so with nOwner True only the current Windows user,
            ' compared case-insensitively, is added; with nOwner False every active user is added.
            If nOwner And syKonstanten.gWinUser.ToUpper = mBenutzerRecord.USRbenutzer.ToUpper Or nOwner = False Then
                If LCase(mBenutzerRecord.USRbenutzer) <> "servicekonto" Then
                    ' One record object is reused for every insert, its project and user fields
                    ' overwritten on each pass.
                    mProjektUserRecord.PJUprojektnr = nProjektnr
                    mProjektUserRecord.PJUbenutzer = mBenutzerRecord.USRbenutzer
                    mProjektUserRecord.Insert_PROJEKT_USR(mProjektUserRecord)
                End If
            End If
        Next

    End Sub

End Class
