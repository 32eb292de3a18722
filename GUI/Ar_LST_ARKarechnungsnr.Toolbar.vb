' Handles the toolbar and grid mouse actions of the outgoing-invoice list control. The selected
' grid row is mapped to an AR object through mARListe.Get_AR, using the row's zero-based ListIndex
' plus one. Results go to other screens by raising Ar_LST_ARKarechnungsnr_Click with an AR_Args. A
' double-click on a document cell and the following row double-click are linked by the
' DocumentClick flag.
Imports GBO
Imports VELLENIA.Systemfunktionen
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid


Partial Public Class Ar_LST_ARKarechnungsnr
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Dispatches on the tool key. Most write actions need gSec to equal "2". The payment and
    ''' write-off actions check the user right "USRberar" through A_BO.ChkUSRber instead.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        ' Any runtime error in any branch jumps to Err_. This includes a bad CLng or CDate
        ' conversion under "Aktualisieren". The error's number and description are shown in a
        ' message box, and the procedure ends.
        On Error GoTo Err_

        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Ausgangsrechnungen")
                    Exit Sub
                End If
                ' A new invoice needs a project. A project number of 0 means none is selected.
                If lARKprojektnr = 0 Then
                    MsgBox("Kein Projekt ausgewählt", MsgBoxStyle.Critical, "Ausgangsrechnungen")
                    Exit Sub
                End If
                Update_Record("NEW")
            Case "Sofortfaktura"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Ausgangsrechnungen")
                    Exit Sub
                End If
                Update_Record("SOFORT")
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Ausgangsrechnungen")
                    Exit Sub
                End If
                Update_Record("UPD")
            Case "Kopieren"
                Copy_Record()
            Case "Löschen"
                Delete_record()
            Case "Spalten"
                ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case "Export"
                ' The dialog starts in the user's temp folder with a default name, so pressing OK
                ' right away writes there.
                SaveFileDialog1.InitialDirectory = (gUserApplPath & "\temp")
                SaveFileDialog1.FileName = (gUserApplPath & "\temp\Ausgangsrechnungen.xlsx")
                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then
                        Exit Sub
                    End If
                    ' The check ignores case, so a name ending in ".XLSX" keeps its extension.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) + ".xlsx"
                    End If
                    ' The Excel2007 workbook format matches the .xlsx extension enforced above.
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' The file is opened for viewing only if it exists after the export.
                    If FileExists(SaveFileDialog1.FileName) Then
                        P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                    Else
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If

            Case "Zahlungseingang"
                ' hier Zahlungseingang buchen, daher kein Update_record
                If A_BO.ChkUSRber(gWinUser, "USRberar") = False Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Ausgangsrechnungen")
                    Exit Sub
                End If
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Ausgangsrechnungen")
                    Exit Sub
                End If
                Dim AR As New AR
                ' For example, the first grid row has ListIndex 0 and maps to Get_AR(1).
                AR = mARListe.Get_AR(UltraGrid1.ActiveRow.ListIndex + 1)

                Dim mZLG As New GBO.ZAHLUNG
                Dim mZLR_Args As New ZAHLUNG_Args(mZLG)
                Dim objFrmWindow As New FormWindow
                Dim objZLGDTL As New Zahlung_DTL
                ' The dialog receives the invoice number and invoice type so the new payment is
                ' tied to this invoice. mZLG starts empty and is handed over inside mZLR_Args.
                objZLGDTL.ZAHLUNG_DTL_show("", mZLR_Args, AR.ARKarechnungsnr, AR.ARKrechart)
                objFrmWindow.Controls.Add(objZLGDTL)
                objFrmWindow.Text = "   Neuanlage"
                objFrmWindow.ShowDialog()
                objFrmWindow.Dispose()

                ' The payment dialog reports its outcome through the global gCmdRC. Only "ok"
                ' notifies listeners, so a cancelled dialog leaves other views as they are.
                If gCmdRC = "ok" Then
                    Dim e1 As New AR_Args(AR)
                    RaiseEvent Ar_LST_ARKarechnungsnr_Click(Me, e1)
                End If

            Case "Ausbuchen"
                ' hier Zahlungseingang buchen, daher kein Update_record
                If A_BO.ChkUSRber(gWinUser, "USRberar") = False Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Ausgangsrechnungen")
                    Exit Sub
                End If
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Ausgangsrechnungen")
                    Exit Sub
                End If
                Dim mAR As New AR
                mAR = mARListe.Get_AR(UltraGrid1.ActiveRow.ListIndex + 1)
                ' An open amount of 0 means there is nothing left to write off. The confirmation
                ' below is then skipped.
                If mAR.ARKoffen = 0 Then
                    MsgBox("Rechnung ist nicht offen.", MsgBoxStyle.OkOnly, "Ausgangsrechnungen")
                    Exit Sub
                End If
                ' The amount is formatted with grouping and two decimals in the current culture.
                ' For example, 1234.5 becomes 1,234.50 with English separators.
                If MsgBox("Offenen Betrag  " & mAR.ARKoffen.ToString("###,###,##0.00") & "  ausbuchen?", MsgBoxStyle.YesNo, "Ausgangsrechnungen") = MsgBoxResult.No Then Exit Sub

                Dim mZLG As New GBO.ZAHLUNG
                With mZLG
                    ' The write-off is stored as a payment of kind "K" with a new record ID. It
                    ' covers the full open amount, is dated today, and copies project, contract
                    ' and both address numbers from the invoice.
                    .ZLGzahlungsnr = GBO.A_BO.GetNewRecordID("ZLG")
                    .ZLGarechnungsnr = mAR.ARKarechnungsnr
                    .ZLGprojektnr = mAR.ARKprojektnr
                    .ZLGvertragsnr = mAR.ARKvertragsnr
                    .ZLGart = "K"
                    .ZLGbetrag = mAR.ARKoffen
                    .ZLGdatum = Now.Date
                    .ZLGtext = "ausgebucht"
                    .ZLGadnr = mAR.ARKadnr
                    .ZLGadnr2 = mAR.ARKadnr2

                    ' The record passes itself to Insert_ZAHLUNG.
                    .Insert_ZAHLUNG(mZLG)
                End With

                ' anderen Restbetrag der Rechnungen mit gleichem Gutschriftkennzeichen berechnen
                A_BO.AR_BetragOffen(mAR.ARKarechnungsnr)
                Dim e1 As New AR_Args(mAR)
                RaiseEvent Ar_LST_ARKarechnungsnr_Click(Me, e1)

            Case "Senden_Kunde"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Ausgangsrechnungen")
                    Exit Sub
                End If
                ' Unlike Senden_PDF and Senden_WORD, these send actions check only the permission
                ' here. The recipient kind, "Kunde" or "Bank", is passed on to Send_Document_AR.
                Send_Document_AR("Kunde")

            Case "Senden_Bank"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Ausgangsrechnungen")
                    Exit Sub
                End If
                Send_Document_AR("Bank")


            Case "Senden_PDF"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Ausgangsrechnungen")
                    Exit Sub
                End If
                ' "PDF" and "ORIG" select which form of the document Send_Document sends.
                Send_Document("PDF")

            Case "Senden_WORD"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Ausgangsrechnungen")
                    Exit Sub
                End If
                Send_Document("ORIG")

            Case "Filter löschen"
                ' BeginUpdate and EndUpdate suspend grid painting, so the grid redraws once after
                ' the filters are cleared.
                UltraGrid1.BeginUpdate()
                ' The range text is saved, blanked during the filter reset, and then restored, so
                ' the box still shows the same value afterwards.
                Dim sBereich As String = txtBereich.Text
                txtBereich.Text = ""

                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

                txtBereich.Text = sBereich
                UltraGrid1.EndUpdate()

            Case "Wiedervorlage"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Ausgangsrechnungen")
                    Exit Sub
                End If
                Dim mAR As New AR
                mAR = mARListe.Get_AR(UltraGrid1.ActiveRow.ListIndex + 1)
                ' A reminder is tied to the invoice's document number, so an invoice with
                ' ARKgfnummer 0 cannot get one.
                If mAR.ARKgfnummer = 0 Then
                    MsgBox("Kein Rechnungsdokument zugeordnet.", MsgBoxStyle.Critical, "Wiedervorlage")
                    Exit Sub
                End If
                ' Hinweis für Wiedervorlage aufbereiten
                Dim mText As String = mAR._ADsube & " | Ausgangsrechnung " & mAR.ARKarechnungsnr
                Dim mWV_Args As New WIEDERVORLAGE_Args(Nothing)
                Dim objFrmWindow As New FormWindow
                Dim objWVDTL As New WIEDERVORLAGE_DTL

                objWVDTL.WIEDERVORLAGE_DTL_show("", mWV_Args, "G", gWinUser, Today, mText, "",
                              mAR.ARKgfnummer, 0, mAR.ARKprojektnr, "", mAR.ARKadnr, 0, Nothing)
                objFrmWindow.Controls.Add(objWVDTL)
                objFrmWindow.Text = "   " & "Wiedervorlage"
                objFrmWindow.ShowDialog()
                objFrmWindow.Dispose()

            Case "Aktualisieren"
                ' The leave handler runs first with no sender or event arguments. The list is then
                ' reloaded from the project number and date boxes.
                Call txtPROJEKTNR_Leave(Nothing, Nothing)
                Call Ar_LST_ARKarechnungsnr_show(CLng(txtPROJEKTNR.Value), CDate(txtREDAT.Value))

        End Select

        ' Without this exit, normal completion would fall through into the error handler.
        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in ToolBar")

    End Sub

    Private Sub UltraGrid1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseClick
        ' Hit-tests the click position and walks up to the enclosing row element. Clicks on
        ' headers, scrollbars or empty space find none and are ignored.
        Dim row As RowUIElement = TryCast(UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(RowUIElement)), RowUIElement)
        If row Is Nothing Then
            Return
        End If

        Dim lRecordnumber As Long
        Dim mAR As New GBO.AR
        ' As with the toolbar actions, the zero-based ListIndex is shifted by one for Get_AR.
        lRecordnumber = row.Row.ListIndex + 1
        mAR = mARListe.Get_AR(lRecordnumber)

        Dim e1 As New AR_Args(mAR)
        RaiseEvent Ar_LST_ARKarechnungsnr_Click(Me, e1)
    End Sub

    ''' <summary>
    ''' The AR record is taken from the active row, not from e.Cell.Row. Setting DocumentClick lets
    ''' the row double-click handler skip opening the edit form for this same double-click, if it
    ''' runs after this handler.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        If e.Cell.Column.Key = "AR" Then
            If e.Cell.Text <> "" Then
                DocumentClick = True
                Dim mAR As New AR
                mAR = mARListe.Get_AR(UltraGrid1.ActiveRow.ListIndex + 1)
                ' The "AR" column opens the linked document through its document number and
                ' position.
                A_BO.ShowGfallDocument(mAR.ARKgfnummer, mAR.ARKgfnrpos)

            End If
        End If

        If e.Cell.Column.Key = "ARdoc" Then
            If e.Cell.Text <> "" Then
                DocumentClick = True
                Dim mAR As New AR
                mAR = mARListe.Get_AR(UltraGrid1.ActiveRow.ListIndex + 1)
                Dim mMIVILOR As New MIVILOR
                ' The "ARdoc" column looks up the stored file by ARKstoreid2. If no record is
                ' found, nothing opens. Otherwise the stored file name is appended to gFilePath
                ' and opened for viewing.
                mMIVILOR = mMIVILOR.Read_MIVILOR(mAR.ARKstoreid2)
                If mMIVILOR Is Nothing Then
                    Exit Sub
                End If
                P_OpenFile(gFilePath & mMIVILOR.STfilename, "VIEW")
            End If
        End If

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' The flag is consumed and reset, so only the double-click that opened a document skips
        ' the edit. A later row double-click opens the edit form again.
        If DocumentClick Then
            DocumentClick = False
            Exit Sub
        End If
        Update_Record("UPD")
    End Sub

End Class
