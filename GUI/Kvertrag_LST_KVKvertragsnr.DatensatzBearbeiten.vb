' Lists contract records in a grid and lets the user filter, edit, create, delete, export and mail
' them. A project number, chosen in a dialog or typed in, reloads the list through
' Kvertrag_LST_KVKvertragsnr_show; the buyer box and area box then filter the loaded rows. Grid
' rows map to mKVERTRAGListe by position: the 0-based ListIndex plus one gives the 1-based list
' index, and the same row index is used in dT. Dialogs report back through the global gCmdRC, and
' grid layout and toolbar are saved to per-user XML files named after the control.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid.UltraGridBase
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class Kvertrag_LST_KVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Every column move rewrites the whole layout file, so the saved order always matches the
    ''' screen; controls with the same Name share the file, e.g.
    ''' "&lt;gUserApplPath&gt;\Kvertrag_LST_KVKvertragsnr.layout".
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim filename As String = syKonstanten.gUserApplPath & "\" & Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(filename, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
    End Sub

    ''' <summary>
    ''' The toolbar is saved the same way, to a ".toolbar" file named after the control, each time
    ''' the user customises it.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim filename As String
        filename = syKonstanten.gUserApplPath & "\" & Name & ".toolbar"
        Toolbar.SaveAsXml(filename, True)
    End Sub
    Private Sub txtSUBE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSUBE.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSUBE.SelectAll()
            ' The old Käufer condition is cleared first so conditions do not pile up; an empty box
            ' leaves the column unfiltered, otherwise rows whose buyer contains the text are
            ' shown.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Käufer").FilterConditions.Clear()
            If txtSUBE.Value <> Nothing Then _
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Käufer").FilterConditions.Add(FilterComparisionOperator.Contains, txtSUBE.Value)
        End If
    End Sub

    Private Sub txtSUBE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSUBE.GotFocus
        txtSUBE.SelectAll()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F4 in the project field opens the project dialog just as its editor button does; the key
        ' is still passed to the base class afterwards.
        If keyData = Keys.F4 Then
            If txtPROJEKTNR.Focused Then
                Call txtPROJEKTNR_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtPROJEKTNR_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick
        'Projektauswahl Dialog aufrufen 
        Dim rg As Projekt_SEL_PJname_show
        ' The mouse position is stored in shared globals before the selection dialog is created.
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        rg = New Projekt_SEL_PJname_show
        ' The results are read right after construction; an empty ErgPJname counts as no selection
        ' and leaves field and list unchanged.
        If Len(rg.ErgPJname) <> 0 Then
            Me.txtPROJEKTNR.SelectAll()
            Me.txtPROJEKTNR.Text = CStr(rg.ErgPJprojektnr)
            ' The name is shown with its code in brackets, e.g. "Name (CODE)", and the list is
            ' then reloaded for the chosen project number.
            txtPJNAME.Text = rg.ErgPJname & " (" & rg.ErgPJprojektcode & ")"
            Call Kvertrag_LST_KVKvertragsnr_show(txtPROJEKTNR.Value)
        End If
    End Sub

    Private Sub txtPROJEKTNR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPROJEKTNR.KeyDown
        ' With gTHpgm set, the keystroke is suppressed so the field cannot be typed into, but the
        ' checks below still run.
        If gTHpgm Then e.SuppressKeyPress = True
        ' A blank or "0" entry is normalised to 0, the value that stands for all projects.
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If

        If e.KeyCode = Keys.Enter Then
            txtPROJEKTNR.SelectAll()
            ' A positive number must resolve to a project name; an empty name shows a message and
            ' skips the reload, so the old list stays.
            If txtPROJEKTNR.Value > 0 Then
                txtPJNAME.Text = PROJEKT.GetF_PJname(txtPROJEKTNR.Value)
                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                    Exit Sub
                End If
            Else
                txtPJNAME.Text = "(alle)"
            End If
            Call Kvertrag_LST_KVKvertragsnr_show(txtPROJEKTNR.Value)
        End If
    End Sub
    Private Sub txtPROJEKTNR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPROJEKTNR.GotFocus
        txtPROJEKTNR.SelectAll()
    End Sub

    ''' <summary>
    ''' Leaving the field applies the same normalisation, so it is never left blank.
    ''' </summary>
    Private Sub txtPROJEKTNR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPROJEKTNR.Leave
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If
    End Sub

    Private Sub txtBereich_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBereich.ValueChanged
        Try
            UltraGrid1.BeginUpdate()
            ' The area filter is rebuilt from scratch on every change; DataValue "0" means no area
            ' filter.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Clear()
            If Not (txtBereich.SelectedItem Is Nothing) Then
                If txtBereich.SelectedItem.DataValue <> "0" Then
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, txtBereich.SelectedItem.DataValue)
                    ' If the code lookup for the area returns text, the Grundbuch column is
                    ' relabelled "Kaufpreisfälligkeit", otherwise its normal caption is restored;
                    ' with "0" the last caption stays.
                    If GBO.A_BO.LadeCodebezeichnung_3("BEREICH", CStr(CheckDBNull(txtBereich.SelectedItem.DataValue, syKonstanten.enumObjectType.StringType)), "A") <> "" Then
                        UltraGrid1.DisplayLayout.Bands(0).Columns("Grundbuch").Header.Caption = "Kaufpreisfälligkeit"
                        UltraGrid1.DisplayLayout.Bands(0).Columns("Grundbuch").ColumnChooserCaption = "Kaufpreisfälligkeit"
                    Else
                        UltraGrid1.DisplayLayout.Bands(0).Columns("Grundbuch").Header.Caption = "Grundbuch"
                        UltraGrid1.DisplayLayout.Bands(0).Columns("Grundbuch").ColumnChooserCaption = "Grundbuch"
                    End If

                End If
            End If
        Catch
        Finally
            ' Any exception is discarded, and EndUpdate in Finally still resumes grid painting
            ' after BeginUpdate.
            UltraGrid1.EndUpdate()
        End Try
    End Sub


#Region "Export UltraGridExcelExporter"

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Excel cells get the same format string as the grid column, so numbers and dates look the
        ' same.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Bitmap columns are skipped, as the images cannot be written as cell values.
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported

        ' Empty cells have no value and are skipped; boolean text "False" becomes an empty cell
        ' and "True" becomes "x".
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If
    End Sub

#End Region


    Private Sub Update_Record(ByVal nModus As String)
        Dim r As New KVERTRAG
        Dim rc As Long
        Dim lKVKvgfnummer As String

        ' "UPD" opens the active row in the detail form; any other mode opens the new-record form.
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", vbCritical + vbOKOnly, "Update_Record")
                Exit Sub
            End If
            ' ListIndex is 0-based and the list 1-based, e.g. ListIndex 4 gives Get_KVERTRAG(5).
            rc = CInt(UltraGrid1.ActiveRow.ListIndex) + 1
            r = mKVERTRAGListe.Get_KVERTRAG(rc)
            rc = r.KVKvertragsnr
            ' The record is read again by its contract number, so the dialog gets stored data
            ' rather than the list copy.
            r = r.Read_KVERTRAG(rc)
            Dim KVE As KVERTRAG_Args
            KVE = New KVERTRAG_Args(r)
            Dim W As New FormWindow
            Dim Det As New KVERTRAG_DTL
            Det.KVERTRAG_DTL_show("", KVE)
            W.Controls.Add(Det)
            If nModus = "UPD" Then
                W.Text = "   Ändern"
            End If
            ' gSec "1" overrides the title with "Anzeige" after "Ändern" was set.
            If gSec = "1" Then
                W.Text = "   Anzeige"
            End If
            W.ShowDialog()
            W.Dispose()
        Else
            rc = 0
            ' A record read with number 0 is the starting point for the new contract.
            r = r.Read_KVERTRAG(rc)
            Dim KVE As KVERTRAG_Args
            KVE = New KVERTRAG_Args(r)
            Dim Wn As New FormWindow
            Dim Det As New KVERTRAG_NEW
            ' The new form receives the current project filter lKVKprojektnr.
            Det.KVERTRAG_NEW_show("", KVE, 0, lKVKprojektnr)
            Wn.Controls.Add(Det)
            If nModus = "NEW" Then
                Wn.Text = "   Neuanlage"
            End If
            Wn.ShowDialog()
            Wn.Dispose()
            ' The document name set by the new form is kept, so it can be opened for viewing after
            ' the list reload.
            lKVKvgfnummer = Det.KVdokument
        End If
        ' The list is reloaded only when the dialog set gCmdRC to "ok".
        If gCmdRC = "ok" Then
            Call Kvertrag_LST_KVKvertragsnr_show(lKVKprojektnr)
        End If
        If lKVKvgfnummer <> "" Then
            Call P_OpenFile(lKVKvgfnummer, "VIEW")
        End If

    End Sub

    Private Sub Delete_Record()
        ' With gTHpgm set, deleting exits without a message; otherwise gSec must be "2".
        If gTHpgm Then Exit Sub
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung KVERTRAG")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", vbCritical + vbOKOnly, "Fehler in ToolBar")
        Else
            Dim r As New KVERTRAG
            r = mKVERTRAGListe.Get_KVERTRAG(CInt(UltraGrid1.ActiveRow.ListIndex) + 1)
            rC = MsgBox("Kaufvertrag » " & CStr(r.KVKvertragsnr) & " « löschen?", vbYesNo, "Löschen bestätigen")
            If rC = vbYes Then
                ' A False return aborts before the list is reloaded.
                If GBO.A_BO.Kaufvertrag_löschen(r.KVKvertragsnr) = False Then Exit Sub 'Sperreintrag KVvgnummer, andere Benutzer ausgeloggt
                'lschen aus KAUFSUBE erledigt
                'Grid updaten
                Call Kvertrag_LST_KVKvertragsnr_show(lKVKprojektnr)
                ' Contract number 0 is sent with the click event after the reload, so listeners
                ' see that no contract is selected.
                r.KVKvertragsnr = 0
                Dim e As New KVERTRAG_Args(r)
                RaiseEvent Kvertrag_LST_KVKvertragsnr_Click(Me, e)
            End If
        End If

    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Delete removes the active row's record and Enter opens it for editing; without an active
        ' row both keys are ignored.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Call Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then
            'Ändern aufrufen
            Call Update_Record("UPD")
        End If

    End Sub

    Private Sub Send_Document(ByVal nFormat As String)
        Dim Dok As New GFALL
        Dim id As ArrayList
        Dim GFListe As ArrayList
        id = New ArrayList
        GFListe = New ArrayList
        'prüfen ob OUTLOOK verfügbar
        If CHeckOutlook(False) = False Then Exit Sub
        'prüfen ob Kaufvertrag existiert
        Dim rV As New KVERTRAG
        rV = mKVERTRAGListe.Get_KVERTRAG(CInt(UltraGrid1.ActiveRow.ListIndex) + 1)
        ' The first address number is always a recipient; the second only when non-zero.
        id.Add(rV.KVKadnr)
        If rV.KVKadnr2 <> 0 Then id.Add(rV.KVKadnr2)
        Dim ra As New Kaufvertrag_aufbereitet(rV.KVKvertragsnr, "TH")
        Dim eM As New MSGparms
        With eM
            .Projektnr = rV.KVKprojektnr
            .Einheit1 = ra.kaTopsWfirst
            .Einheit1Art = ra.kaTopsWfirstArt
            .Einheit2 = ra.kaTopsTGfirst
            .Einheit2Art = ra.kaTopsTGfirstArt
        End With
        'GFALL default
        Dok = Dok.Read_GFALL(rV.KVKkvgfnummer)
        If Not (Dok Is Nothing) Then
            GFListe = GBO.A_BO.GFdok2Mail(Dok.GFAstoreid, nFormat, GFListe, True, "")
        End If
        'SecondaryStores
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        Dim lstKV23STORE As New MIVILORListe
        ' Further stored documents linked to the contract by DVKvertragsnr are offered in a
        ' selection dialog when any exist.
        lstKV23STORE.Load_MIVILOR_Liste("KV", "", "WHERE DVKvertragsnr =" & rV.KVKvertragsnr & " ORDER BY DVKstoreid")
        If lstKV23STORE.Count_MIVILOR > 0 Then
            Dim dokümentauswählen_show As New Dokumente_auswählen_show(lstKV23STORE, 0, "")
            ' "exit" from the selection dialog cancels the whole send, including the main document
            ' already collected.
            If syKonstanten.gCmdRC = "exit" Then Exit Sub
            ' The loop counts from 1 while xST is read 0-based, hence Item(i - 1).
            For i As Long = 1 To dokümentauswählen_show.xST.Count
                GFListe = GBO.A_BO.GFdok2Mail(dokümentauswählen_show.xST.Item(i - 1).ststoreid, nFormat, GFListe, True, "")
            Next i
        End If
        ' Without any attachment no mail window opens.
        If GFListe.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Kaufvertrag senden")
            Exit Sub
        End If
        Dim W As New FormWindow
        Dim eMn As New eMailversand
        W.BringToFront()
        eMn.eMailversand_show(Me, "MAILWL", rV.KVKprojektnr, id, Nothing, GFListe, "Kaufvertrag " & rV._ADsube, "MG:0", "", Nothing, 0, "", eM)
        W.Controls.Add(eMn)
        W.Text = "   Mailversand"
        W.BringToFront()
        W.ShowDialog()
        W.Dispose()

    End Sub

    ''' <summary>
    ''' The active row's contract is reloaded from the database and its payment columns written back
    ''' into dT at the same 0-based row, with no full reload.
    ''' </summary>
    Public Sub Update_KVERTRAG_in_View()
        Dim rC As Long
        Dim r As New KVERTRAG
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        rC = CInt(UltraGrid1.ActiveRow.ListIndex) + 1
        r = mKVERTRAGListe.Get_KVERTRAG(rC)
        Dim rv As New KVERTRAGListe
        rv.Load_KVERTRAG_Liste("", "WHERE KVKvertragsnr = " & r.KVKvertragsnr)
        ' Amounts are formatted with thousands separators and two decimals under the current
        ' culture, e.g. 12345.6 gives "12,345.60" with English separators.
        dT.Rows(rC - 1).Item("bezahlt Kunde") = Format(rv.Get_KVERTRAG(1)._ZahlungKunde, "#,###,##0.00")
        dT.Rows(rC - 1).Item("bezahlt Treuhaender") = Format(rv.Get_KVERTRAG(1)._ZahlungTH, "#,###,##0.00")
        ' The open amount is gross minus customer payments, unformatted, e.g. 100000 − 25000 =
        ' 75000.
        dT.Rows(rC - 1).Item("offen Kunde") = rv.Get_KVERTRAG(1).KVKbruttoRE - rv.Get_KVERTRAG(1)._ZahlungKunde
    End Sub

    ''' <summary>
    ''' Maps "J" to "ja" and "N" to "nein"; any other input, including Nothing or lower case, gives
    ''' an empty string.
    ''' </summary>
    Private Function JaNein(ByVal JN As String) As String
        Select Case JN
            Case "J"
                Return "ja"
            Case "N"
                Return "nein"
            Case Else
                Return ""
        End Select
    End Function

End Class
