' Lists the users whose login data is not empty in a grid. A user with security level "2" can
' clear a selected user's login data, and the list then reloads. Benutzer_LST_Aktive_show must run
' first, because it stores the start value and the security level in fields that the toolbar
' handler reuses. It also fills the grid from mBENUTZERListe, whose positions line up with the
' grid rows. Grid and toolbar layouts load from a per-user file, falling back to a shared config
' file, and are saved back to the per-user file when they change.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Public Class Benutzer_LST_Aktive
    ''' <summary>
    ''' Holds the loaded users; the toolbar handler finds the selected user by position, so its
    ''' order must match the order of rows in dT.
    ''' </summary>
    Public mBENUTZERListe As New GBO.BENUTZERListe
    ''' <summary>
    ''' The start value passed to the show method, kept so a reload after a logout uses the same
    ''' argument.
    ''' </summary>
    Dim lUSRbenutzer As String
    ''' <summary>
    ''' The security level read on each show; only the value "2" allows a logout.
    ''' </summary>
    Dim gSec As String

#Region " Windows Form Designer generated code "

    Public Sub Benutzer_LST_Aktive_show(ByVal nAnfang As String)

        Dim iBENUTZER As Integer
        Dim aBENUTZER As GBO.BENUTZER
        Dim dRow As DataRow

        lUSRbenutzer = nAnfang
        On Error GoTo L0

        gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "systemverwaltung")

        ' Clearing removes rows but keeps columns, so the check below adds the columns only on the
        ' first call.
        dT.Clear()

        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Benutzer", GetType(String))
            dT.Columns.Add("Name", GetType(String))
            dT.Columns.Add("Login-Detail", GetType(String))
        End If

        ' Only users with non-empty login data are listed, so a user who has been logged out
        ' disappears on reload.
        gSQLwhere = "WHERE USRlogindata <> '' ORDER BY USRbenutzer"

        mBENUTZERListe.Load_BENUTZER_Liste(gSQLlimit, gSQLwhere)

        ' The list is indexed from 1, and row n-1 of dT is filled from entry n.
        For iBENUTZER = 1 To mBENUTZERListe.Count_BENUTZER
            aBENUTZER = New GBO.BENUTZER
            aBENUTZER = mBENUTZERListe.Get_BENUTZER(iBENUTZER)
            dRow = dT.NewRow()
            dRow("Benutzer") = aBENUTZER.USRbenutzer
            dRow("Name") = aBENUTZER.USRname
            dRow("Login-Detail") = aBENUTZER.USRlogindata
            dT.Rows.Add(dRow)
        Next

        UltraGrid1.DataSource = dT
        ' After each load no row is selected, so a logout needs a fresh selection.
        UltraGrid1.ActiveRow = Nothing

        Exit Sub

' Any error during loading is shown in a message box and ends the method, which can leave the grid
' partly filled.
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in BENUTZER_LST_show")
    End Sub

    Dim dT As New DataTable

#End Region


    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Dim aBTREE As GBO.BENUTZER

        On Error GoTo L0

        Select Case e.Tool.Key

            Case "Löschen"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung BENUTZER")
                    Exit Sub
                End If
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                aBTREE = New GBO.BENUTZER
                ' ListIndex starts at 0 while Get_BENUTZER starts at 1, so grid row 0 maps to
                ' entry 1, as long as grid order matches load order.
                aBTREE = mBENUTZERListe.Get_BENUTZER(UltraGrid1.ActiveRow.ListIndex + 1)

                rC = MsgBox("Benutzer » " & aBTREE.USRbenutzer & " « abmelden?", MsgBoxStyle.YesNo, "Abmelden bestätigen")

                If rC = vbYes Then
                    ' Emptying the login data is the logout itself; the reload below then drops
                    ' this user through the non-empty filter.
                    aBTREE.USRlogindata = ""
                    aBTREE.Update_BENUTZER_login(aBTREE)
                    Benutzer_LST_Aktive_show(lUSRbenutzer)
                End If

        End Select

        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim lConfigPath As String = gPath & "\config\Benutzer_LST_Aktive.layout"
        Dim lLayoutPath As String = gUserApplPath & "\Benutzer_LST_Aktive.layout"

        ' A per-user layout takes precedence over the shared config file; if neither exists, the
        ' grid keeps its default layout.
        If FileExists(lLayoutPath) Then
            UltraGrid1.DisplayLayout.LoadFromXml(lLayoutPath)
        Else
            If FileExists(lConfigPath) Then
                UltraGrid1.DisplayLayout.LoadFromXml(lConfigPath)
            End If
        End If

        Dim lConfigPath2 As String = gPath & "\config\Benutzer_LST_Aktive.toolbar"
        Dim lLayoutPath2 As String = gUserApplPath & "\Benutzer_LST_Aktive.toolbar"

        If FileExists(lLayoutPath2) Then
            Toolbar.LoadFromXml(lLayoutPath2)
        Else
            If FileExists(lConfigPath2) Then
                Toolbar.LoadFromXml(lConfigPath2)
            End If
        End If

        ' These appearances are set after loading, so they apply whatever the loaded files
        ' contain.
        Toolbar.DockAreaAppearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

        Dim lLayoutPath As String = gUserApplPath & "\Benutzer_LST_Aktive.layout"
        ' Saves only to the per-user path, which the layout code above prefers on the next load.
        UltraGrid1.DisplayLayout.SaveAsXml(lLayoutPath, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))

    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified

        Dim lLayoutPath As String = gUserApplPath & "\Benutzer_LST_Aktive.toolbar"

        ' The modified toolbar is written to the per-user file, which takes precedence over the
        ' shared config on the next load.
        Toolbar.SaveAsXml(lLayoutPath, True)
    End Sub

End Class
