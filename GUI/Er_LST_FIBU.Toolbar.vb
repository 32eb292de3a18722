' Handles the toolbar commands of an invoice list grid: creating and editing records, exporting
' the grid to Excel, printing, status changes, follow-up dialogs and reloading the list.
' InitLayout must run first to build the business-case popup menu; it creates one tool per
' template row, keyed "G:1" upward, or a single "G:X" placeholder when there are none.
' Toolbar_ToolClick later reads each tool's caption, Tag and AccessibleName back to create and
' open a new business case for the active grid row. The create, edit, status and forwarding
' commands run only when gSec equals "2", and most actions that change data end by calling
' Er_LST_FIBU_show to reload the list. Moving a grid column saves the grid layout to a per-control
' XML file.
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports GBO.A_BO

Partial Public Class Er_LST_FIBU
    Inherits System.Windows.Forms.UserControl

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' Any runtime error in any branch jumps to the handler at the end of the method, so a
        ' failed action also skips its refresh call.
        On Error GoTo Err_Renamed

        Select Case e.Tool.Key

            Case "Neu"
                ' A new record needs a selected project, so a project number of 0 is rejected
                ' before the permission check.
                If lERprojektnr = 0 Then
                    MsgBox("Kein Projekt ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                ElseIf gSec = "2" Then
                    Call Update_Record("NEW")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OKOnly, "Berechtigung ER")
                End If
            Case "Ändern"
                If gSec = "2" Then
                    Call Update_Record("UPD")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OKOnly, "Berechtigung ER")
                End If
            Case "Spalten"
                Call VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True

            Case "Export"
                ' The save dialog starts in the temp folder under the user's application path,
                ' with a default file name.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Eingangsrechnungen.xlsx"
                If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' In VB a string compared with Nothing by = is also true for an empty string,
                    ' so a blank name leaves the method without exporting.
                    If SaveFileDialog1.FileName = Nothing Then
                        Exit Sub
                    End If
                    ' EndsWith ignores case here, so a name ending in ".XLSX" is kept as chosen.
                    ' Trim is only applied when the extension is appended.
                    If SaveFileDialog1.FileName.EndsWith(".xlsx", System.StringComparison.OrdinalIgnoreCase) = False Then
                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    ' The workbook is written in the Excel 2007 format, which matches the .xlsx
                    ' extension that is enforced above.
                    UltraGridExcelExporter1.Export(Me.UltraGrid1, SaveFileDialog1.FileName, WorkbookFormat.Excel2007)
                    ' The file is opened for viewing only if the export actually produced it.
                    If FileExists(SaveFileDialog1.FileName) = True Then
                        syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                    Else
                        Exit Sub
                    End If
                End If

            Case "Print_RE", "Print_ZF", "Print_ALL"
                ' The tool key is passed on, so one routine serves all three print variants, and
                ' the list is reloaded only when it reports success.
                If Drucken_ERZF(e.Tool.Key.ToString) = True Then
                    'refresh
                    Call Er_LST_FIBU_show(lERprojektnr, lUSER, lStatus)
                End If

            Case "Kontrolliert-OK"
                If gSec = "2" Then
                    If ER_Kontrolliert_ok() = True Then
                        'refresh
                        Call Er_LST_FIBU_show(lERprojektnr, lUSER, lStatus)
                    End If
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OKOnly, "Berechtigung ER")
                End If
            Case "Weiterleiten"
                If gSec = "2" Then
                    If ER_weiterleiten() = True Then
                        'refresh
                        Call Er_LST_FIBU_show(lERprojektnr, lUSER, lStatus)
                    End If
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OKOnly, "Berechtigung ER")
                End If
            Case "Nicht übergeben"
                If gSec = "2" Then
                    If ER_nichtuebergeben() = True Then
                        'refresh
                        Call Er_LST_FIBU_show(lERprojektnr, lUSER, lStatus)
                    End If
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OKOnly, "Berechtigung ER")
                End If

            Case "Filter löschen"
                ' Painting is suspended while the filters are cleared. txtBereich is blanked
                ' during the clear and then restored, so it keeps its text.
                UltraGrid1.BeginUpdate()
                Dim sBereich As String = txtBereich.Text
                txtBereich.Text = ""
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                txtBereich.Text = sBereich
                UltraGrid1.EndUpdate()

            Case "Status"
                If gSec = "2" Then
                    ' The record is taken from the active row, so without one the action cannot
                    ' continue.
                    If Me.UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                        Exit Sub
                    End If
                    Dim objER As New GBO.ER
                    ' The grid's zero-based ListIndex is shifted by one for Get_ER; the first row
                    ' (ListIndex 0) is requested as 1.
                    objER = mERListe.Get_ER(Me.UltraGrid1.ActiveRow.ListIndex + 1)
                    'Rückgängig im Frei-Status -> Kontrolliert-Datum und Status im FIBU-Bereich zurücksetzen
                    If lStatus = "F" Then
                        ' In the "F" list status, the second FIBU date is reset to the midnight
                        ' literal, which VB treats as the default date, and the FIBU status and
                        ' paid value are cleared.
                        objER.ERfbDatum2 = #12:00:00 AM#
                        objER.ERfbStatus = "0"
                        objER.Erbezahlt = 0
                    End If
                    ' The record is written back even when the list status is not "F", in which
                    ' case none of its fields were changed here.
                    Call objER.Update_ER_FB(objER, False)
                    'Wiedervorlage bei Freigabe AWV
                    Dim mtext As String = objER._ADsube & " | " & "Eingangsrechnung " & objER.ERerechnungsnr
                    '   Er_Status_Args - New Class
                    Dim er_stat As WIEDERVORLAGE_Args = New WIEDERVORLAGE_Args
                    '   New Windows 
                    Dim fEr_Status As New FormWindow
                    '   New UserControl                                                                                          
                    Dim dtlWiedervorlage As New WIEDERVORLAGE_DTL
                    ' Unlike the plain follow-up command, this dialog is opened with type "G*" and
                    ' assigned to the record's ERfbUser2 rather than the current Windows user.
                    dtlWiedervorlage.WIEDERVORLAGE_DTL_show("", er_stat, "G*", objER.ERfbUser2, Today, mtext, "", objER.ERgfnummer2, 0, objER.ERprojektnr, "", objER.ERadnr, 0)
                    '   add UserControl to Windows
                    fEr_Status.Controls.Add(dtlWiedervorlage)
                    '   Windows Text 
                    fEr_Status.Text = "   Wiedervorlage"
                    ' ShowDialog blocks until the follow-up window closes. The window is then
                    ' disposed and the list is reloaded.
                    fEr_Status.ShowDialog()
                    fEr_Status.Dispose()
                    'refresh
                    Call Er_LST_FIBU_show(lERprojektnr, lUSER, lStatus)
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OKOnly, "Berechtigung ER")
                End If

            Case "Zahlungsavis"
                ER_Zahlungsavis()

            Case "Wiedervorlage"
                If Me.UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim ER As New GBO.ER
                ER = mERListe.Get_ER(Me.UltraGrid1.ActiveRow.ListIndex + 1)
                ' A follow-up needs a linked document number; 0 means there is none, so the dialog
                ' is not opened.
                If ER.ERgfnummer2 = 0 Then
                    MsgBox("Kein Rechnungsdokument zugeordnet.", MsgBoxStyle.Critical, "Wiedervorlage")
                    Exit Sub
                End If
                Dim mtext As String = ER._ADsube & " | " & "Eingangsrechnung " & ER.ERerechnungsnr
                '   Er_Status_Args - New Class
                Dim er_stat As WIEDERVORLAGE_Args = New WIEDERVORLAGE_Args
                '   New Windows 
                Dim fEr_Status As New FormWindow
                '   New UserControl                                                                                          
                Dim dtlWiedervorlage As New WIEDERVORLAGE_DTL
                ' The follow-up is created with type "G" for the current Windows user and today's
                ' date, linked to the record's document, project and address numbers.
                dtlWiedervorlage.WIEDERVORLAGE_DTL_show("", er_stat, "G", gWinUser, Today, mtext, "", ER.ERgfnummer2, 0, ER.ERprojektnr, "", ER.ERadnr, 0)
                '   add UserControl to Windows
                fEr_Status.Controls.Add(dtlWiedervorlage)
                '   Windows Text 
                fEr_Status.Text = "   Wiedervorlage"
                fEr_Status.ShowDialog()
                fEr_Status.Dispose()

            Case "Aktualisieren"
                ' The Leave handler is called directly with Nothing arguments so the project field
                ' is processed first. The reload then uses the text boxes' current values instead
                ' of the stored lERprojektnr and lUSER.
                txtPROJEKTNR_Leave(Nothing, Nothing)
                Call Er_LST_FIBU_show(txtPROJEKTNR.Value, txtUSER.Text, lStatus)

        End Select

        ' Template tools have generated keys, so they are handled after the Select Case by prefix.
        ' "G:X" is the placeholder InitLayout adds when there are no templates, and it does
        ' nothing.
        If e.Tool.Key.StartsWith("G:") Then
            If e.Tool.Key = "G:X" Then
                Exit Sub
            End If

            If Me.UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If

            Dim ER As New GBO.ER
            ER = mERListe.Get_ER(Me.UltraGrid1.ActiveRow.ListIndex + 1)

            'Neues Geschäftsfall anlegen
            Dim GF As New GBO.GFALL
            ' The new ID is fetched first because it is needed for the insert, the re-read and the
            ' delete if the dialog is cancelled.
            Dim NEWRecID As Long = GBO.A_BO.GetNewRecordID("GF")
            GF.GFgfnummer = NEWRecID
            ' Tag, AccessibleName and Caption hold the Kategorie, Vorlage and Bezeichnung columns
            ' that InitLayout stored on the tool. AccessibleName must convert to Long or the error
            ' handler is reached.
            GF.GFkategorie = CStr(e.Tool.SharedProps.Tag)
            GF.GFgfvorlagenr = CLng(e.Tool.SharedProps.AccessibleName)
            GF.GFbezeichnung = e.Tool.SharedProps.Caption
            GF.GFprojektnr = ER.ERprojektnr
            GF.GFwvertragsnr = ER.ERwvnr
            GF.GFerposnr = ER.ERposnr
            GF.GFsortierung = "0"
            GF.GFstatus = "PGM"
            GF.GFlink = "ER"
            GF.GFvbez = GF.GFbezeichnung
            GF.Insert_GFALL(GF)
            ' The case is read back after the insert, so the detail dialog receives the stored
            ' record rather than the object built here.
            GF = GF.Read_GFALL(NEWRecID)

            'DTL sichtbar
            Dim objArg As GFALL_Args = New GFALL_Args(GF)
            '   New Windows 
            Dim fGeschaeftsfall As New FormWindow 'Vorlage Layout
            '   New UserControl
            Dim Geschaeftsfall_Dtl As New GFALL_DTL
            Geschaeftsfall_Dtl.GFALL_DTL_show("", objArg, True)
            '   add UserControl to Windows
            fGeschaeftsfall.Controls.Add(Geschaeftsfall_Dtl)
            '   Windows Text 
            fGeschaeftsfall.Text = "   Neuanlage"
            fGeschaeftsfall.ShowDialog()
            fGeschaeftsfall.Dispose()
            'Löschen wenn Cancel
            If gCmdRC = "exit" Then
                GBO.A_BO.Geschäftsfall_löschen(NEWRecID, 0)
            End If

            'Start Vorlagedokument
            If Geschaeftsfall_Dtl.GFdokument <> "" Then
                'Öffnen
                Me.Cursor = Cursors.WaitCursor
                ' The wait cursor is shown while the template document is opened for viewing.
                syFunktionen.P_OpenFile(Geschaeftsfall_Dtl.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If

        End If

        ' This exit keeps normal execution from falling through into the error handler below.
        Exit Sub

Err_Renamed:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Rebuilds the business-case popup menu. It removes every earlier "G:" tool, loads the
    ''' templates for "EE", the current project and the txtBereich value, and adds one button per
    ''' row.
    ''' </summary>
    Public Sub InitLayout()
        Try
            'Kontextmenü - Geschäftsfälle
            Dim PopupMenuTool As PopupMenuTool = CType(Me.Toolbar.Tools("GFALL"), PopupMenuTool)
            Dim t As ButtonTool
            Dim dtVorlagen As DataTable = New DataTable
            Dim i As Integer
            ' The loop runs backwards so that RemoveAt does not shift the indexes still to be
            ' checked; with 5 tools, removing index 3 leaves 0 to 2 in place.
            For i = Me.Toolbar.Tools.Count To 1 Step -1
                If Me.Toolbar.Tools(i - 1).Key.StartsWith("G:") Then Me.Toolbar.Tools.RemoveAt(i - 1)
            Next
            ' The popup's entries are cleared separately, because removing the tools from the
            ' toolbar does not empty the menu's own tool list here.
            PopupMenuTool.Tools.Clear()
            dtVorlagen = GBO.A_BO.LadeGeschäftsfälle_Kontextmenü("EE", lERprojektnr, CStr(txtBereich.Value))
            If dtVorlagen.Rows.Count > 0 Then
                Dim tot As Integer = dtVorlagen.Rows.Count
                For i = 1 To tot
                    ' Counter i maps key "G:i" to data row i - 1, so with three rows the keys are
                    ' "G:1" to "G:3".
                    t = New ButtonTool("G:" & i.ToString)
                    t.SharedProps.Caption = dtVorlagen.Rows(i - 1)("Bezeichnung")
                    t.SharedProps.AccessibleName = dtVorlagen.Rows(i - 1)("Vorlage")
                    t.SharedProps.Tag = dtVorlagen.Rows(i - 1)("Kategorie")
                    Dim fName As String = dtVorlagen.Rows(i - 1)("Vorlagedokument").ToString
                    ' The icon is chosen by the text after the last dot; "vorlage.docx" gives
                    ' "docx". A name without a dot makes LastIndexOf return -1, so the whole name
                    ' is passed.
                    t.SharedProps.AppearancesSmall.Appearance.Image = VELLENIA.syFunktionen.GetFileIcon(fName.Substring(fName.LastIndexOf(".") + 1))
                    Me.Toolbar.Tools.Add(t)
                    PopupMenuTool.Tools.AddTool("G:" & i.ToString)
                Next
            Else
                ' With no template rows, a single disabled-in-effect entry is added, which tells
                ' the user that no templates exist.
                t = New ButtonTool("G:X")
                t.SharedProps.Caption = "Keine Dokumentvorlagen definiert"
                Me.Toolbar.Tools.Add(t)
                PopupMenuTool.Tools.AddTool("G:X")
            End If

        Catch ex As Exception
            ' Any failure while building the menu is shown with the full exception text, and the
            ' menu may be left partly built.
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim layoutFile As String
        'speichern des layouts
        layoutFile = gUserApplPath & "\" & Me.Name & ".layout"
        ' The layout is saved to a file named after the control, such as "Er_LST_FIBU.layout" in
        ' gUserApplPath. The integer cast to PropertyCategories selects which layout parts are
        ' written.
        UltraGrid1.DisplayLayout.SaveAsXml(layoutFile, CType(2324, Infragistics.Win.UltraWinGrid.PropertyCategories))

    End Sub

End Class
