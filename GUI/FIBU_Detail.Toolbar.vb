' Handles the toolbar of the FIBU_Detail grid control and saves the grid's column layout. One
' ToolClick handler dispatches on the tool key: editing records and linked incoming invoices,
' Excel export, handing documents over or repeating the handover, changing the transfer status of
' checked rows, printing and XML output. Single-row actions read the entry that mFIBUListe holds
' for the grid's active row. Status changes walk every row whose Auswahl cell is checked and write
' the FIBU object kept in its FIBobjekt cell. After a successful action the list is rebuilt
' through FIBU_Detail_show with the remembered lFIBprojektnr and lStatus, so grid and list stay
' aligned.
Imports VELLENIA.Systemfunktionen
Imports VELLENIA.syFunktionen
Imports GBO.FIBU_BO
Imports GBO.FIBU_Stapel
Imports GBO.EMAIL_BO
Imports GBO.ER_BO
Imports GBO.Ereignisbehandlung
Imports GBO.A_BO
Imports GBO.FAM_BO
Imports VELLENIA.syKonstanten
Imports Infragistics.Documents.Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class FIBU_Detail
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Each Case below is selected by the Key of the clicked tool, so renaming a tool key in the
    ''' designer silently disables its branch.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        ' Any runtime error in any branch jumps to the handler below, shows its number and text,
        ' and leaves the sub; when a status change was running, the cursor is reset and the list reloaded first.
        On Error GoTo ERR_Toolbar_ToolClick

        ' Keys are compared as exact strings, including umlauts and spaces, for example "Ändern
        ' KV" or "Filter löschen".
        Select Case e.Tool.Key

            Case "Ändern"
                ' Only gSec "2" may change data; any other value gets the permission message and
                ' nothing is called.
                If gSec = "2" Then
                    ' The "UPD" argument tells Update_Record which mode to run in.
                    Update_Record("UPD")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung")
                End If


            Case "Ändern KV"
                If gSec = "2" Then
                    Update_Record_KV()
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung")
                End If

            ' The row is looked up in mFIBUListe and opened in the incoming-invoice detail view;
            ' only entries with FIBkzEA "E" open anything, other kinds fall through without a
            ' message.
            Case "Beleg ändern"
                If gSec = "2" Then
                    If UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt",
                    MsgBoxStyle.Critical, "Update_Record")
                    Else

                        Dim aFIBU As New GBO.FIBU
                        ' ListIndex is zero-based while Get_FIBU is called one-based, so the first
                        ' underlying row (ListIndex 0) maps to Get_FIBU(1); ListIndex refers to
                        ' the bound list, so grid sorting does not shift the mapping.
                        aFIBU = mFIBUListe.Get_FIBU(UltraGrid1.ActiveRow.ListIndex + 1)

                        If aFIBU.FIBkzEA = "E" Then


                            Dim ER As New GBO.ER
                            ' The invoice is found by the invoice number and position number
                            ' stored on the FIBU entry.
                            ER = ER.Read_ER(aFIBU.FIBrechnungsnr, aFIBU.FIBposnr)
                            Dim ER_ARG As New GUI.ER_Args(ER)
                            Dim Form = New FormWindow
                            Dim gER_DTL As New Er_DTL
                            ' The detail control is filled before it is added to the form, using
                            ' the invoice's project and wv numbers; the remaining arguments are
                            ' passed blank or Nothing.
                            gER_DTL.ER_DTL_show("", ER_ARG, ER.ERprojektnr, ER.ERwvnr, "", "", "", Nothing)
                            Form.Controls.Add(gER_DTL)
                            Form.Text = "   Ändern"
                            ' The title checks run in order and the last match wins, so a link to
                            ' an immediate invoice (ERarknr > 0) overrides the "already booked"
                            ' title, which in turn overrides "Ändern".
                            If gSec = "1" Then Form.Text = "   Anzeige"        'view
                            If ER.ERbuchkz = "2" Then Form.Text = "   Anzeige (Rechnung bereits gebucht)"
                            If ER.ERarknr > 0 Then Form.Text = "   Anzeige (mit Sofortrechnung verknüpft)"        'view
                            Form.ShowDialog()
                            Form.Dispose()
                            ' gCmdRC is a shared result flag; only "ok" from the dialog triggers a
                            ' reload of the list.
                            If gCmdRC = "ok" Then FIBU_Detail_show(lFIBprojektnr, lStatus)
                        End If
                    End If
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung")
                End If

            Case "Spalten"
                ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case "Export"
                ' The dialog starts in the temp folder under the user's application path with a
                ' default file name.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp" & "\Eingangsrechnungen.xlsx"

                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' An empty file name leaves the whole handler, not just this branch.
                    If SaveFileDialog1.FileName = vbNullString Then Exit Sub
                    ' A missing extension is appended so the name matches the Excel2007 format
                    ' used below, e.g. "Liste" becomes "Liste.xlsx"; ".XLSX" is accepted because
                    ' the check ignores case.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", System.StringComparison.OrdinalIgnoreCase) Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"

                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, WorkbookFormat.Excel2007)

                    ' The file is opened for viewing only if the export actually produced it.
                    If Not FileExists(SaveFileDialog1.FileName) Then Return

                    P_OpenFile(SaveFileDialog1.FileName, "VIEW")    'drucken, edit, view, open, undefined
                End If

            ' The handover runs in FIBU_Übergabe; the list is reloaded only when it reports
            ' success.
            Case "Tool-OK"
                If FIBU_Übergabe() = True Then
                    FIBU_Detail_show(lFIBprojektnr, lStatus)
                End If

            Case "Überweisung"
                ' The masked-edit tool's current edit text, not a committed value, is passed to
                ' Überweisung_eintragen; the list reloads only when that returns True.
                If Überweisung_eintragen(CType(e.Tool, Infragistics.Win.UltraWinToolbars.MaskedEditToolBase).CurrentEditText) = True Then
                    FIBU_Detail_show(lFIBprojektnr, lStatus)
                End If

            ' Repeats the handover of one already transferred document, chosen by the active row.
            Case "Wiederholen"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt",
                   MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else

                    Dim aFIBU As New GBO.FIBU
                    aFIBU = mFIBUListe.Get_FIBU(UltraGrid1.ActiveRow.ListIndex + 1)

                    ' A repeat requires FIBgebucht "2"; any other status shows the notice and
                    ' leaves the handler.
                    If aFIBU.FIBgebucht <> "2" Then
                        MsgBox("Rechnung wurde noch nicht übergeben" & vbCrLf & "Wiederholung ist nicht möglich", MsgBoxStyle.Exclamation, "An MELLATRA übergeben")
                        Exit Sub
                    End If

                    Dim feldbez As String
                    ' The log line is pipe-separated: kind, project, document number, date, then
                    ' _ADsube. "A" uses the outgoing-invoice number and date, "E" the
                    ' incoming-invoice ones, and "B" writes "0" as project, the contract number as
                    ' document number and the incoming-invoice date.
                    Select Case aFIBU.FIBkzEA
                        Case "A"
                            feldbez = "AR | " &
                                                                                  aFIBU.FIBprojektnr & " | " &
                                                                                  aFIBU._ARKbelegnummer & " | " &
                                                                                  Format(aFIBU._ARKdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube
                        Case "E"
                            feldbez = "ER | " &
                                                                                  aFIBU.FIBprojektnr & " | " &
                                                                                  aFIBU._ERerechnungsnr & " | " &
                                                                                  Format(aFIBU._ERdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube

                        Case "B"
                            feldbez = "EB | " & "0" & " | " &
                                                                                  aFIBU.FIBvertragsnr & " | " &
                                                                                  Format(aFIBU._ERdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube

                    End Select
                    PelvetorLog(feldbez, "FIBU")

                    ' The Mandant cell text is resolved to its MANDANT code entry, whose CTPtxt5
                    ' decides how the repeat runs.
                    Dim Mand As String = UltraGrid1.ActiveRow.Cells("Mandant").Value

                    Dim aMand As New GBO.CODE_POS
                    aMand = CODE_POS_GetObjectByText("MANDANT", Mand)

                    Dim statusResult As String = ""

                    ' "CSV" does nothing here, "PDF" books the document again, and any other value
                    ' only logs the still empty result.
                    Select Case aMand.CTPtxt5
                        Case "CSV"

                        Case "PDF"
                            If aFIBU.FIBkzEA = "A" Then statusResult = FIBU_Stapel.Buchen_AR_bmd(aFIBU)
                            If aFIBU.FIBkzEA = "E" Then statusResult = FIBU_Stapel.Buchen_ER_bmd(aFIBU)
                            ' Kind "B" is booked through the same routine as incoming invoices.
                            If aFIBU.FIBkzEA = "B" Then statusResult = FIBU_Stapel.Buchen_ER_bmd(aFIBU)

                            PelvetorLog(statusResult, "FIBU")

                        Case Else
                            PelvetorLog(statusResult, "FIBU")

                    End Select

                    ' Only a result starting with ">" after trimming is shown to the user, e.g. ">
                    ' Fehler …"; other results are just logged.
                    If Trim(statusResult).StartsWith(">") Then MsgBox(statusResult, MsgBoxStyle.Exclamation, "An MELLATRA übergeben")

                End If

            Case "Filter löschen"
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

            ' Sets or resets the transfer status of all checked rows; the action is chosen by the
            ' active row's status but applied to every checked row whatever its own status.
            Case "Status"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt",
                 MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Dim aFIBU As New GBO.FIBU
                    aFIBU = mFIBUListe.Get_FIBU(UltraGrid1.ActiveRow.ListIndex + 1)

                    Select Case aFIBU.FIBgebucht
                        ' Status "1" marks the checked rows as booked ("2") with today's date, the
                        ' Windows user and FIBtanimg -1.
                        Case "1"
                            If MsgBox("HINWEIS: Rechnungen werden als gebucht gekennzeichnet", MsgBoxStyle.OkCancel, "Übergabestatus setzen/zurücksetzen") = MsgBoxResult.Ok Then
                                ' The wait cursor also tells the error handler to reset the cursor
                                ' and reload the list.
                                Me.Cursor = Cursors.WaitCursor
                                Dim anzS As Long = 0
                                ' Rows are counted from 1 but accessed zero-based, so the loop
                                ' covers Rows(0) through Rows(Count - 1).
                                For i As Long = 1 To UltraGrid1.Rows.Count
                                    If UltraGrid1.Rows(i - 1).Cells("Auswahl").Value = True Then
                                        anzS = anzS + 1
                                        ' The FIBU object comes from the row's FIBobjekt cell
                                        ' rather than from mFIBUListe; aFIBU is reassigned on each
                                        ' checked row, so after the loop it refers to the last
                                        ' checked row.
                                        aFIBU = CType(UltraGrid1.Rows(i - 1).Cells("FIBobjekt").Value, GBO.FIBU)
                                        aFIBU.FIBdatum = Today
                                        aFIBU.FIBuser = gWinUser
                                        aFIBU.FIBgebucht = "2"
                                        aFIBU.FIBtanimg = -1
                                        aFIBU.Update_FIBU_gebucht(aFIBU)
                                        ' When program option PARKM2.x4 is "2", the matching
                                        ' incoming invoice is also flagged as paid (-1), keyed by
                                        ' the entry's invoice and position numbers.
                                        If GBO.Programmoptionen.PARKM2.x4 = "2" And aFIBU.FIBkzEA = "E" Then
                                            Dim bER As New GBO.ER
                                            bER.ERwvnr = aFIBU.FIBrechnungsnr
                                            bER.ERposnr = aFIBU.FIBposnr
                                            bER.Erbezahlt = -1
                                            bER.Update_ER_bezahlt(bER)
                                        End If

                                        Dim feldbez As String
                                        Select Case aFIBU.FIBkzEA
                                            Case "A"
                                                feldbez = "AR | " &
                                                                                  aFIBU.FIBprojektnr & " | " &
                                                                                  aFIBU._ARKbelegnummer & " | " &
                                                                                  Format(aFIBU._ARKdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube
                                            Case "E"
                                                feldbez = "ER | " &
                                                                                  aFIBU.FIBprojektnr & " | " &
                                                                                  aFIBU._ERerechnungsnr & " | " &
                                                                                  Format(aFIBU._ERdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube

                                            Case "B"
                                                feldbez = "EB | " & "0" & " | " &
                                                                                  aFIBU.FIBvertragsnr & " | " &
                                                                                  Format(aFIBU._ERdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube

                                        End Select
                                        PelvetorLog(feldbez, "FIBU")

                                        ' A second log line after the document line records that
                                        ' the change was manual.
                                        PelvetorLog("   * Beleg wurde manuell als gebucht gekennzeichnet", "FIBU")

                                    End If
                                Next

                                If anzS = 0 Then MsgBox("Kein Beleg ausgewählt.", MsgBoxStyle.OkOnly, "Übergabestatus setzen/zurücksetzen")
                                ' The count is shown only for more than one row; exactly one
                                ' processed row gives no message.
                                If anzS > 1 Then MsgBox(anzS & " Belege wurden verarbeitet.", MsgBoxStyle.OkOnly, "Übergabestatus setzen/zurücksetzen")

                                FIBU_Detail_show(lFIBprojektnr, lStatus)
                                Me.Cursor = Cursors.Default
                            End If
                        ' Status "2" resets checked rows to "1" and clears date, user, GUID and
                        ' FIBtanimg; the dialog warns that this does not reverse anything in
                        ' accounting.
                        Case "2"
                            If MsgBox("ACHTUNG: Zurücksetzen des Status bewirkt kein Storno in der Buchhaltung", MsgBoxStyle.OkCancel, "Übergabestatus setzen/zurücksetzen") = MsgBoxResult.Ok Then

                                Me.Cursor = Cursors.WaitCursor
                                Dim anzS As Long = 0
                                For i As Long = 1 To UltraGrid1.Rows.Count
                                    If UltraGrid1.Rows(i - 1).Cells("Auswahl").Value = True Then
                                        anzS = anzS + 1
                                        aFIBU = CType(UltraGrid1.Rows(i - 1).Cells("FIBobjekt").Value, GBO.FIBU)
                                        aFIBU.FIBdatum = Nothing
                                        aFIBU.FIBuser = Nothing
                                        aFIBU.FIBgebucht = "1"
                                        aFIBU.FIBguid = ""
                                        aFIBU.FIBtanimg = 0
                                        aFIBU.Update_FIBU_gebucht(aFIBU)
                                        Dim feldbez As String
                                        Select Case aFIBU.FIBkzEA
                                            Case "A"
                                                feldbez = "AR | " &
                                                                                  aFIBU.FIBprojektnr & " | " &
                                                                                  aFIBU._ARKbelegnummer & " | " &
                                                                                  Format(aFIBU._ARKdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube
                                            Case "E"
                                                feldbez = "ER | " &
                                                                                  aFIBU.FIBprojektnr & " | " &
                                                                                  aFIBU._ERerechnungsnr & " | " &
                                                                                  Format(aFIBU._ERdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube

                                            Case "B"
                                                feldbez = "EB | " & "0" & " | " &
                                                                                  aFIBU.FIBvertragsnr & " | " &
                                                                                  Format(aFIBU._ERdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube

                                        End Select
                                        PelvetorLog(feldbez, "FIBU")

                                        PelvetorLog("   * Beleg wurde manuell zurückgesetzt", "FIBU")

                                    End If
                                Next

                                If anzS = 0 Then MsgBox("Kein Beleg ausgewählt.", MsgBoxStyle.OkOnly, "Übergabestatus setzen/zurücksetzen")
                                If anzS > 1 Then MsgBox(anzS & " Belege wurden verarbeitet.", MsgBoxStyle.OkOnly, "Übergabestatus setzen/zurücksetzen")

                                FIBU_Detail_show(lFIBprojektnr, lStatus)
                                Me.Cursor = Cursors.Default
                            End If
                        ' Status "9" applies the same reset as "2", making the rows available for
                        ' handover again, but logs them as provided rather than reset.
                        Case "9"
                            If MsgBox("HINWEIS: Rechnungen werden für Übergabe FIBU bereitgestellt.", MsgBoxStyle.OkCancel, "Übergabestatus setzen/zurücksetzen") = MsgBoxResult.Ok Then
                                Me.Cursor = Cursors.WaitCursor
                                Dim anzS As Long = 0
                                For i As Long = 1 To UltraGrid1.Rows.Count
                                    If UltraGrid1.Rows(i - 1).Cells("Auswahl").Value = True Then
                                        anzS = anzS + 1
                                        aFIBU = CType(UltraGrid1.Rows(i - 1).Cells("FIBobjekt").Value, GBO.FIBU)
                                        aFIBU.FIBdatum = Nothing
                                        aFIBU.FIBuser = Nothing
                                        aFIBU.FIBgebucht = "1"
                                        aFIBU.FIBguid = ""
                                        aFIBU.FIBtanimg = 0
                                        aFIBU.Update_FIBU_gebucht(aFIBU)
                                        Dim feldbez As String
                                        Select Case aFIBU.FIBkzEA
                                            Case "A"
                                                feldbez = "AR | " &
                                                                                  aFIBU.FIBprojektnr & " | " &
                                                                                  aFIBU._ARKbelegnummer & " | " &
                                                                                  Format(aFIBU._ARKdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube
                                            Case "E"
                                                feldbez = "ER | " &
                                                                                  aFIBU.FIBprojektnr & " | " &
                                                                                  aFIBU._ERerechnungsnr & " | " &
                                                                                  Format(aFIBU._ERdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube

                                            Case "B"
                                                feldbez = "EB | " & "0" & " | " &
                                                                                  aFIBU.FIBvertragsnr & " | " &
                                                                                  Format(aFIBU._ERdatum, gDatfmt) & " | " &
                                                                                  aFIBU._ADsube

                                        End Select
                                        PelvetorLog(feldbez, "FIBU")

                                        PelvetorLog("   * Beleg wurde manuell bereitgestellt", "FIBU")

                                    End If
                                Next

                                If anzS = 0 Then MsgBox("Kein Beleg ausgewählt.", MsgBoxStyle.OkOnly, "Übergabestatus setzen/zurücksetzen")
                                If anzS > 1 Then MsgBox(anzS & " Belege wurden verarbeitet.", MsgBoxStyle.OkOnly, "Übergabestatus setzen/zurücksetzen")

                                FIBU_Detail_show(lFIBprojektnr, lStatus)
                                Me.Cursor = Cursors.Default
                            End If
                        ' Any other status of the active row leaves all rows unchanged.
                        Case Else
                    End Select

                    ' aFIBU here is the active row's entry or, after a loop, the last checked
                    ' row's object.
                    If aFIBU.FIBgebucht = "2" Then Exit Sub
                End If

            Case "Aktualisieren"
                FIBU_Detail_show(lFIBprojektnr, lStatus)

            ' The tool key itself is passed on, so Drucken_ERZF decides between invoice, ZF or all
            ' prints.
            Case "Print_RE", "Print_ZF", "Print_ALL"

                If Drucken_ERZF(e.Tool.Key.ToString) = True Then
                    FIBU_Detail_show(lFIBprojektnr, lStatus)
                End If

            Case "Ausgabe"
                ' XML output runs in Ausgabe_xml; the list reloads only when it reports success.
                If Ausgabe_xml() = True Then
                    FIBU_Detail_show(lFIBprojektnr, lStatus)
                End If

        End Select

        ' Leaves before the labels so a normal run does not reach the error handler.
        Exit Sub

ERR_Toolbar_ToolClick:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
        ' Resume clears the error state and jumps to the refresh block, but only when the wait
        ' cursor shows that a status change was running.
        If Me.Cursor Is Cursors.WaitCursor Then Resume REFRESH_Toolbar_ToolClick
        Exit Sub

REFRESH_Toolbar_ToolClick:
        Me.Cursor = Cursors.Default
        FIBU_Detail_show(lFIBprojektnr, lStatus)

    End Sub


    ''' <summary>
    ''' Every column move writes the full grid layout as XML to a file named after this control in
    ''' the user's application path, e.g. a control named FIBU_Detail writes "FIBU_Detail.layout".
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim LayoutFile As String = gUserApplPath & "\" & Me.Name & ".layout"
        ' PropertyCategories.All stores every layout category, not just column order.
        UltraGrid1.DisplayLayout.SaveAsXml(LayoutFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
    End Sub


End Class
