' Shows, in a grid, the records linked to one address number, and lets the user add, edit or
' delete them through a modal detail window. Projekt_ad_LST_PJAadnr_show loads the list for the
' address and its ADfadnr, copies each entry into a DataTable and binds it to UltraGrid1.
' Update_Record, Delete_Record, the toolbar and the key and double-click handlers all read
' mPROJEKT_ADListe, lPJAadnr and gSec as set by that load. After a confirmed change they call it
' again. Grid rows are mapped back to list entries by position, so the table must be filled in
' list order.
Imports GBO.A_BO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports VELLENIA.Systemfunktionen
Imports GBO
Imports Infragistics.Win.UltraWinGrid

Public Class Projekt_ad_LST_PJAadnr

    ''' <summary>
    ''' Filled by the show method and read by Update_Record and Delete_Record through a 1-based
    ''' index.
    ''' </summary>
    Public mPROJEKT_ADListe As New GBO.PROJEKT_ADListe

    ''' <summary>
    ''' Address number given to the show method, reused for every reload and as the starting address
    ''' for new records.
    ''' </summary>
    Private lPJAadnr As Long
    ''' <summary>
    ''' Security level from GetSecurity: "0" stops the display, "2" allows new, change and delete,
    ''' and "1" titles the detail window "Anzeige".
    ''' </summary>
    Private gSec As String

    ''' <summary>
    ''' Kept for the life of the control so reloads reuse its columns.
    ''' </summary>
    Private dT As New DataTable

#Region "Form"

    ''' <summary>
    ''' Reads the address, loads the matching list with the security level checked, rebuilds the
    ''' table rows and rebinds the grid.
    ''' </summary>
    Public Sub Projekt_ad_LST_PJAadnr_show(ByVal nAnfang As Long)

        Dim iloop As Integer

        Dim objADR As New ADRESSE
        Dim objPJAD As PROJEKT_AD

        lPJAadnr = nAnfang

        On Error GoTo Exception_Handler

        ' At level "0" the method leaves before loading, so the grid keeps whatever it showed
        ' before.
        gSec = GetSecurity(VELLENIA.syKonstanten.gWinUser, "PROJEKT")
        If gSec = "0" Then Exit Sub

        ' An empty ADRESSE replaces a missing one so ADfadnr can still be put into the WHERE
        ' clause below.
        objADR = objADR.Read_ADRESSE(lPJAadnr, False)
        If objADR Is Nothing Then
            objADR = New GBO.ADRESSE
        End If

        ' Clear drops rows but keeps columns, so the column check below only adds columns on the
        ' first call.
        dT.Clear()

        If dT.Columns.Count = 0 Then

            dT.Columns.Add("Projekt", GetType(Long))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Ansprechpartner", GetType(String))
            dT.Columns.Add("Arbeiten", GetType(String))
            dT.Columns.Add("KZ in Liste drucken", GetType(Boolean))
            dT.Columns.Add("Anmerkungen", GetType(String))
            dT.Columns.Add("Änderungsdatum", GetType(Date))
            dT.Columns.Add("Änderungs-Benutzer", GetType(String))
            dT.Columns.Add("Erstellungsdatum", GetType(Date))
            dT.Columns.Add("Erstellungs-Benutzer", GetType(String))
        End If

        gSQLlimit = "" ' SQL Server
        ' Matches the address itself or its ADfadnr; for example, address 500 with ADfadnr 100
        ' gives "WHERE PJAadnr = 500 OR PJAadnr = 100".
        gSQLwhere = "WHERE PJAadnr = " & lPJAadnr & " OR PJAadnr = " & objADR.ADfadnr & " " & _
                  "ORDER BY PJAprojektnr, AD1.ADsube, AD2.ADsube"

        mPROJEKT_ADListe.Load_PROJEKT_AD_Liste(gSQLlimit, gSQLwhere, Nothing, "A")

        ' Rows are added in list order, so row ListIndex 0 corresponds to list entry 1.
        For iloop = 1 To mPROJEKT_ADListe.Count_PROJEKT_AD
            Dim objRow As DataRow

            objPJAD = New GBO.PROJEKT_AD

            objPJAD = mPROJEKT_ADListe.Get_PROJEKT_AD(iloop)

            objRow = dT.NewRow

            objRow("Projekt") = objPJAD.PJAprojektnr
            objRow("Projektcode") = objPJAD._PJkurzzeichen
            objRow("Ansprechpartner") = objPJAD._ADsube2
            ' Text priority: a nonzero PJAwvnr uses _WVarbeiten, then free text, then group and
            ' number, and only then a code lookup by PJAarbeiten and _PJland.
            If objPJAD.PJAwvnr = 0 Then
                If objPJAD.PJAarbeitenText = "" Then
                    If objPJAD.PJAgewgruppe = "" Then
                        objRow("Arbeiten") = A_BO.LadeCodebezeichnung("ARBEITEN", objPJAD.PJAarbeiten, objPJAD._PJland)
                    Else
                        ' For example, group "03" and number "12" give "03.12 - " followed by
                        ' _GEWbezeichnung.
                        objRow("Arbeiten") = objPJAD.PJAgewgruppe & "." & objPJAD.PJAgewerknr & " - " & objPJAD._GEWbezeichnung
                    End If
                Else
                    objRow("Arbeiten") = objPJAD.PJAarbeitenText
                End If
            Else
                objRow("Arbeiten") = objPJAD._WVarbeiten
            End If
            objRow("KZ in Liste drucken") = objPJAD.PJAkzdruck
            objRow("Anmerkungen") = objPJAD.PJAbemerkungen
            ' Dates on or before 1 Jan 1900 count as unset and leave the cell DBNull.
            If objPJAD.PJAaeda > #1/1/1900# Then
                objRow("Änderungsdatum") = objPJAD.PJAaeda
            End If
            objRow("Änderungs-Benutzer") = objPJAD.PJAaeuser

            If objPJAD.PJAerda > #1/1/1900# Then
                objRow("Erstellungsdatum") = objPJAD.PJAerda
            End If
            objRow("Erstellungs-Benutzer") = objPJAD.PJAeruser

            dT.Rows.Add(objRow)

        Next

        ' Binding raises InitializeLayout, which applies the saved layout and toolbar files.
        UltraGrid1.DataSource = dT

        ' No row stays active after a reload, so edit and delete need a fresh selection.
        UltraGrid1.ActiveRow = Nothing

        Exit Sub
' Any error in loading shows its number and description, and the grid is not rebound.
Exception_Handler:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in PROJEKT_AD_LST_show")

    End Sub

#End Region

    ''' <summary>
    ''' Dispatches toolbar buttons by key. New and change check level "2" here, while delete checks
    ''' it inside Delete_Record.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        On Error GoTo Exception_Handler

        Select Case e.Tool.Key

            Case "Neu"
                If gSec = "2" Then
                    Update_Record("NEW")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung PROJEKT_AD")
                End If

            Case "Ändern"
                If gSec = "2" Then
                    Update_Record("UPD")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung PROJEKT_AD")
                End If

            Case "Löschen"
                Delete_Record()

            Case "Spalten"
                ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            ' Makes the toolbar visible again if it was hidden.
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select

        Exit Sub
Exception_Handler:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

#Region "Events Projekt_ad_LST_PJAadnr.vb"

    ''' <summary>
    ''' Opens the active row without the level "2" check; Update_Record titles the window "Anzeige"
    ''' at level "1".
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow

        Update_Record("UPD")

    End Sub

    ''' <summary>
    ''' For both grid layout and toolbar, a per-user file under gUserApplPath wins over the default
    ''' under gPath\config; if neither exists, the designer setup stays.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim appPath_src As String
        Dim appPath_dst As String

        appPath_src = gPath & "\config\" & Me.Name & ".layout"
        appPath_dst = gUserApplPath & "\" & Me.Name & ".layout"

        If FileExists(appPath_dst) Then
            UltraGrid1.DisplayLayout.LoadFromXml(appPath_dst)
        Else
            If FileExists(appPath_src) Then
                UltraGrid1.DisplayLayout.LoadFromXml(appPath_src)
            End If
        End If

        appPath_src = gPath & "\config\" & Me.Name & ".toolbar"
        appPath_dst = gUserApplPath & "\" & Me.Name & ".toolbar"

        If FileExists(appPath_dst) Then
            Toolbar.LoadFromXml(appPath_dst)
        Else
            If FileExists(appPath_src) Then
                Toolbar.LoadFromXml(appPath_src)
            End If
        End If

        Toolbar.DockAreaAppearance = gAppHeader

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        Dim xFilterUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = xFilterUIProvider 'Set the UIProvider on the Layout
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons  'Indicates the UI to show

        With UltraGrid1.DisplayLayout.Bands(0)

            ' Only a column not already NoEdit is made NoEdit and hidden, so a saved layout with
            ' NoEdit keeps its own Hidden setting.
            If .Columns("Ansprechpartner").CellActivation = Activation.NoEdit Then
            Else
                .Columns("Ansprechpartner").CellActivation = Activation.NoEdit
                .Columns("Ansprechpartner").Hidden = True
            End If

        End With

    End Sub

    ''' <summary>
    ''' Stores the layout in the per-user file that InitializeLayout prefers next time.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim appPath_dst As String

        appPath_dst = gUserApplPath & "\" & Me.Name & ".layout"

        UltraGrid1.DisplayLayout.SaveAsXml(appPath_dst, PropertyCategories.All)
    End Sub


    ''' <summary>
    ''' Same per-user persistence for toolbar changes.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim appPath_dst As String

        appPath_dst = gUserApplPath & "\" & Me.Name & ".toolbar"

        Toolbar.SaveAsXml(appPath_dst, True)
    End Sub

#End Region

#Region "Toolbar Functions"

    ''' <summary>
    ''' nModus "UPD" takes the key fields from the active row, while "NEW" derives the addresses and
    ''' asks for a project. Both read the record, show it modally and reload when gCmdRC is "ok".
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

        Dim objPJAD As New GBO.PROJEKT_AD
        Dim lPJprojektnr As Long
        Dim lADadnr As Long
        Dim lADadnr2 As Long
        Dim lPJAwvnr As Long
        Dim sPJAarbeiten As String
        Dim sPJAgewgruppe As String = ""
        Dim sPJAgewerknr As String = ""
        Dim Args As PROJEKT_AD_Args
        Dim F As FormWindow
        Dim objMENU As PROJEKT_AD_DTL

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            Else
                ' ListIndex is 0-based and the list is 1-based, so the third row (ListIndex 2)
                ' reads entry 3; the variable is reused for the project number afterwards.
                lPJprojektnr = UltraGrid1.ActiveRow.ListIndex + 1
                objPJAD = mPROJEKT_ADListe.Get_PROJEKT_AD(lPJprojektnr)
                lPJprojektnr = objPJAD.PJAprojektnr
                lADadnr = objPJAD.PJAadnr
                lADadnr2 = objPJAD.PJAadnr2
                sPJAarbeiten = objPJAD.PJAarbeiten
                lPJAwvnr = objPJAD.PJAwvnr
                sPJAgewgruppe = objPJAD.PJAgewgruppe
                sPJAgewerknr = objPJAD.PJAgewerknr
            End If
        Else
            ' An address of type "F" is used alone. If its _ADadtype is "F", ADfadnr becomes the
            ' first address and the address itself the second. For example, 500 with ADfadnr 100
            ' gives 100 and 500.
            Dim objADR As New ADRESSE

            objADR = objADR.Read_ADRESSE(lPJAadnr, False)
            If Not objADR Is Nothing Then
                If objADR.ADadtype = "F" Then
                    lADadnr = lPJAadnr
                Else
                    If objADR._ADadtype = "F" Then
                        lADadnr = objADR.ADfadnr
                        lADadnr2 = objADR.ADadnr
                    Else
                        lADadnr = lPJAadnr
                    End If
                End If
            Else
                lADadnr = lPJAadnr
            End If

            lPJprojektnr = 0
            lPJAwvnr = 0

            ' Cursor position is put into the globals before the selection object is created.
            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y

            ' An ErgPJprojektnr of 0 means no project was chosen, and the method stops before any
            ' read.
            Dim objSEL As New Projekt_SEL_PJname_show
            If objSEL.ErgPJprojektnr = 0 Then
                MsgBox("Kein Projekt ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            Else
                lPJprojektnr = objSEL.ErgPJprojektnr
            End If
        End If

        ' For NEW, sPJAarbeiten is still Nothing, the two group strings are empty and PJAwvnr is
        ' 0.
        objPJAD = objPJAD.Read_PROJEKT_AD(lPJprojektnr, lADadnr, lADadnr2, sPJAarbeiten, lPJAwvnr, sPJAgewgruppe, sPJAgewerknr)

        Args = New PROJEKT_AD_Args(objPJAD)

        F = New FormWindow
        objMENU = New PROJEKT_AD_DTL

        objMENU.PROJEKT_AD_DTL_show("", Args, lPJprojektnr, lADadnr, lADadnr2)

        F.Controls.Add(objMENU)

        If nModus = "NEW" Then
            F.Text = "   Neuanlage"
        End If

        If nModus = "UPD" Then
            F.Text = "   Ändern"
        End If

        ' Checked after the mode titles, so level "1" always ends up titled "Anzeige".
        If gSec = "1" Then
            F.Text = "   Anzeige"
        End If

        ' ShowDialog blocks until the window closes, and gCmdRC is read only after Dispose.
        F.ShowDialog()
        F.Dispose()

        If gCmdRC = "ok" Then
            Projekt_ad_LST_PJAadnr_show(lPJAadnr)
        End If

    End Sub

    ''' <summary>
    ''' Needs level "2" and an active row, and asks for confirmation naming _ADsube before deleting
    ''' and reloading.
    ''' </summary>
    Private Sub Delete_Record()

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung PROJEKT_AD")
            Exit Sub
        Else

            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Else

                Dim objPJAD As New GBO.PROJEKT_AD

                objPJAD = mPROJEKT_ADListe.Get_PROJEKT_AD(UltraGrid1.ActiveRow.ListIndex + 1)

                rC = MsgBox("Adresse » " & objPJAD._ADsube & " « aus Projekt entfernen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
                If rC = vbYes Then
                    objPJAD.Delete_PROJEKT_AD(objPJAD)
                    Projekt_ad_LST_PJAadnr_show(lPJAadnr)
                End If

            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Delete and Return act only when a row is active, going to delete or change respectively.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown

        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If
        If e.KeyCode = Keys.Return Then
            Update_Record("UPD")
        End If
    End Sub


End Class
