' Shows the supplier ratings stored for one address in an editable Infragistics grid, and exports
' them into an Excel template. Adresse_Lieferantenbewertung_show must run first: it sets lADadnr,
' reloads lALB ordered by year and date, and copies each rating into dT, which is bound to the
' grid. Cell edits recompute the row's total and grade; a committed row is written back through
' GBO.AD_LB and the whole list is reloaded. Delete and the Excel export both work from the lALB
' list as last loaded, and the export drives Excel late-bound through the form's shared Excel
' fields.
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Public Class Adresse_Lieferantenbewertung
    ''' <summary>
    ''' Holds the ratings from the last load and is indexed from 1; a grid row's ListIndex plus one
    ''' finds its item, because dT is filled in the same order.
    ''' </summary>
    Public lALB As New GBO.AD_LBListe
    Private gSec As String
    ''' <summary>
    ''' Kept for the life of the form; each reload clears only its rows, so the columns are added
    ''' just once.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Address whose ratings are shown; set by the show method and reused when saving, deleting and
    ''' exporting.
    ''' </summary>
    Private lADadnr As Long
    ''' <summary>
    ''' Late-bound Excel objects shared by the export and its helpers; Excel_Textmarke,
    ''' Excel_Zahlmarke and Excel_Cleanup expect ExcelApp to be set already.
    ''' </summary>
    Private ExcelApp, ExcelBook, ExcelSheet As Object
    ''' <summary>
    ''' Read by Excel_Cleanup: False quits Excel, True leaves it running and visible.
    ''' </summary>
    Private IstGeladen As Boolean

#Region " Methoden "
    ''' <summary>
    ''' Rebuilds the grid from the database for nADadnr; the row-update and delete paths call it
    ''' again so the grid always reflects the stored state after a change.
    ''' </summary>
    Public Sub Adresse_Lieferantenbewertung_show(ByVal nADadnr As Long)
        On Error GoTo L0

        lADadnr = nADadnr
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Datum", GetType(DateTime))
            dT.Columns.Add("Jahr", GetType(String))
            dT.Columns.Add("Preis", GetType(Long))
            dT.Columns.Add("Termin", GetType(Long))
            dT.Columns.Add("Qualität", GetType(Long))
            dT.Columns.Add("Umwelt", GetType(Long))
            dT.Columns.Add("Sicherheit", GetType(Long))
            dT.Columns.Add("Reklamation", GetType(Long))
            dT.Columns.Add("Rechnung", GetType(Long))
            dT.Columns.Add("Gesamt", GetType(Long))
            dT.Columns.Add("Einstufung", GetType(String))
            dT.Columns.Add("Benutzer", GetType(String))
        End If
        ' The ORDER BY sets the order of lALB, and through it the order of dT, which keeps
        ' ListIndex and list position aligned.
        lALB.Load_AD_LB_Liste("", "WHERE ALBadnr = " & lADadnr & " ORDER BY ALBjahr, ALBdatum")
        Dim i As Integer

        For i = 1 To lALB.Count_AD_LB
            Dim nALB As New GBO.AD_LB
            nALB = lALB.Get_AD_LB(i)
            Dim dR As DataRow = dT.NewRow
            With nALB
                dR("Datum") = .ALBdatum
                dR("Jahr") = .ALBjahr
                dR("Preis") = .ALBpreis
                dR("Termin") = .ALBtermin
                dR("Qualität") = .ALBqualität
                dR("Umwelt") = .ALBumwelt
                dR("Sicherheit") = .ALBsicherheit
                dR("Reklamation") = .ALBreklamation
                dR("Rechnung") = .ALBrechnung
                dR("Gesamt") = .ALBgesamt
                ' Grade from the total, where later checks override earlier ones: 20 gives C, 15
                ' gives B, 12 gives A and 5 gives "?". The same thresholds are repeated in
                ' AfterCellUpdate and in the Excel export.
                dR("Einstufung") = "C"
                If .ALBgesamt < 19 Then dR("Einstufung") = "B"
                If .ALBgesamt < 13 Then dR("Einstufung") = "A"
                If .ALBgesamt < 7 Then dR("Einstufung") = "?"
                dR("Benutzer") = .ALBuser
            End With
            dT.Rows.Add(dR)
        Next
        ' Rebinding to the refilled table replaces all grid rows, so any pending edits are
        ' dropped.
        UltraGrid1.DataSource = dT
        UltraGrid1.Refresh()
        Exit Sub
' Any failure in loading or filling the table ends here with a message, and the grid keeps its
' earlier data source.
L0:
        MsgBox(Err().Number & " " & Err().Description, MsgBoxStyle.Critical, "Fehler in Adresse_Lieferantenbewertung_show")
    End Sub
#End Region

#Region " Grid Events "

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' A per-user layout file takes precedence over the shared default in the config folder; if
        ' neither exists, the grid keeps its designer layout.
        Dim sysStartup As String = syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim userStartup As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"

        If FileExists(userStartup) Then
            Me.UltraGrid1.DisplayLayout.LoadFromXml(userStartup)
        Else
            If FileExists(sysStartup) Then
                Me.UltraGrid1.DisplayLayout.LoadFromXml(sysStartup)
            End If
        End If

        ' Colours are applied after loading the layout so that a saved layout cannot override
        ' them.
        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim cfgPath As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Each column move rewrites the per-user layout file, which InitializeLayout prefers the
        ' next time the form opens.
        Me.UltraGrid1.DisplayLayout.SaveAsXml(cfgPath, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Ultragrid1_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles UltraGrid1.BeforeRowUpdate

    End Sub

    ''' <summary>
    ''' Fires once a row edit is committed. It either updates the matching stored rating or creates
    ''' a new one, then reloads everything.
    ''' </summary>
    Private Sub Ultragrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Dim nALB As New GBO.AD_LB
        Dim bIsNew As Boolean
        Dim dAlt As Date
        With e.Row
            ' A loaded row maps to its lALB item by list index. A row added in the grid is looked
            ' up by address number and date, and is inserted if no stored rating has this date.
            If .ListIndex >= 0 And .ListIndex < lALB.Count_AD_LB Then
                nALB = lALB.Get_AD_LB(.ListIndex + 1)
                dAlt = nALB.ALBdatum
            Else
                ' A row without a valid list index is a new grid row. If a rating already exists
                ' for this address and date, it is updated instead of being duplicated.
                nALB = nALB.Read_AD_LB(lADadnr, CDate(CheckDBNull(.Cells("Datum").Value, enumObjectType.DateType)))
            End If
            If nALB Is Nothing Then
                nALB = New GBO.AD_LB
                nALB.ALBadnr = lADadnr
                ' New records take the address of the open form and the current Windows user.
                ' Existing records keep their stored user.
                nALB.ALBuser = gWinUser
                bIsNew = True
            End If
            nALB.ALBjahr = CheckDBNull(.Cells("Jahr").Value, enumObjectType.StrType)
            nALB.ALBdatum = CDate(CheckDBNull(.Cells("Datum").Value, enumObjectType.DateType))
            nALB.ALBpreis = CheckDBNull(.Cells("Preis").Value, enumObjectType.IntType)
            nALB.ALBtermin = CheckDBNull(.Cells("Termin").Value, enumObjectType.IntType)
            nALB.ALBqualität = CheckDBNull(.Cells("Qualität").Value, enumObjectType.IntType)
            nALB.ALBumwelt = CheckDBNull(.Cells("Umwelt").Value, enumObjectType.IntType)
            nALB.ALBsicherheit = CheckDBNull(.Cells("Sicherheit").Value, enumObjectType.IntType)
            nALB.ALBreklamation = CheckDBNull(.Cells("Reklamation").Value, enumObjectType.IntType)
            nALB.ALBrechnung = CheckDBNull(.Cells("Rechnung").Value, enumObjectType.IntType)
            nALB.ALBgesamt = CheckDBNull(.Cells("Gesamt").Value, enumObjectType.IntType)
            ' The date is part of the key: a changed date stores the rating under the new date
            ' and then removes it under the old one.
            If bIsNew = False And dAlt <> Nothing And dAlt <> nALB.ALBdatum Then
                If nALB.Insert_AD_LB(nALB) Then nALB.Delete_AD_LB(New GBO.AD_LB With {.ALBadnr = nALB.ALBadnr, .ALBdatum = dAlt})
            Else
            If bIsNew Then nALB.Insert_AD_LB(nALB)
            If bIsNew = False Then nALB.Update_AD_LB(nALB)
            End If
            ' A reload gives new rows their list position and discards grid values that were not
            ' stored.
            Adresse_Lieferantenbewertung_show(lADadnr)

        End With
    End Sub

#End Region

#Region " ToolBar-Funktionen "

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L0

        Select Case e.Tool.Key
            Case "Löschen" : Delete_record()
        End Select
        Exit Sub
L0:
        MsgBox(Err().Number & " " & Err().Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Deletes the stored rating behind the active row, found by list position, and then reloads
    ''' the grid.
    ''' </summary>
    Private Sub Delete_record()
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim nALB As New GBO.AD_LB
        ' ListIndex plus one works only for rows that came from the last load. Other rows are
        ' expected to yield Nothing, which the following check catches.
        nALB = lALB.Get_AD_LB(UltraGrid1.ActiveRow.ListIndex + 1)
        If nALB Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Löschen")
            Exit Sub
        End If

        nALB.Delete_AD_LB(nALB)
        Adresse_Lieferantenbewertung_show(lADadnr)
    End Sub

#End Region

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        ' While a cell is being edited, the Delete key belongs to the cell editor and must not
        ' remove the record.
        If Not UltraGrid1.ActiveCell Is Nothing AndAlso UltraGrid1.ActiveCell.IsInEditMode Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Delete_record()
            Exit Sub
        End If
    End Sub

    Private Sub UltraGrid1_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.AfterCellUpdate
        ' Only the seven score columns feed the total, so edits to Datum, Jahr or Benutzer leave
        ' Gesamt and Einstufung as they are.
        If e.Cell.Column.Key = "Preis" Or _
         e.Cell.Column.Key = "Termin" Or _
         e.Cell.Column.Key = "Qualität" Or _
         e.Cell.Column.Key = "Umwelt" Or _
         e.Cell.Column.Key = "Sicherheit" Or _
         e.Cell.Column.Key = "Reklamation" Or _
         e.Cell.Column.Key = "Rechnung" Then

            With UltraGrid1.ActiveRow.Cells
                ' Example: scores 2, 2, 1, 1, 2, 1 and 2 add up to 11, which the checks below
                ' grade as A. Each cell passes through CheckDBNull before the addition, so empty
                ' cells do not break the sum.
                .Item("Gesamt").Value = CheckDBNull(.Item("Preis").Value, enumObjectType.IntType) + _
                CheckDBNull(.Item("Termin").Value, enumObjectType.IntType) + _
                CheckDBNull(.Item("Qualität").Value, enumObjectType.IntType) + _
                CheckDBNull(.Item("Umwelt").Value, enumObjectType.IntType) + _
                CheckDBNull(.Item("Sicherheit").Value, enumObjectType.IntType) + _
                CheckDBNull(.Item("Reklamation").Value, enumObjectType.IntType) + _
                CheckDBNull(.Item("Rechnung").Value, enumObjectType.IntType)
                .Item("Einstufung").Value = "C"
                If .Item("Gesamt").Value < 19 Then .Item("Einstufung").Value = "B"
                If .Item("Gesamt").Value < 13 Then .Item("Einstufung").Value = "A"
                If .Item("Gesamt").Value < 7 Then .Item("Einstufung").Value = "?"
            End With

        End If
    End Sub

    ''' <summary>
    ''' Builds an Excel report of the loaded ratings. It copies the template named in the code table
    ''' into the temp folder, fills its named cells, saves the copy, shuts Excel down and opens the
    ''' result for viewing.
    ''' </summary>
    Private Sub cmdAuswertung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAuswertung.Click
        Dim sDocTemplate As String
        Dim sDocument As String
        Dim xAdrAddr As New GBO.ADRESSE
        xAdrAddr = xAdrAddr.Read_ADRESSE(lADadnr, False)
        Try

            'Dokumentvorlage bestimmen
            Dim nCodePos As New GBO.CODE_POS
            ' The template file name comes from the code-table entry VORLAGEN/LIB and is resolved
            ' relative to gDokPath.
            nCodePos = nCodePos.Lade_CODE_POS("VORLAGEN", "LIB")
            If Not nCodePos Is Nothing Then
                sDocTemplate = gDokPath & "\" & nCodePos.CTPtxt1
            End If
            If sDocTemplate = "" Then
                MsgBox("Vorlagedokument nicht definiert (Codetabelle, VORLAGEN-LIB)", MsgBoxStyle.Exclamation, "Vorlagedokument kopieren")
                Exit Sub
            End If

            'Dokumentvorlage kopieren
            sDocument = gTempPath & "\Lieferantenbewertung_" & CleanFileName(xAdrAddr.ADsube) & ".xlsx"
            Try
                FileIO.FileSystem.CopyFile(sDocTemplate, sDocument, overwrite:=True)
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Vorlagedokument kopieren")
                Exit Sub
            End Try

            Cursor = Cursors.WaitCursor
            Try
                ' Creating the object needs Excel installed; without it, the export stops before
                ' any workbook is touched.
                ExcelApp = CreateObject("Excel.Application")
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBox("Excel kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End Try
            Try
                ExcelApp.Visible = False
                ' Excel runs hidden, except for one specific Windows account, for which it is
                ' shown while it fills.
                If gWinUser = "pelvetor" Then ExcelApp.Visible = True
                ExcelBook = ExcelApp.Workbooks.Open(sDocument)
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBox("Fehler beim Laden von Datei " & sDocument & "!" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
                ' After a failed open, control jumps straight to saving and cleanup, so the Excel
                ' process is still quit; errors from the save are swallowed there.
                GoTo Speichern
            End Try

            Try
            Excel_Textmarke("_Lieferant", xAdrAddr.ADznf1 & " " & xAdrAddr.ADvnf2)
            Dim lJahrAnz As Long = lALB.Count_AD_LB
            ' The ratings map in list order to the template's names _Jahr1, _Jahr2 and so on. A
            ' rating whose name is missing from the template is skipped, because Excel_Textmarke
            ' then returns False.
            For lJahr As Long = 1 To lJahrAnz
                Dim xALB As New GBO.AD_LB
                xALB = lALB.Get_AD_LB(lJahr)
                With xALB
                    If Excel_Textmarke("_Jahr" & lJahr, .ALBdatum.ToShortDateString) Then
                        ' Offsets are counted down from the date cell that Excel_Textmarke left
                        ' active. Row offset 2 is not written, and offsets 3 to 9 take the seven
                        ' scores in the same order as the grid columns.
                        ExcelApp.ActiveCell.Offset(1, 0).Value = .ALBjahr
                        ExcelApp.ActiveCell.Offset(3, 0).Value = .ALBpreis
                        ExcelApp.ActiveCell.Offset(4, 0).Value = .ALBtermin
                        ExcelApp.ActiveCell.Offset(5, 0).Value = .ALBqualität
                        ExcelApp.ActiveCell.Offset(6, 0).Value = .ALBumwelt
                        ExcelApp.ActiveCell.Offset(7, 0).Value = .ALBsicherheit
                        ExcelApp.ActiveCell.Offset(8, 0).Value = .ALBreklamation
                        ExcelApp.ActiveCell.Offset(9, 0).Value = .ALBrechnung
                        ExcelApp.ActiveCell.Offset(10, 0).Value = .ALBgesamt
                        ExcelApp.ActiveCell.Offset(11, 0).Value = "C"
                        If .ALBgesamt < 19 Then ExcelApp.ActiveCell.Offset(11, 0).Value = "B"
                        If .ALBgesamt < 13 Then ExcelApp.ActiveCell.Offset(11, 0).Value = "A"
                        If .ALBgesamt < 7 Then ExcelApp.ActiveCell.Offset(11, 0).Value = "?"
                    End If
                End With
            Next
            Catch ex As Exception
                MsgBox("Fehler beim Füllen von Datei " & sDocument & "!" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
            End Try

' Selecting A1 before saving makes the workbook open at its top-left cell; if this fails, the save
' still goes ahead.
Speichern:
            Try
                Try
                    ExcelApp.Range("A1").Select()
                Catch
                End Try
                ExcelBook.Save()
                ExcelBook.Close()
            Catch ex As Exception
            End Try
            ' The references are released before Excel_Cleanup and GC.Collect, so the COM objects
            ' can be freed and the Excel process can end.
            ExcelBook = Nothing
            ExcelSheet = Nothing
            Call Excel_Cleanup()
            GC.Collect()

            Cursor = Cursors.Default
            ' Opens the filled copy, never the template itself.
            P_OpenFile(sDocument, "VIEW")

        Catch exp As Exception
            Cursor = Cursors.Default
            MsgBox(exp.ToString, MsgBoxStyle.Exclamation, "Lieferantenbewertung")
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to a named range or reference and writes text into the active cell, replacing it by
    ''' default or appending after a space. It returns False on any failure, for example when the
    ''' name does not exist, so callers can skip that entry.
    ''' </summary>
    Private Function Excel_Textmarke(ByVal nBookmark As String, _
                                  ByVal nText As String, _
                                  Optional ByVal nReplace As Boolean = True) As Boolean
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value = nText
            Else
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value & " " & nText
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Numeric counterpart of Excel_Textmarke. By default it adds nZahl to the cell's current
    ''' value, for example 4 on top of 3 gives 7; with nReplace it overwrites the cell.
    ''' </summary>
    Private Function Excel_Zahlmarke(ByVal nBookmark As String, _
                                       ByVal nZahl As Decimal, _
                                       Optional ByVal nReplace As Boolean = False) As Boolean
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value = nZahl
            Else
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value + nZahl
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ends the Excel session and resets the cursor. Errors are ignored, so this can also run after
    ''' a partly failed export.
    ''' </summary>
    Private Sub Excel_Cleanup()
        Try
            If Not IstGeladen Then
                ExcelApp.Quit()
            Else
                ExcelApp.Visible = True
            End If
            ExcelApp = Nothing
            Cursor = Cursors.Default
        Catch exp As Exception

        End Try
    End Sub


End Class
