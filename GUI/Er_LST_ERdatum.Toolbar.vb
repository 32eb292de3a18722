' Handles the toolbar of a user control that lists incoming invoices for a project: each tool key
' starts a create, change, rebook, delete, export, send, payment-advice mail, filter reset,
' follow-up or refresh action. The grid's active row is mapped to an invoice in mERListe, and the
' shared global gCmdRC carries the outcome of the dialogs that are opened. InitLayout rebuilds the
' "G:" template buttons, which must exist before the click handler can create a business case from
' one. Moving a grid column saves the whole grid layout.
Imports System.Windows.Forms
Imports CD = GCON.cDatenbank
Imports UI = GCON.cUserInterface
Imports SY = VELLENIA.syKonstanten
Imports FU = VELLENIA.syFunktionen
Imports PR = GCON.cProjekt
Imports MA = GCON.cMA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports VELLENIA.Systemfunktionen

Partial Public Class Er_LST_ERdatum
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fixed keys are dispatched in the Select Case. Template buttons have generated keys, so they
    ''' are checked afterwards by their "G:" prefix; a fixed key never starts with "G:", so only one
    ''' of the two parts acts on a click.
    ''' </summary>
    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        ' Any runtime error in any branch jumps to Fehler, which shows the error number and
        ' description and ends the handler.
        On Error GoTo Fehler

        Dim selectedTool As String
        Dim msg As String
        selectedTool = e.Tool.Key


        Select Case selectedTool

            Case "Neu"

                ' Zero in lERprojektnr means no project is selected, so no new invoice can be
                ' created.
                If lERprojektnr = 0 Then
                    MsgBox("Kein Projekt ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                ' Only the security value "2" may create or change records; any other value gets a
                ' notice and nothing is changed.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ER")
                    Exit Sub
                End If

                Update_Record("NEW")

            Case "Ändern"

                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ER")
                    Exit Sub
                End If

                Update_Record("UPD")

            Case "Schnellerfassung"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim mER As New GBO.ER
                ' Grid rows are 0-based but Get_ER is called 1-based, so ListIndex 0 reads the
                ' first invoice.
                mER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)
                If mER.ERwvnr Then
                    MsgBox("Umbuchen/Kopieren ist nur für Eingangsrechnungen" & vbCrLf & _
                       "ohne Werkvertrag möglich.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in ToolBar")
                    Exit Sub
                End If


            Case "Umbuchen"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim mER As New GBO.ER
                mER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)
                ' ERwvnr is tested as a Boolean, so any nonzero contract number blocks rebooking.
                If mER.ERwvnr Then
                    MsgBox("Umbuchen/Kopieren ist nur für Eingangsrechnungen" & vbCrLf & _
                       "ohne Werkvertrag möglich.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim ER_umbuchen As New GUI.ER_umbuchen_show(mER)

                ' The list is reloaded with the stored project, date and address only when the
                ' shared gCmdRC holds "ok".
                If gCmdRC = "ok" Then
                    Call Er_LST_ERdatum_show(lERprojektnr, lERdatum, lERadnr)
                End If

            Case "Löschen"
                Delete_record()

            Case "Spalten"

                Call ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Me.Toolbar.Visible = True
                Me.Toolbar.Toolbars.Item("Toolbar").Visible = True

            Case "Export"

                ' The save dialog starts in the user's temp folder and suggests a fixed file name
                ' there.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Eingangsrechnungen.xlsx"
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If (SaveFileDialog1.FileName = Nothing) Then Exit Sub
                    ' EndsWith ignores case here, so a name ending in ".XLSX" is kept as chosen.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", System.StringComparison.OrdinalIgnoreCase) Then SaveFileDialog1.FileName = [String].Concat(Trim(SaveFileDialog1.FileName), ".xlsx")
                    ' The Excel2007 workbook format matches the ".xlsx" extension enforced above.
                    UltraGridExcelExporter1.Export(Me.UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' The file is opened for viewing only if the export actually wrote it.
                    If Not FileExists(SaveFileDialog1.FileName) Then Exit Sub

                    P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If

            Case "Senden_PDF"

                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Call Send_Document("PDF")

            Case "Senden_WORD"

                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                ' "ORIG" sends the original document, while the branch above sends it as "PDF".
                Call Send_Document("ORIG")

            Case "Senden_Zahlungsavis"

                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim ERObj As New GBO.ER
                ERObj = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)
                ' A zero ERstoreid means no payment release document is stored, so no advice can
                ' be sent.
                If ERObj.ERstoreid = 0 Then
                    MsgBox("Zahlungsfreigabe ist noch nicht erfolgt.", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim mAdr As New GBO.Adresse_aufbereitet(ERObj.ERadnr, "P", False, True)

                ' The body names the payment date and adds a table with invoice number, date and
                ' amount. The amount uses "#,###,##0.00" with the current culture's separators, so
                ' 1234.5 shows with thousands grouping and two decimals.
                Dim MailBody As String = "<br><nbsp>Ihre u.a. Rechnung werden wir am " & ERObj.ERdatbezahlt.ToShortDateString() & " begleichen.<br><nbsp><br>" & _
                "<table border = " & gAZ & "1" & gAZ & " style=" & gAZ & "MARGIN-TOP: 0px; FONT-SIZE: " & gMailFontSize & "pt; MARGIN-BOTTOM: 0px; COLOR: #000000; FONT-FAMILY:" & gMailFont & gAZ & ">" & _
                HtmlTabZeile("Rechnung", ERObj.ERerechnungsnr) & _
                HtmlTabZeile("vom", ERObj.ERdatum.ToShortDateString) & _
                HtmlTabZeile("Zahlungsbetrag", Format(ERObj.ERzahlbetrag, "#,###,##0.00")) & _
                "</table>"
                Dim MailBodyText As String
                ' If the user's signature file exists, the body is merged into it, with the
                ' salutation passed along; otherwise a plain HTML wrapper with the global mail
                ' font is built.
                If FileExists(GBO.A_BO.gUSR.USRmailsig) Then
                    MailBodyText = BodyMerge(SigFileRead(GBO.A_BO.gUSR.USRmailsig, mAdr.aaAnrede & "$$$$"), MailBody)
                Else
                    MailBodyText = "<HTML><BODY><p style=" & gAZ & "margin-bottom:0pt; margin-top:0pt; font-size:" & gMailFontSize & "pt;  FONT-FAMILY:" & gMailFont & gAZ & ">" & MailBody & "</p></BODY></HTML>"
                End If


                Dim pdffilelist As New ArrayList
                ' Both stored documents are collected into the same list, so the first is at index
                ' 0 and the second at index 1.
                pdffilelist = GBO.A_BO.GFdok2Mail(ERObj.ERstoreid, "PDF", pdffilelist, True, "")
                pdffilelist = GBO.A_BO.GFdok2Mail(ERObj.ERstoreid2, "PDF", pdffilelist, True, "")

                Dim tmpfilelist As New ArrayList
                tmpfilelist.Add(pdffilelist(0).STfileorig)
                ' The second attachment is added only when ERstoreid2 is set; the first is always
                ' expected in pdffilelist(0).
                If ERObj.ERstoreid2 > 0 Then tmpfilelist.Add(pdffilelist(1).STfileorig)
                ' The subject is the project number, a hyphen and the project name followed by " -
                ' Zahlungsavis".
                Call SendEmail(ERObj.ERprojektnr, 0, 0, ERObj.ERadnr, mAdr.aaEmail, "", "", ERObj.ERprojektnr & "-" & ERObj._PJname & " - Zahlungsavis", MailBodyText, tmpfilelist, "MG:0", "", "0", True, "", "0", "", "", "", "", Nothing)

            Case "Filter löschen"
                ' BeginUpdate and EndUpdate keep the grid from redrawing while filters are
                ' cleared.
                UltraGrid1.BeginUpdate()
                Dim tmpBereich As String = txtBereich.Text
                txtBereich.Text = ""
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                ' The area text is written back, so clearing the column filters does not lose the
                ' area selection.
                txtBereich.Text = tmpBereich
                UltraGrid1.EndUpdate()

            Case "Wiedervorlage"

                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim ERObj As New GBO.ER
                ERObj = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)
                Dim gfnummer As Long
                gfnummer = ERObj.ERgfnummer2

                ' Zero in ERgfnummer2 means no invoice document is linked, so no follow-up can be
                ' attached.
                If gfnummer = 0 Then
                    MsgBox("Kein Rechnungsdokument zugeordnet.", MsgBoxStyle.Critical, "Wiedervorlage")
                    Exit Sub
                End If

                Dim wvText As String
                wvText = ERObj._ADsube & " | Eingangsrechnung " & ERObj.ERerechnungsnr

                Dim WV_Args As New WIEDERVORLAGE_Args(Nothing)
                Dim FensterInhalt As New FormWindow
                Dim ctlWVToDo As New WIEDERVORLAGE_DTL
                ' The follow-up is created for the current Windows user and today's date, and its
                ' text is built from _ADsube and the invoice number.
                ctlWVToDo.WIEDERVORLAGE_DTL_show("", WV_Args, "G", gWinUser, Today, wvText, "", gfnummer, 0, ERObj.ERprojektnr, "", ERObj.ERadnr, 0, Nothing)
                FensterInhalt.Controls.Add(ctlWVToDo)
                FensterInhalt.Text = "   Wiedervorlage"
                FensterInhalt.ShowDialog()
                ' The modal window is disposed once it closes, so each follow-up uses a fresh
                ' window.
                FensterInhalt.Dispose()

            Case "Aktualisieren"
                ' Refresh re-runs the project field's leave handler, rebuilds the template buttons
                ' and reloads the list from the project and date fields.
                Call txtPROJEKTNR_Leave(Nothing, Nothing)

                InitLayout()

                Er_LST_ERdatum_show(txtPROJEKTNR.Value, txtREDAT.Value, lERadnr)

        End Select

        If e.Tool.Key.StartsWith("G:") Then

            ' "G:X" is the placeholder shown when no templates exist, so it does nothing.
            If e.Tool.Key = "G:X" Then Exit Sub

            Dim ERObj As New GBO.ER
            Dim gfnummer As Long

            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If

            ERObj = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)

            Dim mGF As New GBO.GFALL
            ' A new business case gets a fresh ID, and its category, template number and caption
            ' come from the SharedProps set in InitLayout.
            gfnummer = GBO.A_BO.GetNewRecordID("GF")
            mGF.GFgfnummer = gfnummer
            mGF.GFkategorie = e.Tool.SharedProps.Tag
            mGF.GFgfvorlagenr = e.Tool.SharedProps.AccessibleName
            mGF.GFbezeichnung = e.Tool.SharedProps.Caption
            mGF.GFprojektnr = ERObj.ERprojektnr
            mGF.GFwvertragsnr = ERObj.ERwvnr
            mGF.GFerposnr = ERObj.ERposnr
            mGF.GFsortierung = "0"
            mGF.GFstatus = "PGM"
            mGF.GFlink = "ER"
            mGF.GFvbez = mGF.GFbezeichnung
            mGF.Insert_GFALL(mGF)
            ' The record is read back after the insert, so the dialog works on the stored values.
            mGF = mGF.Read_GFALL(gfnummer)

            Dim GFALL_Args As New GFALL_Args(mGF)
            Dim FensterInhalt As New FormWindow
            Dim ctlGFDOk As New GFALL_DTL
            Call ctlGFDOk.GFALL_DTL_show("", GFALL_Args, True)
            FensterInhalt.Controls.Add(ctlGFDOk)
            FensterInhalt.Text = "   Neuanlage"
            FensterInhalt.ShowDialog()
            FensterInhalt.Dispose()

            ' If the dialog returns "exit", the business case that was just inserted is deleted
            ' again.
            If gCmdRC = "exit" Then GBO.A_BO.Geschäftsfall_löschen(gfnummer, 0)

            ' A document produced by the dialog is opened for viewing, with a wait cursor while it
            ' opens.
            If ctlGFDOk.GFdokument <> "" Then
                Me.Cursor = Cursors.WaitCursor
                FU.P_OpenFile(ctlGFDOk.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If

        End If
        Exit Sub

Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    ''' <summary>
    ''' Rebuilds the template buttons: old "G:" tools are removed, then one button per template row
    ''' from LadeGeschäftsfälle_Kontextmenü is added to the toolbar and to the GFALL popup.
    ''' </summary>
    Sub InitLayout()

        'NeueSubToolbar-Menüpunkte GF' einfügen
        Try

            Dim mRechnungPopup As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Me.Toolbar.Tools("GFALL")
            Dim Button As Infragistics.Win.UltraWinToolbars.ButtonTool
            Dim mVorlagen As New DataTable


            ' The loop runs backwards because RemoveAt shifts later items; with 5 tools it checks
            ' indices 4 down to 0.
            For i As Integer = Toolbar.Tools.Count To 1 Step -1
                If Toolbar.Tools(i - 1).Key.StartsWith("G:") Then Toolbar.Tools.RemoveAt(i - 1)
            Next

            ' The popup is emptied before refilling, so repeated calls do not duplicate entries.
            mRechnungPopup.Tools.Clear()

            ' Templates are loaded for "EE", the current project and the area field.
            mVorlagen = GBO.A_BO.LadeGeschäftsfälle_Kontextmenü("EE", lERprojektnr, txtBereich.Value)
            If mVorlagen.Rows.Count > 0 Then
                For i As Integer = 1 To mVorlagen.Rows.Count
                    ' Keys follow row order, G:1 to G:n, so a key stays valid only until the next
                    ' rebuild.
                    Button = New Infragistics.Win.UltraWinToolbars.ButtonTool("G:" & i.ToString)
                    Button.SharedProps.Caption = mVorlagen.Rows(i - 1)("Bezeichnung")
                    Button.SharedProps.AccessibleName = mVorlagen.Rows(i - 1)("Vorlage")
                    Button.SharedProps.Tag = mVorlagen.Rows(i - 1)("Kategorie")
                    Dim mVorlagedokument = mVorlagen.Rows(i - 1)("Vorlagedokument").ToString
                    ' The icon comes from the text after the last dot; a name with no dot yields
                    ' -1 + 1 = 0, so the whole name is used.
                    Button.SharedProps.AppearancesSmall.Appearance.Image = FU.GetFileIcon(mVorlagedokument.Substring(mVorlagedokument.LastIndexOf(".") + 1))
                    Toolbar.Tools.Add(Button)
                    mRechnungPopup.Tools.AddTool("G:" & i.ToString)
                Next
            Else
                ' With no templates, a single placeholder button "G:X" explains that none are
                ' defined.
                Button = New Infragistics.Win.UltraWinToolbars.ButtonTool("G:X")
                Button.SharedProps.Caption = "Keine Dokumentvorlagen definiert"
                Toolbar.Tools.Add(Button)
                mRechnungPopup.Tools.AddTool("G:X")
            End If

        Catch ex As Exception
            ' The full exception text is shown, and any tools added before the error stay in
            ' place.
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        ' The layout is saved as an XML file named after this control in the user's application
        ' folder, and it is overwritten after each column move.
        Dim gridPath As String = gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(gridPath, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
    End Sub
End Class
