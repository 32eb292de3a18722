' Dispatches the toolbar clicks of the contract list control by tool key. The actions cover record
' maintenance, columns and filters, Excel export, sending documents, follow-ups and supplier
' rating. They also cover posting incoming invoices, paying out retentions and creating business
' cases from dynamic keys that start with "G:". Most actions read the selected contract through
' mWVERTRAGListe at the grid's active row and open a detail control inside a modal FormWindow.
' Afterwards they read the global gCmdRC to decide whether to keep the data and whether to reload
' the list with Wvertrag_LST_WVprojektnr_show. Any runtime error jumps to Fehler.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen


Partial Public Class Wvertrag_LST_WVprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The Select Case runs first and the "G:" check after it; since no Case matches a key starting
    ''' with "G:", dynamic business-case tools reach only the block after End Select.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo Fehler
        Select Case e.Tool.Key                                          'Unterscheidung der Funktionen
            Case "Neu"
                ' Creating and editing are allowed only when the global gSec is the string "2";
                ' otherwise the handler stops after the message.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung WVERTRAG") : Exit Sub
                End If
                Update_Record("NEW")                                          'Record anhängen
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung WVERTRAG") : Exit Sub
                End If
                Update_Record("UPD")                                      'ändern des Eintrags
            Case "Löschen"
                Delete_Record()                                           'Löschen des Records

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True                                    'makieren der ToolBar und des Menupunktes
                Toolbar.Toolbars.Item("Toolbar").Visible = True

            Case "Rechnungseingang"
                ' Posting needs the USRberer right for the Windows user, a selected row, a
                ' contract whose WVstatus is not "*" and a trade whose GEWkzabgerechnet is not -1;
                ' each failed check shows a message and ends the handler.
                If GBO.A_BO.ChkUSRber(gWinUser, "USRberer") = False Then MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung Eingangsrechnungen") : Exit Sub
                If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Werkvertrag ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub
                Dim aWVERTRAG As New GBO.WVERTRAG
                ' ListIndex is zero-based, so the offset of one maps the grid row onto the list
                ' position expected by Get_WVERTRAG; this relies on the grid rows being in the
                ' list's order.
                aWVERTRAG = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                If aWVERTRAG.WVstatus = "*" Then MsgBox("Werkvertrag » " & aWVERTRAG.WVwvnr & " « ist bereits abgerechnet" & vbNewLine & vbNewLine & "Rechnungseingang nicht möglich", MsgBoxStyle.Critical, "Fehler") : Exit Sub
                Dim aGEWERKE As New GBO.GEWERKE
                ' The trade is looked up by the contract's project, lot, trade group and trade
                ' number.
                aGEWERKE = aGEWERKE.Read_GEWERKE(aWVERTRAG.WVprojektnr, aWVERTRAG.WVbaulos, aWVERTRAG.WVgewgruppe, aWVERTRAG.WVgewerknr)
                If aGEWERKE.GEWkzabgerechnet = -1 Then MsgBox("Das Gewerk » " & aGEWERKE.GEWgewgruppe & "." & aGEWERKE.GEWgewerknr & " " & aGEWERKE.GEWbezeichnung & " « ist abgerechnet" & vbNewLine & vbNewLine & "Verarbeitung nicht möglich", MsgBoxStyle.Critical, "Update_Record") : Exit Sub
                ' ER_Args built from Nothing opens Er_DTL for a new invoice, preset with the
                ' list's project number and the contract number, while lot and trade are passed
                ' empty.
                Dim aER_Args As New ER_Args(Nothing)
                Dim aFormWIN As New FormWindow
                Dim aER_DTL As New Er_DTL
                aER_DTL.ER_DTL_show("", aER_Args, lWVprojektnr, aWVERTRAG.WVwvnr, "", "", "", Nothing)
                aFormWIN.Controls.Add(aER_DTL)
                aFormWIN.Text = "   Neuanlage"
                aFormWIN.ShowDialog()
                aFormWIN.Dispose()
                ' Only "ok" reloads the list and raises the click event with the same contract, so
                ' that listeners can refresh their view of it.
                If gCmdRC = "ok" Then
                    Wvertrag_LST_WVprojektnr_show(lWVprojektnr)
                    Dim aWVERTRAG_Args As New WVERTRAG_Args(aWVERTRAG)
                    RaiseEvent Wvertrag_LST_WVprojektnr_Click(Me, aWVERTRAG_Args)
                End If
            Case "Haftrücklass auszahlen"
                If GBO.A_BO.ChkUSRber(gWinUser, "USRberer") = False Then MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung Eingangsrechnungen") : Exit Sub
                If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub
                Dim aWVERTRAG As New GBO.WVERTRAG
                aWVERTRAG = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                ' A zero WVhaftrl means nothing is retained, so there is nothing to pay out.
                If aWVERTRAG.WVhaftrl = 0 Then MsgBox("Es ist kein Haftrücklass offen." & vbNewLine & "Auszahlung nicht möglich.", MsgBoxStyle.Critical, "Fehler") : Exit Sub
                Dim aWVERTRAG_BG As New GBO.WVERTRAG_BG
                ' Reads the bank guarantee with sequence 1 for the contract. A missing guarantee
                ' ends the action unless PARKM5.x6 is "J", so inside the x6 check below
                ' aWVERTRAG_BG is never Nothing.
                aWVERTRAG_BG = aWVERTRAG_BG.Read_WVERTRAG_BG(aWVERTRAG.WVwvnr, 1)
                If aWVERTRAG_BG Is Nothing Then  'wenn entsprechende Bankgarantie nicht vorhanden
                    If GBO.Programmoptionen.PARKM5.x6 <> "J" Then
                        MsgBox("Es wurde noch keine Bankgarantie eingegeben" & vbNewLine & "Auszahlung nicht möglich.", MsgBoxStyle.Critical, "Fehler") : Exit Sub
                    End If
                End If
                Dim mADRESSE As New GBO.ADRESSE
                mADRESSE = mADRESSE.Read_ADRESSE(aWVERTRAG.WVadnr, False)
                ' RevCharge is not declared in this method, so it is reset here before following
                ' the supplier address's ADrevCharge; a value from an earlier click cannot carry
                ' over.
                RevCharge = False
                If mADRESSE.ADrevCharge = "J" Then RevCharge = True
                'Kontrolle, ob Haftrücklass höher als die Bankgarantie ist
                'dies ist nur der Fall, wenn eine Bankgarantie zugrunde liegt - Andernfalls = 0

                'Wenn der datensatz nicht auf "Ja" ist und keine Prüfung stattfindet. Abruf der parmaterbox und Logik hinter den MsgBox Funktionen
                If GBO.Programmoptionen.PARKM5.x6 <> "J" Then    'Wenn prüfung aktiviert, findet keine Überprüfung statt, unabhängig von Reverse-Charge oder nicht
                    'prüfung ob Haftrücklass höher ist als Bankgarantie
                    If aWVERTRAG_BG.WVBbetrag < aWVERTRAG.WVhaftrl And Not RevCharge Then 'aktivieren, wenn BG/ HR nicht übereinstimmen
                        ' Without reverse charge the gross retention is compared with the
                        ' guarantee; answering No leaves before anything is written.
                        rC = MsgBox("Haftrücklass:" & vbTab & Format(aWVERTRAG.WVhaftrl, "####,###0.00") & vbNewLine _
                            & "Bankgarantie:" & vbTab & Format(aWVERTRAG_BG.WVBbetrag, "####,###0.00") & vbNewLine & vbNewLine _
                            & "Haftrücklass trotz Differenz auszahlen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Warnung")
                        If rC = vbNo Then Exit Sub
                    End If

                    ' With reverse charge the guarantee is compared with the net retention, for
                    ' example WVhaftrl 1200 at 20 percent gives 1200 / 120 * 100 = 1000, so a
                    ' guarantee of 900 warns and 1100 does not.
                    If aWVERTRAG_BG.WVBbetrag < aWVERTRAG.WVhaftrl / (100 + aWVERTRAG.WVustproz) * 100 And RevCharge Then
                        rC = MsgBox("Haftrücklass:" & vbTab & Format(aWVERTRAG.WVhaftrl / (100 + aWVERTRAG.WVustproz) * 100, "####,###0.00") & vbNewLine _
                            & "Bankgarantie:" & vbTab & Format(aWVERTRAG_BG.WVBbetrag, "####,###0.00") & vbNewLine & vbNewLine _
                            & "Haftrücklass trotz Differenz auszahlen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Warnung")
                        If rC = vbNo Then Exit Sub
                    End If
                End If
                'Haftrücklass - Rechnung holen
                Dim aERListe As New GBO.ERListe
                Dim aER As New GBO.ER
                ' Loads the contract's invoices of type 'SR' and keeps the first; only its paid
                ' date is used below.
                aERListe.Load_ER_Liste("", "WHERE ERwvnr = " & aWVERTRAG.WVwvnr & " and ERrechnungsart = 'SR'", False)
                aER = aERListe.Get_ER(1)
                ' With no 'SR' invoice a new empty ER is used, so reading ERdatbezahlt below does
                ' not hit Nothing.
                If aER Is Nothing Then aER = New GBO.ER
                ' rPJ is not declared in this method; the project read here supplies both
                ' accounting users of the new invoice.
                rPJ = rPJ.Read_PROJEKT(aWVERTRAG.WVprojektnr)
                'neue ER erstellen für denselben Lieferant wie Werkvertrag
                Dim mER As New GBO.ER
                mER.ERprojektnr = aWVERTRAG.WVprojektnr
                mER.ERbaulos = aWVERTRAG.WVbaulos
                mER.ERgewgruppe = aWVERTRAG.WVgewgruppe
                mER.ERgewerknr = aWVERTRAG.WVgewerknr
                mER.ERwvnr = aWVERTRAG.WVwvnr
                mER.ERadnr = aWVERTRAG.WVadnr
                ' ER_GetPosnr gives the position for the new invoice under this contract; wvnr
                ' plus posnr is the key used later for deductions, the paid marking, rereading and
                ' deletion.
                mER.ERposnr = GBO.A_BO.ER_GetPosnr(mER.ERwvnr)
                mER.ERrechnungsart = "HR"
                mER.ERdatum = Today.ToShortDateString
                mER.ERgeprueft = gWinUser
                mER.ERbrutto = aWVERTRAG.WVhaftrl
                mER.ERustproz = aWVERTRAG.WVustproz
                ' Net is derived from gross and VAT rate, for example 1200 at 20 percent gives
                ' 1200 / 120 * 100 = 1000 before Runden; both second amounts copy the first.
                mER.ERnetto = Runden(mER.ERbrutto / (100 + mER.ERustproz) * 100)
                mER.ERnetto2 = mER.ERnetto
                mER.ERbrutto2 = mER.ERbrutto
                mER.ERdatbezahlt = mER.ERdatum
                ' The paid date defaults to today but takes the 'SR' invoice's paid date when that
                ' is today or later.
                If aER.ERdatbezahlt >= Now.Date Then mER.ERdatbezahlt = aER.ERdatbezahlt
                mER.ERzahlbetrag = 0
                ' The payment amount stays 0 unless the supplier is marked for reverse charge, in
                ' which case it is the net amount.
                If mADRESSE.ADrevCharge = "J" Then mER.ERzahlbetrag = mER.ERnetto
                mER.ERbemerkung = "Auszahlung Haftrücklass"
                mER.ERrevCharge = mADRESSE.ADrevCharge
                mER.ERfbUser = rPJ.PJuserfibu               'Bei neuer Eingangsrechnung rPJ.PJuserfibu einsetzen
                mER.ERfbUser2 = rPJ.PJuserZF                'Bei neuer Eingangsrechnung rPJ.PJuserZF einsetzen

                ' The invoice is written before the dialog opens; if the user does not confirm, it
                ' is deleted again after the dialog.
                mER.Insert_ER(mER)
                'Bestehende Abzüge löschen
                GBO.A_BO.Delete_ALL("ER_EINBEHALTE", "EREwvnr =" & mER.ERwvnr & " AND EREposnr = " & mER.ERposnr)
                'Suche ob es EA-Abzug gibt
                Dim mWVERTRAG_EAListe As New GBO.WVERTRAG_EAListe
                ' Only deductions of type 'S' with WVEberbassr '8' are loaded, ordered by WVEeanr,
                ' and only the first of them is copied to the invoice.
                mWVERTRAG_EAListe.Load_WVERTRAG_EA_Liste(gSQLlimit, "WHERE WVEwvnr = " & mER.ERwvnr & " AND WVEabzugsart = 'S' AND WVEberbassr = '8' ORDER BY WVEeanr")
                If mWVERTRAG_EAListe.Count_WVERTRAG_EA > 0 Then 'EA-Abzug = EA-Zahlung = ER_Einbehalte
                    Dim mWVERTRAG_EA As New GBO.WVERTRAG_EA
                    mWVERTRAG_EA = mWVERTRAG_EAListe.Get_WVERTRAG_EA(1)
                    Dim mER_EINBEHALTE As New GBO.ER_EINBEHALTE
                    ' The deduction is keyed by the new invoice's wvnr and posnr, and its template
                    ' number comes from the contract, not from the deduction.
                    mER_EINBEHALTE.EREwvnr = mER.ERwvnr
                    mER_EINBEHALTE.EREposnr = mER.ERposnr
                    mER_EINBEHALTE.EREeavorlagenr = aWVERTRAG.WVeavorlagenr
                    mER_EINBEHALTE.EREeanr = mWVERTRAG_EA.WVEeanr
                    mER_EINBEHALTE.EREprojektnr = mER.ERprojektnr
                    mER_EINBEHALTE.EREadnr = mER.ERadnr
                    mER_EINBEHALTE.EREbezeichnung = mWVERTRAG_EA.WVEbezeichnung
                    mER_EINBEHALTE.EREabzugsart = mWVERTRAG_EA.WVEabzugsart
                    mER_EINBEHALTE.EREberbas = mWVERTRAG_EA.WVEberbassr
                    mER_EINBEHALTE.EREtage = mWVERTRAG_EA.WVEtage
                    mER_EINBEHALTE.EREproz = mWVERTRAG_EA.WVEprozent
                    mER_EINBEHALTE.EREbetrag = mWVERTRAG_EA.WVEbetrag
                    ' A failed insert ends the handler at once, before the paid marking and the
                    ' dialog.
                    If mER_EINBEHALTE.Insert_ER_EINBEHALTE(mER_EINBEHALTE) = False Then Exit Sub
                End If

                'ER als bezahlt kennzeichnen
                GBO.A_BO.WVERTRAG_Haftrl_bezahlt(mER.ERwvnr, mER.ERposnr)
                'neue ER neu lesen
                mER = mER.Read_ER(mER.ERwvnr, mER.ERposnr)
                'Eingangsrechnung DTL aufrufen
                Dim aER_Args As New ER_Args(mER)
                Dim aFormWIN As New FormWindow
                Dim aER_DTL As New Er_DTL
                ' The invoice reread after WVERTRAG_Haftrl_bezahlt is passed in through ER_Args,
                ' so the dialog edits the stored record with project, lot and trade preset.
                aER_DTL.ER_DTL_show("", aER_Args, mER.ERprojektnr, mER.ERwvnr, mER.ERbaulos, mER.ERgewgruppe, mER.ERgewerknr, Nothing)
                aFormWIN.Controls.Add(aER_DTL)
                aFormWIN.Text = "   Haftrücklass auszahlen"
                aFormWIN.ShowDialog()
                aFormWIN.Dispose()

                ' Anything but "ok" deletes the invoice written above; the list is reloaded in
                ' both cases.
                If gCmdRC = "ok" Then
                    'alles gut
                Else
                    mER.Delete_ER(mER)
                End If
                Wvertrag_LST_WVprojektnr_show(lWVprojektnr)

            Case "Export"
                ' The save dialog starts in the user's temp folder with a default workbook name.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Werkverträge.xlsx"
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' A name typed without the extension gets it appended, so "Liste" becomes
                    ' "Liste.xlsx"; the check ignores case.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' The file is opened for viewing only if the export actually produced it.
                    If FileExists(SaveFileDialog1.FileName) = False Then Exit Sub
                    P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If
            Case "Senden_PDF"
                ' Both send tools need a selected row; "PDF" and "ORIG" select the format passed
                ' to Send_Document.
                If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub
                Send_Document("PDF")
            Case "Senden_WORD"
                If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub
                Send_Document("ORIG")

            Case "Filter löschen"
                ' BeginUpdate and EndUpdate hold back grid repaints while txtBereich is blanked,
                ' the filters are cleared and the text is restored, so only the final state is
                ' drawn.
                UltraGrid1.BeginUpdate()
                Dim tmpBereich As String
                tmpBereich = txtBereich.Text
                txtBereich.Text = ""                            'LISTE wieder aufbauen
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                txtBereich.Text = tmpBereich

                UltraGrid1.EndUpdate()

            Case "Aktualisieren"
                ' The leave handler is called with Nothing arguments, the layout is reset, and the
                ' list is reloaded from the project number currently in txtPROJEKTNR.
                txtPROJEKTNR_Leave(Nothing, Nothing)                                'Filter aufheben
                InitLayout()                                                     'wieder Anfangslayout herstellen
                Wvertrag_LST_WVprojektnr_show(Me.txtPROJEKTNR.Value)


            Case "Wiedervorlage"
                If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub
                Dim aWVERTRAG As New GBO.WVERTRAG
                aWVERTRAG = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                ' A zero WVgfnummer means no contract document exists yet; the follow-up is tied
                ' to that business-case number.
                If aWVERTRAG.WVgfnummer = 0 Then MsgBox("Werkvertragsdokument wurde noch nicht erstellt.", MsgBoxStyle.Critical, "Wiedervorlage") : Exit Sub
                Dim aWiedervorlage As String
                ' The follow-up text joins _ADsube and WVarbeiten around " | Werkvertrag ".
                aWiedervorlage = aWVERTRAG._ADsube & " | " & "Werkvertrag " & aWVERTRAG.WVarbeiten
                Dim aWIEDERVORLAGE_Args As New WIEDERVORLAGE_Args(Nothing)
                Dim aFormWIN As New FormWindow
                Dim aWIEDERVORLAGE_DTL As New WIEDERVORLAGE_DTL
                ' The follow-up is opened as type "G" for the current user, dated today, with the
                ' contract's business case, project and address.
                aWIEDERVORLAGE_DTL.WIEDERVORLAGE_DTL_show("", aWIEDERVORLAGE_Args, "G", gWinUser, Today, aWiedervorlage, "", aWVERTRAG.WVgfnummer, 0, aWVERTRAG.WVprojektnr, "", aWVERTRAG.WVadnr, 0, Nothing)
                aFormWIN.Controls.Add(aWIEDERVORLAGE_DTL)
                aFormWIN.Text = "   Wiedervorlage"
                aFormWIN.ShowDialog()
                aFormWIN.Dispose()

            Case "Lieferantenbewertung"
                If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub
                Dim aWVERTRAG As New GBO.WVERTRAG
                aWVERTRAG = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                ' Constructing the rating object with the supplier address number is the whole
                ' action; nothing else is done with it here.
                Dim aAdresse_Lieferantenbewertung_show As New Adresse_Lieferantenbewertung_show(aWVERTRAG.WVadnr)
        End Select

        If e.Tool.Key.StartsWith("G:") Then
            ' "G:X" is excluded from business-case creation and ends the handler.
            If e.Tool.Key = "G:X" Then Exit Sub
            If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub
            Dim lNewrecID As Long
            Dim aWVERTRAG As New GBO.WVERTRAG
            aWVERTRAG = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
            Dim aGFALL As New GBO.GFALL
            ' The new business case gets its number from the "GF" counter, and the clicked tool
            ' supplies category (Tag), template number (AccessibleName) and description (Caption).
            lNewrecID = GBO.A_BO.GetNewRecordID("GF")
            aGFALL.GFgfnummer = lNewrecID
            aGFALL.GFkategorie = e.Tool.SharedProps.Tag
            aGFALL.GFgfvorlagenr = e.Tool.SharedProps.AccessibleName
            aGFALL.GFbezeichnung = e.Tool.SharedProps.Caption
            aGFALL.GFprojektnr = aWVERTRAG.WVprojektnr
            aGFALL.GFwvertragsnr = aWVERTRAG.WVwvnr
            ' Fixed values for sort order, status and link mark the case as created from a
            ' contract.
            aGFALL.GFsortierung = "0"                           'Standardwert
            aGFALL.GFstatus = "PGM"                             'Standardwert
            aGFALL.GFlink = "WV"                                'Standardwert
            aGFALL.GFvbez = aGFALL.GFbezeichnung
            aGFALL.Insert_GFALL(aGFALL)
            ' The case is stored and reread before the dialog, so GFALL_DTL edits the stored
            ' record.
            aGFALL = aGFALL.Read_GFALL(lNewrecID)
            Dim aGFALL_Args As New GFALL_Args(aGFALL)
            Dim aFormWIN As New FormWindow
            Dim aGFALL_DTL As New GFALL_DTL
            aGFALL_DTL.GFALL_DTL_show("", aGFALL_Args, True)
            aFormWIN.Controls.Add(aGFALL_DTL)
            aFormWIN.Text = "   Neuanlage"
            aFormWIN.ShowDialog()
            aFormWIN.Dispose()
            ' If the dialog ends with "exit", the business case just created is deleted again by
            ' its number.
            If gCmdRC = "exit" Then GBO.A_BO.Geschäftsfall_löschen(lNewrecID, 0)  'Bei Exit alles löschen
            ' A document path set by the dialog is opened for viewing, with the wait cursor shown
            ' meanwhile.
            If aGFALL_DTL.GFdokument <> "" Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                P_OpenFile(aGFALL_DTL.GFdokument, "VIEW")
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
        End If
        Exit Sub
' Reached through On Error from any step above; it shows the error number and text, and anything
' already written stays.
Fehler: MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

End Class
