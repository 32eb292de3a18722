' Handles every click on the toolbar of a grid that lists rental contracts, choosing the action by
' the tool's key. Most actions read the contract behind the active grid row from mMvertragListe
' and then call this control's helpers or open a modal dialog hosted in a FormWindow. After such a
' dialog closes, the shared value VELLENIA.syKonstanten.gCmdRC decides whether the list is
' reloaded and whether the Mvertrag_LST_MVKvertragsnr_Click event is raised for the contract. Keys
' that start with "D:" or "G:" are handled after the Select block. Any runtime error goes to one
' handler, which also undoes a filter reset that did not finish.
Partial Public Class Mvertrag_LST_MVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' Any runtime error jumps to errhdl. From there the sub ends without resuming, so the rest
        ' of the action is dropped.
        On Error GoTo errhdl
        ' filterUpdating and oldtext are declared before the Select so that errhdl can see whether
        ' the grid was left in BeginUpdate and which Bereich text to put back.
        Dim filterUpdating As Boolean = False
        Dim oldtext As String = ""
        Select Case e.Tool.Key
            Case "Neu"
                '*** Neuanlage ***
                If lMVKprojektnr = 0 Then
                    MsgBox("Kein Projekt ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    ' Only the gSec value "2" allows this action. Exit Sub ends the whole handler,
                    ' which also skips the D:/G: checks further down.
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Mietvertrag")
                        Exit Sub
                    End If
                    ' Update_Record gets the mode "NEW" here and "UPD" for the change action
                    ' below.
                    Update_Record("NEW")
                End If
            Case "Ändern"
                '*** Aktuellen Datensatz ändern ***
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Mietvertrag")
                    Exit Sub
                End If
                Update_Record("UPD")
            Case "Löschen"
                '*** Aktuellen Datensatz löschen ***
                Delete_Record()
            Case "Spalten"
                '** Anzuzeigende Spalten auswählen *****
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                '*** Toolbar anzeigen ***
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
            Case "Export"
                '*** Excel-Export ***
                SaveFileDialog1.InitialDirectory = VELLENIA.syKonstanten.gUserApplPath + "\temp"
                SaveFileDialog1.FileName = VELLENIA.syKonstanten.gUserApplPath + "\temp\Mietverträge.xlsx"
                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' Adds the extension only when it is missing, for example "C:\x\Liste" becomes
                    ' "C:\x\Liste.xlsx". The check ignores case, so "Liste.XLSX" is kept as it is.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    UltraGridExcelExporter1.Export(Me.UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' The file is only opened for viewing if it exists after the export.
                    If VELLENIA.syFunktionen.FileExists(SaveFileDialog1.FileName) Then
                        VELLENIA.syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                    End If
                End If
            Case "Senden_PDF"
                '*** Datei versenden ***
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    ' Send_Document gets "PDF" here and "ORIG" in the WORD branch. It runs only
                    ' when a row is active.
                    Send_Document("PDF")
                End If
            Case "Senden_WORD"
                '*** Datei versenden ***
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Send_Document("ORIG")
                End If

            Case "Filter löschen"
                ' Painting is suspended while the filters change. filterUpdating is set right
                ' after, so errhdl knows that it must call EndUpdate.
                UltraGrid1.BeginUpdate()
                filterUpdating = True
                ' The Bereich text is emptied only while CHKaktive_CheckedChanged runs with
                ' Nothing arguments. It is restored before EndUpdate, so the user still sees the
                ' old value.
                oldtext = txtBereich.Text
                txtBereich.Text = ""
                CHKaktive_CheckedChanged(Nothing, Nothing)
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                txtBereich.Text = oldtext
                UltraGrid1.EndUpdate()
            Case "Wiedervorlage"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Dim tMVERTRAG As New GBO.MVERTRAG
                    ' ListIndex is the zero-based index of the row in the bound list, and
                    ' Get_MVERTRAG counts from 1. So the first row (ListIndex 0) maps to item 1,
                    ' whatever the grid's sort order.
                    tMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                    ' A follow-up needs the contract's MVKgfnummer. A value of 0 stops here with a
                    ' message.
                    If tMVERTRAG.MVKgfnummer = 0 Then
                        MsgBox("Vertragsdokument wurde noch nicht erstellt.", MsgBoxStyle.Critical, "Wiedervorlage")
                        Exit Sub
                    End If
                    Dim gsub As String
                    ' Builds the subject from the contract's sube fields. With "A" and an empty
                    ' second field it is "A | Mietvertrag"; with "A" and "B" it is "A+B |
                    ' Mietvertrag".
                    If tMVERTRAG._ADsube2 = "" Then
                        gsub = tMVERTRAG._ADsube & " | Mietvertrag"
                    Else
                        gsub = tMVERTRAG._ADsube & "+" & tMVERTRAG._ADsube2 & " | Mietvertrag"
                    End If
                    Dim gtext As String
                    Dim tWIEDERVORLAGE_Args = New WIEDERVORLAGE_Args(Nothing)
                    Dim rxaform = New FormWindow
                    Dim rxa = New WIEDERVORLAGE_DTL
                    ' The follow-up dialog gets the "G" mode, the current Windows user, today's
                    ' date, the subject, and the contract's gfnummer, project number and address
                    ' number.
                    rxa.WIEDERVORLAGE_DTL_show("", tWIEDERVORLAGE_Args, "G", VELLENIA.syKonstanten.gWinUser, Today, gsub, gtext, tMVERTRAG.MVKgfnummer, 0, tMVERTRAG.MVKprojektnr, "", tMVERTRAG.MVKadnr, 0, Nothing)
                    rxaform.Controls.Add(rxa)
                    rxaform.Text = "   Wiedervorlage"
                    ' ShowDialog blocks until the window closes. Dispose then frees the host form
                    ' together with the control it contains.
                    rxaform.ShowDialog()
                    rxaform.Dispose()
                End If
            Case "Aktualisieren"
                ' A refresh first runs the project-number Leave handler and InitLayout. It then
                ' reloads using the project number and sube text currently in the text boxes, not
                ' the stored lMVKprojektnr.
                txtPROJEKTNR_Leave(Nothing, Nothing)
                InitLayout()
                Mvertrag_LST_MVKvertragsnr_show(txtPROJEKTNR.Value, txtSUBE.Text)
            Case "VorschreibungV"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Dim tMVERTRAG = New GBO.MVERTRAG
                    tMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                    Dim tMVERTRAG_Args = New MVERTRAG_Args(New GBO.MVERTRAG)
                    Dim rwfform = New FormWindow
                    Dim rwf = New MVERTRAG_VS_Gen
                    ' One contract is processed by passing its number and _ADsube. The
                    ' project-wide branch below passes 0 and "" to the same control.
                    rwf.MVERTRAG_VS_Gen_show(tMVERTRAG.MVKvertragsnr, tMVERTRAG._ADsube)
                    rwfform.Controls.Add(rwf)
                    rwfform.Text = " Einzelvertrag "
                    rwfform.ShowDialog()
                    rwfform.Dispose()
                    ' gCmdRC is a shared value set by the dialog. Only "ok" raises the click event
                    ' for the processed contract, so listeners can show it.
                    If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                        Dim tMVERTRAG_Arg = New MVERTRAG_Args(tMVERTRAG)
                        RaiseEvent Mvertrag_LST_MVKvertragsnr_Click(Me, tMVERTRAG_Arg)
                    End If
                End If
            Case "VorschreibungP"
                '*** VORSCHREIBUNG  Hierbei wird über alle MVERTRAG-Einträge des Projekts eine automatische Vorschreibung
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Mietvertrag")
                    Exit Sub
                End If
                Dim tMVERTRAG = New GBO.MVERTRAG
                Dim tMVERTRAG_Args = New MVERTRAG_Args(New GBO.MVERTRAG)
                Dim saform = New FormWindow
                Dim sa = New MVERTRAG_VS_Gen
                ' A contract number of 0 and an empty sube ask the control to work on all
                ' contracts, not one. The result in gCmdRC causes no follow-up here.
                sa.MVERTRAG_VS_Gen_show(0, "")
                saform.Controls.Add(sa)
                saform.Text = " Alle Verträge "
                saform.FormBorderStyle = FormBorderStyle.Sizable
                saform.ShowDialog()
                saform.Dispose()
                If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                End If
            Case "IndexierungV"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Dim tMVERTRAG = New GBO.MVERTRAG
                    tMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                    Dim tMVERTRAG_Args = New MVERTRAG_Args(New GBO.MVERTRAG)
                    Dim sbform = New FormWindow
                    Dim sb = New Mvertrag_IDX_GEN
                    ' The indexing control gets a fixed size before it is shown and added to its
                    ' host form.
                    sb.Size = New Size(735, 583)
                    ' This passes the project and contract number for a single contract. The
                    ' project-wide branch passes lMVKprojektnr and 0.
                    sb.MVERTRAG_IDX_GEN_show("", tMVERTRAG_Args, tMVERTRAG.MVKprojektnr, tMVERTRAG.MVKvertragsnr)
                    sbform.Controls.Add(sb)
                    sbform.Text = " Einzelverarbeitung "
                    sbform.ShowDialog()
                    sbform.Dispose()
                    If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                        ' The list is reloaded first, then the event is raised with the contract
                        ' object read before the reload.
                        Mvertrag_LST_MVKvertragsnr_show(lMVKprojektnr, lSuchbegriff)
                        Dim tMVERTRAG_Arg = New MVERTRAG_Args(tMVERTRAG)
                        RaiseEvent Mvertrag_LST_MVKvertragsnr_Click(Me, tMVERTRAG_Arg)
                    End If
                End If
            Case "IndexierungP"
                '*** INDEXIERUNG  Hierbei wird über alle MVERTRAG-Einträge des Projekts, sowie als Datum das RE.datum/mm-tt angegebene
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Mietvertrag")
                    Exit Sub
                End If
                Dim tMVERTRAG = New GBO.MVERTRAG
                Dim tMVERTRAG_Args = New MVERTRAG_Args(New GBO.MVERTRAG)
                Dim saform = New FormWindow
                Dim sa = New Mvertrag_IDX_GEN
                sa.MVERTRAG_IDX_GEN_show("", tMVERTRAG_Args, lMVKprojektnr, 0)
                saform.Controls.Add(sa)
                saform.Text = " Sammelverarbeitung "
                saform.ShowDialog()
                saform.Dispose()
                If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                    Mvertrag_LST_MVKvertragsnr_show(lMVKprojektnr, lSuchbegriff)
                End If
            Case "Indexierung zurücksetzen"
                '*** Kommt manchmal vor, dass man die Mieterhöhung doppelt bearbeitet hat
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Dim tMVERTRAG = New GBO.MVERTRAG
                    tMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                    ' The MsgBox result is kept in the shared rC. Only OK goes on with the reset;
                    ' Cancel changes nothing.
                    VELLENIA.syKonstanten.rC = MsgBox("Werte werden zurückgesetzt; Dokument muss manuell gelöscht werden", MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, "Indexierung zurücksetzen")
                    If VELLENIA.syKonstanten.rC = vbOK Then
                        Dim lMVERTRAGTOPListe As New GBO.MVERTRAG_TOPListe
                        ' Loads every MVERTRAG_TOP row of this contract, using a WHERE clause
                        ' built from the numeric contract number.
                        lMVERTRAGTOPListe.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & tMVERTRAG.MVKvertragsnr)
                        ' The list is 1-based, so the loop runs from 1 up to Count_MVERTRAG_TOP.
                        ' An empty list skips the loop.
                        For i As Long = 1 To lMVERTRAGTOPListe.Count_MVERTRAG_TOP
                            Dim tMVERTRAG_TOP As New GBO.MVERTRAG_TOP
                            tMVERTRAG_TOP = lMVERTRAGTOPListe.Get_MVERTRAG_TOP(i)
                            ' Only rows with MVTnettoA above 0 are touched. Both sets of "A"
                            ' amounts become 0, MVTdatum is cleared, and each row is saved on its
                            ' own.
                            If tMVERTRAG_TOP.MVTnettoA > 0 Then
                                tMVERTRAG_TOP.MVTnettoA = 0 : tMVERTRAG_TOP.MVTmwstA = 0 : tMVERTRAG_TOP.MVTbruttoA = 0
                                tMVERTRAG_TOP.MVTnetto2A = 0 : tMVERTRAG_TOP.MVTmwst2A = 0 : tMVERTRAG_TOP.MVTbrutto2A = 0
                                tMVERTRAG_TOP.MVTdatum = Nothing
                                tMVERTRAG_TOP.Update_MVERTRAG_TOP(tMVERTRAG_TOP)
                            End If
                        Next
                        ' If the contract holds a second index date, the MVERTRAG_IDX entry keyed
                        ' by contract number and that date is deleted. The date is then cleared on
                        ' the contract and saved.
                        If tMVERTRAG.MVKindexanp2 <> Nothing Then
                            Dim tMVERTRAG_IDX As New GBO.MVERTRAG_IDX
                            tMVERTRAG_IDX.MVIvertragsnr = tMVERTRAG.MVKvertragsnr
                            tMVERTRAG_IDX.MVIgueltigab = tMVERTRAG.MVKindexanp2
                            tMVERTRAG_IDX.Delete_MVERTRAG_IDX(tMVERTRAG_IDX)
                            tMVERTRAG.MVKindexanp2 = Nothing
                            tMVERTRAG.Update_MVERTRAG(tMVERTRAG)
                        End If
                        ' This reload takes the project from txtPROJEKTNR.Value, while the other
                        ' branches use lMVKprojektnr.
                        Mvertrag_LST_MVKvertragsnr_show(txtPROJEKTNR.Value, lSuchbegriff)
                    End If
                End If
            Case "RE-Mieter", "RE-Vermieter"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Dim tMVERTRAG = New GBO.MVERTRAG
                    tMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)

                    Dim tARNeu = New GBO.AR
                    Dim tPROJEKT = New GBO.PROJEKT
                    tPROJEKT = tPROJEKT.Read_PROJEKT(tMVERTRAG.MVKprojektnr)

                    ' The invoice gets a new number from GetNewRecordID("AR") before any other
                    ' field is set. The same number is used to read the record back and to delete
                    ' it.
                    tARNeu.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR")
                    tARNeu.ARKprojektnr = tMVERTRAG.MVKprojektnr
                    tARNeu.ARKrekreis = tPROJEKT.PJrekreis
                    tARNeu.ARKrechart = "X"
                    tARNeu.ARKvertragsart = "R"
                    tARNeu.ARKvertragsnr = tMVERTRAG.MVKvertragsnr
                    ' "RE-Vermieter" bills the addresses MVKadnr3/MVKadnr4. "RE-Mieter" bills
                    ' MVKadnr/MVKadnr2. Everything else is the same for both keys.
                    If e.Tool.Key = "RE-Vermieter" Then
                        tARNeu.ARKadnr = tMVERTRAG.MVKadnr3
                        tARNeu.ARKadnr2 = tMVERTRAG.MVKadnr4
                    Else
                        tARNeu.ARKadnr = tMVERTRAG.MVKadnr
                        tARNeu.ARKadnr2 = tMVERTRAG.MVKadnr2
                    End If
                    ' The date is stored as today's short date string, so its format follows the
                    ' current culture.
                    tARNeu.ARKdatum = Now.Date.ToShortDateString
                    tARNeu.ARKbenutzerfuer = VELLENIA.syKonstanten.gWinUser
                    tARNeu.ARKuser = VELLENIA.syKonstanten.gWinUser
                    tARNeu.ARKbereich = tPROJEKT.PJbereich
                    ' If the insert fails, the handler ends without opening the detail dialog.
                    If tARNeu.Insert_AR(tARNeu) = False Then Exit Sub

                    ' The invoice is read back after the insert, so the dialog works on the stored
                    ' record.
                    tARNeu = tARNeu.Read_AR(tARNeu.ARKarechnungsnr)
                    Dim tAR_Arg = New AR_Args(tARNeu)
                    Dim rxaform = New FormWindow
                    Dim rxa = New AR_DTL_direkt
                    rxaform.Controls.Add(rxa)
                    rxaform.Text = "   Neuanlage "
                    rxa.AR_DTL_direkt_show("", tAR_Arg)
                    rxaform.ShowDialog()
                    rxaform.Dispose()
                    ' If the dialog ends with "exit", the invoice inserted above is deleted again,
                    ' so cancelling leaves no empty invoice behind.
                    If VELLENIA.syKonstanten.gCmdRC = "exit" Then
                        GBO.A_BO.Ausgangsrechnung_löschen(tARNeu.ARKarechnungsnr)
                    End If
                End If
            Case "Kopieren"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Dim tMVERTRAG = New GBO.MVERTRAG
                    tMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                    Dim rxa = New Mietvertrag_kopieren_show(tMVERTRAG)
                    ' gCmdRC is read right after the Mietvertrag_kopieren_show object is built.
                    ' "ok" reloads the list and raises the click event for the source contract.
                    If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                        Mvertrag_LST_MVKvertragsnr_show(lMVKprojektnr, lSuchbegriff)
                        Dim tMVERTRAG_Arg = New MVERTRAG_Args(tMVERTRAG)
                        RaiseEvent Mvertrag_LST_MVKvertragsnr_Click(Me, tMVERTRAG_Arg)
                    End If
                End If
        End Select

        '*** wenn Dokumentenart
        If e.Tool.Key.StartsWith("D:") Then
            ' No key in the Select starts with "D:", so only document tools reach this block. The
            ' key "D:X" does nothing.
            If e.Tool.Key = "D:X" Then Exit Sub
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Else
                Dim tMVERTRAG As New GBO.MVERTRAG
                tMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                Dim b As String
                ' Only a MaskedEditTool supplies typed text. Any other tool type passes an empty
                ' string.
                If e.Tool.GetType.Name = "MaskedEditTool" Then
                    Dim e1 As Infragistics.Win.UltraWinToolbars.MaskedEditTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.MaskedEditTool)
                    b = e1.CurrentEditText
                Else
                    b = ""
                End If
                ' Substring(2, 1) takes the third character of the key, so "D:W" passes "W". The
                ' tool's AccessibleName, Caption and Tag text are passed along with the typed
                ' text.
                Mischdokument(tMVERTRAG, e.Tool.Key.Substring(2, 1), e.Tool.SharedProps.AccessibleName, e.Tool.SharedProps.Caption, e.Tool.SharedProps.Tag.ToString, b)
            End If
        End If

        '*** Geschäftsfallbezogene Aktionen
        If e.Tool.Key.StartsWith("G:") Then
            ' Business-case tools work like the document tools: "G:X" is ignored and an active row
            ' is needed. Here the Tag object is passed as is, not as a string.
            If e.Tool.Key = "G:X" Then Exit Sub
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Else
                Dim tMVERTRAG As New GBO.MVERTRAG
                tMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                Geschäftsfall(tMVERTRAG, e.Tool.SharedProps.Tag, e.Tool.SharedProps.Caption, e.Tool.SharedProps.AccessibleName)
            End If
        End If

        ' Ends the normal path so the code does not fall through into errhdl.
        Exit Sub
errhdl:
        ' Shows the error number and description in the same style as the handler's other
        ' messages.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
        ' Only if the error happened during the filter reset are the Bereich text and EndUpdate
        ' restored, so the grid does not stay suspended.
        If filterUpdating Then
            filterUpdating = False
            txtBereich.Text = oldtext
            UltraGrid1.EndUpdate()
        End If
    End Sub

End Class
