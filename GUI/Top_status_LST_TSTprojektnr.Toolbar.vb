' Handles the toolbar and mouse events of a user control that lists TOP_STATUS records in
' UltraGrid1. Toolbar clicks are dispatched by tool key to editing, Excel export, mail,
' appointment, follow-up, filter, reservation and dialling actions, and most of these map the
' grid's active row to a record through mTOP_STATUSListe.Get_TOP_STATUS(ListIndex + 1). Before a
' dropdown opens, the "Anrufen" popup is rebuilt with "T:"-keyed buttons for the active row's
' phone numbers, and the click handler's Case Else dispatches those buttons. A single click is
' delayed through the BackgroundWorker bw so that a double click can cancel it. Only an
' uncancelled run raises the click event, while a double click opens the record for update.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports System.Threading
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports GBO
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Fenster zur Anzeige der TOP_STATUS Records
''' </summary>
Partial Public Class Top_status_LST_TSTprojektnr
    Inherits System.Windows.Forms.UserControl



#Region "Events"

#Region "Toolbar"
    ''' <summary>
    ''' Toolbar Event
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' Any runtime error inside a dispatched action jumps to Fehler, which shows its number and
        ' description; the handler then ends without resuming.
        On Error GoTo Fehler
        Select Case e.Tool.Key
            Case "Neu"
                ' Only gSec "2" allows creating or changing a record; any other value only shows
                ' the permission message.
                If gSec = "2" Then
                    Update_Record("NEW")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP_STATUS")
                End If
            Case "Ändern"
                If gSec = "2" Then
                    Update_Record("UPD")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP_STATUS")
                End If
            Case "Ersetzen"
                Replace_Record()
            Case "Löschen"
                Delete_Record()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)
            Case "Toolbar anzeigen"
                ' Both the toolbar control and the toolbar named "Toolbar" inside it are made
                ' visible, so this tool brings back a hidden toolbar either way.
                Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True

            Case "Export Anzeige"
                ' The dialog opens in the user's temp folder with a preset name; the user may
                ' still choose any path.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Verkaufsstatus.xlsx"

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    ' Return leaves the whole event handler, not only this case.
                    If SaveFileDialog1.FileName = Nothing Then Return
                    ' Without the suffix the trimmed name gets ".xlsx" appended, so "Liste "
                    ' becomes "Liste.xlsx"; "Liste.XLSX" is kept unchanged because the check
                    ' ignores case.
                    If SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) = False Then
                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    ' UltraGrid1 is written in the Excel 2007 (.xlsx) workbook format, and the
                    ' file is opened for viewing only if it really exists afterwards.
                    UltraGridExcelExporter1.Export(Me.UltraGrid1, SaveFileDialog1.FileName, WorkbookFormat.Excel2007)
                    If syFunktionen.FileExists(SaveFileDialog1.FileName) Then
                        syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                    End If
                End If
            Case "Export Details"
                ' LadeDatenExport runs before the dialog opens, so it also runs when the user then
                ' cancels.
                LadeDatenExport()
                ' SaveFileDialog1 is shared, and "Export Anzeige" never resets Title, so this
                ' title stays on the dialog for later exports.
                SaveFileDialog1.Title = "Aktuelle Selektion mit Interessenten-Details exportieren"
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Verkaufsstatus_Interessentendetails.xlsx"

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Return
                    If SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) = False Then
                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    UltraGridExcelExporter1.Export(Me.UltraGrid2, SaveFileDialog1.FileName, WorkbookFormat.Excel2007)
                    If syFunktionen.FileExists(SaveFileDialog1.FileName) Then
                        syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                    End If
                End If
            Case "Adresse ändern"
                Update_Record_Adresse("UPD")
            Case "eMail"
                If Me.UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim mTOP_STATUS As New TOP_STATUS
                ' ListIndex is zero-based while the list is addressed from 1, so the first grid
                ' row (ListIndex 0) maps to item 1.
                mTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)
                ' If the Outlook check returns False the action ends before any window is built.
                If syFunktionen.CHeckOutlook(False) = False Then Exit Sub


                ' neues Window 
                Dim w As New FormWindow
                ' LST_ADRESS einfügen 
                Dim a As New eMailversand
                Dim mAdreslist As New ArrayList
                ' The recipient list holds just the record's address number.
                mAdreslist.Add(mTOP_STATUS.TSTadnr)
                Dim links As New ArrayList
                ' The mail control receives this control, the record's project number and its unit
                ' number.
                a.eMailversand_show(Me, "MAILWL", mTOP_STATUS.TSTprojektnr, mAdreslist, Nothing, links, "", "MG:0", "", Nothing, Nothing, mTOP_STATUS.TSTeinheitennr, Nothing)
                w.Controls.Add(a)
                w.Text = "   Mailversand"
                ' Fenster anzeigen
                w.BringToFront()
                ' ShowDialog blocks until the window closes, and Dispose then releases it.
                w.ShowDialog()
                w.Dispose()
            Case "Termin"
                If Me.UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                If syFunktionen.CHeckOutlook(False) = False Then Exit Sub
                Dim mTOP_STATUS As New TOP_STATUS
                mTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)
                Dim mADRESSE As New GBO.ADRESSE
                ' The address is re-read from TSTadnr, and its ADsube becomes the appointment
                ' subject.
                mADRESSE = mADRESSE.Read_ADRESSE(mTOP_STATUS.TSTadnr, False)
                Dim strBetreff As String = mADRESSE.ADsube
                Dim strBemerkung As String
                Dim mTel As GBO.Telefon_aufbereitet
                ' With gTelInTermin set, the note starts with company phone, private phone and
                ' e-mail lines followed by a dashed line; otherwise it holds only the record's
                ' remark.
                If gTelInTermin = True Then
                    mTel = New GBO.Telefon_aufbereitet(mADRESSE.ADadnr)
                    strBemerkung = "Firma: " & mTel.aaTelefonFirma & vbNewLine & "Privat: " & mTel.aaTelefon & vbNewLine & "E-Mail: " & mTel.aaEmail & vbNewLine & "-------"
                End If

                ' The remark is appended directly after the dashed line, with no line break in
                ' between.
                If Len(mTOP_STATUS.TSTbemerkung) > 0 Then
                    strBemerkung = strBemerkung & mTOP_STATUS.TSTbemerkung
                End If
                syFunktionen.CreateAppointmentItem(mADRESSE.ADadnr, strBetreff, strBemerkung)

            Case "Wiedervorlage"
                If Me.UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim mTOP_STATUS As New TOP_STATUS
                mTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)
                ' Unlike "Termin", the subject comes from the record's own _ADsube rather than
                ' from a re-read address.
                Dim strBetreff As String = mTOP_STATUS._ADsube
                Dim strBemerkung As String
                Dim mTel As GBO.Telefon_aufbereitet
                If gTelInTermin = True Then
                    mTel = New GBO.Telefon_aufbereitet(mTOP_STATUS.TSTadnr)
                    strBemerkung = "Firma: " & mTel.aaTelefonFirma & vbNewLine & "Privat: " & mTel.aaTelefon & vbNewLine & "E-Mail: " & mTel.aaEmail
                End If

                ' Example: a name "Huber", a status text "S", project "P" and unit "12" give
                ' "Huber | S | P / Top 12". An empty unit number drops the " / Top" part.
                If mTOP_STATUS.TSTeinheitennr <> "" Then
                    ' LadeCodebezeichnung turns the TSTvkstatus code into its text from the code
                    ' table "VKSTATUS".
                    strBetreff = mTOP_STATUS._ADsube & " | " & A_BO.LadeCodebezeichnung("VKSTATUS", mTOP_STATUS.TSTvkstatus, "A") & " | " & mTOP_STATUS._PJname & " / Top " & mTOP_STATUS.TSTeinheitennr
                Else
                    strBetreff = mTOP_STATUS._ADsube & " | " & A_BO.LadeCodebezeichnung("VKSTATUS", mTOP_STATUS.TSTvkstatus, "A") & " | " & mTOP_STATUS._PJname
                End If


                ' WIEDERVORLAGE_ANSICHT anzeigen
                Dim mWIEDERVORLAGE_Args As New WIEDERVORLAGE_Args(Nothing)
                Dim a As New FormWindow
                Dim b As New WIEDERVORLAGE_DTL
                ' The follow-up dialog gets type "V", the Windows user, today's date, the built
                ' subject and note, and the record's project, unit and address numbers.
                b.WIEDERVORLAGE_DTL_show("", mWIEDERVORLAGE_Args, "V", gWINUser, Today, strBetreff, strBemerkung, _
                                         0, 0, mTOP_STATUS.TSTprojektnr, mTOP_STATUS.TSTeinheitennr, mTOP_STATUS.TSTadnr, 0, Nothing)
                a.Controls.Add(b)
                a.Text = "   Wiedervorlage"
                a.ShowDialog()
                a.Dispose()

            Case "Filtern (Kontakt)"
                If Me.UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                ' The "Einheit" filter is cleared and the "Name" filter is replaced, so only rows
                ' whose Name equals the active record's _ADsube remain. Filters on other columns
                ' stay in place.
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Einheit").FilterConditions.Clear()
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Name").FilterConditions.Clear()
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Name").FilterConditions.Add(FilterComparisionOperator.Equals, mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)._ADsube)

            Case "Filter löschen"
                ' All column filters are cleared both before and after CHKvkaktiv is unchecked.
                ' The checkbox is then set back to its saved value r, so it ends in its original
                ' state.
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                Dim r As Boolean = CHKvkaktiv.Checked
                CHKvkaktiv.Checked = False
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                CHKvkaktiv.Checked = r
                UltraGrid1.EndUpdate()
            Case "Bemerkungen"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                    Exit Sub
                End If
                Dim mTOP_STATUS As New TOP_STATUS
                mTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)
                Dim mADRESSE As New GBO.ADRESSE
                mADRESSE = mADRESSE.Read_ADRESSE(mTOP_STATUS.TSTadnr, False)

                Dim mADRESSE_Args As New ADRESSE_Args(mADRESSE)

                ' neues Window 
                Dim w As New FormWindow
                ' Adresse_Bemerkungen einfügen 
                Dim a As New Adresse_Bemerkungen
                ' The comments dialog gets the freshly read address wrapped in ADRESSE_Args and no
                ' parent.
                a.Adresse_Bemerkungen_show(Nothing, mADRESSE_Args)
                w.Controls.Add(a)
                w.Text = "Bemerkungen zu Kontakt"
                ' Fenster anzeigen
                w.BringToFront()
                w.ShowDialog()
                w.Dispose()
            Case "Reservierung"
                ' A project number of 0 means that no project is selected, and a reservation needs
                ' one.
                If lTSTprojektnr = 0 Then
                    MsgBox("Kein Projekt ausgewählt", MsgBoxStyle.Critical, "Reservierung")
                    Return
                End If
                Dim _DOKVL As New DOKVL
                ' A document template for area "RES" must exist for the project; without one the
                ' reservation window is not opened.
                _DOKVL = _DOKVL.Read_DOKVL_Bereich(lTSTprojektnr, "RES")
                If _DOKVL Is Nothing Then
                    MsgBox("Keine Dokumentvorlage definiert", MsgBoxStyle.Critical, "Reservierung")
                    Return
                End If
                ' neues Window 
                Dim w As New FormWindow
                Dim a As New TOP_STATUS_RES
                a.TOP_STATUS_RES_show(lTSTprojektnr)
                w.Controls.Add(a)
                w.Text = "Reservierung"
                ' Fenster anzeigen
                w.BringToFront()
                w.ShowDialog()
                w.Dispose()
                ' gCmdRC is read after the dialog closes. Only "ok" reloads the list and reports
                ' the reserved units.
                If gCmdRC = "ok" Then
                    ' Top_status anzeigen 
                    Top_status_LST_TSTprojektnr_show(lTSTprojektnr, lTSTeinheitennr, lBereich, "")

                    ' Reservierung mitteilen 
                    For i As Long = 1 To a.retTops.Count
                        ' retTops is zero-based, hence Item(i - 1). Each unit raises
                        ' Top_status_Update_TOPvkstatus with a record that carries only project,
                        ' unit and program area.
                        Dim mTOP_STATUS As New TOP_STATUS
                        mTOP_STATUS.TSTprojektnr = lTSTprojektnr
                        mTOP_STATUS.TSTeinheitennr = a.retTops.Item(i - 1)
                        mTOP_STATUS._pgmbereich = lBereich
                        Dim mTOP_STATUS_Args As New TOP_STATUS_Args(mTOP_STATUS)
                        RaiseEvent Top_status_Update_TOPvkstatus(Me, mTOP_STATUS_Args)
                    Next
                End If
            Case "Reservierung löschen"
                Delete_Reservierung()
                Exit Sub
            Case Else
                ' Keys starting with "T:" are the dial buttons built in
                ' Toolbar_BeforeToolDropdown. The button's Tag holds the phone number, which is
                ' passed with the record's _ADsube to TAPI_Call.
                If e.Tool.Key.StartsWith("T:") Then
                    If UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                        Exit Sub
                    End If
                    Dim mTOP_STATUS As New TOP_STATUS
                    mTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)
                    Dim TAPIC As New TAPI_Call(mTOP_STATUS._ADsube, e.Tool.SharedProps.Tag)
                End If
        End Select
        Exit Sub
Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Erstellen der Telefonliste
    ''' </summary>
    Private Sub Toolbar_BeforeToolDropdown(sender As Object, e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles Toolbar.BeforeToolDropdown
        ' Without an active row the popup keeps the buttons from the last time it was built.
        If Me.UltraGrid1.ActiveRow Is Nothing Then
            Return
        End If
        Dim mTOP_STATUS As New TOP_STATUS
        mTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)

        Dim mADRESSE As New GBO.ADRESSE
        mADRESSE = mADRESSE.Read_ADRESSE(mTOP_STATUS.TSTadnr, False)
        Try
            ' Anrufen 
            Dim Tool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
            Dim button As Infragistics.Win.UltraWinToolbars.ButtonTool
            Tool = CType(Toolbar.Tools("Anrufen"), PopupMenuTool)
            ' Alle dynamischen Buttons entfernen 
            For i = Toolbar.Tools.Count To 1 Step -1
                If Toolbar.Tools(i - 1).Key.StartsWith("T:") Then
                    Toolbar.Tools.RemoveAt(i - 1)
                End If
            Next
            ' The popup's Tools collection holds instances of root tools, so each button is added
            ' to Toolbar.Tools first and then referenced by key with AddTool.
            Tool.Tools.Clear()


            ' Each non-empty number yields one entry and empty numbers are skipped. If only ADtelf
            ' and ADmobil1 are set, the menu shows T:Firma and T:Mobil1; if none are set, it stays
            ' empty.
            If mADRESSE.ADtelf <> "" Then
                button = New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Firma")
                button.SharedProps.Caption = mADRESSE.ADtelf
                button.SharedProps.Tag = mADRESSE.ADtelf
                button.SharedProps.ToolTipText = "Firma"
                Toolbar.Tools.Add(button)
                Tool.Tools.AddTool("T:Firma")
            End If
            If mADRESSE.ADmobil1 <> "" Then
                button = New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Mobil1")
                button.SharedProps.Caption = mADRESSE.ADmobil1
                button.SharedProps.Tag = mADRESSE.ADmobil1
                button.SharedProps.ToolTipText = "Mobil privat"
                Toolbar.Tools.Add(button)
                Tool.Tools.AddTool("T:Mobil1")
            End If
            If mADRESSE.ADmobil2 <> "" Then
                button = New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Mobil2")
                button.SharedProps.Caption = mADRESSE.ADmobil2
                button.SharedProps.Tag = mADRESSE.ADmobil2
                button.SharedProps.ToolTipText = "Mobil Firma"
                Toolbar.Tools.Add(button)
                Tool.Tools.AddTool("T:Mobil2")
            End If
            If mADRESSE.ADtelp <> "" Then
                button = New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Privat")
                button.SharedProps.Caption = mADRESSE.ADtelp
                button.SharedProps.Tag = mADRESSE.ADtelp
                button.SharedProps.ToolTipText = "Privat"
                Toolbar.Tools.Add(button)
                Tool.Tools.AddTool("T:Privat")
            End If
        Catch ex As Exception
            ' The full exception text, including the stack trace, is shown to the user.
            MsgBox("Fehler beim Erstellen der Telefonliste" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try

    End Sub
#End Region

#Region "Single Click / Double Click / Enter / Refresh"

    ''' <summary>
    ''' Abschluss-Page wechseln
    ''' </summary>
    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles UltraGrid1.MouseClick
        Dim obj As Object

        Try
            ' 23.05.2011 - http://www.infragistics.com/community/forums/t/62072.aspx

            obj = Me.UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(RowUIElement))

            If Not obj Is Nothing Then

                If bw.IsBusy Then
                    bw.CancelAsync()
                    ' bw is bound with Handles, so assigning a new worker to it moves the DoWork
                    ' and RunWorkerCompleted handlers to the new instance.
                    bw = New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True}
                End If

                ' A still running worker is cancelled and replaced by a new one, so this click
                ' starts its own run.
                bw.RunWorkerAsync(obj)

            End If
        Catch ex As Exception
            ' Errors here are only written to the application event log as warnings and are not
            ' shown to the user.
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try

    End Sub

    ''' <summary>
    ''' Doppelklick: Datensatz ändern
    ''' </summary>
    Private Sub UltraGrid1_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles UltraGrid1.MouseDoubleClick
        Dim obj As Object

        Try
            obj = Me.UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(RowUIElement))

            If obj Is Nothing Then Return

            ' Cancelling the pending single-click run stops the click event from also being
            ' raised, because RunWorkerCompleted ignores cancelled runs.
            If bw.IsBusy Then
                bw.CancelAsync()
            End If

            ' A set DocumentClick swallows one double click and is reset, so the next double click
            ' opens the record again.
            If DocumentClick Then
                DocumentClick = False
                Return
            End If

            Update_Record("UPD")
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try

    End Sub

#End Region

    Private Sub bw_DoWork(ByVal sender As Object,
                              ByVal e As System.ComponentModel.DoWorkEventArgs) _
                              Handles bw.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = sender
        ' The 250 ms wait is the window in which a double click can still cancel. Cancellation is
        ' checked only after the wait, so a cancel during it ends the run as cancelled.
        Threading.Thread.Sleep(250)

        ' The RowUIElement from the click is passed through unchanged as the result.
        e.Result = e.Argument

        e.Cancel = (worker.CancellationPending = True)

    End Sub

    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, _
                                      ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
                                      Handles bw.RunWorkerCompleted
        Try
            ' RunWorkerCompleted is raised on the UI thread that started the worker, so raising
            ' the control's event from here stays on that thread.
            If Not e.Cancelled Then
                Dim x As RowUIElement = TryCast(e.Result, RowUIElement)

                ' TryCast yields Nothing for anything that is not a RowUIElement, and x?.Row then
                ' stays Nothing.
                Dim row As UltraGridRow = x?.Row


                SingleClick(row)

            End If


        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub

    ''' <summary>
    ''' Maps the clicked row to its record with the same ListIndex + 1 offset and raises
    ''' Top_status_LST_TSTprojektnr_Click with it. A Nothing row makes row.ListIndex throw, and that
    ''' exception is only logged, so no event is raised.
    ''' </summary>
    Private Sub SingleClick(row As UltraGridRow)
        Try

            Dim _TOP_STATUS As New TOP_STATUS
            _TOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(row.ListIndex + 1)

            Dim e As New TOP_STATUS_Args(_TOP_STATUS)


            RaiseEvent Top_status_LST_TSTprojektnr_Click(Me, e)
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub
#End Region


End Class
