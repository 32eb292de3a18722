' Event handlers for a contract edit control: buttons that create, replace, update or delete the
' contract document and its linked case, lookup dialogs that fill address and bank fields, and
' tabs that load their lists only when first opened. The record mRec, the case number fields and
' the tab flags TabdataDTL, TabdataMVS and TabdataMVI are shared across these handlers. Dialog
' answers and the mouse position pass through the shared fields of VELLENIA.syKonstanten. F4 in a
' focused address or bank field is routed through ProcessCmdKey to the same lookup that field's
' editor button runs. A setting, GBO.Programmoptionen.PARSY9.z1, decides whether address numbers
' may be typed in and whether leaving the field looks up the name.
Imports GBO.Tools.Verträge

Partial Public Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub cmdVertragUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVertragUpdate.Click
        Try
            ' Update has no logic of its own; it reruns the edit handler with the same sender and
            ' event data.
            cmdVertragEdit_Click(sender, e)
        Catch ex As Exception
            ' Any exception is shown with its full text and stack in a critical message box and is
            ' not rethrown.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdVertragUpate_Click")
        End Try
    End Sub

    Private Sub cmdVertragDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVertragDelete.Click
        'Geschäftsfall löschen
        Try
            ' Without a linked case (number 0) a notice is shown instead.
            If txtMVKgfnummer.Value > 0 Then

                ' The answer is kept in the shared rC field and then compared, so that field holds
                ' the last dialog result after this handler.
                VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehenden Vertrag löschen ?", "Mietvertrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If VELLENIA.syKonstanten.rC = System.Windows.Forms.DialogResult.Yes Then
                    ' The case is deleted first, and only then are the form fields set to 0, so
                    ' the form no longer points at a case that is gone.
                    GBO.A_BO.Geschäftsfall_löschen(txtMVKgfnummer.Value, 0)
                    txtMVKgfnummer.Value = 0
                    txtMVKgfnrpos.Value = 0
                    ' A throwaway button carrying only the text "Mietvertrag" becomes the sender
                    ' for cmdOK_Click, which runs the same routine a click on that button would.
                    Dim cmdTab As New Infragistics.Win.Misc.UltraButton
                    cmdTab.Text = "Mietvertrag"
                    cmdOK_Click(cmdTab, e)
                End If

            Else
                MessageBox.Show("Es wurde noch kein Vertragsdokument erstellt", "Mietvertrag bearbeiten", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch Ex As Exception
            MsgBox(Ex.ToString, MsgBoxStyle.Critical, "cmdVertragDelete_Click")
        End Try
    End Sub

    Private Sub cmdVertragNeu_Sub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Untermenü
        Dim save_text As String
        ' The sender is taken late-bound as Object, so it must expose Text and Index at run time
        ' or a MissingMemberException is raised here, outside any Try.
        save_text = sender.text
        ' The menu entry's index is shifted by one into dxMV, so the first entry (index 0) gives
        ' 1.
        dxMV = sender.index + 1
        ' The text is swapped to "Vertrag neu erstellen" only for the call below and then restored
        ' to the saved caption.
        sender.text = "Vertrag neu erstellen"
        cmdVertragNeu_Click(sender, e)
        sender.text = save_text
    End Sub

    Private Sub cmdVertragReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVertragReplace.Click

        'docID der Mietvertragsdatei feststellen, Namen konstruieren    
        Dim wST As New GBO.MIVILOR
        Dim wGfnummer As Long
        Dim wFilename As String
        ' The file name joins contract number, the name field and project number, e.g. 12, "Lager
        ' / Nord" and 7 give "Mietvertrag_12_Lager / Nord_7" before cleanup.
        wFilename = "Mietvertrag_" & txtMVKvertragsnr.Value & "_" & txtSUBE1.Text & "_" & txtMVKprojektnr.Value
        ' Characters not allowed in file names are replaced or dropped, so "Lager / Nord" becomes
        ' "Lager___Nord".
        wFilename = wFilename.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
        wFilename = wFilename.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
        ' Each Replace pass shortens underscore runs, so "Lager___Nord" becomes "Lager__Nord"
        ' after the first pass and "Lager_Nord" after the second; five passes leave at most one
        ' underscore where a run of up to 32 stood.
        wFilename = wFilename.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")

        Try
            ' A case number of 0 means no document is linked yet, so a new one is stored and
            ' linked; otherwise the stored document is overwritten after asking.
            If mRec.MVKgfnummer = 0 Then
                'Geschäftsfall neu anlegen
                wGfnummer = GBO.A_BO.GetNewRecordID("ST")

                ' The new record ID is passed as the store ID, and if loading the file fails the
                ' handler ends with nothing linked or saved.
                If GBO.A_BO.Datei_laden(txtMVKprojektnr.Value, "MV", wGfnummer, "", wFilename, "") Then
                    Dim WOerg As New GBO.GFALL_verlinken_MV_ext("WV", txtMVKprojektnr.Value, txtMVKadnr.Value, txtMVKvertragsnr.Value, 0, wGfnummer)
                    ' A numeric If treats any nonzero case number as success; 0 means linking
                    ' failed and the record is left unchanged.
                    If WOerg.aaGfnummer Then
                        txtMVKgfnummer.Value = WOerg.aaGfnummer
                        txtMVKgfnrpos.Value = WOerg.aaGfnrpos

                        cmdExit.Enabled = False ' wird bei Click auf der Tab OK wieder aktiviert
                        ' The new case number and position are copied from the fields into mRec
                        ' before Update_MVERTRAG_GF, so the saved record points at the new case.
                        mRec.MVKgfnummer = txtMVKgfnummer.Value
                        mRec.MVKgfnrpos = txtMVKgfnrpos.Value
                        'Geschäftsfall in Mietvertragsfile speichern
                        mRec.Update_MVERTRAG_GF(mRec)
                    Else
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            Else
                ' Replacing overwrites the existing document, so it proceeds only on an explicit
                ' Yes.
                VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehendes Dokument ersetzen?", "Mietvertrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If VELLENIA.syKonstanten.rC <> System.Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
                Dim wgf As New GBO.GFALL
                ' The existing case is read to get its store ID, and the file is loaded into that
                ' same store ID instead of a new one.
                wgf = wgf.Read_GFALL(mRec.MVKgfnummer)
                If GBO.A_BO.Datei_laden(txtMVKprojektnr.Value, "MV", wgf.GFAstoreid, "", "", "") Then
                    Dim ws As New GBO.MIVILOR
                    ' The stored entry is read back after the load so its file type can be copied
                    ' onto the case record.
                    ws = ws.Read_MIVILOR(wgf.GFAstoreid)
                    wgf.GFgfnummer = mRec.MVKgfnummer
                    wgf.GFfiletype = ws.STfiletype
                    'Geschäftsfall als neue Version in Mietvertragsfile speichern
                    wgf.Update_GFALL_GFfiletype(wgf)
                End If


            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdVertragReplace")
        End Try
    End Sub

    ''' <summary>
    ''' On F4 the focused address or bank field opens its lookup; the key is still passed to the
    ''' base class, so normal key handling runs for F4 and every other key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If txtMVKadnr.Focused Then
                ' The shown lookup handlers ignore sender and e, so an empty string and Nothing
                ' are enough here.
                txtMVKadnr_EditorButtonClick("", Nothing)
            End If
            If txtMVKadnr2.Focused Then
                txtMVKadnr2_EditorButtonClick("", Nothing)
            End If
            If txtMVKadnr3.Focused Then
                txtMVKadnr3_EditorButtonClick("", Nothing)
            End If
            If txtMVKadnr4.Focused Then
                txtMVKadnr4_EditorButtonClick("", Nothing)
            End If
            If txtMVKbank.Focused Then
                txtMVKbankbez_EditorButtonClick("", Nothing)
            End If
            If txtMVKbankbic.Focused Then
                txtMVKbankbic_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtMVKadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMVKadnr.EditorButtonClick
        ' The current screen mouse position is stored in shared fields before the selection object
        ' is created.
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim wSEL As New Adresse_SEL_ADsube_show
        ' Len of the selected name is nonzero only when something was chosen, and a numeric If
        ' treats that as True; an empty result leaves every field unchanged.
        If Len(wSEL.ErgADsube) Then
            txtMVKadnr.Text = wSEL.ErgADadnr
            txtSUBE1.Text = wSEL.ErgADsube
            cmdADshow.Visible = True
        End If
    End Sub
    Private Sub txtMVKadnr2_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMVKadnr2.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim wSEL As New Adresse_SEL_ADsube_show
        If Len(wSEL.ErgADsube) Then
            txtMVKadnr2.Text = wSEL.ErgADadnr
            txtSUBE2.Text = wSEL.ErgADsube
            cmdADshow2.Visible = True
        End If
    End Sub
    Private Sub txtMVKadnr3_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMVKadnr3.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim wSEL As New Adresse_SEL_ADsube_show
        If Len(wSEL.ErgADsube) Then
            txtMVKadnr3.Text = wSEL.ErgADadnr
            txtSUBE3.Text = wSEL.ErgADsube
            ' Bank data from the chosen address is only put into bank fields that are still empty,
            ' so values already entered are kept; the first two address fields do not touch bank
            ' data.
            If txtMVKbank.Value = "" Then txtMVKbank.Value = wSEL.ErgBank
            If txtMVKbankbic.Value = "" Then txtMVKbankbic.Value = wSEL.ErgBankBIC
            If txtMVKbankIBAN.Value = "" Then txtMVKbankIBAN.Value = wSEL.ErgBankIBAN
            cmdADshow3.Visible = True
        End If
    End Sub
    Private Sub txtMVKadnr4_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMVKadnr4.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim wSEL As New Adresse_SEL_ADsube_show
        If Len(wSEL.ErgADsube) Then
            txtMVKadnr4.Text = wSEL.ErgADadnr
            txtSUBE4.Text = wSEL.ErgADsube
            If txtMVKbank.Value = "" Then txtMVKbank.Value = wSEL.ErgBank
            If txtMVKbankbic.Value = "" Then txtMVKbankbic.Value = wSEL.ErgBankBIC
            If txtMVKbankIBAN.Value = "" Then txtMVKbankIBAN.Value = wSEL.ErgBankIBAN
            cmdADshow4.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Without a Handles clause, this lookup is reached from the F4 path in ProcessCmdKey for the
    ''' bank name field.
    ''' </summary>
    Private Sub txtMVKbankbez_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim wSEL As New Bank_SEL_BLZname1_show
        ' A non-empty bank code marks a choice; then name and BIC are both overwritten, while IBAN
        ' is not touched.
        If Len(wSEL.ErgBLZblz) Then
            txtMVKbank.Text = wSEL.ErgBLZname1
            txtMVKbankbic.Text = wSEL.ErgBLZbic
        End If
    End Sub
    ''' <summary>
    ''' Same lookup and result as the bank name handler, reached by F4 in the BIC field.
    ''' </summary>
    Private Sub txtMVKbankbic_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim wSEL As New Bank_SEL_BLZname1_show
        If Len(wSEL.ErgBLZblz) Then
            txtMVKbank.Text = wSEL.ErgBLZname1
            txtMVKbankbic.Text = wSEL.ErgBLZbic
        End If
    End Sub

    Private Sub txtMVKvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKvertragsnr.GotFocus
        ' Selecting all on focus lets typed input replace the whole value instead of being
        ' inserted into it.
        txtMVKvertragsnr.SelectAll()
    End Sub
    Private Sub txtMVKadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKadnr.GotFocus
        txtMVKadnr.SelectAll()
    End Sub
    Private Sub txtMVKadnr2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKadnr2.GotFocus
        txtMVKadnr2.SelectAll()
    End Sub
    Private Sub txtMVKadnr3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKadnr3.GotFocus
        txtMVKadnr3.SelectAll()
    End Sub
    Private Sub txtMVKadnr4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKadnr4.GotFocus
        txtMVKadnr4.SelectAll()
    End Sub
    Private Sub txtMVKgfnummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKgfnummer.GotFocus
        txtMVKgfnummer.SelectAll()
    End Sub
    Private Sub txtMVKgfnrpos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKgfnrpos.GotFocus
        txtMVKgfnrpos.SelectAll()
    End Sub
    Private Sub txtMVKdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKdatum.GotFocus
        txtMVKdatum.SelectAll()
    End Sub
    Private Sub txtMVKbeginn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKbeginn.GotFocus
        txtMVKbeginn.SelectAll()
    End Sub
    Private Sub txtMVKende_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKende.GotFocus
        txtMVKende.SelectAll()
    End Sub
    Private Sub txtMVKkuendigung_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKkuendigung.GotFocus
        txtMVKkuendigung.SelectAll()
    End Sub
    Private Sub txtMVKkuendigung1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKkuendigung1.GotFocus
        txtMVKkuendigung1.SelectAll()
    End Sub
    Private Sub txtMVKkuendigung2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKkuendigung2.GotFocus
        txtMVKkuendigung2.SelectAll()
    End Sub
    Private Sub txtMVKkaution_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKkaution.GotFocus
        txtMVKkaution.SelectAll()
    End Sub
    Private Sub txtMVKvpitoleranz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKvpitoleranz.GotFocus
        txtMVKvpitoleranz.SelectAll()
    End Sub
    Private Sub txtMVKindexanp1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKindexanp1.GotFocus
        txtMVKindexanp1.SelectAll()
    End Sub
    Private Sub txtMVKindexanp2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKindexanp2.GotFocus
        txtMVKindexanp2.SelectAll()
    End Sub
    Private Sub txtMVKlaufzeit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKlaufzeit.GotFocus
        txtMVKlaufzeit.SelectAll()
    End Sub

    Private Sub TabControl_Selectedtabchanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles TabControl.SelectedTabChanging
        ' Each tab's lists are loaded on the first switch to it only, and its flag then blocks
        ' reloading, so later edits to the contract number are not picked up by a tab already
        ' loaded.
        Select Case e.Tab.Key
            Case "Details"
                ' The details tab loads two lists, the address list and the attachments for this
                ' project and contract number, before its flag is set.
                If Not TabdataDTL Then
                    'Daten holen
                    Mvertrag_ad_LST2.Mvertrag_ad_LST_show(txtMVKvertragsnr.Value)
                    Me.Dokument_Anhänge.Dokument_Anhänge_show("MV", txtMVKprojektnr.Value, txtMVKvertragsnr.Value, "")
                    TabdataDTL = True
                End If
            Case "Vorschreibung"
                'Daten holen
                If Not TabdataMVS Then Mvertrag_VS_LST_MVVvertragsnr2.Mvertrag_VS_LST_MVVvertragsnr_show(txtMVKvertragsnr.Value)
                ' The flag is set whether or not loading ran this time, which has the same effect
                ' as setting it inside the If.
                TabdataMVS = True
            Case "Indexierung"
                'Daten holen
                If Not TabdataMVI Then Mvertrag_IDX_LST_MVIvertragsnr2.Mvertrag_IDX_LST_MVIvertragsnr_show(txtMVKvertragsnr.Value)
                TabdataMVI = True
        End Select
    End Sub

    Private Sub txtMVKtopstatus_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKtopstatus.ValueChanged
    End Sub

    Private Sub txtMVKadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMVKadnr.KeyDown
        ' With PARSY9.z1 = 0 every key except the codes 48 and 96, the 0 key on the main row and
        ' on the numeric pad in Windows Forms, is suppressed, so a number can only be set through
        ' the lookup or cleared with zeros; any other value of z1 allows free typing.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub

    Private Sub txtMVKadnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKadnr.Leave
        ' A value of 0 clears the shown name; a positive value fetches the name only when z1
        ' allows typing, since otherwise the lookup already filled it.
        If txtMVKadnr.Value = 0 Then txtSUBE1.Text = ""
        If txtMVKadnr.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBE1.Text = GBO.ADRESSE.GetF_ADsube(txtMVKadnr.Value, False)
    End Sub
    Private Sub txtMVKadnr2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMVKadnr2.KeyDown
        ' Same key rule as the first address field.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub

    Private Sub txtMVKadnr2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKadnr2.Leave
        ' Same clearing and name lookup as the first address field, for the second one.
        If txtMVKadnr2.Value = 0 Then txtSUBE2.Text = ""
        If txtMVKadnr2.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBE2.Text = GBO.ADRESSE.GetF_ADsube(txtMVKadnr2.Value, False)
    End Sub
    Private Sub txtMVKadnr3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMVKadnr3.KeyDown
        ' Same key rule as the first address field.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    Private Sub txtMVKadnr3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKadnr3.Leave
        ' Same clearing and name lookup as the first address field, for the third one.
        If txtMVKadnr3.Value = 0 Then txtSUBE3.Text = ""
        If txtMVKadnr3.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBE3.Text = GBO.ADRESSE.GetF_ADsube(txtMVKadnr3.Value, False)
    End Sub
    Private Sub txtMVKadnr4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMVKadnr4.KeyDown
        ' Same key rule as the first address field.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    Private Sub txtMVKadnr4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKadnr4.Leave
        ' Same clearing and name lookup as the first address field, for the fourth one.
        If txtMVKadnr4.Value = 0 Then txtSUBE4.Text = ""
        If txtMVKadnr4.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBE4.Text = GBO.ADRESSE.GetF_ADsube(txtMVKadnr4.Value, False)
    End Sub

End Class
