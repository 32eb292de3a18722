' A user control for requesting guarantees for one project, split over an "HG" tab (UltraGrid1)
' and an "EG" tab (UltraGrid2). Haftbriefe_GEN_show must run first: it checks the user's rights,
' fills both header areas and the Baulos list, and hides columns and tabs that do not apply. The
' OK click validates only the active tab and writes one KVERTRAG_BG record for each ticked grid
' row. If any records were written, it exports that grid to an .xlsx file, opens the file, puts
' the layout back and disposes the parent, which leaves "ok" in the global gCmdRC. Exit leaves
' "Exit" instead, and F4 or the editor buttons fill the project and bank fields from lookups.
Partial Public Class Haftbriefe_GEN
    Inherits System.Windows.Forms.UserControl

#Region "Init"
    Public Sub Haftbriefe_GEN_show(ByVal sender As System.Object,
                               ByVal e As System.EventArgs,
                               ByVal lSELprojektnr As Long)
        Try
            Call Haftbriefe_GEN_colors()

            ' The rights value goes into the shared gSec field. "0" and "1" end the setup here, so
            ' the control stays uncoloured apart from the header and stays unfilled; any other
            ' value continues.
            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "Haftbriefe")
            Select Case gSec
                Case "0"
                    Exit Sub
                Case "1"
                    Exit Sub
            End Select
            Me.Tag = "NEU"

            lblHeader.Text = "Garantien anfordern"
            ' rPJ is the shared project record for the chosen number and is replaced on every
            ' call.
            rPJ = rPJ.Read_PROJEKT(lSELprojektnr)

            Me.txtSELbaulos.DataSource = GBO.A_BO.LadeBaulose_alle(lSELprojektnr, False)

            Me.txtSELprojektnr.Enabled = False
            Me.txtSELprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.txtSELprojektnr.Text = CStr(lSELprojektnr)
            Me.txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(lSELprojektnr)

            ' The grid loader gets the value just written to txtSELprojektnr, so the project
            ' number must be set before this call.
            Call KVK_laden(txtSELprojektnr.Value)

            ' With zero or one Baulos entry the column tells nothing, so it is hidden. The empty
            ' Catch covers a grid that has no such column.
            If txtSELbaulos.Items.Count > 1 Then
            Else
                Try
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Baulos").Hidden = True
                Catch
                End Try
            End If

            ' The "EG" tab stays visible only when the guarantee type "GE" exists as a code. That
            ' is the same type the EG branch of the OK click writes.
            Dim garten As New GBO.CODE_POS
            garten = garten.Read_CODE_POS("GARANTIEART", "GE")
            If garten Is Nothing Then
                Me.TabControl.Tabs("EG").Visible = False
            End If

            Me.txtSELprojektnr2.Enabled = False
            Me.txtSELprojektnr2.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.txtSELprojektnr2.Text = CStr(lSELprojektnr)
            Me.txtPJname2.Text = GBO.PROJEKT.GetF_PJname(lSELprojektnr)

            ' The second grid is also loaded from txtSELprojektnr, not from txtSELprojektnr2. Both
            ' fields hold the same number at this point.
            Call KVK_laden2(txtSELprojektnr.Value)

            ' The Baulos count of the first tab also decides the column for the second grid.
            If txtSELbaulos.Items.Count > 1 Then
            Else
                Try
                    UltraGrid2.DisplayLayout.Bands(0).Columns("Baulos").Hidden = True
                Catch
                End Try
            End If

        Catch ex As Exception
            ' Any exception during setup ends it with a message showing the full exception text.
            ' Steps already done stay in effect.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Haftbriefe_GEN_show")
        End Try
    End Sub

    Private Sub Haftbriefe_GEN_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
#End Region

    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo Err_Toolbar_ToolClick
        ' The column chooser always works on UltraGrid1, whichever tab is active.
        Select Case e.Tool.Key
            Case "Spalten"
                With Me
                    Call VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)
                End With
        End Select
        Exit Sub

Err_Toolbar_ToolClick:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error GoTo Err_cmdOK_Click

        Dim sErr As String
        ' Checks cover only the active tab. Focus goes to the first failing field only, because it
        ' is set while sErr is still empty. For example, EG with bank 0 and no date focuses the
        ' bank field and lists two lines.
        If Me.TabControl.ActiveTab.Key = "HG" Then
            If txtSELadnrbank.Value = 0 Then
                If Len(sErr) = 0 Then
                    txtSELadnrbank.Focus()
                End If
                sErr = sErr & "- Adresse Bank fehlt" & vbCrLf
            End If
        End If

        If Me.TabControl.ActiveTab.Key = "EG" Then
            If txtSELadnrbank2.Value = 0 Then
                If Len(sErr) = 0 Then
                    txtSELadnrbank2.Focus()
                End If
                sErr = sErr & "- Adresse Bank fehlt" & vbCrLf
            End If
            ' The EG expiry date must be later than 1 Jan 2000. The HG tab has no such check.
            If Not txtSELdatum2.Value > #1/1/2000# Then
                If Len(sErr) = 0 Then
                    txtSELdatum2.Focus()
                End If
                sErr = sErr & "- Laufzeit fehlt" & vbCrLf
            End If
        End If

        If Len(sErr) > 0 Then
            sErr = "Folgende Fehler sind aufgetreten" & vbCrLf & vbCrLf & sErr
            MsgBox(sErr, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' The wait cursor is reset at the end and in the error handler, but not on the early exits
        ' inside the export block.
        Me.Cursor = Cursors.WaitCursor

        If Me.TabControl.ActiveTab.Key = "HG" Then
            ' This filter narrows the grid to ticked rows for the export that follows. The loop
            ' still tests Ausw on each row itself.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Ausw").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, True)
            Dim lMax As Integer = UltraGrid1.Rows.Count
            Dim j As Integer
            ' Rows are addressed at j - 1, so j runs 1 to Count over indices 0 to Count - 1. With
            ' no rows the body never runs.
            For j = 1 To lMax
                If UltraGrid1.Rows(j - 1).Cells("Ausw").Value = True Then

                    ' A date after 1900 overwrites the Laufzeit cell with its short date.
                    ' Otherwise the row keeps its existing Laufzeit, which then becomes the
                    ' record's expiry date.
                    If txtSELdatum.Value > #1/1/1900# Then
                        Me.UltraGrid1.Rows(j - 1).Cells("Laufzeit").Value = Format(txtSELdatum.Value, "d")
                    End If

                    Dim rVTG As New GBO.KVERTRAG
                    ' The contract is looked up by the grid's Vertrag cell, and the record takes
                    ' its contract number from the loaded contract.
                    rVTG = rVTG.Read_KVERTRAG(UltraGrid1.Rows(j - 1).Cells("Vertrag").Value)

                    Dim rKVT_BG As New GBO.KVERTRAG_BG
                    rKVT_BG.KVBvertragsnr = rVTG.KVKvertragsnr
                    ' The HG branch writes type "G" at position 2, and the EG branch writes "GE"
                    ' at position 3. These two values are the only difference between the records
                    ' of the two tabs.
                    rKVT_BG.KVBgarantieart = "G"
                    rKVT_BG.KVBadnrbank = txtSELadnrbank.Value
                    ' CheckDBNull converts the cell values to decimal and date before they are
                    ' stored.
                    rKVT_BG.KVBbetrag = VELLENIA.syFunktionen.CheckDBNull(Me.UltraGrid1.Rows(j - 1).Cells("Betrag").Value, VELLENIA.syKonstanten.enumObjectType.gCDec)
                    rKVT_BG.KVBdatablauf = VELLENIA.syFunktionen.CheckDBNull(Me.UltraGrid1.Rows(j - 1).Cells("Laufzeit").Value, VELLENIA.syKonstanten.enumObjectType.gCDate)
                    rKVT_BG.KVBposnr = 2
                    rKVT_BG.Insert_KVERTRAG_BG(rKVT_BG)

                    ' nAnzahlHB is a field kept outside this method, and this method only
                    ' increments it. Any positive value leads to the export below.
                    nAnzahlHB += 1
                End If
            Next

            If nAnzahlHB > 0 Then

                ' For the export the selection and Baulos columns are hidden and Projekt is shown
                ' and sized to the visible rows.
                UltraGrid1.DisplayLayout.Bands(0).Columns("Ausw").Hidden = True
                UltraGrid1.DisplayLayout.Bands(0).Columns("Baulos").Hidden = True
                UltraGrid1.DisplayLayout.Bands(0).Columns("Projekt").Hidden = False
                UltraGrid1.DisplayLayout.Bands(0).Columns("Projekt").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)

                Me.SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
                ' The default name holds the project number. For project 4711 it is "Anforderung
                ' Haftungsgarantien 4711.xlsx" on the desktop.
                Me.SaveFileDialog1.FileName = Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory) & "\Anforderung Haftungsgarantien " & txtSELprojektnr.Value & ".xlsx"
                Dim result As DialogResult = Me.SaveFileDialog1.ShowDialog()
                If result = System.Windows.Forms.DialogResult.OK Then
                    ' For a String, "= Nothing" is also true for an empty name. Leaving here skips
                    ' the layout restore, the cursor reset and the disposing of the parent, while
                    ' the inserted records remain.
                    If Me.SaveFileDialog1.FileName = Nothing Then
                        Exit Sub
                    End If
                    ' EndsWith ignores case here, so a name typed as "Liste.XLSX" keeps its
                    ' extension.
                    If Not Me.SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                        ' A name entered as "Liste" is saved as "Liste.xlsx", which matches the
                        ' Excel2007 format used for the export.
                        Me.SaveFileDialog1.FileName = Trim(Me.SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    Call Me.UltraGridExcelExporter1.Export(Me.UltraGrid1, Me.SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)

                    ' The file is opened for viewing only if it actually exists after the export.
                    If Not VELLENIA.syFunktionen.FileExists(Me.SaveFileDialog1.FileName) Then
                        Exit Sub
                    End If
                    With Me
                        Call VELLENIA.syFunktionen.P_OpenFile(.SaveFileDialog1.FileName, "VIEW")
                    End With

                End If

                ' The tick column comes back after the export, whether the dialog was confirmed or
                ' cancelled.
                UltraGrid1.DisplayLayout.Bands(0).Columns("Ausw").Hidden = False
                UltraGrid1.DisplayLayout.Bands(0).Columns("Projekt").Hidden = True

                ' Here the Baulos column stays hidden only for an empty list. Otherwise it keeps
                ' the hidden state set for the export.
                If txtSELbaulos.Items.Count = 0 Then
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Baulos").Hidden = True
                End If

                UltraGrid1.DisplayLayout.Bands(0).Columns("Projekt").Hidden = True
                ' The column-position handler is called directly with Nothing for both sender and
                ' arguments.
                Call UltraGrid1_AfterColPosChanged(Nothing, Nothing)
            End If
        End If

        If Me.TabControl.ActiveTab.Key = "EG" Then
            UltraGrid2.DisplayLayout.Bands(0).ColumnFilters("Ausw").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, True)
            Dim lMax As Integer = UltraGrid2.Rows.Count
            Dim j As Integer
            For j = 1 To lMax
                If UltraGrid2.Rows(j - 1).Cells("Ausw").Value = True Then

                    If txtSELdatum2.Value > #1/1/1900# Then
                        Me.UltraGrid2.Rows(j - 1).Cells("Laufzeit").Value = Format(txtSELdatum2.Value, "d")
                    End If

                    Dim rVTG As New GBO.KVERTRAG
                    rVTG = rVTG.Read_KVERTRAG(UltraGrid2.Rows(j - 1).Cells("Vertrag").Value)

                    Dim rKVT_BG As New GBO.KVERTRAG_BG
                    rKVT_BG.KVBvertragsnr = rVTG.KVKvertragsnr
                    rKVT_BG.KVBgarantieart = "GE"
                    rKVT_BG.KVBadnrbank = txtSELadnrbank2.Value
                    rKVT_BG.KVBbetrag = VELLENIA.syFunktionen.CheckDBNull(Me.UltraGrid2.Rows(j - 1).Cells("Betrag").Value, VELLENIA.syKonstanten.enumObjectType.gCDec)
                    rKVT_BG.KVBdatablauf = VELLENIA.syFunktionen.CheckDBNull(Me.UltraGrid2.Rows(j - 1).Cells("Laufzeit").Value, VELLENIA.syKonstanten.enumObjectType.gCDate)
                    rKVT_BG.KVBposnr = 3
                    rKVT_BG.Insert_KVERTRAG_BG(rKVT_BG)

                    nAnzahlHB += 1
                End If
            Next

            If nAnzahlHB > 0 Then

                UltraGrid2.DisplayLayout.Bands(0).Columns("Ausw").Hidden = True
                UltraGrid2.DisplayLayout.Bands(0).Columns("Baulos").Hidden = True
                UltraGrid2.DisplayLayout.Bands(0).Columns("Projekt").Hidden = False
                UltraGrid2.DisplayLayout.Bands(0).Columns("Projekt").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)

                Me.SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
                ' This uses the same scheme as the HG export, with the "Erfüllungsgarantien"
                ' prefix and the number from txtSELprojektnr2.
                Me.SaveFileDialog1.FileName = Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory) & "\Anforderung Erfüllungsgarantien " & txtSELprojektnr2.Value & ".xlsx"
                Dim result As DialogResult = Me.SaveFileDialog1.ShowDialog()
                If result = System.Windows.Forms.DialogResult.OK Then
                    If Me.SaveFileDialog1.FileName = Nothing Then
                        Exit Sub
                    End If
                    If Not Me.SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                        Me.SaveFileDialog1.FileName = Trim(Me.SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    Call Me.UltraGridExcelExporter1.Export(Me.UltraGrid2, Me.SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)

                    If Not VELLENIA.syFunktionen.FileExists(Me.SaveFileDialog1.FileName) Then
                        Exit Sub
                    End If
                    With Me
                        Call VELLENIA.syFunktionen.P_OpenFile(.SaveFileDialog1.FileName, "VIEW")
                    End With

                End If

                UltraGrid2.DisplayLayout.Bands(0).Columns("Ausw").Hidden = False
                UltraGrid2.DisplayLayout.Bands(0).Columns("Projekt").Hidden = True

                If txtSELbaulos.Items.Count = 0 Then
                    UltraGrid2.DisplayLayout.Bands(0).Columns("Baulos").Hidden = True
                End If

                UltraGrid2.DisplayLayout.Bands(0).Columns("Projekt").Hidden = True
                Call UltraGrid2_AfterColPosChanged(Nothing, Nothing)
            End If
        End If

        ' This point is also reached when nothing was ticked. The control then closes with "ok"
        ' and no records or file.
        Me.Cursor = Cursors.Default
        VELLENIA.syKonstanten.gCmdRC = "ok"
        ' Disposing the parent container closes the control together with its host. The caller
        ' reads gCmdRC to see how it ended.
        Me.Parent.Dispose()
        Exit Sub

' Any runtime error in the OK click lands here. Records inserted before the error stay stored, and
' only the grid of the active tab gets its layout back.
Err_cmdOK_Click:
        Me.Cursor = Cursors.Default
        If Me.TabControl.ActiveTab.Key = "HG" Then Call GridLayoutZuruecksetzen(Me.UltraGrid1)
        If Me.TabControl.ActiveTab.Key = "EG" Then Call GridLayoutZuruecksetzen(Me.UltraGrid2)
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler In AR_cmdOK_Click")
    End Sub

    ''' <summary>
    ''' After a failed OK click the grid shows all rows and the selection column again, as on load.
    ''' </summary>
    Private Sub GridLayoutZuruecksetzen(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        Try
            grid.DisplayLayout.Bands(0).ColumnFilters("Ausw").FilterConditions.Clear()
            grid.DisplayLayout.Bands(0).Columns("Ausw").Hidden = False
            grid.DisplayLayout.Bands(0).Columns("Projekt").Hidden = True
            ' This applies the same rule as the setup: at most one Baulos entry hides the column.
            grid.DisplayLayout.Bands(0).Columns("Baulos").Hidden = (txtSELbaulos.Items.Count <= 1)
        Catch
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' "Exit" tells the caller that the control was closed without saving.
        VELLENIA.syKonstanten.gCmdRC = "Exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' This sets the short date in the Laufzeit cell of every ticked UltraGrid1 row. Unlike the OK
    ''' click, it applies no date check.
    ''' </summary>
    Private Sub cmdLAUFZEIT_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Long
        With UltraGrid1
            For i = 1 To .Rows.Count
                If .Rows(i - 1).Cells("Ausw").Value = True Then
                    .Rows(i - 1).Cells("Laufzeit").Value = Format(txtSELdatum.Value, "d")
                End If
            Next
        End With
    End Sub

#Region "Formhandling"
    ''' <summary>
    ''' F4 opens the lookup for whichever selection field has focus. The key is then passed on to
    ''' the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        'Hilfe
        If keyData = Keys.F4 Then
            ' Only one control has focus at a time, so at most one of these lookups runs. Each is
            ' called with an empty sender and no event arguments.
            If Me.txtSELprojektnr.Focused Then
                Me.txtSELprojektnr_EditorButtonClick("", Nothing)
            End If
            If Me.txtSELadnrbank.Focused Then
                Me.txtSELadnrbank_EditorButtonClick("", Nothing)
            End If
            If Me.txtSELprojektnr2.Focused Then
                Me.txtSELprojektnr2_EditorButtonClick("", Nothing)
            End If
            If Me.txtSELadnrbank2.Focused Then
                Me.txtSELadnrbank2_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

    Private Sub txtSELprojektnr_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSELprojektnr.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        Dim x As New Projekt_SEL_PJname_show
        ' The lookup's results are read right after it is created. An empty ErgPJname leaves both
        ' project fields as they were.
        If Len(x.ErgPJname) = 0 Then
        Else
            Me.txtSELprojektnr.Value = x.ErgPJprojektnr
            Me.txtPJNAME.Text = x.ErgPJname
        End If
    End Sub

    Private Sub txtSELadnrbank_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSELadnrbank.EditorButtonClick

        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        Dim AR As New Adresse_SEL_ADsube_show
        ' An empty ErgADsube leaves the bank fields unchanged. The address number is set as text
        ' and then read back through Value by the OK validation.
        If Len(AR.ErgADsube) = 0 Then

        Else
            Me.txtSELadnrbank.Text = AR.ErgADadnr
            Me.txtSUBEbank.Text = AR.ErgADsube
        End If
    End Sub

    Private Sub txtSELprojektnr2_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSELprojektnr2.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        Dim x As New Projekt_SEL_PJname_show
        ' This is the same rule as on the first tab: an empty name means no change.
        If Len(x.ErgPJname) = 0 Then
        Else
            Me.txtSELprojektnr2.Value = x.ErgPJprojektnr
            Me.txtPJname2.Text = x.ErgPJname
        End If
    End Sub

    Private Sub txtSELadnrbank2_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSELadnrbank2.EditorButtonClick

        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        Dim AR As New Adresse_SEL_ADsube_show
        ' This is the same rule for the second tab's bank fields.
        If Len(AR.ErgADsube) = 0 Then

        Else
            Me.txtSELadnrbank2.Text = AR.ErgADadnr
            Me.txtSUBEbank2.Text = AR.ErgADsube
        End If
    End Sub

    Private Sub txtSELprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSELprojektnr.GotFocus
        ' Selecting all on focus makes new input replace the old value instead of being added to
        ' it.
        Me.txtSELprojektnr.SelectAll()
    End Sub

    Private Sub txtSELadnrbank_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSELadnrbank.GotFocus
        Me.txtSELadnrbank.SelectAll()
    End Sub

    Private Sub txtSELdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSELdatum.GotFocus
        Me.txtSELdatum.SelectAll()
    End Sub

    Private Sub txtSELprojektnr2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSELprojektnr2.GotFocus
        Me.txtSELprojektnr2.SelectAll()
    End Sub

    Private Sub txtSELadnrbank2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSELadnrbank2.GotFocus
        Me.txtSELadnrbank2.SelectAll()
    End Sub

    Private Sub txtSELdatum2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSELdatum2.GotFocus
        Me.txtSELdatum2.SelectAll()
    End Sub
End Class
