' Validates the invoice-run form and then creates and prints invoices, either for the one contract
' number entered or for every checked, unfiltered contract row in UltraGrid2. cmdOK_Click gathers
' all input errors into one message and collects the checked payment dates from UltraGrid1 into
' colZt. It then picks the create and print pair from the PARVK0.x1 program option and reads the
' shared flags FlagProforma and FlagMPreminder around those calls. Both a finished run and
' cmdExit_Click report through gCmdRC and dispose the parent. Each grid loads a per-user layout
' file, falls back to a config default, and rewrites the per-user file whenever a column is moved.
Imports Infragistics.Win
Imports Infragistics.Win.SupportDialogs.FilterUIProvider
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class AR_NEW
    Inherits UserControl

    ''' <summary>
    ''' Checks are collected rather than stopping at the first one. Focus is set only while ErrStr
    ''' is still empty, so it lands on the first faulty field. Any runtime error jumps to the Fehler
    ''' label, which shows the error and leaves the form open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim ErrStr As String
        Dim X As Integer
        Dim Y As Integer
        Dim xARKnummer As Long
        Dim xCount As Long

        On Error GoTo Fehler

        ' If either combo has no selection, SelectedItem is Nothing and the resulting error goes
        ' to the Fehler handler before any validation.
        Abruftyp = txtXXXabruftyp.SelectedItem.DataValue
        Abrufart = txtXXXabrufart.SelectedItem.DataValue

        If txtARKprojektnr.Value = 0 Then
            If Len(ErrStr) = 0 Then txtARKprojektnr.Focus()
            ErrStr = ErrStr + "- Projektnummer fehlt" & vbCrLf
        Else
            ' An empty name from the lookup is the sign of an unknown project number.
            txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(CType(txtARKprojektnr.Text, Long))
            If Len(txtPJNAME.Text) = 0 Then
                If Len(ErrStr) = 0 Then txtARKprojektnr.Focus()
                ErrStr = ErrStr + "- Projekt ist ungülig" & vbCrLf
            End If
        End If

        ' The document number is required only when the PARVK1.x1 option is "M" and
        ' xAnzeigeBelegnr is "J".
        If GBO.Programmoptionen.PARVK1.x1 = "M" And xAnzeigeBelegnr = "J" And Len(txtARKbelegnummer.Text) = 0 Then
            If Len(ErrStr) = 0 Then txtARKbelegnummer.Focus()
            ErrStr = ErrStr + "- Belegnummer fehlt" & vbCrLf
        End If

        ' A contract number of 0 means a collective run over the rows in UltraGrid2. Only types
        ' starting with "ZA", plus "GR", "TRV", "SRV" and "MP", pass. For example "ZA2" passes
        ' through StartsWith, while "AZ" or "IR" adds the error.
        If txtARKvertragsnr.Value = 0 Then
            If Abruftyp.StartsWith("ZA") Or Abruftyp = "GR" Or _
               Abruftyp = "TRV" Or Abruftyp = "SRV" Or _
               Abruftyp = "MP" Then
            Else
                If Len(ErrStr) = 0 Then txtXXXabruftyp.Focus()
                ErrStr = ErrStr + "- Sammelabruf ist für diese Belegart nicht möglich" & vbCrLf
            End If
            If txtSELbaulos.Items.Count > 0 Then
                If txtSELbaulos.SelectedItem Is Nothing Then
                    'kann eigentlich nicht sein
                End If
            End If
        End If
        ' A down payment ("AZ") needs a specific contract and a nonzero gross amount, so with
        ' contract 0 it fails twice, here and in the check above.
        If Abruftyp = "AZ" Then
            If txtARKvertragsnr.Value = 0 Then
                If Len(ErrStr) = 0 Then txtXXXabruftyp.Focus()
                ErrStr = ErrStr + "- Anzahlung ist bei Sammelabruf nicht möglich" & vbCrLf
            Else
                If txtARKbrutto.Value = 0 Then
                    If Len(ErrStr) = 0 Then txtARKbrutto.Focus()
                    ErrStr = ErrStr + "- Anzahlungsbetrag fehlt" & vbCrLf
                End If
            End If
        End If

        ' colZt is rebuilt on every click from the rows whose first cell (the checkbox) is True,
        ' taking the value of the second cell, then sorted. An empty list is accepted only for
        ' "GR", "AZ" and "IR", and for "SRV" when gCustOpt28 is "J".
        colZt.Clear()
        Y = UltraGrid1.Rows.Count
        For X = 1 To Y
            If UltraGrid1.Rows(X - 1).Cells(0).Value = True Then
                colZt.Add(UltraGrid1.Rows(X - 1).Cells(1).Value)
            End If
        Next
        If colZt.Count > 0 Then
            colZt.Sort()
        Else
            'I.A. keine Fehlermeldung bei Grundabruf und Zahlungsziel 100%
            'I.A. keine Fehlermeldung bei SRV und Zahlungsziel 100%
            If Abruftyp = "GR" Or Abruftyp = "AZ" Or Abruftyp = "IR" Or (Abruftyp = "SRV" And gCustOpt28 = "J") Then
            Else
                If Len(ErrStr) = 0 Then UltraGrid1.Focus()
                ErrStr = ErrStr + "- keine Zahlungstermine ausgewählt" & vbCrLf
            End If
        End If

        ' All collected errors are shown in one box under a header line, and the method returns
        ' before anything is created.
        If Len(ErrStr) > 0 Then
            ErrStr = "Folgende Fehler sind aufgetreten" & vbCrLf & vbCrLf & ErrStr
            MsgBox(ErrStr, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If
        ' For "SRV", when PARSY7.x5 is "J" and the project check returns False, the user must
        ' confirm. Answering No returns before the wait cursor is set, so nothing is created.
        If Abruftyp = "SRV" Then
            If GBO.Programmoptionen.PARSY7.x5 = "J" And GBO.A_BO.TOP_übergeben_Check(CType(txtARKprojektnr.Value, Long)) = False Then
                If MsgBox("Nachdem die erste Schlussrechnung erstellt wurde," & vbCrLf & _
                          "ist keine Änderung der Grundkosten mehr möglich!" & vbCrLf & _
                          "Sind die Grundkosten vollständig eingegeben?", _
                          MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Schlussrechnung erstellen") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If
        Cursor = Cursors.WaitCursor
        'AR-Druck
        If xxxProforma.SelectedItem.DataValue = "J" Then FlagProforma = True
        ' Single-contract path. Option "1" uses Rechnung_erstellen/Rechnung_drucken and "2" uses
        ' the _2 pair.
        If txtARKvertragsnr.Value > 0 Then
            Select Case GBO.Programmoptionen.PARVK0.x1
                Case "1"
                    xARKnummer = Rechnung_erstellen(txtARKvertragsnr.Value)
                    ' A returned number of 0 means no invoice was created. The cursor is restored
                    ' and the form stays open without setting gCmdRC.
                    If xARKnummer = 0 Then
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                    If Rechnung_drucken(xARKnummer, txtDrucker.Text, txtCopies.Value) = True Then
                        ' The sign of the copy count selects the message. For example, -1 copies
                        ' reports "erstellt" and 2 copies reports "gedruckt".
                        If txtCopies.Value >= 0 Then MessageBox.Show("Rechnung wurde gedruckt", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        If txtCopies.Value < 0 Then MessageBox.Show("Rechnung wurde erstellt", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Case "2"
                    xARKnummer = Rechnung_erstellen_2(txtARKvertragsnr.Value)
                    If xARKnummer = 0 Then
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                    If Rechnung_drucken_2(xARKnummer, txtDrucker.Text, txtCopies.Value) = True Then
                        If txtCopies.Value >= 0 Then MessageBox.Show("Rechnung wurde gedruckt", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        If txtCopies.Value < 0 Then MessageBox.Show("Rechnung wurde erstellt", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
            End Select
            ' For a pro forma run the stored invoice is reread after printing, and all six amount
            ' fields are set to 0 and saved. The printed document is therefore produced before the
            ' amounts are cleared.
            If FlagProforma = True Then
                Dim xAR As New GBO.AR
                xAR = xAR.Read_AR(xARKnummer)
                With xAR
                    .ARKnetto = 0
                    .ARKmwst = 0
                    .ARKbrutto = 0
                    .ARKoffen = 0
                    .ARKskonto = 0
                    .ARKeinbehalt = 0
                End With
                xAR.Update_AR(xAR)
            End If
            ' FlagMPreminder is only read in this method. Its value comes from elsewhere, so the
            ' note reflects whatever state the calls above left.
            If FlagMPreminder = True Then
                MessageBox.Show("Hinweis: Es sind offene Mehrpreispositionen" & vbCrLf & "mit dem ausgewählten Zahlungstermin vorhanden.", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            ' Abruftyp is saved here and restored after every grid row, so a change made while one
            ' contract is processed does not carry over to the next.
            Dim xSELabruftyp As String
            xSELabruftyp = Abruftyp

            ' The progress maximum is the full row count. Rows hidden by the header filter are
            ' skipped entirely, so the bar may jump; for example with 10 rows it goes straight
            ' from 3 to 7 if rows 4 to 6 are filtered out.
            Progress.Maximum = UltraGrid2.Rows.Count
            Progress.Visible = True
            For X = 1 To UltraGrid2.Rows.Count
                If Not UltraGrid2.Rows(X - 1).IsFilteredOut Then
                    Progress.Value = X
                    Progress.Refresh()
                    If UltraGrid2.Rows(X - 1).Cells.Item("Ausw").Value = True Then
                        Dim xKvertrag As New GBO.KVERTRAG
                        ' Each checked row's "Vertrag" cell is used to read the contract, and its
                        ' KVKvertragsnr is passed on to invoice creation.
                        xKvertrag = xKvertrag.Read_KVERTRAG(UltraGrid2.Rows(X - 1).Cells.Item("Vertrag").Value)
                        Select Case GBO.Programmoptionen.PARVK0.x1
                            Case "1"
                                xARKnummer = Rechnung_erstellen(xKvertrag.KVKvertragsnr)
                                ' A result of 0 skips the row without a message. A failed print
                                ' ends the loop, so later checked rows are not processed. xCount
                                ' counts only invoices that were both created and printed.
                                If xARKnummer > 0 Then
                                    If Rechnung_drucken(xARKnummer, txtDrucker.Text, txtCopies.Value) = False Then
                                        Exit For
                                    Else
                                        xCount += 1
                                        If FlagProforma = True Then
                                            Dim xAR As New GBO.AR
                                            xAR = xAR.Read_AR(xARKnummer)
                                            With xAR
                                                .ARKnetto = 0
                                                .ARKmwst = 0
                                                .ARKbrutto = 0
                                                .ARKoffen = 0
                                                .ARKskonto = 0
                                                .ARKeinbehalt = 0
                                            End With
                                            xAR.Update_AR(xAR)
                                        End If
                                    End If
                                End If
                            Case "2"
                                xARKnummer = Rechnung_erstellen_2(xKvertrag.KVKvertragsnr)
                                If xARKnummer > 0 Then
                                    If Rechnung_drucken_2(xARKnummer, txtDrucker.Text, txtCopies.Value) = False Then
                                        Exit For
                                    Else
                                        xCount += 1
                                        If FlagProforma = True Then
                                            Dim xAR As New GBO.AR
                                            xAR = xAR.Read_AR(xARKnummer)
                                            With xAR
                                                .ARKnetto = 0
                                                .ARKmwst = 0
                                                .ARKbrutto = 0
                                                .ARKoffen = 0
                                                .ARKskonto = 0
                                                .ARKeinbehalt = 0
                                            End With
                                            xAR.Update_AR(xAR)
                                        End If
                                    End If
                                End If
                        End Select
                    End If
                End If
                Abruftyp = xSELabruftyp
            Next
            ' The first figure comes from mKVERTRAGListe.Count_KVERTRAG, not from the number of
            ' checked rows. The second is xCount, so the two can differ.
            MessageBox.Show(mKVERTRAGListe.Count_KVERTRAG & " Verträge wurden verarbeitet." & vbCrLf & _
                            xCount & " Rechnungen wurden erstellt bzw. gedruckt", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Cursor = Cursors.Default
        ' "ok" in gCmdRC tells the caller the run completed. Both paths arrive here even when
        ' printing returned False.
        gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub
' Reached through On Error from anywhere in the method. It resets the cursor and shows the error
' number and description, but leaves gCmdRC unchanged and the form open.
Fehler:
        Cursor = Cursors.Default
        MsgBox(CType(Err.Number, String) + " " + Err.Description, MsgBoxStyle.Critical, "Fehler In AR_cmdOK_Click")

    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' "Exit" in gCmdRC lets the caller tell a cancel from the "ok" set after a completed run.
        gCmdRC = "Exit"
        Me.Parent.Dispose()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F4 opens the lookup for whichever of the two fields has the focus. The key is then
        ' passed on to the base processing, so it is not marked as handled here.
        If keyData = Keys.F4 Then
            If txtARKprojektnr.Focused Then
                ' The handlers ignore their arguments, so an empty sender and a Nothing event
                ' argument are enough to reuse them as lookup triggers.
                txtARKprojektnr_EditorButtonClick("", Nothing)
            End If
            If xxxFUERbenutzer.Focused Then
                xxxFUERbenutzer_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtARKprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtARKprojektnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim Dlg As New GUI.Projekt_SEL_PJname_show
        ' An empty ErgPJname is treated as no selection, and both the number and the name fields
        ' keep their values.
        If Len(Dlg.ErgPJname) <> 0 Then
            txtARKprojektnr.Value = Dlg.ErgPJprojektnr
            txtPJNAME.Text = Dlg.ErgPJname
        End If

    End Sub
    Private Sub xxxFUERbenutzer_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxFUERbenutzer.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim Dlg As New GUI.Benutzer_SEL_USRname_show("")
        ' An empty result leaves the field's current text in place.
        If Len(Dlg.ErgUSRbenutzer) <> 0 Then
            xxxFUERbenutzer.Text = Dlg.ErgUSRbenutzer
        End If
    End Sub

#Region "Functions"
    ''' <summary>
    ''' Selecting all text on focus lets typed input replace the old value instead of being inserted
    ''' into it.
    ''' </summary>
    Private Sub txtARKdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKdatum.GotFocus
        txtARKdatum.SelectAll()
    End Sub

    Private Sub txtARKvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKvertragsnr.GotFocus
        txtARKvertragsnr.SelectAll()
    End Sub

    Private Sub txtARKprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKprojektnr.GotFocus
        txtARKprojektnr.SelectAll()
    End Sub

    Private Sub txtARKbelegnummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKbelegnummer.GotFocus
        txtARKbelegnummer.SelectAll()
    End Sub
    Private Sub txtARKbrutto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKbrutto.GotFocus
        txtARKbrutto.SelectAll()
    End Sub

    Private Sub txtCopies_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCopies.GotFocus
        txtCopies.SelectAll()
    End Sub
    Private Sub txtARKfaellig_GotFocus(sender As Object, e As EventArgs) Handles txtARKfaellig.GotFocus
        txtARKfaellig.SelectAll()
    End Sub
#End Region

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' The per-user file in gUserApplPath takes priority over the default under gPath\config.
        ' With neither file present, the grid keeps its built-in layout.
        Dim xFile As String = gPath & "\config\Code_pos_LST_Zahlungstermine.layout"
        Dim zFile As String = gUserApplPath & "\Code_pos_LST_Zahlungstermine.layout"
        'Existiert Benutzerlayout?
        If FileExists(zFile) = True Then
            Me.UltraGrid1.DisplayLayout.LoadFromXml(zFile)
        Else
            If FileExists(xFile) = True Then
                Me.UltraGrid1.DisplayLayout.LoadFromXml(xFile)
            End If
        End If
        ' The appearances are assigned after loading, so they override whatever the layout file
        ' holds.
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
    End Sub
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim zFile As String = gUserApplPath & "\Code_pos_LST_Zahlungstermine.layout"
        ' Every column move rewrites the per-user file with all property categories. From then on
        ' that file wins over the config default in InitializeLayout.
        UltraGrid1.DisplayLayout.SaveAsXml(zFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)

    End Sub
    Private Sub UltraGrid2_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        Dim xFile As String = gPath & "\config\AR_NEW_Kaufverträge.layout"
        Dim zFile As String = gUserApplPath & "\AR_NEW_Kaufverträge.layout"
        'Existiert Benutzerlayout?
        If FileExists(zFile) = True Then
            Me.UltraGrid2.DisplayLayout.LoadFromXml(zFile)
        Else
            If FileExists(xFile) = True Then
                Me.UltraGrid2.DisplayLayout.LoadFromXml(xFile)
            End If
        End If
        UltraGrid2.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid2.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        ' Header filter icons let the user hide rows. cmdOK_Click skips filtered-out rows through
        ' IsFilteredOut.
        e.Layout.Override.FilterUIProvider = New UltraGridFilterUIProvider
        e.Layout.Override.FilterUIType = FilterUIType.HeaderIcons

        Dim BandHead As UltraGridBand = UltraGrid2.DisplayLayout.Bands(0)
        ' The remark columns are made read-only. Only the Ausw checkbox is meant to be edited in
        ' this grid.
        If Not BandHead.Columns("Bemerkungen").CellActivation = Activation.NoEdit Then
            BandHead.Columns("Bemerkungen").CellActivation = Activation.NoEdit
        End If
        If Not BandHead.Columns("Hinweise RE-Druck").CellActivation = Activation.NoEdit Then
            BandHead.Columns("Hinweise RE-Druck").CellActivation = Activation.NoEdit
        End If

        ' The column "KVKTHdatgrundbzusage" is set up only when gTHpgm is set. Caption, chooser
        ' caption and centring are applied only if the column was not already NoEdit, so a loaded
        ' layout that has it read-only keeps its own captions.
        If gTHpgm Then
            If Not BandHead.Columns("KVKTHdatgrundbzusage").CellActivation = Activation.NoEdit Then
                BandHead.Columns("KVKTHdatgrundbzusage").CellActivation = Activation.NoEdit
                BandHead.Columns("KVKTHdatgrundbzusage").Header.Caption = "WEG Zusage"
                BandHead.Columns("KVKTHdatgrundbzusage").ColumnChooserCaption = "TH WEG Zusage"
                BandHead.Columns("KVKTHdatgrundbzusage").CellAppearance.TextHAlign = HAlign.Center
            End If
        End If
        ' The same rule applies here: when the layout file already marks "Übergabe" as NoEdit, its
        ' caption and alignment from the file are left untouched.
        If Not BandHead.Columns("Übergabe").CellActivation = Activation.NoEdit Then
            BandHead.Columns("Übergabe").CellActivation = Activation.NoEdit
            BandHead.Columns("Übergabe").Header.Caption = "Übergabe"
            BandHead.Columns("Übergabe").ColumnChooserCaption = "Übergabe"
            BandHead.Columns("Übergabe").CellAppearance.TextHAlign = HAlign.Center
        End If
    End Sub

    Private Sub UltraGrid2_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid2.AfterColPosChanged
        ' Writes the same per-user file that UltraGrid2_InitializeLayout loads first, so column
        ' order persists across sessions.
        Dim zFile As String = gUserApplPath & "\AR_NEW_Kaufverträge.layout"
        UltraGrid2.DisplayLayout.SaveAsXml(zFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)

    End Sub
End Class
