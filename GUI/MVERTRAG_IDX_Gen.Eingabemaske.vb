' Builds index adjustment documents for one contract or for several contracts picked in a grid.
' MVERTRAG_IDX_GEN_show must run first: it checks access, loads the project and contract, sets the
' mode flags and default dates, and then calls MVK_Laden_Trigger. cmdOK_Click relies on the state
' set there (rMVK, SammelFlag and the visible input fields). It collects every validation message
' before anything is created, then calls Beleg_erstellen once per contract. The grid handlers keep
' a per-user layout file, block locked rows from selection, select all or no rows, and export the
' grid to Excel.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win
Imports System.Globalization
Imports Infragistics
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Partial Public Class Mvertrag_IDX_GEN
    Inherits System.Windows.Forms.UserControl

#Region " Kommentar "

    ' Funktion:     Verwaltung der MVERTRAG_IDX Saetze
    '
    ' Anwendung:
    ' Verknuepfungen:
    '   Uebergabeparameter:     MVKprojektnr
    '                           MVKvertragsnr
    '   zurueck gegebene Werte: -

    Public Sub MVERTRAG_IDX_GEN_show(sender As System.Object, e As System.EventArgs, nMVKprojektnr As Long, nMVKvertragsnr As Long)
        Try
            Dim dummy As String
            Dim args As MVERTRAG_Args
            ' Loads the standard parameter set before PARSTD.z1 is read below for the default copy
            ' count.
            Programmoptionen.PARSTD.Code_lesen("*STD", "1")
            MVERTRAG_IDX_GEN_colors()

            ' Security levels "0" and "1" leave the mask without any setup, so no project,
            ' contract or grid data is loaded; any other level continues.
            gSec = A_BO.GetSecurity(gWinUser, "MVERTRAG")
            Select Case gSec
                Case "0"
                    Exit Sub
                Case "1"
                    Exit Sub
            End Select

            args = e

            Me.Tag = "NEU"
            lMVKprojektnr = nMVKprojektnr

            lMVKvertragsnr = nMVKvertragsnr

            ' When no project is found, a placeholder named "(alle)" is used, with its country
            ' taken from PARSY8.x4, so the later reads of PJname and PJland still have values.
            rPJ = rPJ.Read_PROJEKT(lMVKprojektnr)
            If rPJ Is Nothing Then
                rPJ = New PROJEKT
                rPJ.PJname = "(alle)"
                rPJ.PJland = Programmoptionen.PARSY8.x4
            End If
            If lMVKvertragsnr > 0 Then rMVK = rMVK.Read_MVERTRAG(lMVKvertragsnr)
            If rMVK Is Nothing Then rMVK = New MVERTRAG   ' Damit der MVERTRAG nie NULL ist

            '   Data Binding
            txtMVKprojektnr.Text = lMVKprojektnr

            ' The project number comes from the caller and is locked here, so it cannot be changed
            ' in this mask.
            txtMVKprojektnr.Enabled = False
            txtMVKprojektnr.Appearance = gAppDisabled
            txtPJNAME.Text = rPJ.PJname
            Länderversion = rPJ.PJland

            txtDatum.Value = Now

            xxxFUERbenutzer.Text = gWinUser

            ' Drucker zusammenbauen
            txtDrucker.DataSource = GetPrinters(dummy)
            ' Preselects the printer stored for the current user from the list of installed
            ' printers.
            txtDrucker.Text = A_BO.gUSR.USRdrucker

            ' A negative copy count makes cmdOK_Click report "erstellt" instead of "gedruckt".
            txtCopies.Value = Programmoptionen.PARSTD.z1

            ' The index list depends on the project number, so it is filled after lMVKprojektnr is
            ' set.
            txtVPI.DataSource = A_BO.LadeIndices(lMVKprojektnr)
            ' PARSY9.x1 = "J" selects percentage mode, where only the increase percentage is
            ' entered; otherwise the index date and discount fields are shown. cmdOK_Click
            ' branches on the same switch.
            If Programmoptionen.PARSY9.x1 = "J" Then
                lblIndexprozent.Visible = True
                txtIndexprozent.Visible = True
            Else
                lblVPI2.Visible = True
                txtVPIdatum.Visible = True
                lblVPInachlass.Visible = True
                txtVPInachlass.Visible = True
            End If

            ' The document number field is offered only when PARSY9.x4 = "J"; otherwise its value
            ' is still passed to Beleg_erstellen.
            If Programmoptionen.PARSY9.x4 <> "J" Then
                txtBelegnr.Visible = False
                lblBelegnr.Visible = False
            End If

            ' Einzelidexierung
            If lMVKvertragsnr <> 0 Then
                ' Single mode: the contract and its index are fixed and locked, and the grid with
                ' its refresh and selection buttons is hidden, because only rMVK is processed.
                SammelFlag = False
                lblHeader.Text = "Indexierung für Vertrag » " & lMVKvertragsnr & " «"
                txtMVKvertragsnr.Value = lMVKvertragsnr
                txtMVKvertragsnr.Enabled = False
                txtMVKvertragsnr.Appearance = gAppDisabled
                txtSUBE1.Text = rMVK._ADsube & vbNewLine & rMVK._ADsube2
                txtVPI.Text = rMVK.MVKvpi
                txtVPI.Enabled = False
                txtVPI.Appearance = gAppDisabled
                lblMVKgrid.Visible = False
                MVKgrid.Visible = False
                cmdREFRESH.Visible = False
                cmdALLE.Visible = False
                cmdKEINER.Visible = False

            Else
                ' Sammelindexierung
                SammelFlag = True
                ' Batch mode: the contract number field is hidden and set to 0, and the first
                ' index entry is preselected so that SelectedItem is not empty in cmdOK_Click.
                lblHeader.Text = "Indexierung "
                txtMVKvertragsnr.Text = 0
                lblMVKvertragsnr.Visible = False
                txtMVKvertragsnr.Visible = False
                txtVPI.SelectedIndex = 0

            End If

            ' PARSY8.z2 is compared with the current month and used as the month of the index
            ' date. For example, with z2 = 3 in May, the index date uses month 3 of this year and
            ' the start date is 01/01 of next year. In February, the index date uses month 3 of
            ' last year and the start date uses the following month of this year.
            If Programmoptionen.PARSY8.z2 > 0 Then
                If Now.Month > Programmoptionen.PARSY8.z2 Then
                    txtVPIdatum.Value = Convert.ToDateTime(("#01/" & Programmoptionen.PARSY8.z2 & "/" & Now.Year & "#"))
                    txtDatumAb.Value = Convert.ToDateTime(("#01/01/" & (Now.Year + 1) & "#"))
                Else
                    txtVPIdatum.Value = Convert.ToDateTime(("#01/" & Programmoptionen.PARSY8.z2 & "/" & Now.Year - 1 & "#"))
                    txtDatumAb.Value = Convert.ToDateTime(("#01/" & Now.Month + 1 & "/" & Now.Year & "#"))
                End If
            End If

            ' LoadData is set before MVK_Laden_Trigger runs, and the trigger gets the caller's
            ' sender and event arguments unchanged.
            LoadData = True

            MVK_Laden_Trigger(sender, e)


        Catch ex As Exception
            ' Any setup error shows the full exception text, and the mask stays in whatever partly
            ' set-up state it reached.
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in MVERTRAG_IDX_GEN_show")

        End Try

    End Sub

    ''' <summary>
    ''' Applies the shared global appearances to the header, the tab control and the bottom group.
    ''' </summary>
    Private Sub MVERTRAG_IDX_GEN_colors()

        grpHeader.Appearance = gAppHeader

        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient

        grpBottom.Appearance = gAppBottom

    End Sub

    ''' <summary>
    ''' Validates first and creates documents only if no message was collected. Each failing check
    ''' appends a line to sMSG, and focus moves only to the field of the first failure, because the
    ''' Len(sMSG) = 0 test is true only for the first one.
    ''' </summary>
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        ' rVPV starts as a new object for when the index lookup is skipped. A month without index
        ' value leaves it Nothing, and the tolerance check is then skipped.
        Dim rVPV As New VPV
        ' Any runtime error below jumps to ErrorHandler, which shows the error and leaves the mask
        ' open.
        On Error GoTo ErrorHandler

        Dim nBez As Long
        Dim nRow, nAnz As Integer
        Dim sMSG As String

        ' Project 0 means all projects. Otherwise, a name lookup that returns an empty text marks
        ' the project number as invalid.
        If txtMVKprojektnr.Value = 0 Then
            txtPJNAME.Text = "(alle)"
        Else
            txtPJNAME.Text = PROJEKT.GetF_PJname(txtMVKprojektnr.Text)
            If Len(txtPJNAME.Text) = 0 Then
                If Len(sMSG) = 0 Then
                    txtMVKprojektnr.Focus()
                End If
                sMSG = sMSG & "- Projekt ist ungülig" & vbNewLine
            End If
        End If

        ' In percentage mode, a zero percentage is rejected. In single mode with a tolerance above
        ' 0, a lower percentage is also rejected: with tolerance 3 and an entry of 2.5, the
        ' message reads "Steigerung von 2.50% zu gering".
        If Programmoptionen.PARSY9.x1 = "J" Then
            ' VPI Prozentsatz
            If txtIndexprozent.Value = 0 Then
                If Len(sMSG) = 0 Then
                    txtIndexprozent.Focus()
                End If
                sMSG = sMSG & "- Prozentsatz Erhöhung fehlt" & vbNewLine
            End If
            ' Toleranz
            If SammelFlag = False And rMVK.MVKvpitoleranz > 0 Then
                If txtIndexprozent.Value < rMVK.MVKvpitoleranz Then
                    If Len(sMSG) = 0 Then
                        txtVPIdatum.Focus()
                    End If
                    sMSG = sMSG & "- Steigerung von " & Format(txtIndexprozent.Value, "##0.00") & "% zu gering" & vbNewLine
                End If
            End If
        Else
            ' VPI Datum
            If txtVPIdatum.DateTime < #1/1/1901# Then
                If Len(sMSG) = 0 Then
                    txtVPIdatum.Focus()
                End If
                sMSG = sMSG & "- Datum für Indexierung fehlt" & vbNewLine
            Else
                ' Indexwert vorhanden ?
                If txtVPI.SelectedItem.DataValue <> "0" Then
                    ' The index value is looked up by the selected index key and the index date.
                    ' Key "0" skips the lookup, so rVPV stays the new object created at the top.
                    rVPV = rVPV.Read_VPV(txtVPI.SelectedItem.DataValue, txtVPIdatum.Value)
                    If rVPV Is Nothing Then
                        If Len(sMSG) = 0 Then
                            txtVPIdatum.Focus()
                        End If
                        sMSG = sMSG & "- Indexwert für dieses Datum fehlt" & vbNewLine
                    Else
                        ' A stored index value of 0 is reported the same way as a missing one.
                        If rVPV.VPVwert = 0 Then
                            If Len(sMSG) = 0 Then
                                txtVPIdatum.Focus()
                            End If
                            sMSG = sMSG & "- Indexwert für dieses Datum fehlt" & vbNewLine
                        End If
                    End If
                End If
            End If
            ' Indexwert im Vertrag ?
            If SammelFlag = False And rMVK.MVKvpiwert = 0 Then
                ' Single mode needs a base index value in the contract; batch mode skips this
                ' check.
                sMSG = sMSG & "- Basiswert in Mietvertrag fehlt" & vbNewLine
            End If
            ' Compares the new index value with the last index record of the contract, or with the
            ' contract's base value and month if no such record exists.
            If SammelFlag = False And rMVK.MVKvpitoleranz > 0 And rVPV IsNot Nothing Then
                Dim rMVK_IDX As New MVERTRAG_IDX
                rMVK_IDX = rMVK_IDX.Read_MVERTRAG_IDX_last(rMVK.MVKvertragsnr)
                If rMVK_IDX Is Nothing Then
                    rMVK_IDX = New MVERTRAG_IDX With {
                        .MVIwert = rMVK.MVKvpiwert,
                        .MVImonat = rMVK.MVKvpidatum
                    }
                End If
                ' A zero reference value is replaced with the new value, which gives 0 %, so any
                ' positive tolerance then rejects it.
                If rMVK_IDX.MVIwert = 0 Then
                    rMVK_IDX.MVIwert = rVPV.VPVwert
                End If
                ' Example: a new value of 110.5 against a reference of 105 gives (110.5 / 105 - 1)
                ' * 100 ≈ 5.24, which is passed to MathRound with 1. The result passes a tolerance
                ' of 5 and fails a tolerance of 6.
                Dim dProzent As Double = MathRound((rVPV.VPVwert / rMVK_IDX.MVIwert - 1) * 100, 1)
                If dProzent < rMVK.MVKvpitoleranz Then
                    If Len(sMSG) = 0 Then
                        txtVPIdatum.Focus()
                    End If
                    sMSG = sMSG & "- Steigerung von " & Format(dProzent, "##0.00") & "% ist kleiner als die Toleranz" & vbNewLine
                End If
            End If
        End If

        '	Fehler bei Grid checken	
        If SammelFlag = True Then
            ' Counts the checked rows; the counter runs from 1, so each row is addressed as nRow -
            ' 1.
            nAnz = MVKgrid.Rows.Count
            For nRow = 1 To nAnz
                If MVKgrid.Rows(nRow - 1).Cells("Ausw").Value = True Then
                    nBez += 1
                End If
            Next
            If nBez = 0 Then
                ' This message has no line break because it is always the last one appended.
                sMSG = sMSG & "Keine Verträge für Indexierung ausgewählt"
            End If
        End If

        ' Any collected message aborts here, before any document is created or printed.
        If Len(sMSG) > 0 Then
            sMSG = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & sMSG
            MsgBox(sMSG, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Differenzierung nach Einzelindexierung und Sammelindexierung

        Dim lResult As Long
        ' Single mode: one document for rMVK. A result above 0 counts as success, and the copy
        ' count decides which message is shown.
        If SammelFlag = False Then
            lResult = Beleg_erstellen(rMVK, txtBelegnr.Value, txtDrucker.Text, txtCopies.Value)
            If lResult > 0 Then
                If txtCopies.Value >= 0 Then
                    MessageBox.Show("Dokument wurde gedruckt", "Indexierung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                If txtCopies.Value < 0 Then
                    MessageBox.Show("Dokument wurde erstellt", "Indexierung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            ' Sammeldruck
            Progress.Maximum = MVKgrid.Rows.Count
            Progress.Visible = True
            nBez = 0
            nAnz = MVKgrid.Rows.Count
            For nRow = 1 To nAnz
                Progress.Value = nRow
                Progress.Refresh()
                If MVKgrid.Rows(nRow - 1).Cells("Ausw").Value = True Then
                    rMVK = rMVK.Read_MVERTRAG(MVKgrid.Rows(nRow - 1).Cells("Vertrag").Value)
                    lResult = Beleg_erstellen(rMVK, txtBelegnr.Value, txtDrucker.Text, txtCopies.Value)
                    If lResult = 0 Then
                        Exit For
                    End If
                    nBez += 1
                End If
            Next
            MessageBox.Show(nBez & " Verträge wurden verarbeitet.", "Indexierung", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' gCmdRC records the outcome ("ok" here, "exit" in cmdExit_Click) before the hosting
        ' parent is disposed.
        Me.Cursor = Cursors.Default
        gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub

' Errors show their number and description. The mask stays open, and the wait cursor set earlier
' is not reset here.
ErrorHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in AR_cmdOK_Click")

    End Sub


    ''' <summary>
    ''' Closes without creating anything and sets gCmdRC to "exit".
    ''' </summary>
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' F4 opens the lookup for the focused field. The key is then passed on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As System.Windows.Forms.Keys) As Boolean
        ' Both handlers get an empty sender and no event arguments, so they must not depend on
        ' them.
        If keyData = Keys.F4 Then
            If txtMVKprojektnr.Focused = True Then
                txtMVKprojektnr_EditorButtonClick("", Nothing)
            End If
            If xxxFUERbenutzer.Focused = True Then
                xxxFUERbenutzer_EditorButtonClick("", Nothing)
            End If

        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtMVKprojektnr_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMVKprojektnr.EditorButtonClick
        ' The mouse position is stored globally before the project selection is created. An empty
        ' selected name leaves the number and name unchanged.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim selPJname As New Projekt_SEL_PJname_show

        If Len(selPJname.ErgPJname) <> 0 Then
            txtMVKprojektnr.Value = selPJname.ErgPJprojektnr
            txtPJNAME.Text = selPJname.ErgPJname
        End If
    End Sub

    Private Sub xxxFUERbenutzer_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxFUERbenutzer.EditorButtonClick
        ' The selected user replaces the field text only when a non-empty user name comes back.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim selUser As New Benutzer_SEL_USRname_show("")

        If Len(selUser.ErgUSRbenutzer) <> 0 Then
            xxxFUERbenutzer.Text = selUser.ErgUSRbenutzer
        End If


    End Sub
    ''' <summary>
    ''' Selecting the whole content on focus lets typing replace the old value; the following
    ''' GotFocus handlers do the same for their fields.
    ''' </summary>
    Private Sub txtMVKprojektnr_GotFocus(sender As Object, e As EventArgs) Handles txtMVKprojektnr.GotFocus
        txtMVKprojektnr.SelectAll()
    End Sub
    Private Sub txtMVKvertragsnr_GotFocus(sender As Object, e As EventArgs) Handles txtMVKvertragsnr.GotFocus
        txtMVKvertragsnr.SelectAll()
    End Sub
    Private Sub txtDatum_GotFocus(sender As Object, e As EventArgs) Handles txtDatum.GotFocus
        txtDatum.SelectAll()
    End Sub

    Private Sub txtBelegnr_GotFocus(sender As Object, e As EventArgs) Handles txtBelegnr.GotFocus
        txtBelegnr.SelectAll()
    End Sub

    Private Sub txtCopies_GotFocus(sender As Object, e As EventArgs) Handles txtCopies.GotFocus
        txtCopies.SelectAll()
    End Sub
    Private Sub txtDatumAb_GotFocus(sender As Object, e As EventArgs) Handles txtDatumAb.GotFocus
        txtDatumAb.SelectAll()
    End Sub
    Private Sub txtVPIdatum_GotFocus(sender As Object, e As EventArgs) Handles txtVPIdatum.GotFocus
        txtVPIdatum.SelectAll()
    End Sub
    Private Sub txtIndexprozent_GotFocus(sender As Object, e As EventArgs) Handles txtIndexprozent.GotFocus
        txtIndexprozent.SelectAll()
    End Sub

    Private Sub MVKgrid_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles MVKgrid.InitializeLayout
        ' The user's own layout file takes precedence over the default file in the config folder;
        ' without either, the grid keeps its designer layout.
        Dim sDefault As String = gPath & "\config\MVERTRAG_IDX_GEN.layout"
        Dim sFilename As String = gUserApplPath & "\MVERTRAG_IDX_GEN.layout"

        If FileExists(sFilename) = True Then
            MVKgrid.DisplayLayout.LoadFromXml(sFilename)
        Else
            If FileExists(sDefault) = True Then
                MVKgrid.DisplayLayout.LoadFromXml(sDefault)
            End If
        End If

        ' These appearances are set after the layout is loaded, so a saved layout cannot override
        ' them.
        MVKgrid.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        MVKgrid.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow


        ' Adds a filter row with the filter dialog provider to every column header.
        e.Layout.Override.FilterUIProvider = New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIType = FilterUIType.FilterRow


        Dim band As UltraGridBand = MVKgrid.DisplayLayout.Bands(0)

        ' Each amount column is set up only while it is still editable. A column that a loaded
        ' layout already marks NoEdit keeps the format and visibility from that layout.
        If band.Columns("Miete").CellActivation <> Activation.NoEdit Then
            band.Columns("Miete").CellActivation = Activation.NoEdit
            band.Columns("Miete").Format = "###,##0.00"
            band.Columns("Miete").CellAppearance.TextHAlign = HAlign.Right
            band.Columns("Miete").Hidden = True
        End If

        If band.Columns("Miete neu").CellActivation <> Activation.NoEdit Then
            band.Columns("Miete neu").CellActivation = Activation.NoEdit
            band.Columns("Miete neu").Format = "###,##0.00"
            band.Columns("Miete neu").CellAppearance.TextHAlign = HAlign.Right
            band.Columns("Miete neu").Hidden = True
        End If

        If band.Columns("Differenz").CellActivation <> Activation.NoEdit Then
            band.Columns("Differenz").CellActivation = Activation.NoEdit
            band.Columns("Differenz").Format = "###,##0.00"
            band.Columns("Differenz").CellAppearance.TextHAlign = HAlign.Right
            band.Columns("Differenz").Hidden = True
        End If

        band = Nothing

    End Sub

    ''' <summary>
    ''' Every column move rewrites the user's layout file, which InitializeLayout loads first the
    ''' next time.
    ''' </summary>
    Private Sub MVKgrid_AfterColPosChanged(sender As System.Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles MVKgrid.AfterColPosChanged
        Dim sFilename As String = gUserApplPath & "\MVERTRAG_IDX_GEN.layout"
        MVKgrid.DisplayLayout.SaveAsXml(sFilename, 276)
    End Sub

    Private Sub MVKgrid_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles MVKgrid.InitializeRow
        ' Locked rows get a hidden, disabled selection cell, so they cannot be checked by hand;
        ' cmdALLE_Click skips them as well.
        If e.Row.Cells("gesperrt").Value = True Then
            e.Row.Cells("Ausw").Hidden = True
            e.Row.Cells("Ausw").Activation = Activation.Disabled
        End If
    End Sub


    Private Sub cmdALLE_Click(sender As System.Object, e As System.EventArgs) Handles cmdALLE.Click
        Dim n, nAnz As Long
        nAnz = MVKgrid.Rows.Count
        For n = 1 To nAnz
            ' Only unlocked rows are checked, which matches the cells that InitializeRow leaves
            ' usable.
            If MVKgrid.Rows(n - 1).Cells("gesperrt").Value = False Then
                MVKgrid.Rows(n - 1).Cells("Ausw").Value = True
            End If
        Next

    End Sub

    Private Sub cmdKEINER_Click(sender As System.Object, e As System.EventArgs) Handles cmdKEINER.Click
        Dim n, nAnz As Long
        nAnz = MVKgrid.Rows.Count
        For n = 1 To nAnz
            ' Unchecks every row, locked ones included.
            MVKgrid.Rows(n - 1).Cells("Ausw").Value = False
        Next
    End Sub
    Private Sub SpaltenauswahlAnzeigenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpaltenauswahlAnzeigenToolStripMenuItem.Click
        ' Opens the shared column chooser for the grid, owned by the parent form.
        Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, MVKgrid)
    End Sub

    Private Sub AnsichtExportierenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnsichtExportierenToolStripMenuItem.Click
        Dim ofd As SaveFileDialog
        ofd = New SaveFileDialog
        ofd.InitialDirectory = gUserApplPath & "\temp"
        ' Suggests Indexierung.xlsx in the user's temp folder.
        ofd.FileName = gUserApplPath & "\temp\Indexierung.xlsx"
        If ofd.ShowDialog() = DialogResult.OK Then
            If ofd.FileName = Nothing Then Exit Sub
            ' The check ignores case. A name ending in another case of ".xlsx" keeps its
            ' extension.
            If ofd.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) = False Then
                ofd.FileName = Trim(ofd.FileName) & ".xlsx"
            End If

            ' Exports the grid as it is currently shown, in the Excel 2007 workbook format.
            UltraGridExcelExporter1.Export(MVKgrid, ofd.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)

            ' The file is opened for viewing only if the export actually produced it.
            If FileExists(ofd.FileName) = True Then
                P_OpenFile(ofd.FileName, "VIEW")
            End If

        End If
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Reuses each column's .NET format string as the Excel cell format, so amounts keep the
        ' "###,##0.00" pattern.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The invariant culture is set on the workbook at the start of the export.
        e.Workbook.Culture = CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Cells of Bitmap columns are not exported.
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub

#End Region


End Class
