' Shows the group memberships of one address number in UltraGrid1 and lets the user add, change or
' delete them. Gruppe_mbr_LST_GRMadnr_show loads the records into mGRUPPE_MBRListe and copies them
' into the DataTable dT that is bound to the grid. Toolbar clicks and double-clicks go to
' Update_Record or to the delete branch, and each of these reloads the list through the show
' method. The grid's row position is mapped back to the list by adding one, so the grid must be
' filled in list order. Grid and toolbar layouts are read from a per-user file first, then from
' the shared config folder, and changes are saved to the per-user file.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports VELLENIA.Systemfunktionen
Public Class Gruppe_mbr_LST_GRMadnr

    ''' <summary>
    ''' Holds the records of the most recent load; edit and delete find their record here by the
    ''' grid row's position, so it must stay in step with dT.
    ''' </summary>
    Private mGRUPPE_MBRListe As GBO.GRUPPE_MBRListe = New GBO.GRUPPE_MBRListe
    ''' <summary>
    ''' Address number and Zusendekez from the last show call, kept so that refreshes after an edit,
    ''' insert or delete reload the same address.
    ''' </summary>
    Dim lGRMadnr As Long
    Dim lGRMzusendekez As String
    ''' <summary>
    ''' Set to "2" by the show method; the toolbar functions only run when it is "2", and "1"
    ''' changes the dialog title to Anzeige. Until show runs it is empty, so those toolbar actions
    ''' are refused.
    ''' </summary>
    Dim gSec As String
    Dim dT As Data.DataTable = New Data.DataTable

    Public Sub Gruppe_mbr_LST_GRMadnr_show(ByVal nAnfang As Long, ByVal nZusendekez As String)
        lGRMadnr = nAnfang
        lGRMzusendekez = nZusendekez

        On Error GoTo Err_

        ' Clear removes the rows but keeps the columns, which is why the columns are only added
        ' while the table has none.
        dT.Clear()

        '----------------------------------------------------------------------
        ' Modus-Berechtigung bestimmen
        '----------------------------------------------------------------------
        gSec = "2"

        '----------------------------------------------------------------------
        ' Ladung der Tabelle
        '----------------------------------------------------------------------
        If dT.Columns.Count = 0 Then
            ' These column names are also used when filling rows and in
            ' UltraGrid1_InitializeLayout ("Hauptgruppe"), so a rename must be made in every
            ' place.
            dT.Columns.Add("Hauptgruppe", GetType(String))
            dT.Columns.Add("Projekt", GetType(String))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Gruppe", GetType(String))
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Zusende-Kz", GetType(String))

        End If

        Dim mR As Integer
        Dim objRow As Data.DataRow

        gSQLlimit = ""
        ' The number is concatenated into the shared filter string; for example, 4711 gives "WHERE
        ' GRMadnr = 4711 ORDER BY GRMadnr, GRMgruppe". Ordering by group fixes the row order that
        ' the position mapping relies on.
        gSQLwhere = "WHERE GRMadnr = " & nAnfang & " ORDER BY GRMadnr, GRMgruppe"
        mGRUPPE_MBRListe.Load_GRUPPE_MBR_Liste(gSQLlimit, gSQLwhere, "NO")

        ' The list is 1-based, from 1 to Count_GRUPPE_MBR; an empty result leaves dT with columns
        ' but no rows.
        For mR = 1 To mGRUPPE_MBRListe.Count_GRUPPE_MBR
            Dim objZeile As GBO.GRUPPE_MBR = New GBO.GRUPPE_MBR
            objZeile = mGRUPPE_MBRListe.Get_GRUPPE_MBR(mR)
            objRow = dT.NewRow()
            ' Hauptgruppe and Zusende-Kz show the description looked up for the stored code, not
            ' the raw code.
            objRow("Hauptgruppe") = GBO.A_BO.LadeCodebezeichnung("HAUPTGRUPPE", objZeile.GRMhgruppe, "A")
            objRow("Projekt") = objZeile.GRMprojektnr
            objRow("Projektcode") = objZeile._PJkurzzeichen
            objRow("Gruppe") = objZeile.GRMgruppe
            objRow("Bezeichnung") = objZeile._GRPbezeichnung
            objRow("Zusende-Kz") = GBO.A_BO.LadeCodebezeichnung("ZUSENDEKENNZEICHEN", objZeile.GRMzusendekez, "A")
            dT.Rows.Add(objRow)
        Next
        ' The table is bound only after all rows are added, so the grid shows the complete load at
        ' once.
        UltraGrid1.DataSource = dT

        ' No row is active after a load, so edit and delete need the user to select a row first.
        UltraGrid1.ActiveRow = Nothing
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.Default

        Exit Sub
Err_:
        ' Errors end the load with a message, and dT may then hold only part of the rows.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GRUPPE_MBR_LST_show")

    End Sub
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo Err_
        ' The keys must match the tool keys in the loaded toolbar layout; unknown keys do nothing.
        Select Case e.Tool.Key
            Case Is = "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
                    Exit Sub
                End If
                '----------------------------------------------------------------------
                ' Neuanlage eines Satzes (Maske oder Dialog)
                '----------------------------------------------------------------------
                Call Update_Record("NEW")
            Case Is = "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
                    Exit Sub
                End If
                '----------------------------------------------------------------------
                ' Update eines Satzes (Maske oder Dialog)
                '----------------------------------------------------------------------
                Call Update_Record("UPD")
            Case Is = "Löschen"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GRUPPE_MBR")
                    Exit Sub
                End If
                '----------------------------------------------------------------------
                ' Löschen ausgewählter Sätze
                '----------------------------------------------------------------------
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim GRUPPE_MBR1 As GBO.GRUPPE_MBR = New GBO.GRUPPE_MBR
                ' ListIndex is zero-based and the list is one-based; with Option Strict Off the
                ' string is converted and added numerically, so the third row (ListIndex 2) gives
                ' record 3.
                GRUPPE_MBR1 = mGRUPPE_MBRListe.Get_GRUPPE_MBR(UltraGrid1.ActiveRow.ListIndex.ToString + 1)

                ' rC is shared, not local, and holds the Yes/No answer.
                rC = MsgBox("Datensatz aus » " & GRUPPE_MBR1.GRMgruppe & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
                If rC = vbYes Then
                    GRUPPE_MBR1.Delete_GRUPPE_MBR(GRUPPE_MBR1)
                    ' Reloading after the delete rebuilds both the list and dT, so positions stay
                    ' aligned.
                    Call Gruppe_mbr_LST_GRMadnr_show(lGRMadnr, lGRMzusendekez)
                End If

            Case Is = "Spalten"
                '----------------------------------------------------------------------
                ' Aufruf Spaltenauswahldialog
                '----------------------------------------------------------------------
                ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case Is = "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
        End Select

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Opens the active row in the same edit path as the Ändern toolbar button.
        Call Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        '----------------------------------------------------------------------
        ' Layout zuweisen
        '----------------------------------------------------------------------
        Dim sPath As String = ""
        Dim sPathF As String = ""
        sPath = gPath & "\config\" & Me.Name & "OL.layout"
        sPathF = gUserApplPath & "\" & Me.Name & "OL.layout"
        ' The per-user file takes precedence over the shared config file; if neither exists, the
        ' grid keeps its designer layout.
        If FileExists(sPathF) = True Then
            UltraGrid1.DisplayLayout.LoadFromXml(sPathF)
        Else
            If FileExists(sPath) = True Then
                UltraGrid1.DisplayLayout.LoadFromXml(sPath)
            End If
        End If

        '----------------------------------------------------------------------
        ' Menü Layout zuweisen
        '----------------------------------------------------------------------
        sPath = gPath & "\config\" & Me.Name & "OL.toolbar"
        sPathF = gUserApplPath & "\" & Me.Name & "OL.toolbar"
        ' The toolbar uses the same precedence as the grid layout: the per-user file first, then
        ' the config folder.
        If FileExists(sPathF) = True Then
            Toolbar.LoadFromXml(sPathF)
        Else
            If FileExists(sPath) = True Then
                Toolbar.LoadFromXml(sPath)
            End If
        End If
        '----------------------------------------------------------------------
        ' Menüleiste formatieren
        '----------------------------------------------------------------------
        Toolbar.DockAreaAppearance = gAppHeader

        '----------------------------------------------------------------------
        ' Spaltenüberschrift
        '----------------------------------------------------------------------
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr

        '----------------------------------------------------------------------
        ' Eig. Zeile
        '----------------------------------------------------------------------
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        '----------------------------------------------------------------------
        ' Aktivierung der Zellen
        '----------------------------------------------------------------------
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Hauptgruppe").CellActivation = Activation.Disabled
        '----------------------------------------------------------------------
        ' Text- Ausrichtung
        '----------------------------------------------------------------------
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Hauptgruppe").CellAppearance.TextHAlign = HAlign.Center

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        '----------------------------------------------------------------------
        ' Layout speichern
        '----------------------------------------------------------------------
        Dim sPathF As String = gUserApplPath & "\" & Me.Name & "OL.layout"
        ' Saves only to the per-user path, so the next InitializeLayout picks this copy over the
        ' shared config one; the cast value selects which property categories are written.
        UltraGrid1.DisplayLayout.SaveAsXml(sPathF, CType(276, PropertyCategories))
    End Sub
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        '----------------------------------------------------------------------
        ' Toolbar Layout speichern
        '----------------------------------------------------------------------
        Dim sPathF As String = gUserApplPath & "\" & Me.Name & "OL.toolbar"
        ' Toolbar changes are also saved only to the per-user file.
        Toolbar.SaveAsXml(sPathF, True)
    End Sub
    ''' <summary>
    ''' "UPD" edits the active row in a modal detail dialog, and any other value takes the insert
    ''' path for the stored address.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        'Modus: NEW - Neuanlage eines Satzes
        Dim ZUpdate As GBO.GRUPPE_MBR = New GBO.GRUPPE_MBR
        Dim rKey As String
        Dim rProjektnr As Long
        Dim rGruppe As String
        Dim rADnr As Long

        If nModus = "UPD" Then
            '----------------------------------------------------------------------
            ' Update eines Satzes (Maske oder Dialog)
            '----------------------------------------------------------------------
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If
            ' rGruppe first holds the 1-based list position, computed the same way as for delete,
            ' and is then reused for the group key.
            rGruppe = UltraGrid1.ActiveRow.ListIndex.ToString + 1
            ZUpdate = mGRUPPE_MBRListe.Get_GRUPPE_MBR(rGruppe)
            rKey = ZUpdate.GRMhgruppe
            rProjektnr = ZUpdate.GRMprojektnr
            rGruppe = ZUpdate.GRMgruppe
            rADnr = ZUpdate.GRMadnr
            ' Reads the record again by its full key of Hauptgruppe, project, group and address,
            ' so the dialog works on stored data rather than the list copy.
            ZUpdate = ZUpdate.Read_GRUPPE_MBR(rKey, rProjektnr, rGruppe, rADnr)

            Dim objArgs As GRUPPE_MBR_Args = New GRUPPE_MBR_Args(ZUpdate)
            Dim objFrm As New FormWindow
            Dim F_det As GRUPPE_MBR_DTL = New GRUPPE_MBR_DTL
            objFrm.Controls.Add(F_det)
            Call F_det.GRUPPE_MBR_DTL_show("ADR", objArgs, rKey, rProjektnr, rGruppe, rADnr)
            If nModus = "NEW" Then objFrm.Text = "   Neuanlage"
            If nModus = "UPD" Then objFrm.Text = "   Ändern"
            ' Checked last, so gSec "1" overrides the other titles with Anzeige.
            If gSec = "1" Then objFrm.Text = "   Anzeige"
            ' ShowDialog blocks until the detail form closes; only then is it disposed and the
            ' list reloaded.
            objFrm.ShowDialog()
            objFrm.Dispose()
            Call Gruppe_mbr_LST_GRMadnr_show(lGRMadnr, lGRMzusendekez)

        Else
            ' A new membership needs an address, and 0 means none was given to the show method.
            If lGRMadnr = 0 Then
                MsgBox("Zuerst muß eine Adresse ausgewählt werden", MsgBoxStyle.Critical, "Update_Record")
            Else
                rProjektnr = 0
                rGruppe = 0
                rADnr = lGRMadnr
                ' The mouse position is stored in shared globals before the selection form is
                ' created.
                gMousePosX = Windows.Forms.Control.MousePosition.X
                gMousePosY = Windows.Forms.Control.MousePosition.Y
                Dim mySLM As Gruppe_SLM_GRPbezeichnung_show = New Gruppe_SLM_GRPbezeichnung_show(rADnr, lGRMzusendekez)
                ' The reload runs right after the selection object is constructed, so records
                ' saved during its construction appear in the grid.
                Call Gruppe_mbr_LST_GRMadnr_show(lGRMadnr, lGRMzusendekez)

            End If

        End If


    End Sub
End Class
