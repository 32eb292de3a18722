' Shows the address entries assigned to one project in an Infragistics grid, and lets the user
' add, edit, delete or import them. Projekt_ad_LST_PJAprojektnr_show loads the project, the user's
' PROJEKT permission level and the entry list into the field mPROJEKT_ADListe, then copies each
' entry into the DataTable dT that the grid is bound to. Grid rows and list entries share the same
' order, so the edit and delete paths turn the active row's ListIndex into a 1-based list
' position. After every successful change the show method is called again to reload list and grid
' together. Grid and toolbar layouts come from a per-user file when one exists, otherwise from the
' config folder, and are saved back to the user path when changed.
Imports VELLENIA.syKonstanten
Imports VELLENIA.Systemfunktionen
Imports VELLENIA.syFunktionen
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.SupportDialogs.FilterUIProvider
Partial Public Class Projekt_ad_LST_PJAprojektnr
    ''' <summary>
    ''' Holds the entries currently shown, in grid row order; Update_Record and Delete_Record read
    ''' from it by position, so it must be reloaded whenever dT is rebuilt.
    ''' </summary>
    Public mPROJEKT_ADListe As New GBO.PROJEKT_ADListe
    Private lPJAprojektnr As Long
    Private gSec As String
    Private dT As New DataTable
    ''' <summary>
    ''' The current project; only its PJland is used here, to pick country-specific code
    ''' descriptions when the list is loaded.
    ''' </summary>
    Private rPJ As New GBO.PROJEKT

    ''' <summary>
    ''' Entry point: nAnfang is the project number, which is kept in lPJAprojektnr for the later
    ''' reloads after edits, deletes and imports.
    ''' </summary>
    Public Sub Projekt_ad_LST_PJAprojektnr_show(ByVal nAnfang As Long)
        ERR.Clear()
        On Error GoTo Err_Projekt_AD
        Me.lPJAprojektnr = nAnfang
        rPJ = rPJ.Read_PROJEKT(lPJAprojektnr)
        ' For an unknown project a blank record with land "A" is used, so the list still loads
        ' with a country value.
        If rPJ Is Nothing Then
            rPJ = New GBO.PROJEKT
            rPJ.PJland = "A"
        End If
        gSec = GBO.A_BO.GetSecurity(gWinUser, "PROJEKT")
        ' Permission "0" leaves the grid unfilled; "1" and "2" both load it, and the actions below
        ' tell them apart.
        If gSec = "0" Then
            Exit Sub
        End If

        ' Clear removes only the rows, so on repeated calls the columns added on the first call
        ' stay and the grid is refilled.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Unternehmer", GetType(System.String))
            dT.Columns.Add("Ansprechpartner", GetType(System.String))
            dT.Columns.Add("Arbeiten", GetType(System.String))
            dT.Columns.Add("KZ in Liste drucken", GetType(System.Boolean))
            dT.Columns.Add("Verteiler-1", GetType(System.Boolean))
            dT.Columns.Add("Verteiler-2", GetType(System.Boolean))
            dT.Columns.Add("Verteiler-3", GetType(System.Boolean))
            dT.Columns.Add("Anmerkungen", GetType(System.String))
            dT.Columns.Add("Änderungsdatum", GetType(System.DateTime))
            dT.Columns.Add("Änderungs-Benutzer", GetType(System.String))
            dT.Columns.Add("Erstellungsdatum", GetType(System.DateTime))
            dT.Columns.Add("Erstellungs-Benutzer", GetType(System.String))
        End If

        gSQLlimit = ""
        ' The where clause is passed through the shared gSQLwhere global, and its sort order sets
        ' the row order that the position lookups rely on.
        gSQLwhere = "WHERE PJAprojektnr = " & CStr(lPJAprojektnr) & " ORDER BY CODE_POS.CTPsort, CODE_POS.CTPtxt1, CODE_POS.CTPindex, AD1.ADsube, AD2.ADsube"

        mPROJEKT_ADListe.Load_PROJEKT_AD_Liste(gSQLlimit, gSQLwhere, Nothing, rPJ.PJland)
        Dim i As Integer
        For i = 1 To mPROJEKT_ADListe.Count_PROJEKT_AD
            Dim rPJA As New GBO.PROJEKT_AD
            rPJA = mPROJEKT_ADListe.Get_PROJEKT_AD(i)
            Dim dR As DataRow
            dR = dT.NewRow
            dR("Unternehmer") = rPJA._ADsube
            dR("Ansprechpartner") = rPJA._ADsube2
            ' The work description is chosen by precedence: a nonzero PJAwvnr uses _WVarbeiten;
            ' else free text PJAarbeitenText; else a trade group, e.g. group "12", number "3",
            ' name "Maler" gives "12.3 Maler"; else the description of code PJAarbeiten from the
            ' ARBEITEN codes for the project's land.
            If rPJA.PJAwvnr = 0 Then
                If rPJA.PJAarbeitenText = "" Then
                    If rPJA.PJAgewgruppe = "" Then
                        dR("Arbeiten") = GBO.A_BO.LadeCodebezeichnung("ARBEITEN", rPJA.PJAarbeiten, rPJA._PJland)
                    Else
                        dR("Arbeiten") = rPJA.PJAgewgruppe & "." & rPJA.PJAgewerknr & " " & rPJA._GEWbezeichnung
                    End If
                Else
                    dR("Arbeiten") = rPJA.PJAarbeitenText
                End If
            Else
                dR("Arbeiten") = rPJA._WVarbeiten
            End If
            dR("KZ in Liste drucken") = rPJA.PJAkzdruck
            dR("Verteiler-1") = rPJA.PJAkzmail
            dR("Verteiler-2") = rPJA.PJAkzvtl2
            dR("Verteiler-3") = rPJA.PJAkzvtl3
            dR("Anmerkungen") = rPJA.PJAbemerkungen
            ' Dates on or before 1 Jan 1900 are treated as unset, and the cell stays DBNull so the
            ' grid shows it empty.
            If rPJA.PJAaeda > #1/1/1900# Then dR("Änderungsdatum") = rPJA.PJAaeda
            dR("Änderungs-Benutzer") = rPJA.PJAaeuser
            If rPJA.PJAerda > #1/1/1900# Then dR("Erstellungsdatum") = rPJA.PJAerda
            dR("Erstellungs-Benutzer") = rPJA.PJAeruser

            dT.Rows.Add(dR)
        Next
        UltraGrid1.DataSource = dT
        ' Clearing the active row makes edit and delete report "Kein Datensatz ausgewählt" until
        ' the user selects a row.
        UltraGrid1.ActiveRow = Nothing
        Exit Sub

Err_Projekt_AD:
        ' Any runtime error in the load only shows its number and description; the grid keeps
        ' whatever rows had been added by then.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in PROJEKT_AD_LST_show")
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Dim mKey As String
        ERR.Clear()
        On Error GoTo Err_Toolbar
        mKey = e.Tool.Key
        Select Case mKey
            ' New, change and import need permission "2"; delete checks it inside Delete_Record.
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung PROJEKT_AD")
                Exit Sub
                End If
                Call Update_Record("NEW")
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung PROJEKT_AD")
                Exit Sub
                End If
                Call Update_Record("UPD")
            Case "Löschen"
                Call Delete_Record()
            Case "Spalten"
                Call ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)
            Case "Toolbar anzeigen"
                Me.Toolbar.Visible = True
                Me.Toolbar.Toolbars("Toolbar").Visible = True
            Case "Import"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung PROJEKT_AD")
                Exit Sub
                End If
                ' The loop counter lPJAwvnr is only a 1-based position in the source list, not a
                ' stored PJAwvnr value.
                Dim lPJAwvnr As Long
                Dim rPJ_SEL As New Projekt_SEL_PJname_show
                ' This local list shadows the field, so the displayed list stays untouched until
                ' the reload at the end.
                Dim mPROJEKT_ADListe As New GBO.PROJEKT_ADListe
                Dim rPJA As GBO.PROJEKT_AD
                Dim ans As MsgBoxResult

                ' The source project's addresses are loaded with land fixed at "A", and the user
                ' sees the count before anything is inserted.
                mPROJEKT_ADListe.Load_PROJEKT_AD_Liste("", "WHERE PJAprojektnr = " & rPJ_SEL.ErgPJprojektnr, Nothing, "A")
                ans = MsgBox(mPROJEKT_ADListe.Count_PROJEKT_AD & " Adressen werden aus Projekt " & rPJ_SEL.ErgPJprojektcode & "importiert.", MsgBoxStyle.OkCancel, "Projektadresen importieren")
                If ans = MsgBoxResult.Cancel Then
                    Exit Sub
                End If

                For lPJAwvnr = 1 To mPROJEKT_ADListe.Count_PROJEKT_AD
                    rPJA = New GBO.PROJEKT_AD
                    rPJA = mPROJEKT_ADListe.Get_PROJEKT_AD(lPJAwvnr)
                    ' Each copy is moved to the current project, with PJAwvnr reset to 0 and
                    ' remarks cleared, before insertion.
                    rPJA.PJAprojektnr = lPJAprojektnr
                    rPJA.PJAwvnr = 0
                    rPJA.PJAbemerkungen = ""
                    rPJA.Insert_PROJEKT_AD(rPJA, False)
                Next
                ' Reloads the list and grid so the imported entries show up.
                Call Projekt_ad_LST_PJAprojektnr_show(lPJAprojektnr)

        End Select
        Exit Sub

Err_Toolbar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Double-click opens the edit dialog; for users with permission "1" the dialog title
        ' becomes "Anzeige".
        Call Update_Record("UPD")
    End Sub
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim LayoutFile As String
        LayoutFile = gPath & "\config\" & Me.Name & ".layout"
        Dim UserLayoutFile As String
        UserLayoutFile = gUserApplPath & "\" & Me.Name & ".layout"
        ' The user's own saved layout wins over the shared one in the config folder; when neither
        ' exists the grid keeps its defaults.
        If FileExists(UserLayoutFile) Then
            Me.UltraGrid1.DisplayLayout.LoadFromXml(UserLayoutFile)
        ElseIf FileExists(LayoutFile) Then
            Me.UltraGrid1.DisplayLayout.LoadFromXml(LayoutFile)
        End If
        LayoutFile = gPath & "\config\" & Me.Name & ".toolbar"
        UserLayoutFile = gUserApplPath & "\" & Me.Name & ".toolbar"
        If FileExists(UserLayoutFile) Then
            Toolbar.LoadFromXml(UserLayoutFile)
        ElseIf FileExists(LayoutFile) Then
            Toolbar.LoadFromXml(LayoutFile)
        End If
        Toolbar.DockAreaAppearance = gAppHeader
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        Dim UltraGridFilterUIProvider As Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider = New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIProvider = UltraGridFilterUIProvider
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        With Me.UltraGrid1.DisplayLayout.Bands(0)
            ' Both name columns are made read-only and hidden only when the layout has not already
            ' set them to NoEdit, so a saved layout that did keeps its own visibility.
            If .Columns("Unternehmer").CellActivation <> Activation.NoEdit Then
                .Columns("Unternehmer").CellActivation = Activation.NoEdit
                .Columns("Unternehmer").Hidden = True
            End If
            If .Columns("Ansprechpartner").CellActivation <> Activation.NoEdit Then
                .Columns("Ansprechpartner").CellActivation = Activation.NoEdit
                .Columns("Ansprechpartner").Hidden = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Runs once per row, but the settings apply to the shared columns: the three distribution
    ''' columns get their captions from the PARPJA program options and are made read-only.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        e.Row.Cells("Verteiler-1").Column.Header.Caption = GBO.Programmoptionen.PARPJA.x1
        e.Row.Cells("Verteiler-1").Column.ColumnChooserCaption = GBO.Programmoptionen.PARPJA.x1
        e.Row.Cells("Verteiler-1").Column.CellActivation = Activation.NoEdit

        e.Row.Cells("Verteiler-2").Column.Header.Caption = GBO.Programmoptionen.PARPJA.x2
        e.Row.Cells("Verteiler-2").Column.ColumnChooserCaption = GBO.Programmoptionen.PARPJA.x2
        e.Row.Cells("Verteiler-2").Column.CellActivation = Activation.NoEdit

        e.Row.Cells("Verteiler-3").Column.Header.Caption = GBO.Programmoptionen.PARPJA.x3
        e.Row.Cells("Verteiler-3").Column.ColumnChooserCaption = GBO.Programmoptionen.PARPJA.x3
        e.Row.Cells("Verteiler-3").Column.CellActivation = Activation.NoEdit

    End Sub
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim UserLayoutFile = gUserApplPath & "\" & Me.Name & ".layout"
        ' Saved on every column move, so the next InitializeLayout loads the user's column order
        ' from gUserApplPath.
        UltraGrid1.DisplayLayout.SaveAsXml(UserLayoutFile, 4 + 16 + 256)
    End Sub
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim UserLayoutFile As String

        UserLayoutFile = gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Toolbar changes are saved at once to the per-user file that InitializeLayout reads
        ' first.
        Me.Toolbar.SaveAsXml(UserLayoutFile, True)
    End Sub

    ''' <summary>
    ''' nModus "UPD" edits the entry in the active row; "NEW" opens an empty record for the current
    ''' project with all other keys zero or empty.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim rPJA As New GBO.PROJEKT_AD
        Dim czPJAprojektnr As Long
        Dim czPJAadnr As Long
        Dim czPJAadnr2 As Long
        Dim czPJAarbeiten As String = ""
        Dim czPJAwvnr As Long = 0
        Dim czPJAgewgruppe As String = ""
        Dim czPJAgewerknr As String = ""
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' czPJAprojektnr first holds the 1-based list position, e.g. ListIndex 2 gives entry
            ' 3, and is then overwritten with that entry's real project number.
            czPJAprojektnr = UltraGrid1.ActiveRow.ListIndex + 1
            rPJA = mPROJEKT_ADListe.Get_PROJEKT_AD(czPJAprojektnr)
            czPJAprojektnr = rPJA.PJAprojektnr
            czPJAadnr = rPJA.PJAadnr
            czPJAadnr2 = rPJA.PJAadnr2
            czPJAarbeiten = rPJA.PJAarbeiten
            czPJAwvnr = rPJA.PJAwvnr
            czPJAgewgruppe = rPJA.PJAgewgruppe
            czPJAgewerknr = rPJA.PJAgewerknr
        Else
            czPJAprojektnr = Me.lPJAprojektnr
        End If
        ' Re-reads the record by its full seven-part key, so the dialog works on stored data
        ' rather than the list copy.
        rPJA = rPJA.Read_PROJEKT_AD(czPJAprojektnr, czPJAadnr, czPJAadnr2, czPJAarbeiten, czPJAwvnr, czPJAgewgruppe, czPJAgewerknr)
        Dim aPROJEKT_AD_Args As New PROJEKT_AD_Args(rPJA)
        Dim FormW As New FormWindow
        Dim PROJEKT_AD_DTL As New GUI.PROJEKT_AD_DTL
        PROJEKT_AD_DTL.PROJEKT_AD_DTL_show("", aPROJEKT_AD_Args, Me.lPJAprojektnr, 0, 0)
        FormW.Controls.Add(PROJEKT_AD_DTL)
        If nModus = "NEW" Then FormW.Text = "   Neuanlage"
        If nModus = "UPD" Then FormW.Text = "   Ändern"
        ' Permission "1" overrides the mode title, so the dialog is labelled as display only.
        If gSec = "1" Then FormW.Text = "   Anzeige"
        FormW.ShowDialog()
        FormW.Dispose()
        ' The list is reloaded only when the dialog leaves the global gCmdRC as "ok".
        If gCmdRC = "ok" Then
            Call Projekt_ad_LST_PJAprojektnr_show(Me.lPJAprojektnr)
        End If
    End Sub
    Private Sub Delete_Record()
        Dim rPJA As New GBO.PROJEKT_AD
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung PROJEKT_AD")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        ' Maps the active grid row to its list entry by position, as in Update_Record.
        rPJA = mPROJEKT_ADListe.Get_PROJEKT_AD(UltraGrid1.ActiveRow.ListIndex + 1)
        ' The confirmation names both the company and the contact, and its answer goes into the
        ' global rC.
        rC = MsgBox("Adresse » " & rPJA._ADsube & " / " & rPJA._ADsube2 & " « aus Projekt entfernen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If rC = vbYes Then
            rPJA.Delete_PROJEKT_AD(rPJA)
            Call Projekt_ad_LST_PJAprojektnr_show(Me.lPJAprojektnr)
        End If
    End Sub
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Keys are ignored with no row selected; Delete and Enter then run the same paths as the
        ' toolbar's delete and change.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then Call Delete_Record()
        If e.KeyCode = Keys.Enter Then Call Update_Record("UPD")
    End Sub
End Class
