' Handles the toolbar and mouse actions of a user control whose UltraGrid1 lists KVERTRAG records,
' and rebuilds the toolbar's document-template buttons. Fixed tool keys are dispatched in
' Toolbar_ToolClick, and most of them open a modal FormWindow hosting a detail control. The
' template buttons that InitLayout creates under keys "G:1", "G:2" and so on reach the separate
' "G:" branch, which writes a GFALL record or opens a label dialog for each selected row. Grid
' rows map to mKVERTRAGListe by ListIndex + 1, and the shared syKonstanten.gCmdRC value decides
' after a dialog whether the list is refreshed or the click event is raised. Permission checks
' rely on gSec and ChkUSRber, and gTHpgm changes both the visible tools and how templates run.
Imports Infragistics.Documents.Excel
Imports GBO.A_BO
Imports VELLENIA
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports VELLENIA.Systemfunktionen

Partial Public Class Kvertrag_LST_KVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
            Handles Toolbar.ToolClick
        ' Any runtime error in the handler jumps to ERR_RTN, which shows its number and text and
        ' leaves; execution never resumes after the failing line.
        On Error GoTo ERR_RTN

        ' Only fixed keys are listed here; the generated "G:" keys match no Case and are handled
        ' after End Select.
        Select Case e.Tool.Key
            Case "Neu"
                ' A project number of 0 means no project is loaded, so a new record would have
                ' nothing to belong to.
                If lKVKprojektnr = 0 Then
                    MsgBox("Kein Projekt ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                ' Creating and changing records require gSec to be exactly "2"; any other value
                ' stops here.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung KVERTRAG")
                    Exit Sub
                End If
                Call Update_Record("NEW")
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung KVERTRAG")
                    Exit Sub
                End If
                Call Update_Record("UPD")
            Case "Löschen"
                ' Deletion works on a single record, so more than one selected row is refused
                ' before Delete_Record runs.
                If UltraGrid1.Selected.Rows.Count > 1 Then
                    MsgBox("Mehrfachfachauswahl ist für diese Option nicht unterstützt", MsgBoxStyle.OkOnly,
                           "Kaufvertrag löschen")
                    Exit Sub
                End If
                Call Delete_Record()
            Case "Spalten"
                Call ShowSpaltenAuswahlDialog(ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
            Case "Rechnungsabruf"
                ' This action is gated by the user permission "USRberar" for the Windows user, not
                ' by gSec.
                If ChkUSRber(syKonstanten.gWinUser, "USRberar") = False Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Ausgangsrechnungen")
                    Exit Sub
                End If
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                If UltraGrid1.Selected.Rows.Count > 1 Then
                    MsgBox("Mehrfachfachauswahl ist für diese Option nicht unterstützt", MsgBoxStyle.OkOnly,
                           "Rechnungsabruf")
                    Exit Sub
                End If


                Dim rKVERTRAG As New GBO.KVERTRAG
                ' Grid ListIndex is zero-based while Get_KVERTRAG is called one-based, so the
                ' first grid row (ListIndex 0) fetches item 1.
                rKVERTRAG = mKVERTRAGListe.Get_KVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)

                Dim rAR As New GBO.AR
                Dim rAR_Args As New AR_Args(rAR)

                Dim oForm As New FormWindow
                ' The project's country picks the entry control: "IT" gets AR_NEW_IT, and every
                ' other value, including empty, gets AR_NEW.
                If rKVERTRAG._PJland <> "IT" Then
                    Dim oControl As New AR_NEW
                    oControl.AR_NEW_show("", rAR_Args, rKVERTRAG.KVKvertragsnr, lKVKprojektnr)
                    oForm.Controls.Add(oControl)
                Else
                    Dim oControl As New AR_NEW_IT
                    oControl.AR_NEW_IT_show("", rAR_Args, rKVERTRAG.KVKvertragsnr, lKVKprojektnr)
                    oForm.Controls.Add(oControl)
                End If

                oForm.Text = "   Neuanlage"
                oForm.ShowDialog()
                oForm.Dispose()
                ' After the dialog closes, gCmdRC is read as its outcome; on "ok" the list is
                ' reloaded for the current project and listeners get the contract that was used.
                If syKonstanten.gCmdRC = "ok" Then
                    Call Kvertrag_LST_KVKvertragsnr_show(lKVKprojektnr)
                    RaiseEvent Kvertrag_LST_KVKvertragsnr_Click(Me, New KVERTRAG_Args(rKVERTRAG))
                End If
            Case "Zahlung Treuhänder"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung KVERTRAG")
                    Exit Sub
                End If
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                If UltraGrid1.Selected.Rows.Count > 1 Then
                    MsgBox("Mehrfachfachauswahl ist für diese Option nicht unterstützt", MsgBoxStyle.OkOnly,
                           "Zahlung Treuhänder")
                    Exit Sub
                End If


                Dim rKVERTRAG As New GBO.KVERTRAG
                rKVERTRAG = mKVERTRAGListe.Get_KVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                Dim rZAHLUNG As New GBO.ZAHLUNG
                Dim rZAHLUNG_Args As New ZAHLUNG_Args(rZAHLUNG)

                Dim oForm As New FormWindow
                Dim oControl As New Zahlung_DTL
                ' The "T" argument is passed with the contract number; no list reload follows,
                ' only the click event on "ok".
                oControl.ZAHLUNG_DTL_show("", rZAHLUNG_Args, rKVERTRAG.KVKvertragsnr, "T")
                oForm.Controls.Add(oControl)

                oForm.Text = "   Neuanlage"
                oForm.ShowDialog()
                oForm.Dispose()
                If syKonstanten.gCmdRC = "ok" Then
                    RaiseEvent Kvertrag_LST_KVKvertragsnr_Click(Me, New KVERTRAG_Args(rKVERTRAG))
                End If
            Case "Export"
                ' The save dialog starts in the user's temp folder with a default workbook name.
                SaveFileDialog1.InitialDirectory = syKonstanten.gUserApplPath & "\temp"
                SaveFileDialog1.FileName = syKonstanten.gUserApplPath & "\temp\Kaufverträge.xlsx"

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    ' Ansicht exportieren
                    If SaveFileDialog1.FileName = Nothing Then
                        Exit Sub
                    Else
                        ' The check ignores case, so "Liste.XLSX" keeps its name.
                        If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                            SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                        End If
                    End If
                    ' Exports what the grid currently shows in xlsx format, then opens the file
                    ' for viewing only if it was actually written.
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, WorkbookFormat.Excel2007)
                    If FileExists(SaveFileDialog1.FileName) Then Call P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If
            Case "Senden_PDF"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                If UltraGrid1.Selected.Rows.Count > 1 Then
                    MsgBox("Mehrfachfachauswahl ist für diese Option nicht unterstützt", MsgBoxStyle.OkOnly, "Senden")
                    Exit Sub
                End If
                ' Same single-row checks as the WORD action; only the format argument passed to
                ' Send_Document differs ("PDF" vs "ORIG").
                Call Send_Document("PDF")
            Case "Senden_WORD"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                If UltraGrid1.Selected.Rows.Count > 1 Then
                    MsgBox("Mehrfachfachauswahl ist für diese Option nicht unterstützt", MsgBoxStyle.OkOnly, "Senden")
                    Exit Sub
                End If
                Call Send_Document("ORIG")
            Case "Filter löschen"
                ' BeginUpdate/EndUpdate batch the changes so the grid repaints once; txtBereich is
                ' blanked during the filter clear and then restored, so its text ends up
                ' unchanged.
                UltraGrid1.BeginUpdate()
                Dim Bereich As String = txtBereich.Text
                txtBereich.Text = ""
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                txtBereich.Text = Bereich
                UltraGrid1.EndUpdate()
            Case "Wiedervorlage"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                If UltraGrid1.Selected.Rows.Count > 1 Then
                    MsgBox("Mehrfachfachauswahl ist für diese Option nicht unterstützt", MsgBoxStyle.OkOnly,
                           "Wiedervorlage")
                    Exit Sub
                End If

                Dim rKVERTRAG As New GBO.KVERTRAG
                rKVERTRAG = mKVERTRAGListe.Get_KVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                Dim strGrundText As String
                ' The reason text joins the one or two address values; for example _ADsube "A" and
                ' _ADsube2 "B" give "A+B | Kaufvertrag", while an empty _ADsube2 gives "A |
                ' Kaufvertrag".
                If rKVERTRAG._ADsube2 = "" Then
                    strGrundText = rKVERTRAG._ADsube & " | " & "Kaufvertrag"
                Else
                    strGrundText = rKVERTRAG._ADsube & "+" & rKVERTRAG._ADsube2 & " | " & "Kaufvertrag"
                End If


                Dim rWIEDERVORLAGE_Args As New WIEDERVORLAGE_Args(Nothing)
                Dim oForm As New FormWindow
                Dim oControl As New WIEDERVORLAGE_DTL
                ' Opens the follow-up entry dated today for the Windows user, carrying the
                ' contract's project, address number and the number stored in KVKkvgfnummer;
                ' gCmdRC is not checked afterwards, so nothing is refreshed.
                oControl.WIEDERVORLAGE_DTL_show("", rWIEDERVORLAGE_Args, "G", syKonstanten.gWinUser, Today,
                                                strGrundText, Nothing, rKVERTRAG.KVKkvgfnummer, 0, rKVERTRAG.KVKprojektnr,
                                                "", rKVERTRAG.KVKadnr, 0, Nothing)
                oForm.Controls.Add(oControl)
                oForm.Text = "   Wiedervorlage"
                oForm.ShowDialog()
                oForm.Dispose()
            Case "Aktualisieren"
                ' Refresh runs the project field's Leave handler directly, rebuilds the template
                ' menu and reloads using the project number currently in txtPROJEKTNR.
                Call txtPROJEKTNR_Leave(Nothing, Nothing)
                Call InitLayout()
                Call Kvertrag_LST_KVKvertragsnr_show(txtPROJEKTNR.Value)
                RaiseEvent Kvertrag_LST_Init(Nothing, Nothing)
            Case "Ansicht zurücksetzen"
                Call Ultragrid1_ResetLayout()

            Case "Daten exportieren"
                Call Export_Advokat()

        End Select

        ' Template buttons generated by InitLayout are recognised by their "G:" prefix.
        If e.Tool.Key.StartsWith("G:") Then
            ' "G:X" is the placeholder InitLayout adds when no templates exist, so clicking it
            ' does nothing.
            If e.Tool.Key = "G:X" Then
                Exit Sub
            End If
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If

            ' With no explicit selection the active row is selected, so the loop below always
            ' handles at least that row; the selection is cleared again after the loop.
            If (UltraGrid1.Selected.Rows.Count = 0) And (UltraGrid1.ActiveRow IsNot Nothing) Then
                UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
            End If

            Dim rKVERTRAG As GBO.KVERTRAG
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
                rKVERTRAG = New GBO.KVERTRAG
                ' Each selected row is mapped to its contract by ListIndex + 1, the same offset
                ' used above.
                rKVERTRAG = mKVERTRAGListe.Get_KVERTRAG(row.ListIndex + 1)

                ' InitLayout stores the template file path in Tag when it ends in "lbx" (any
                ' case); otherwise Tag holds the category, so this tells label templates apart
                ' from document templates.
                If e.Tool.SharedProps.Tag.ToString.ToLower.EndsWith("lbx") Then
                    Dim oLabelForm As New Etikette_1754
                    Dim rKaufvertrag_aufbereitet As New GBO.Kaufvertrag_aufbereitet(rKVERTRAG.KVKvertragsnr, "TH")
                    ' Builds the label text from the project number and the listed units, for
                    ' example "1, 2 und 3" becomes "1,2 / 3", followed by the first buyer on a new
                    ' line.
                    Dim Info As String = rKVERTRAG.KVKprojektnr & " - " & rKaufvertrag_aufbereitet.kaTopsListeP.Replace(" und ", " / ").Replace(", ", ",") _
                                & vbCrLf & rKaufvertrag_aufbereitet.kaKäufer1oT
                    ' A second buyer line is appended only when that value is not empty.
                    Info = IIf(rKaufvertrag_aufbereitet.kaKäufer2oT <> "", Info & vbCrLf & rKaufvertrag_aufbereitet.kaKäufer2oT, Info)
                    oLabelForm.Etikette_1754_show(e.Tool.SharedProps.Tag.ToString, Info)
                    oLabelForm.ShowDialog()
                    oLabelForm.Dispose()
                    ' Exit Sub ends the handler after one label dialog, so further selected rows
                    ' are not processed and the selection clear below is skipped.
                    Exit Sub
                End If

                Dim rGFALL As New GBO.GFALL
                ' A fresh number from GetNewRecordID("GF") becomes the record's key and is later
                ' used to read it back and, on cancel, to delete it.
                Dim gfallnr As Long = GetNewRecordID("GF")
                rGFALL.GFgfnummer = gfallnr
                ' The button's Tag, Caption and AccessibleName carry the category, caption and
                ' template number that InitLayout copied from the template data.
                rGFALL.GFkategorie = CStr(e.Tool.SharedProps.Tag)
                rGFALL.GFbezeichnung = e.Tool.SharedProps.Caption
                rGFALL.GFgfvorlagenr = e.Tool.SharedProps.AccessibleName
                rGFALL.GFprojektnr = rKVERTRAG.KVKprojektnr
                rGFALL.GFkvertragsnr = rKVERTRAG.KVKvertragsnr
                rGFALL.GFsortierung = "0"
                rGFALL.GFstatus = "PGM"
                rGFALL.GFlink = "KV"
                rGFALL.GFvbez = rGFALL.GFbezeichnung
                Call rGFALL.Insert_GFALL(rGFALL)
                ' The record is read back after the insert so the dialog works on the stored
                ' version.
                rGFALL = rGFALL.Read_GFALL(gfallnr)
                Dim rGFALL_Args As New GFALL_Args(rGFALL)

                Dim oForm As New FormWindow
                Dim oControl As New GFALL_DTL
                oControl.GFALL_DTL_show("", rGFALL_Args, True)
                oForm.Controls.Add(oControl)
                oForm.Text = "   Neuanlage"
                ' When gTHpgm is set, no dialog is shown; the control's OK handler is called
                ' directly to produce the document under a wait cursor.
                If syKonstanten.gTHpgm = False Then
                    oForm.ShowDialog()
                Else ' Dokument wird automatisch erstellt
                    Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    oControl.cmdOK_Click(Nothing, Nothing)
                    Windows.Forms.Cursor.Current = Cursors.Default
                End If
                oForm.Dispose()

                '20200903: für die Personen die die Vorlage falsch aufrufen:
                If syKonstanten.gCmdRC = "exit" Then Call Geschäftsfall_löschen(gfallnr, 0)
                ' When the control reports a produced document path, that file is opened for
                ' viewing.
                If oControl.GFdokument <> "" Then
                    Me.Cursor = Cursors.WaitCursor
                    Call P_OpenFile(oControl.GFdokument, "VIEW")
                    Me.Cursor = Cursors.Default
                End If
                If syKonstanten.gCmdRC = "ok" Then
                    RaiseEvent Kvertrag_LST_KVKvertragsnr_Click(Me, New KVERTRAG_Args(rKVERTRAG))
                End If
            Next
            UltraGrid1.Selected.Rows.Clear()
        End If
        Exit Sub

ERR_RTN:
        ' Reached only through On Error; Err still holds the failing call's number and
        ' description.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Adjusts tool visibility for gTHpgm and regenerates the "G:" template buttons for the current
    ''' project and txtBereich value; it is called again by the refresh action, so it must remove
    ''' the previous buttons first.
    ''' </summary>
    Public Sub InitLayout()
        Dim i As Integer
        If gTHpgm Then
            ' A missing tool key would throw here; the empty Catch skips the rest of these
            ' visibility changes and carries on with the menu.
            Try
                With Toolbar
                    .Tools("Neu").SharedProps.Visible = False
                    .Tools("Löschen").SharedProps.Visible = False
                    .Tools("Zahlung Treuhänder").SharedProps.Visible = False
                    .Tools("Wiedervorlage").SharedProps.Visible = False
                    .Tools("Daten exportieren").SharedProps.Visible = True
                End With
            Catch ex As Exception
            End Try
        End If
        Try  'GeschäftsfallButtons im Dokument Menü
            Dim PopMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(Toolbar.Tools("GFALL"), Infragistics.Win.UltraWinToolbars.PopupMenuTool)
            Dim btn As Infragistics.Win.UltraWinToolbars.ButtonTool
            Dim ds As New DataTable

            ' Walks the tool collection backwards so RemoveAt does not shift indexes that are
            ' still to be visited; with 5 tools, removing index 3 leaves 0 to 2 where they were.
            For i = Toolbar.Tools.Count To 1 Step -1
                If Toolbar.Tools(i - 1).Key.StartsWith("G:") Then
                    Toolbar.Tools.RemoveAt(i - 1)
                End If
            Next
            ' Removing the tools above takes them out of the toolbar's collection; this clears
            ' what the popup menu still lists.
            PopMenu.Tools.Clear()
            ' Loads the template rows for "EK", the current project and the txtBereich value; each
            ' row supplies Bezeichnung, Vorlage, Vorlagedokument and Kategorie.
            ds = GBO.A_BO.LadeGeschäftsfälle_Kontextmenü("EK", lKVKprojektnr, txtBereich.Value) 'Kaufvertrag
            If ds.Rows.Count > 0 Then
                For i = 1 To ds.Rows.Count
                    ' Row 0 gets key "G:1", row 1 "G:2", and so on, matching the prefix the click
                    ' handler checks.
                    btn = New Infragistics.Win.UltraWinToolbars.ButtonTool("G:" & i.ToString)
                    btn.SharedProps.Caption = CStr(ds.Rows(i - 1).Item("Bezeichnung"))
                    btn.SharedProps.AccessibleName = CStr(ds.Rows(i - 1).Item("Vorlage"))
                    If ds.Rows(i - 1).Item("Vorlagedokument").ToString.ToLower.EndsWith("lbx") Then
                        btn.SharedProps.Tag = ds.Rows(i - 1).Item("Vorlagedokument")
                    Else
                        btn.SharedProps.Tag = ds.Rows(i - 1).Item("Kategorie")
                    End If
                    Dim Vorlagedokument As String = ds.Rows(i - 1).Item("Vorlagedokument").ToString
                    ' The icon comes from the text after the last dot, e.g. "vorlage.docx" gives
                    ' "docx"; a name without a dot passes the whole name, since LastIndexOf
                    ' returns -1.
                    btn.SharedProps.AppearancesSmall.Appearance.Image = GetFileIcon(Vorlagedokument.Substring(Vorlagedokument.LastIndexOf(".") + 1))
                    ' AddTool below refers to the tool by key, so the button is added to the
                    ' toolbar's Tools collection first.
                    Toolbar.Tools.Add(btn)
                    PopMenu.Tools.AddTool("G:" & i.ToString)
                Next
            Else  'KEINE GFALL DEFINIERT
                ' With no templates, one disabled-looking placeholder keyed "G:X" is added, and
                ' the click handler ignores it.
                btn = New Infragistics.Win.UltraWinToolbars.ButtonTool("G:X")
                btn.SharedProps.Caption = "Keine Dokumentvorlagen definiert"
                Toolbar.Tools.Add(btn)
                PopMenu.Tools.AddTool("G:X")
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try
    End Sub

    Private Sub UltraGrid1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) _
            Handles UltraGrid1.MouseClick
        Try
            ' Hit-tests the click point and climbs to the enclosing row element; clicks on headers
            ' or empty space give Nothing.
            Dim oRowUIElement = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(
                Infragistics.Win.UltraWinGrid.RowUIElement))
            If oRowUIElement Is Nothing Then
                Return
            Else
                If bw.IsBusy <> True Then
                    bw.CancelAsync()
                End If
                ' Passes the clicked row element to the background worker as its argument.
                bw.RunWorkerAsync(oRowUIElement)
            End If
        Catch ex As Exception
            ' Errors are written to the Application event log as warnings instead of being shown
            ' to the user.
            WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
            Exit Sub
        End Try
    End Sub

    Private Sub UltraGrid1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) _
            Handles UltraGrid1.MouseDoubleClick
        Try
            Dim oRowUIElement = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(
                Infragistics.Win.UltraWinGrid.RowUIElement))
            If oRowUIElement Is Nothing Then
                Return
            Else
                ' A running background job is cancelled before the double-click is handled.
                If bw.IsBusy Then bw.CancelAsync()
                ' DocumentClick suppresses exactly one double-click: it is reset here and no edit
                ' opens, so the next double-click edits again.
                If DocumentClick = True Then
                    DocumentClick = False
                    Exit Sub
                End If
                ' A double-click on a row opens the same change action as the "Ändern" tool, but
                ' without the gSec check done there.
                Call Update_Record("UPD")
            End If
        Catch ex As Exception
            WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
            Exit Sub
        End Try
    End Sub
End Class
