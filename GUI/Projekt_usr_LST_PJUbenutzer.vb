' Shows the projects assigned to one user in a grid and lets that user's assignments be added or
' removed. The show method stores the user and mode, reads the security level, loads the matching
' assignment rows and copies them into a DataTable bound to the grid. Toolbar clicks,
' double-clicks and keys lead to Update_Record or Delete_Record. Both check the stored level,
' change the database and then call the show method again to reload. Grid layout and toolbar
' settings come from a per-user file first, otherwise from a shared config file, and are saved
' back to the user file when changed.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports OleDb.OleDbDataAdapter

Public Class Projekt_usr_LST_PJUbenutzer
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Holds the loaded rows in the same order as the DataTable rows, which lets Delete_Record map
    ''' a grid row back to its record.
    ''' </summary>
    Public mPROJEKT_USRListe As New GBO.PROJEKT_USRListe
    Private lPJUbenutzer As String
    Private lModus As String
    ''' <summary>
    ''' Set on every show call. Only the value "2" allows inserting and deleting.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Reused across reloads, so its columns are added once and its rows are cleared on each call.
    ''' </summary>
    Private dT As New DataTable

    Public Sub Projekt_usr_LST_PJUbenutzer_show(ByVal nAnfang As String, ByVal nModus As String)

        ' Liste der Auswahl anzeigen
        lPJUbenutzer = nAnfang
        lModus = nModus
        On Error GoTo l0
        ' In "NEU" mode the lookup is skipped and "2" is granted. Otherwise the level for the
        ' current Windows user and PROJEKT_USR is read.
        gSec = "2"
        If lModus <> "NEU" Then
            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "PROJEKT_USR")
        End If
        '' Datentabelle loeschen
        dT.Clear()
        '' den Spalten Namen geben
        If (dT.Columns.Count = 0) Then
            dT.Columns.Add("Projekt", GetType(Int64))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Bezeichnung", GetType(String))
        End If
        ' The filter goes through shared globals into the load call. Single quotes in the user
        ' name are doubled, so O'Neil becomes O''Neil inside the SQL literal. Rows whose
        ' PJUberechtigung is '*' are left out.
        VELLENIA.syKonstanten.gSQLlimit = ""
        VELLENIA.syKonstanten.gSQLwhere = "WHERE PJUbenutzer = '" & Replace(nAnfang, "'", "''") & "' AND PJUberechtigung <> '*'" & _
            " ORDER BY PJUprojektnr"
        mPROJEKT_USRListe.Load_PROJEKT_USR_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

        Dim idx As Integer
        ' Die Tabelle aufbauen
        Dim i As Integer = CInt(mPROJEKT_USRListe.Count_PROJEKT_USR)
        ' The list is one-based, so idx runs from 1 to Count. With a Count of 0 the loop is
        ' skipped and the grid shows an empty table.
        For idx = 1 To i
            Dim mPROJEKT_USR As New GBO.PROJEKT_USR
            mPROJEKT_USR = mPROJEKT_USRListe.Get_PROJEKT_USR(idx)
            Dim row As DataRow = dT.NewRow
            ' Neue Zeile anfügen
            row("Projekt") = mPROJEKT_USR.PJUprojektnr
            row("Projektcode") = mPROJEKT_USR._PJkurzzeichen
            row("Bezeichnung") = mPROJEKT_USR._PJname
            dT.Rows.Add(row)
        Next
        ' Datenverknüpfung herstellen
        UltraGrid1.DataSource = dT
        ' No row is active after a reload, so deleting or pressing Enter first needs a row picked.
        UltraGrid1.ActiveRow = Nothing
        Exit Sub
' Any runtime error above jumps here. The grid keeps whatever binding it had before.
l0:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in PROJEKT_USR_LST_show")

    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        On Error GoTo l0
        Select Case e.Tool.Key

            Case "Neu"
                ' Systemuser
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung PROJEKT_USR")
                    Exit Sub
                End If
                ' Update_Record runs the same selection-and-insert path whatever mode string it
                ' receives.
                Update_Record("NEW")

            Case "Löschen"
                Delete_Record()

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select

        Exit Sub
l0:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub


    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Update Record anzeigen
        Update_Record("UPD")

    End Sub
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        ' Anpasung Layout vom globalen Layout übernehmen
        Dim nLayout As String = VELLENIA.syKonstanten.gPath & "\config\" & Name & ".layout"
        Dim cLayout As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(cLayout) Then
            UltraGrid1.DisplayLayout.LoadFromXml(cLayout)
        ElseIf VELLENIA.syFunktionen.FileExists(nLayout) Then
            UltraGrid1.DisplayLayout.LoadFromXml(nLayout)
        End If
        Dim nToolbar As String = VELLENIA.syKonstanten.gPath & "\config\" & Name & ".toolbar"
        Dim cToolbar As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(cToolbar) Then
            Toolbar.LoadFromXml(cToolbar)
        ElseIf VELLENIA.syFunktionen.FileExists(nToolbar) Then
            Toolbar.LoadFromXml(nToolbar)
        End If
        ' These appearances are set after loading, so they override any loaded from file.
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

        ' Anpasung Layout als User-Layout sichern
        ' Wenn bereits im User-Verzeichnis  gespeichert, diese Version nehmen

        Dim cLayout As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".layout"
        ' Writes the user layout on every column move, so the next InitializeLayout finds it
        ' first.
        UltraGrid1.DisplayLayout.SaveAsXml(cLayout, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))


    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim cToolbar As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".toolbar"
        ' Saved to the user path, which InitializeLayout checks before the shared config.
        Toolbar.SaveAsXml(cToolbar, True)

    End Sub
    Private Sub Update_Record(ByVal nModus As String)
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung PROJEKT_USR")
            Exit Sub
        End If
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim mProhand As GBO.PROJEKT_USR
        ' The projects to add are read from ergPJliste of this newly created instance. That list
        ' is zero-based, hence Item(idx - 1) inside a 1-to-Count loop.
        Dim rHandle As New GUI.Projekt_SLM_PJname_show
        If lPJUbenutzer = "" Then
            MsgBox("Benutzer fehlt", , "Projektberechtigungen")
            Exit Sub
        End If
        Dim i As Long = rHandle.ergPJliste.Count
        Dim idx As Long
        '' neue oder geaenderte Projekte uebernehmen
        For idx = 1 To i
            mProhand = New GBO.PROJEKT_USR
            mProhand.PJUbenutzer = lPJUbenutzer
            mProhand.PJUprojektnr = rHandle.ergPJliste.Item(CInt(idx - 1)).PJprojektnr
            ' At the first failed insert the loop stops and the grid is not reloaded. Inserts made
            ' before it remain.
            If mProhand.Insert_PROJEKT_USR(mProhand) = False Then
                Exit Sub
            End If
        Next
        ' Reloading shows the new rows and clears the active row.
        Projekt_usr_LST_PJUbenutzer_show(lPJUbenutzer, lModus)

    End Sub
    Private Sub Delete_Record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung PROJEKT_USR")
            Exit Sub
        End If
        If (UltraGrid1.ActiveRow Is Nothing) Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim kMSLHandle As New GBO.PROJEKT_USR
        ' ListIndex is zero-based while the list is one-based. For example, the third grid row has
        ' ListIndex 2 and fetches Get_PROJEKT_USR(3).
        kMSLHandle = mPROJEKT_USRListe.Get_PROJEKT_USR(CType(UltraGrid1.ActiveRow.ListIndex + 1, Long))
        ' The dialog result is kept as a string in the shared rC and converted back to a number to
        ' compare with Yes.
        VELLENIA.syKonstanten.rC = CStr(MsgBox("Projekt » " & kMSLHandle.PJUprojektnr & " « entfernen?", MsgBoxStyle.YesNo, "Löschen bestätigen"))
        If CDbl(VELLENIA.syKonstanten.rC) = MsgBoxResult.Yes Then
            kMSLHandle.Delete_PROJEKT_USR(kMSLHandle)
            Projekt_usr_LST_PJUbenutzer_show(lPJUbenutzer, lModus)
        End If

    End Sub
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If (UltraGrid1.ActiveRow Is Nothing) Then
            Exit Sub
        End If
        ' Both keys act only when a row is active, which the check above ensures.
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If

    End Sub

    Public Sub Add_All_Projects(ByVal nBenutzer As String)
        Dim lProjLst As New GBO.PROJEKTListe
        ' Every existing assignment of the user is deleted first, using the same quote doubling as
        ' the show filter. Then one row is inserted per loaded project. Insert results are not
        ' checked, so the loop continues past failures, and the grid is not reloaded here.
        GBO.A_BO.Delete_ALL("PROJEKT_USR", "PJUbenutzer = '" & Replace(nBenutzer, "'", "''") & "'")
        lProjLst.Load_PROJEKT_Liste("", "", True, False)
        Dim laktProj As GBO.PROJEKT_USR
        For i As Long = 1 To lProjLst.Count_PROJEKT
            laktProj = New GBO.PROJEKT_USR
            laktProj.PJUprojektnr = lProjLst.Get_PROJEKT(i).PJprojektnr
            laktProj.PJUbenutzer = nBenutzer
            laktProj.Insert_PROJEKT_USR(laktProj)
        Next
    End Sub



End Class
