' Event handlers for the purchase-contract detail control. They close the host, open address
' popups and a follow-up entry, build, refresh, replace or view the contract document, run lookups
' from editor buttons or F4, select field text on focus, load tab lists on demand and filter keys
' in address fields. The business case number in TxtKVKkvgfnummer links the document handlers:
' create writes it back, while update, replace and view read it. So a document normally exists
' before those run. dxKV picks the template for creation, and mRec supplies the contract and
' project numbers to the tab lists.
Imports System.Windows.Forms
Imports Infragistics.Win
Imports GBO
Imports VELLENIA

Partial Public Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Sets the global return code to "exit" before disposing the parent, so code that checks
    ''' gCmdRC after the host closes can tell the user left on purpose.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Each of the five cmdADshow handlers differs only in which address-number field it passes.
    ''' The popup gets gSec, the current mouse position and False, and the new instance is not kept.
    ''' </summary>
    Private Sub cmdADshow_Click(sender As Object, e As EventArgs) Handles cmdADshow.Click
        Dim AD_DTL_show As New Adresse_DTL_show(TxtKVKadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    Private Sub cmdADshow2_Click(sender As Object, e As EventArgs) Handles cmdADshow2.Click
        Dim AD_DTL_show As New Adresse_DTL_show(TxtKVKadnr2.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    Private Sub cmdADshow3_Click(sender As Object, e As EventArgs) Handles cmdADshow3.Click
        Dim AD_DTL_show As New Adresse_DTL_show(txtKVKadnr3.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    Private Sub cmdADshowBank_Click(sender As Object, e As EventArgs) Handles cmdADshowBank.Click
        Dim AD_DTL_show As New Adresse_DTL_show(TxtKVBadnrbank.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    Private Sub cmdADshowbankP_Click(sender As Object, e As EventArgs) Handles cmdADshowbankP.Click
        Dim AD_DTL_show As New Adresse_DTL_show(TxtKVBadnrbankP.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    Private Sub cmdWVcreate_Click(sender As Object, e As EventArgs) Handles cmdWVcreate.Click
        ' In Wiedervorlage
        Dim WV_Text, WV_Eintrag As String
        ' The follow-up text names one or two parties. With short names "A" and empty it becomes
        ' "A | Kaufvertrag"; with "A" and "B" it becomes "A+B | Kaufvertrag".
        If txtSUBE2.Text = "" Then
            WV_Text = txtSUBE1.Text + " | Kaufvertrag"
        Else
            WV_Text = txtSUBE1.Text + "+" + txtSUBE2.Text + " | Kaufvertrag"
        End If
        Dim ARGS As New WIEDERVORLAGE_Args(Nothing)
        Dim fo As New FormWindow
        Dim ctr As New WIEDERVORLAGE_DTL
        ' The entry is tied to the contract's business case, its project and first buyer address,
        ' with "G", the Windows user and today's date. The zeros and empty strings fill the
        ' remaining arguments.
        ctr.WIEDERVORLAGE_DTL_show("", ARGS, "G", gWinUser, Today, WV_Text, WV_Eintrag, TxtKVKkvgfnummer.Value, 0, TxtKVKprojektnr.Value,
                              "", TxtKVKadnr.Value, 0, Nothing)
        fo.Controls.Add(ctr)
        fo.Text = "   Wiedervorlage"
        ' The dialog is modal, so Dispose runs only after the user closes the follow-up window.
        fo.ShowDialog()
        fo.Dispose()
    End Sub

    Private Sub cmdVertragEdit_Click(sender As Object, e As EventArgs) Handles cmdVertragEdit.Click
        Dim Gf As New GFALL_DTL
        ' The business case is looked up by the number the create handler wrote into
        ' TxtKVKkvgfnummer. If no document path comes back, nothing is opened.
        Gf.GFALL_durchführen(TxtKVKkvgfnummer.Value)
        If Gf.GFdokument <> "" Then
            ' Dokument zum Geschäftsfall öffnen
            Me.Cursor = Cursors.WaitCursor
            Call syFunktionen.P_OpenFile(Gf.GFdokument, "VIEW")
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub cmdVertragNeu_Click(sender As Object, e As EventArgs) Handles cmdVertragNeu.Click
        Dim rec As New KVERTRAG
        Try
            ' A number above zero means a document already exists. Recreating it requires deleting
            ' the old business case first; answering No leaves everything unchanged.
            If TxtKVKkvgfnummer.Value > 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Kaufvertrag bearbeiten", MessageBoxButtons.YesNo,
                                     MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    ' Geschäftsfall löschen
                    A_BO.Geschäftsfall_löschen(TxtKVKkvgfnummer.Value, 0)
                    ' Verweise auf den alten Geschäftsfall zurücksetzen
                    TxtKVKkvgfnummer.Value = 0
                    TxtKVKkvgfnrpos.Value = 0
                Else
                    Exit Sub
                End If
            End If
            ' The chosen template's running number (entry dxKV of dlKV) is stored on the contract
            ' and saved before creation, so the generator reads the current template from the
            ' record.
            rec = rec.Read_KVERTRAG(TxtKVKvertragsnr.Value)
            rec.KVKvorlagenr = dlKV.Get_DOKVL(dxKV).DVLlfdnr
            rec.Update_KVERTRAG_Vorlage(rec)
            Dim Dok As String
            ' An empty target path asks for a new document. The returned path is empty when
            ' nothing was produced, and the status update runs either way.
            Dok = KVERTRAG_NEW.Kaufvertrag_erstellen(TxtKVKvertragsnr.Value, "")
            A_BO.KVERTRAG_UpdateStatus(TxtKVKvertragsnr.Text)
            If Dok <> "" Then
                ' KVertrag ist zurückgekommen .. rec neu ermitteln
                rec = rec.Read_KVERTRAG(TxtKVKvertragsnr.Value)
                TxtKVKkvgfnummer.Value = rec.KVKkvgfnummer
                TxtKVKkvgfnrpos.Value = rec.KVKkvgfnrpos
                ' The document is opened through the shell with its associated program, maximized.
                Dim oStartInfo As New ProcessStartInfo() With {.FileName = Dok, .WindowStyle = ProcessWindowStyle.Maximized}
                System.Diagnostics.Process.Start(oStartInfo)
            End If
            ' The position list is refreshed on every run that gets past the confirmation, even
            ' when no document came back.
            Kvertrag_pos_LST_KVPvertragsnr2.Kvertrag_pos_LST_KVPvertragsnr_show(TxtKVKvertragsnr.Text)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdVertragNeu_Click")
        End Try
    End Sub
    Private Sub cmdVertragUpdate_Click(sender As Object, e As EventArgs) Handles cmdVertragUpdate.Click
        Try
            ' Without a business case there is no document to update, so the handler does nothing
            ' and asks nothing.
            If TxtKVKkvgfnummer.Value > 0 Then
                rC = MessageBox.Show("Bestehendes Dokument aktualsieren ?", "Kaufvertrag aktualisieren", MessageBoxButtons.YesNo,
                                     MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                ' 6 is the value of DialogResult.Yes, the same as vbYes used in the other
                ' handlers.
                If rC <> 6 Then Exit Sub
                Dim gf As New GFALL
                gf = gf.Read_GFALL(TxtKVKkvgfnummer.Value)
                Dim store As New MIVILOR
                store = store.Read_MIVILOR(gf.GFAstoreid)
                ' The existing file's path is built from the global base path plus the file name
                ' of the store record linked to the business case. Passing it tells the generator
                ' to rewrite that file instead of creating a new one.
                Dim file As String = gFilePath + store.STfilename
                ' The returned path, not the one passed in, is what gets opened.
                file = KVERTRAG_NEW.Kaufvertrag_erstellen(TxtKVKvertragsnr.Value, file)
                ' Status des Kaufvertrags aktualisieren
                A_BO.KVERTRAG_UpdateStatus(TxtKVKvertragsnr.Text)
                Dim oStartInfo As New ProcessStartInfo() With {.FileName = file, .WindowStyle = ProcessWindowStyle.Maximized}
                System.Diagnostics.Process.Start(oStartInfo)
                Kvertrag_pos_LST_KVPvertragsnr2.Kvertrag_pos_LST_KVPvertragsnr_show(TxtKVKvertragsnr.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdVertragNeu_Click")
        End Try
    End Sub

    Private Sub cmdVertragNeu_Sub_Click(sender As Object, e As EventArgs)
        ' sender is late-bound here and must expose Text and Index. Its caption is saved so it can
        ' be put back after the run.
        Dim t0 As String = sender.text
        ' The template index is one more than the item's index, so the third item (index 2)
        ' selects template 3.
        dxKV = sender.index + 1
        sender.text = "Vertrag neu erstellen"
        ' cmdVertragNeu_Click catches its own exceptions, and its early Exit Sub only returns
        ' here, so the caption is restored after a cancelled or failed run too.
        cmdVertragNeu_Click(sender, e)
        sender.text = t0
    End Sub
    Private Sub cmdVertragReplace_Click(sender As Object, e As EventArgs) Handles cmdVertragReplace.Click
        ' ersetzt das Kaufvertrag-Dokument des Geschäftsfalls
        Try
            rC = MessageBox.Show("Bestehendes Dokument ersetzen?", "Kaufvertrag bearbeiten", MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If rC = vbYes Then
                Dim rec As New GFALL
                ' The business case comes from the text box, which the create button rewrites with
                ' the new business case number.
                rec = rec.Read_GFALL(TxtKVKkvgfnummer.Value)

                ' The file is loaded into the business case's existing store entry for the
                ' contract's project under the kind "KV". Only when the load reports success is
                ' the file type copied.
                If A_BO.Datei_laden(TxtKVKprojektnr.Value, "KV", rec.GFAstoreid, "", "", "") Then
                    Dim recSTO As New MIVILOR
                    recSTO = recSTO.Read_MIVILOR(rec.GFAstoreid)
                    ' The key is set again before the update, so the business case written is the
                    ' one named in the text box, and its file type matches the newly stored file.
                    rec.GFgfnummer = TxtKVKkvgfnummer.Value
                    rec.GFfiletype = recSTO.STfiletype
                    rec.Update_GFALL_GFfiletype(rec)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdVertragReplace")
        End Try
    End Sub

    ''' <summary>
    ''' F4 opens the lookup of whichever field has focus. The handlers ignore their arguments. The
    ''' key is then passed on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.F4 Then
            ' Only the control with focus reports Focused, so at most one of these lookups runs
            ' per F4 press.
            If TxtKVKadnr.Focused Then Call txtKVKadnr_EditorButtonClick("", Nothing)
            If TxtKVKadnr2.Focused Then Call txtKVKadnr2_EditorButtonClick("", Nothing)
            If txtKVKadnr3.Focused Then Call txtKVKadnr3_EditorButtonClick("", Nothing)
            If txtKVKthbankbez.Focused Then Call txtKVKthbankbez_EditorButtonClick("", Nothing)
            If txtKVKthbic.Focused Then Call txtKVKthbic_EditorButtonClick("", Nothing)
            If TxtKVBadnrbank.Focused Then Call txtKVBadnrbank_EditorButtonClick("", Nothing)
            If TxtKVBadnrbankP.Focused Then Call TxtKVBadnrbankP_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtKVKadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtKVKadnr.EditorButtonClick
        ' The mouse position is stored in globals just before the selection form is created.
        gMousePosX = MousePosition.X : gMousePosY = MousePosition.Y
        Dim frmAD As New Adresse_SEL_ADsube_show()
        ' Len of an empty or Nothing short name is 0, which VB treats as False. A cancelled
        ' selection therefore leaves both the number and the short name unchanged.
        If Len(frmAD.ErgADsube) Then
            TxtKVKadnr.Text = frmAD.ErgADadnr
            txtSUBE1.Text = frmAD.ErgADsube
        End If
    End Sub
    Private Sub txtKVKadnr2_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtKVKadnr2.EditorButtonClick
        gMousePosX = MousePosition.X : gMousePosY = MousePosition.Y
        Dim frmAD As New Adresse_SEL_ADsube_show()
        If Len(frmAD.ErgADsube) Then
            TxtKVKadnr2.Text = frmAD.ErgADadnr
            txtSUBE2.Text = frmAD.ErgADsube
        End If
    End Sub
    Private Sub txtKVKadnr3_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVKadnr3.EditorButtonClick
        gMousePosX = MousePosition.X : gMousePosY = MousePosition.Y
        Dim frmAD As New Adresse_SEL_ADsube_show()
        If Len(frmAD.ErgADsube) Then
            txtKVKadnr3.Text = frmAD.ErgADadnr
            txtSUBE3.Text = frmAD.ErgADsube
        End If

    End Sub
    Private Sub txtKVKthbankbez_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVKthbankbez.EditorButtonClick
        gMousePosX = MousePosition.X : gMousePosY = MousePosition.Y
        Dim frmBLZ As New Bank_SEL_BLZname1_show()
        ' The bank-name and BIC handlers share the same logic. A selection counts only if it
        ' returned a bank code, and then it fills both fields.
        If Len(frmBLZ.ErgBLZblz) Then
            txtKVKthbankbez.Text = frmBLZ.ErgBLZname1
            txtKVKthbic.Text = frmBLZ.ErgBLZbic
        End If
    End Sub
    Private Sub txtKVKthbic_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVKthbic.EditorButtonClick
        gMousePosX = MousePosition.X : gMousePosY = MousePosition.Y
        Dim frmBLZ As New Bank_SEL_BLZname1_show()
        If Len(frmBLZ.ErgBLZblz) Then
            txtKVKthbankbez.Text = frmBLZ.ErgBLZname1
            txtKVKthbic.Text = frmBLZ.ErgBLZbic
        End If
    End Sub

    Private Sub txtKVBadnrbank_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtKVBadnrbank.EditorButtonClick
        gMousePosX = MousePosition.X : gMousePosY = MousePosition.Y
        ' The bank's short name is passed as the first argument, while the bank-contact lookup
        ' passes it as the second. Selecting an address also shows the matching popup button,
        ' which stays visible afterwards.
        Dim frmAD As New Adresse_SEL_ADsube_show(txtSUBEbank.Text, "")
        If Len(frmAD.ErgADsube) Then
            TxtKVBadnrbank.Text = frmAD.ErgADadnr
            txtSUBEbank.Text = frmAD.ErgADsube
            cmdADshowBank.Visible = True
        End If
    End Sub
    Private Sub TxtKVBadnrbankP_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtKVBadnrbankP.EditorButtonClick
        gMousePosX = MousePosition.X : gMousePosY = MousePosition.Y
        ' Uses the bank's current short name from txtSUBEbank as the second argument. It is read
        ' at click time, so choose the bank first.
        Dim frmAD As New Adresse_SEL_ADsube_show("", Me.txtSUBEbank.Text)
        If Len(frmAD.ErgADsube) Then
            TxtKVBadnrbankP.Text = frmAD.ErgADadnr
            txtSUBEbankP.Text = frmAD.ErgADsube
            cmdADshowbankP.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Every GotFocus handler in this group selects the whole content, so typing replaces the old
    ''' value instead of inserting into it.
    ''' </summary>
    Private Sub txtKVKdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVKdatum.GotFocus
        TxtKVKdatum.SelectAll()
    End Sub
    Private Sub txtKVKvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVKvertragsnr.GotFocus
        TxtKVKvertragsnr.SelectAll()
    End Sub
    Private Sub txtKVKadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVKadnr.GotFocus
        TxtKVKadnr.SelectAll()
    End Sub
    Private Sub txtKVKadnr2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVKadnr2.GotFocus
        TxtKVKadnr2.SelectAll()
    End Sub
    Private Sub txtKVKadnr3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKadnr3.GotFocus
        txtKVKadnr3.SelectAll()
    End Sub
    Private Sub txtKVKmwstproz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVKmwstproz.GotFocus
        TxtKVKmwstproz.SelectAll()
    End Sub
    Private Sub txtKVKvvgfnummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVKvvgfnummer.GotFocus
        TxtKVKvvgfnummer.SelectAll()
    End Sub
    Private Sub txtKVKvvgfnrpos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVKvvgfnrpos.GotFocus
        TxtKVKvvgfnrpos.SelectAll()
    End Sub
    Private Sub txtKVKkvgfnummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVKkvgfnummer.GotFocus
        TxtKVKkvgfnummer.SelectAll()
    End Sub
    Private Sub txtKVKkvgfnrpos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVKkvgfnrpos.GotFocus
        TxtKVKkvgfnrpos.SelectAll()
    End Sub
    Private Sub txtKVKunterschrift_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKunterschrift.GotFocus
        txtKVKunterschrift.SelectAll()
    End Sub
    Private Sub txtKVKpar40ra_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKpar40ra.GotFocus
        txtKVKpar40ra.SelectAll()
    End Sub
    Private Sub txtKVKgrundbuch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKgrundbuch.GotFocus
        txtKVKgrundbuch.SelectAll()
    End Sub
    Private Sub txtKVKuebergabe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKuebergabe.GotFocus
        txtKVKuebergabe.SelectAll()
    End Sub
    Private Sub txtKVBdatausgestellt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVBdatausgestellt.GotFocus
        TxtKVBdatausgestellt.SelectAll()
    End Sub
    Private Sub txtKVBdatablauf_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVBdatablauf.GotFocus
        TxtKVBdatablauf.SelectAll()
    End Sub
    Private Sub txtKVBdatrueckgabe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVBdatrueckgabe.GotFocus
        TxtKVBdatrueckgabe.SelectAll()
    End Sub
    Private Sub txtKVBadnrbank_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVBadnrbank.GotFocus
        TxtKVBadnrbank.SelectAll()
    End Sub
    Private Sub TxtKVBadnrbankP_GotFocus(sender As Object, e As EventArgs) Handles TxtKVBadnrbankP.GotFocus
        TxtKVBadnrbankP.SelectAll()
    End Sub

    Private Sub txtKVBbetrag_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKVBbetrag.GotFocus
        TxtKVBbetrag.SelectAll()
    End Sub

    Private Sub TabControl_SelectedTabChanging(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles TabControl.SelectedTabChanging
        ' SelectedTabChanging fires before the new tab is shown, so each list is loaded from mRec
        ' just before it becomes visible. The lists are reloaded on every switch.
        Select Case e.Tab.Key
            Case "KVT"
                ' Topliste anzeigen
                Kvertrag_top_LST_KVTvertragsnr2.Kvertrag_top_LST_KVTvertragsnr_show(mRec.KVKvertragsnr)
                Kvertrag_pos_LST_KVPvertragsnr2.Kvertrag_pos_LST_KVPvertragsnr_show(mRec.KVKvertragsnr)
                ' The address list is loaded only for country versions "DE" and "D".
                If Länderversion = "DE" Or Länderversion = "D" Then Call Kvertrag_ad_LST2.Kvertrag_ad_LST_show(mRec.KVKvertragsnr)
            Case "SNU"
                Try
                    ' verfügbare TOPS für Nutzung ermitteln und anzeigen
                    Dim TOPSarr As New ArrayList
                    Dim TOPSarr2 As New ArrayList
                    Dim recKVT As New KVERTRAG_TOPListe, lRec As Long, mRecCount As Long
                    ' The filter is built by concatenating the contract number into the WHERE
                    ' text, and the list is then read by 1-based position.
                    recKVT.Load_KVERTRAG_TOP_Liste("", "WHERE KVTvertragsnr = " & mRec.KVKvertragsnr, False)
                    mRecCount = recKVT.Count_KVERTRAG_TOP
                    For lRec = 1 To mRecCount
                        Dim recTOPS As New TOPS
                        ' Each unit on the contract is read from the project's unit records. Its
                        ' unit type is then mapped through the "EINHEITENART" code table to a
                        ' third description.
                        recTOPS = recTOPS.Read_TOPS(mRec.KVKprojektnr, recKVT.Get_KVERTRAG_TOP(lRec).KVTeinheitennr, "")
                        recTOPS._TOPeinheitenart3 = A_BO.LadeCodebezeichnung_3("EINHEITENART", recTOPS.TOPeinheitenart, "A")
                        ' Units whose mapped code is "1" always go into the first list. Any other
                        ' unit goes into the second list only if its contract line has a gross
                        ' amount of zero. A type-"2" unit priced at 0 is listed there, while one
                        ' priced at 500 is dropped.
                        If recTOPS._TOPeinheitenart3 = "1" Then
                            TOPSarr.Add(recTOPS)
                        Else
                            If recKVT.Get_KVERTRAG_TOP(lRec).KVTbrutto = 0 Then TOPSarr2.Add(recTOPS)
                        End If
                    Next lRec
                    Call TOPSNU_LST1.TOPSNU_LST_show(mRec.KVKprojektnr, TOPSarr, TOPSarr2)
                Catch ex As Exception
                    ' Errors are shown with the host form's caption, and the tab switch still goes
                    ' ahead.
                    MsgBox(ex.ToString, MsgBoxStyle.Critical, Me.ParentForm.Text)
                End Try

            Case "SWK"
                Kvertrag_swk_LST_KSKvertragsnr2.Kvertrag_swk_LST_KSKvertragsnr_show(mRec.KVKvertragsnr)
        End Select
    End Sub

    Private Sub TabControl_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabControl.SelectedTabChanged
        Select Case e.Tab.Key
            Case "Anlagen"
                ' Focus is moved in SelectedTabChanged, after the attachments tab is visible. This
                ' puts keyboard input straight into its list view.
                Dokument_Anhänge.Select()
                Dokument_Anhänge.ListView1.Select()
                Dokument_Anhänge.ListView1.Focus()
        End Select
    End Sub

    Private Sub TxtKVKadnr_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtKVKadnr.KeyDown
        ' 48 and 96 are the key codes of the 0 key on the top row and on the number pad. When
        ' PARSY9.z1 is 0, every other key press is suppressed, so the number can be changed only
        ' through the lookup.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And Programmoptionen.PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub TxtKVKadnr_Leave(sender As Object, e As EventArgs) Handles TxtKVKadnr.Leave
        ' A zero number clears the short name. A positive number refreshes it from the address
        ' data only when typing is allowed (z1 above 0); otherwise the lookup has already set it.
        If TxtKVKadnr.Value = 0 Then txtSUBE1.Text = ""
        If TxtKVKadnr.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then
            txtSUBE1.Text = ADRESSE.GetF_ADsube(TxtKVKadnr.Value, False)
        End If
    End Sub
    Private Sub TxtKVKadnr2_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtKVKadnr2.KeyDown
        ' Applies the same 0-key-only rule to the second address field.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And Programmoptionen.PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub

End Class
