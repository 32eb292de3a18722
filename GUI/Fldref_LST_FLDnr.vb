' Lists field-reference records in an editable grid, writes grid edits back as inserts or updates,
' and deletes records together with their AD_FLD rows. Fldref_LST_FLDnr_show checks the "FLDREF"
' security level, fills ec_combo with codes, then calls Felder_einlesen, which reloads lFLD and
' rebuilds the DataTable bound to the grid. The row events validate an edit, save it, and reload
' the table. Delete_record finds its record in lFLD by row position, so dT must be filled in lFLD
' order. Grid layout and toolbar come from a per-user file if present, else a standard config
' file, and changes are saved to the per-user file.
Option Strict Off
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports VELLENIA
Imports GBO
Public Class Fldref_LST_FLDnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds the list from the last Felder_einlesen call; Delete_record indexes into it by grid
    ''' row, so it must always match the rows in dT.
    ''' </summary>
    Public lFLD As New GBO.FLDREFListe
    ''' <summary>
    ''' Security level for "FLDREF"; only the value "0" blocks the control.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Bound to UltraGrid1 and reused across reloads, so its columns are created only once.
    ''' </summary>
    Dim dT As New DataTable

    Public Sub Fldref_LST_FLDnr_show()
        On Error GoTo L0
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "FLDREF")
        ' The double negative exits when the level equals "0", leaving the combo and grid
        ' unfilled.
        If Not gSec <> "0" Then Exit Sub 'Sicherheitsstufe prüfen
        ec_combo.Items.Clear()
        Dim i As Integer
        Dim cLst As New GBO.CODEListe
        ' In SQL LIKE the underscore matches any single character, so this selects code names
        ' starting with "ZU" plus at least one more character, not only a literal "ZU_".
        cLst.Load_CODE_Liste("", "WHERE CTKcodeart ='B' and CTKcodename like 'ZU_%' ORDER BY CTKsort")
        ' Code lists are 1-based, so the loop runs from 1 to Count_CODE.
        For i = 1 To cLst.Count_CODE
            Dim zC As New GBO.CODE
            zC = cLst.Get_CODE(i)
            ec_combo.Items.Add(zC.CTKcodename)
        Next i
        Felder_einlesen() 'Tabelle füllen
        Exit Sub
' Any runtime error in this routine jumps here and shows its number and description.
L0:     MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in FLDREF_LST_show")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim fStandard As String
        Dim fProg As String
        ' The per-user file takes precedence over the standard one under gPath\config; if neither
        ' exists the grid keeps its default layout.
        fStandard = syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        fProg = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If syFunktionen.FileExists(fProg) Then
            UltraGrid1.DisplayLayout.LoadFromXml(fProg)
        Else
            If syFunktionen.FileExists(fStandard) Then UltraGrid1.DisplayLayout.LoadFromXml(fStandard)
        End If
        ' Same precedence for the toolbar layout file.
        fStandard = syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        fProg = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If syFunktionen.FileExists(fProg) Then
            Toolbar.LoadFromXml(fProg)
        Else
            If syFunktionen.FileExists(fStandard) Then Toolbar.LoadFromXml(fStandard)
        End If

        'Toolbar
        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader

        'Grid Header
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        'Grid zeilen zeichnen wenn nötig
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        'Änderungen Speichern
        Dim fProg As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Writes the categories in mask 276 to the per-user file, which InitializeLayout then
        ' prefers over the standard layout.
        Me.UltraGrid1.DisplayLayout.SaveAsXml(fProg, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim fProg As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Saved to the per-user file so the next InitializeLayout picks up the modified toolbar.
        Toolbar.SaveAsXml(fProg, True)
    End Sub

    Private Sub Felder_einlesen()
        ' Clear removes only the rows, which is why the column check below is needed.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            ' The row events look cells up by these exact names, so renaming a column here breaks
            ' validation and saving.
            dT.Columns.Add("Feldnr.", GetType(Long))
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Sortierfeld", GetType(Long))
            dT.Columns.Add("Feldtyp", GetType(String))
            dT.Columns.Add("Codeart", GetType(String))
        End If
        ' Rows are added in the order lFLD returns them, so row n of dT is lFLD entry n.
        lFLD.Load_FLDREF_Liste("", "ORDER BY FLDsort")
        Dim i As Long
        For i = 1 To lFLD.Count_FLDREF
            Dim zFLD As New GBO.FLDREF
            zFLD = lFLD.Get_FLDREF(i)
            Dim dRow As DataRow = dT.NewRow
            dRow("Feldnr.") = zFLD.FLDnr
            dRow("Bezeichnung") = zFLD.FLDname
            dRow("Sortierfeld") = zFLD.FLDsort
            dRow("Feldtyp") = zFLD.FLDtyp
            dRow("Codeart") = zFLD.FLDcodeart
            dT.Rows.Add(dRow)
        Next
        'Grid dT zuweisen
        UltraGrid1.DataSource = dT
        UltraGrid1.Refresh()
    End Sub


    Private Sub Ultragrid1_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles UltraGrid1.BeforeRowUpdate
        ' An original field number of 0 marks a row not yet stored. Such rows need a name and a
        ' type, and type "C" also needs a Codeart. For example, type "C" with empty Codeart
        ' cancels the update.
        If syFunktionen.CheckDBNull(e.Row.Cells("Feldnr.").OriginalValue, syKonstanten.enumObjectType.VTInteger) = 0 Then
            If syFunktionen.CheckDBNull(e.Row.Cells("Bezeichnung").Value, syKonstanten.enumObjectType.VTString) = "" Then
                MsgBox("Bezeichnung fehlt", MsgBoxStyle.OkOnly, "Adresse - Zusatzfelder")
                e.Cancel = True
            ElseIf syFunktionen.CheckDBNull(e.Row.Cells("Feldtyp").Value, syKonstanten.enumObjectType.VTString) = "" Then
                MsgBox("Feldtyp muss angegeben werden", MsgBoxStyle.OkOnly, "Adresse - Zusatzfelder")
                e.Cancel = True
            ElseIf syFunktionen.CheckDBNull(e.Row.Cells("Feldtyp").Value, syKonstanten.enumObjectType.VTString) = "C" And syFunktionen.CheckDBNull(e.Row.Cells("Codeart").Value, syKonstanten.enumObjectType.VTString) = "" Then
                MsgBox("Für Feldtyp CODEART muss ein Code angegeben werden", MsgBoxStyle.OkOnly, "Adresse - Zusatzfelder")
                e.Cancel = True
            Else
            End If
        Else
            ' For stored rows only the type is locked; name, sort value and Codeart may change.
            If syFunktionen.CheckDBNull(e.Row.Cells("Feldtyp").Value, syKonstanten.enumObjectType.VTString) <> syFunktionen.CheckDBNull(e.Row.Cells("Feldtyp").OriginalValue, syKonstanten.enumObjectType.VTString) Then
                MsgBox("Feldtyp kann nicht geändert werden.", MsgBoxStyle.OkOnly, "Adresse - Zusatzfelder")
                e.Cancel = True
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rows with an empty name are neither saved nor reloaded.
    ''' </summary>
    Private Sub Ultragrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Dim zFLDREF As New GBO.FLDREF
        If syFunktionen.CheckDBNull(e.Row.Cells("Bezeichnung").Value, syKonstanten.enumObjectType.VTString) <> "" Then
            If syFunktionen.CheckDBNull(e.Row.Cells("Feldnr.").Value, syKonstanten.enumObjectType.VTInteger) = 0 Then 'neuer Datensatz
                ' New records get their number from FLD_GetPosnr, not from the grid cell.
                zFLDREF.FLDnr = GBO.A_BO.FLD_GetPosnr
                zFLDREF.FLDname = CStr(e.Row.Cells("Bezeichnung").Value)
                zFLDREF.FLDtyp = CStr(e.Row.Cells("Feldtyp").Value)
                zFLDREF.FLDsort = CLng(syFunktionen.CheckDBNull(e.Row.Cells("Sortierfeld").Value, syKonstanten.enumObjectType.VTInteger))
                ' Codeart is copied only for type "C"; for other types it is left unset.
                If zFLDREF.FLDtyp = "C" Then zFLDREF.FLDcodeart = CStr(e.Row.Cells("Codeart").Value)
                zFLDREF.Insert_FLDREF(zFLDREF)
            Else
                zFLDREF.FLDnr = CLng(syFunktionen.CheckDBNull(e.Row.Cells("Feldnr.").Value, syKonstanten.enumObjectType.VTInteger))
                zFLDREF.FLDname = CStr(e.Row.Cells("Bezeichnung").Value)
                zFLDREF.FLDtyp = CStr(e.Row.Cells("Feldtyp").Value)
                zFLDREF.FLDsort = CLng(syFunktionen.CheckDBNull(e.Row.Cells("Sortierfeld").Value, syKonstanten.enumObjectType.VTInteger))
                If zFLDREF.FLDtyp = "C" Then zFLDREF.FLDcodeart = CStr(e.Row.Cells("Codeart").Value)
                zFLDREF.Update_FLDREF(zFLDREF)
            End If
            ' Reloading shows the assigned number and keeps lFLD aligned with the grid rows for
            ' Delete_record.
            Felder_einlesen()
        End If
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L0
        Dim ToolName As String = e.Tool.Key
        Select Case ToolName
            ' Only the "Löschen" tool key is handled; other tools do nothing here.
            Case "Löschen"
                Delete_record()
        End Select
        Exit Sub
L0:     MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub Delete_record()
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim zFLDREF As New GBO.FLDREF
        ' ListIndex is 0-based and lFLD is 1-based. For example, the third data row has ListIndex
        ' 2 and maps to Get_FLDREF(3).
        zFLDREF = lFLD.Get_FLDREF(UltraGrid1.ActiveRow.ListIndex + 1)
        If zFLDREF Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Löschen")
        Else
            syKonstanten.rC = MsgBox("Datenfeld » " & zFLDREF.FLDname & " « löschen?" & vbNewLine & vbNewLine & _
            "HINWEIS: Evtl. bereits erfasste Daten gehen dabei verloren !", MsgBoxStyle.YesNo, _
            "Löschen bestätigen")
            If syKonstanten.rC = vbYes Then
                zFLDREF.Delete_FLDREF(zFLDREF)
                ' After the definition is deleted, the AD_FLD rows whose ADFnr equals this field
                ' number are removed too. This is the data loss the prompt warns about.
                GBO.A_BO.Delete_ALL("AD_FLD", "ADFnr = " & zFLDREF.FLDnr)
                Felder_einlesen() 'Tabelle füllen
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Delete key runs the same confirmation and delete path as the toolbar.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        'wenn Del gedrückt
        If e.KeyCode = Keys.Delete Then Delete_record()
    End Sub
End Class
