' Keeps the quarterly rows of grid LIQ for one project in step with GBO.PROJEKT_LQ records. Each
' edited grid row is written back to the record keyed by txtPJprojektnr and the row's "lfd" cell.
' chkPJlqbbf and chkPJlqman decide which columns InitializeRow shows and unlocks, and their change
' handlers reload or recalculate the grid, but only once LoadData is True. The date helpers snap
' dates to calendar quarter boundaries, and GetQuartal clamps a code's quarter into the window
' that starts at txtPJliquid and is txtPJlq quarters long. KonsistenzPQwerte trims stored plan
' values so that cost percentages stay at or below 100 and units stay within xxxEinheiten.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.A_BO
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Copies the four editable cells into the stored record after a row is committed, passing each
    ''' one through CheckDBNull with the matching numeric type (Long for "EH", Double otherwise),
    ''' then disables cmdExit and the parent form's control box; nothing here enables them again.
    ''' </summary>
    Private Sub LIQ_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles LIQ.AfterRowUpdate
        Dim nPQ As New GBO.PROJEKT_LQ
        ' The record is found by project number plus the hidden "lfd" cell, so that column must
        ' stay in the grid's data source even though InitializeRow hides it.
        nPQ = nPQ.Read_PROJEKT_LQ(txtPJprojektnr.Value, e.Row.Cells("lfd").Value)
        With nPQ
            .PQplaneinnproz = CheckDBNull(e.Row.Cells("VK-Stand%").Value, enumObjectType.ObjDbl)
            .PQplanEH = CheckDBNull(e.Row.Cells("EH").Value, enumObjectType.ObjLong)
            .PQplankostproz = CheckDBNull(e.Row.Cells("Kosten%").Value, enumObjectType.ObjDbl)
            .PQplankostManuell = CheckDBNull(e.Row.Cells("Kosten Ist").Value, enumObjectType.ObjDbl)
            .Update_PROJEKT_LQ(nPQ)
            cmdExit.Enabled = False
            Me.ParentForm.ControlBox = False
        End With
    End Sub

    ''' <summary>
    ''' Runs once per row, so the column-level Hidden settings are applied again for every row and
    ''' the last row's checkbox state wins. "lfd", "Datum" and the SUM columns are hidden but stay
    ''' in use: "lfd" as a key, "Datum" for the highlight, and the SUM columns for AfterCellUpdate.
    ''' </summary>
    Private Sub LIQ_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles LIQ.InitializeRow
        e.Row.Cells("lfd").Column.Hidden = True
        e.Row.Cells("Datum").Column.Hidden = True
        e.Row.Cells("Quartal").Activation = Activation.NoEdit
        ' Colours the quarter that contains today: "Datum" is taken as the quarter start and
        ' LastDayQuartal gives its end. For a row whose Datum is the first of April, the range
        ' ends on the last day of June, so any day in May highlights it.
        If Now.Date >= e.Row.Cells("Datum").Value And Now.Date <= LastDayQuartal(e.Row.Cells("Datum").Value) Then e.Row.Cells("Quartal").Appearance.BackColor = Color.LightGreen
        e.Row.Cells("VK-Stand% Ist").Activation = Activation.NoEdit
        ' The alignment is set after the appearance is assigned, because the assignment replaces
        ' the cell's appearance and would drop an earlier TextHAlign.
        e.Row.Cells("VK-Stand% Ist").Appearance = gAppDisabled
        e.Row.Cells("VK-Stand% Ist").Appearance.TextHAlign = HAlign.Right
        e.Row.Cells("VK-Stand% SUM").Column.Hidden = True
        e.Row.Cells("EH Ist").Activation = Activation.NoEdit
        e.Row.Cells("EH Ist").Appearance = gAppDisabled
        e.Row.Cells("EH Ist").Appearance.TextHAlign = HAlign.Right
        e.Row.Cells("EH SUM").Column.Hidden = True
        e.Row.Cells("Kosten% Ist").Activation = Activation.NoEdit
        e.Row.Cells("Kosten% Ist").Appearance = gAppDisabled
        e.Row.Cells("Kosten% Ist").Appearance.TextHAlign = HAlign.Right
        e.Row.Cells("Kosten% SUM").Column.Hidden = True

        ' In both branches the "VK-Stand%" pair is hidden. Checked shows the "EH" and "Kosten%"
        ' plan/Ist pairs and hides "Kosten Ist". Unchecked shows only "Kosten Ist" of these.
        If chkPJlqbbf.Checked Then
            e.Row.Cells("VK-Stand%").Column.Hidden = True
            e.Row.Cells("VK-Stand% Ist").Column.Hidden = True
            e.Row.Cells("EH").Column.Hidden = False
            e.Row.Cells("EH Ist").Column.Hidden = False
            e.Row.Cells("Kosten%").Column.Hidden = False
            e.Row.Cells("Kosten% Ist").Column.Hidden = False
            e.Row.Cells("Kosten Ist").Column.Hidden = True
        Else
            e.Row.Cells("VK-Stand%").Column.Hidden = True
            e.Row.Cells("VK-Stand% Ist").Column.Hidden = True
            e.Row.Cells("EH").Column.Hidden = True
            e.Row.Cells("EH Ist").Column.Hidden = True
            e.Row.Cells("Kosten%").Column.Hidden = True
            e.Row.Cells("Kosten% Ist").Column.Hidden = True
            e.Row.Cells("Kosten Ist").Column.Hidden = False
        End If
        ' Checked unlocks both "EH" and "Kosten%". Unchecked locks only "Kosten%", so "EH" keeps
        ' its existing activation.
        If chkPJlqman.Checked Then
            e.Row.Cells("EH").Activation = Activation.AllowEdit
            e.Row.Cells("Kosten%").Activation = Activation.AllowEdit
        Else
            e.Row.Cells("Kosten%").Activation = Activation.NoEdit
        End If
    End Sub

    ''' <summary>
    ''' Moves the picked date back to the first day of its quarter, so picking the 17th of August
    ''' yields the 1st of July. The value is written only when it differs.
    ''' </summary>
    Private Sub txtPJliquid_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPJliquid.AfterCloseUp
        Dim nDatum As Date
        nDatum = FirstDayQuartal(txtPJliquid.Value)
        If nDatum <> txtPJliquid.Value Then
            txtPJliquid.Value = nDatum
        End If
    End Sub

    ''' <summary>
    ''' Arrow keys move to the neighbouring cell while staying in edit mode. The grid leaves edit
    ''' mode, moves, marks the key handled so it does not also apply its own arrow handling, and
    ''' then enters edit mode on the new cell.
    ''' </summary>
    Private Sub Liq_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LIQ.KeyDown
        Select Case e.KeyValue
            Case Keys.Up
                LIQ.PerformAction(UltraGridAction.ExitEditMode, False, False)
                LIQ.PerformAction(UltraGridAction.AboveCell, False, False)
                e.Handled = True
                LIQ.PerformAction(UltraGridAction.EnterEditMode, False, False)
            Case Keys.Down
                LIQ.PerformAction(UltraGridAction.ExitEditMode, False, False)
                LIQ.PerformAction(UltraGridAction.BelowCell, False, False)
                e.Handled = True
                LIQ.PerformAction(UltraGridAction.EnterEditMode, False, False)
            Case Keys.Right
                LIQ.PerformAction(UltraGridAction.ExitEditMode, False, False)
                LIQ.PerformAction(UltraGridAction.NextCell, False, False)
                e.Handled = True
                LIQ.PerformAction(UltraGridAction.EnterEditMode, False, False)
            Case Keys.Left
                LIQ.PerformAction(UltraGridAction.ExitEditMode, False, False)
                LIQ.PerformAction(UltraGridAction.PrevCell, False, False)
                e.Handled = True
                LIQ.PerformAction(UltraGridAction.EnterEditMode, False, False)
        End Select
    End Sub

    ''' <summary>
    ''' A code shorter than two characters is translated through LadeCodebezeichnung_2 with
    ''' "ZAHLUNGSTERMIN" and nLand, and longer codes are used as given. "BE" and "BB" both read
    ''' txtPQbaubeginn, and "GF" and "HR" both read txtPQfertigdat. A code with no case leaves
    ''' outDate at the Date default, which the lower clamp then raises to nDate.
    ''' </summary>
    Private Function GetQuartal(ByVal nDate As Date, ByVal nCode As String, ByVal nLand As String) As Date
        Dim nZTQ As Long
        Dim outDate As Date
        Dim nCode2 As String
        If Len(nCode) < 2 Then
            nCode2 = LadeCodebezeichnung_2("ZAHLUNGSTERMIN", nCode, nLand)
        Else
            nCode2 = nCode
        End If
        Select Case nCode2
            Case "BE"
                ' Quarter number from month: for August, Int((8 - 1) / 3) + 1 = Int(2.33) + 1 = 3,
                ' and (3 - 1) * 3 + 1 = 7, so the quarter starts on the first of July.
                nZTQ = Int((txtPQbaubeginn.DateTime.Month - 1) / 3) + 1
                outDate = New Date(txtPQbaubeginn.DateTime.Year, (nZTQ - 1) * 3 + 1, 1)
            Case "BB"
                nZTQ = Int((txtPQbaubeginn.DateTime.Month - 1) / 3) + 1
                outDate = New Date(txtPQbaubeginn.DateTime.Year, (nZTQ - 1) * 3 + 1, 1)
            Case "RD"
                nZTQ = Int((txtPQrohbau.DateTime.Month - 1) / 3) + 1
                outDate = New Date(txtPQrohbau.DateTime.Year, (nZTQ - 1) * 3 + 1, 1)
            Case "DA"
                nZTQ = Int((txtPQdach.DateTime.Month - 1) / 3) + 1
                outDate = New Date(txtPQdach.DateTime.Year, (nZTQ - 1) * 3 + 1, 1)
            Case "RI"
                nZTQ = Int((txtPQinstall.DateTime.Month - 1) / 3) + 1
                outDate = New Date(txtPQinstall.DateTime.Year, (nZTQ - 1) * 3 + 1, 1)
            Case "FF"
                nZTQ = Int((txtPQfenster.DateTime.Month - 1) / 3) + 1
                outDate = New Date(txtPQfenster.DateTime.Year, (nZTQ - 1) * 3 + 1, 1)
            Case "EF"
                nZTQ = Int((txtPQfliesen.DateTime.Month - 1) / 3) + 1
                outDate = New Date(txtPQfliesen.DateTime.Year, (nZTQ - 1) * 3 + 1, 1)
            Case "BF"
                nZTQ = Int((txtPQbezug.DateTime.Month - 1) / 3) + 1
                outDate = New Date(txtPQbezug.DateTime.Year, (nZTQ - 1) * 3 + 1, 1)
            Case "GF"
                nZTQ = Int((txtPQfertigdat.DateTime.Month - 1) / 3) + 1
                outDate = New Date(txtPQfertigdat.DateTime.Year, (nZTQ - 1) * 3 + 1, 1)
            Case "HR"
                nZTQ = Int((txtPQfertigdat.DateTime.Month - 1) / 3) + 1
                outDate = New Date(txtPQfertigdat.DateTime.Year, (nZTQ - 1) * 3 + 1, 1)
        End Select
        ' nDate is the lower bound. It is used as given and is not snapped to a quarter start
        ' here.
        If outDate < nDate Then
            outDate = nDate
        End If
        ' A date at or after txtPJlq quarters after txtPJliquid is pulled back to the last quarter
        ' of that window (txtPJlq - 1). With txtPJlq = 8, the result is never later than the start
        ' quarter plus 7.
        If outDate >= DateAdd(DateInterval.Quarter, txtPJlq.Value, txtPJliquid.Value) Then
            outDate = DateAdd(DateInterval.Quarter, txtPJlq.Value - 1, txtPJliquid.Value)
        End If
        GetQuartal = outDate
    End Function

    ''' <summary>
    ''' Gives the first day of nDate's quarter, using the same formula as GetQuartal. Any exception
    ''' returns the fixed date set in the Catch instead.
    ''' </summary>
    Private Function SetQuartal(ByVal nDate As Date) As Date
        Dim nZTQ As Long
        Try
            nZTQ = Int((nDate.Month - 1) / 3) + 1
            SetQuartal = New Date(nDate.Year, (nZTQ - 1) * 3 + 1, 1)
        Catch ex As Exception
            SetQuartal = New Date(1900, 1, 1)
        End Try
        Return SetQuartal
    End Function

    ''' <summary>
    ''' Keeps each hidden SUM column equal to plan plus Ist for the column just edited. It writes
    ''' into dTlq by LIQ.ActiveRow.Index, so grid row order must match dTlq row order.
    ''' </summary>
    Private Sub LIQ_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles LIQ.AfterCellUpdate
        If e.Cell.Column.Key = "VK-Stand%" Then dTlq.Rows(LIQ.ActiveRow.Index)("VK-Stand% SUM") = CheckDBNull(dTlq.Rows(LIQ.ActiveRow.Index)("VK-Stand%"), enumObjectType.ObjDbl) + CheckDBNull(dTlq.Rows(LIQ.ActiveRow.Index)("VK-Stand% Ist"), enumObjectType.ObjDbl)
        If e.Cell.Column.Key = "EH" Then dTlq.Rows(LIQ.ActiveRow.Index)("EH SUM") = CheckDBNull(dTlq.Rows(LIQ.ActiveRow.Index)("EH"), enumObjectType.ObjLong) + CheckDBNull(dTlq.Rows(LIQ.ActiveRow.Index)("EH Ist"), enumObjectType.ObjLong)
        If e.Cell.Column.Key = "Kosten%" Then dTlq.Rows(LIQ.ActiveRow.Index)("Kosten% SUM") = CheckDBNull(dTlq.Rows(LIQ.ActiveRow.Index)("Kosten%"), enumObjectType.ObjDbl) + CheckDBNull(dTlq.Rows(LIQ.ActiveRow.Index)("Kosten% Ist"), enumObjectType.ObjDbl)
    End Sub

    ''' <summary>
    ''' Does nothing while LoadData is False. Otherwise it shows or hides the milestone dates, their
    ''' percentage fields and the chkPJlqman pair together, then reloads the grid in either case.
    ''' </summary>
    Private Sub chkPJlqbbf_CheckedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPJlqbbf.CheckedValueChanged
        If Not LoadData Then Exit Sub
        If chkPJlqbbf.Checked Then
            przPQtermine.Visible = True
            lblPQtermine.Visible = True
            lb2PJbaubeginn.Visible = True
            lb2PJbezug.Visible = True
            lb2PJdach.Visible = True
            lb2PJfenster.Visible = True
            lb2PJfertigdat.Visible = True
            lb2PJfliesen.Visible = True
            lb2PJinstall.Visible = True
            lb2PJrohbau.Visible = True

            txtPQbaubeginn.Visible = True
            txtPQbezug.Visible = True
            txtPQdach.Visible = True
            txtPQfenster.Visible = True
            txtPQfertigdat.Visible = True
            txtPQfliesen.Visible = True
            txtPQinstall.Visible = True
            txtPQrohbau.Visible = True

            przPQbaubeginn.Visible = True
            przPQbezug.Visible = True
            przPQdach.Visible = True
            przPQfenster.Visible = True
            przPQfertigdat.Visible = True
            przPQfliesen.Visible = True
            przPQinstall.Visible = True
            przPQrohbau.Visible = True

            lblPJlqman.Visible = True
            chkPJlqman.Visible = True

            ' Land is tested on Value against "A" but on Text against "AT". A match hides the dach
            ' and fliesen label, percentage and date controls that were just shown.
            If txtPJland.Value = "A" Or txtPJland.Text = "AT" Then
                lb2PJdach.Visible = False
                przPQdach.Visible = False
                txtPQdach.Visible = False
                lb2PJfliesen.Visible = False
                przPQfliesen.Visible = False
                txtPQfliesen.Visible = False
            End If

        Else
            przPQtermine.Visible = False
            lblPQtermine.Visible = False
            lb2PJbaubeginn.Visible = False
            lb2PJbezug.Visible = False
            lb2PJdach.Visible = False
            lb2PJfenster.Visible = False
            lb2PJfertigdat.Visible = False
            lb2PJfliesen.Visible = False
            lb2PJinstall.Visible = False
            lb2PJrohbau.Visible = False

            txtPQbaubeginn.Visible = False
            txtPQbezug.Visible = False
            txtPQdach.Visible = False
            txtPQfenster.Visible = False
            txtPQfertigdat.Visible = False
            txtPQfliesen.Visible = False
            txtPQinstall.Visible = False
            txtPQrohbau.Visible = False

            przPQbaubeginn.Visible = False
            przPQbezug.Visible = False
            przPQdach.Visible = False
            przPQfenster.Visible = False
            przPQfertigdat.Visible = False
            przPQfliesen.Visible = False
            przPQinstall.Visible = False
            przPQrohbau.Visible = False

            lblPJlqman.Visible = False
            chkPJlqman.Visible = False
        End If
        Liquidität_einlesen()
    End Sub

    ''' <summary>
    ''' Checked reloads through Liquidität_einlesen. Unchecked recalculates through
    ''' Liquidität_Berechnen(False). Both are skipped while LoadData is False.
    ''' </summary>
    Private Sub chkPJlqman_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPJlqman.CheckedChanged
        If Not LoadData Then Exit Sub
        If chkPJlqman.Checked Then
            Liquidität_einlesen()
        Else
            Liquidität_Berechnen(False)
        End If
    End Sub

    ''' <summary>
    ''' Gets the next quarter's first day and subtracts one day. Month 5 gives quarter 2 and the
    ''' first of July, so the result is the 30th of June. Quarter 4 rolls over to the first of
    ''' January of the next year, so the result is the 31st of December.
    ''' </summary>
    Private Function LastDayQuartal(nDatum As Date) As Date
        Dim myQuartal As Integer
        Dim outDate As Date
        Dim nDate As Date
        myQuartal = (nDatum.Month - 1) \ 3 + 1
        If myQuartal < 4 Then
            nDate = New Date(nDatum.Year, myQuartal * 3 + 1, 1)
        Else
            nDate = New Date(nDatum.Year + 1, 1, 1)
        End If
        outDate = nDate.AddDays(-1)
        LastDayQuartal = outDate
    End Function

    ''' <summary>
    ''' Uses the same result as SetQuartal but with integer division and no exception handling.
    ''' </summary>
    Private Function FirstDayQuartal(nDatum As Date) As Date
        Dim myQuartal As Integer
        Dim outDate As Date
        myQuartal = (nDatum.Month - 1) \ 3 + 1
        outDate = New Date(nDatum.Year, (myQuartal - 1) * 3 + 1, 1)
        FirstDayQuartal = outDate
    End Function

    Private Sub cmdLiqBerechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLiqBerechnen.Click
        LiqTabelleAufbauen()
    End Sub

    ''' <summary>
    ''' Adds nWert to PQplaneinn of the record for nProjektnr and nQuartal. The value accumulates,
    ''' so a repeated call adds it again, and a missing record is ignored.
    ''' </summary>
    Private Sub UpdatePQPlaneinn(nProjektnr As Long, nQuartal As Date, nWert As Double)
        Dim nPQlq As New GBO.PROJEKT_LQ
        nPQlq = nPQlq.Read_PROJEKT_LQ(nProjektnr, nQuartal)
        If nPQlq IsNot Nothing Then
            With nPQlq
                .PQplaneinn += nWert
                nPQlq.Update_PROJEKT_LQ(nPQlq)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Adds nWert to PQisteinn for the given quarter. If no record exists for that quarter, it
    ''' falls back to the record read with key 1 for txtPJprojektnr.Value rather than nProjektnr. If
    ''' that record is also missing, the amount is not stored.
    ''' </summary>
    Private Sub UpdatePQIsteinn(nProjektnr As Long, nQuartal As Date, nWert As Double)
        Dim nPQlq As New GBO.PROJEKT_LQ
        nPQlq = nPQlq.Read_PROJEKT_LQ(nProjektnr, nQuartal)
        If nPQlq IsNot Nothing Then
            With nPQlq
                .PQisteinn += nWert
                nPQlq.Update_PROJEKT_LQ(nPQlq)
            End With
        Else
            nPQlq = New GBO.PROJEKT_LQ
            nPQlq = nPQlq.Read_PROJEKT_LQ(txtPJprojektnr.Value, 1)
            If nPQlq IsNot Nothing Then
                With nPQlq
                    .PQisteinn += nWert
                    nPQlq.Update_PROJEKT_LQ(nPQlq)
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs in two passes over the project's records: cost percentages first, then units. Both
    ''' passes reduce only plan fields, in list order, and leave the Ist fields unchanged.
    ''' </summary>
    Private Sub KonsistenzPQwerte()
        Dim nprojQ As New GBO.PROJEKT_LQ
        Dim nSumeh As Long
        Dim nsumkost As Double
        Dim mEinheiten As Long
        Dim nOffset As Decimal
        Dim j As Long

        ' Fills lPQ with the project's records, and these are accessed by 1-based index.
        lPQ.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)
        For i = 1 To lPQ.Count_PROJEKT_LQ
            nprojQ = lPQ.Get_PROJEKT_LQ(i)
            nSumeh += nprojQ.PQistEH + nprojQ.PQplanEH
            nsumkost += nprojQ.PQistkostproz + nprojQ.PQplankostproz
        Next i
        ' The excess over 100 is taken from PQplankostproz, starting with the earliest records in
        ' the list. Example: Ist plus plan totals 112, so the offset is 12; a record with 5 drops
        ' to 0 and leaves 7; a record with 10 drops to 3 and leaves 0. Later positive records are
        ' still updated, but by 0. If the Ist values alone exceed 100, the total stays above 100.
        If nsumkost > 100 Then
            nOffset = nsumkost - 100
            For i = 1 To lPQ.Count_PROJEKT_LQ
                nprojQ = lPQ.Get_PROJEKT_LQ(i)
                With nprojQ
                    If .PQplankostproz > 0 Then
                        If .PQplankostproz >= nOffset Then
                            .PQplankostproz -= nOffset
                            nprojQ.Update_PROJEKT_LQ(nprojQ)
                            nOffset = 0
                        Else
                            nOffset -= .PQplankostproz
                            .PQplankostproz = 0
                            nprojQ.Update_PROJEKT_LQ(nprojQ)
                        End If
                    End If
                End With
            Next i
        End If
        ' The unit limit uses SumEH_PROJEKT_LQ rather than nSumeh. Example: a sum of 50 against
        ' xxxEinheiten 45 gives j = 5; a record with plan 3 drops to 0 and leaves 2; the next
        ' record with 4 drops to 2; after that the j > 0 check skips every remaining record.
        mEinheiten = lPQ.SumEH_PROJEKT_LQ(txtPJprojektnr.Value)
        j = 0
        If mEinheiten > xxxEinheiten.Value Then
            j = mEinheiten - xxxEinheiten.Value
            ' The list is read again before the unit pass, so that pass works on the records as
            ' they are stored after the percentage pass.
            lPQ.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)
            For i = 1 To lPQ.Count_PROJEKT_LQ
                If j > 0 Then
                    nprojQ = lPQ.Get_PROJEKT_LQ(i)
                    With nprojQ
                        If .PQplanEH >= j Then
                            .PQplanEH -= j
                            j = 0
                        Else
                            j -= .PQplanEH
                            .PQplanEH = 0
                        End If
                        nprojQ.Update_PROJEKT_LQ(nprojQ)
                    End With
                End If
            Next i
        End If
    End Sub

End Class
