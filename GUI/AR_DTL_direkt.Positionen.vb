' Manages the tabs, due date, text blocks, trade lookup lists and position grid of this user
' control. Choosing tab "RE" calls Positionen_laden, which rebuilds the shared DataTable dT and
' sets the totals pNetto, pMwSt, pMwStProz and pBrutto. Those totals decide whether the header
' amount fields are filled from the positions and locked, or stay editable. Grid edits are saved
' one row at a time in Positionen_AfterRowUpdate, and a deletion removes the stored record before
' the matching dT row. The group and lot combos decide which list is loaded into xxxERgewerknr.
Partial Public Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs before the tab actually changes. Each key branch prepares its own tab, and only the
    ''' "WV" branch can cancel the switch.
    ''' </summary>
    Private Sub TabControl_SelectedTabChanging(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles TabControl.SelectedTabChanging
        If e.Tab.Key = "RE" Then
            Call Positionen_laden()
            ' Nonzero position totals replace the header values and lock net and rate. For
            ' example, two rows of 100 at 20 percent give net 200, tax 40 and gross 240.
            If pNetto <> 0 Or pBrutto <> 0 Then
                txtARKnetto.Value = pNetto
                txtARKnetto.Enabled = False
                txtARKnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtARKmwstproz.Value = pMwStProz
                txtARKmwstproz.Enabled = False
                txtARKmwstproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtARKmwst.Value = pMwSt
                txtARKbrutto.Value = pBrutto
            Else
                ' Without position totals, net and rate are unlocked only under this condition;
                ' otherwise their enabled state is left as it was.
                If gSec > "1" And txtARKernr.Value = 0 Then
                    txtARKnetto.Enabled = True
                    txtARKnetto.Appearance = Nothing
                    txtARKmwstproz.Enabled = True
                    txtARKmwstproz.Appearance = Nothing
                End If
                ' Tax is rounded to two decimals before gross is added up. Net 99.99 at 19 percent
                ' gives 18.9981, which rounds to 19.00, so gross is 118.99.
                txtARKmwst.Value = VELLENIA.syFunktionen.MathRound((txtARKnetto.Value * (txtARKmwstproz.Value / 100)), 2)
                txtARKbrutto.Value = txtARKnetto.Value + txtARKmwst.Value
            End If
            cmdAR.Visible = True
            cmdARdoc.Visible = True
        End If

        If e.Tab.Key = "DT" Then
            If txtARKprojektnr.Value > 0 Then
                ' Read_PROJEKT is called on the current rPJ. If no project is read, an empty
                ' PROJEKT is created so later uses of rPJ do not meet Nothing.
                rPJ = rPJ.Read_PROJEKT(txtARKprojektnr.Value)
            End If
            If rPJ Is Nothing Then
                rPJ = New GBO.PROJEKT
            End If
            cmdAR.Visible = False
            cmdARdoc.Visible = False
        End If

        If e.Tab.Key = "WV" Then
            ' A project number of 0 cancels the switch, so the WV tab never opens without a
            ' project.
            If txtARKprojektnr.Value = 0 Then
                MsgBox("Projektnummer erforderlich.", MsgBoxStyle.OkOnly, "Weiterverrechnung eingeben")
                e.Cancel = True
                Exit Sub
            End If

            rPJ = rPJ.Read_PROJEKT(txtARKprojektnr.Value)

            If rPJ Is Nothing Then
                rPJ = New GBO.PROJEKT
            End If

            ' The group list is filtered by the project's PJland3. The trade list is filtered by
            ' mRec.ARKprojektnr and the group combo's current text.
            xxxERbaulos.DataSource = GBO.A_BO.LadeBaulose(txtARKprojektnr.Value)
            xxxERgewgruppe.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
            xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(mRec.ARKprojektnr, vbNullString, xxxERgewgruppe.Text)
        End If
    End Sub

    ''' <summary>
    ''' The due date is the document date plus CTPnum1 days of the selected FÄLLIGKEIT code entry.
    ''' For example, a term with CTPnum1 = 30 gives a date 30 days after ARKdatum.
    ''' </summary>
    Private Sub txtARKfaelligkeit_ValueChanged(sender As Object, e As EventArgs) Handles txtARKfaelligkeit.ValueChanged
        If Not txtARKfaelligkeit.SelectedItem Is Nothing Then

            Dim rCP As New GBO.CODE_POS
            rCP = rCP.Lade_CODE_POS("FÄLLIGKEIT", txtARKfaelligkeit.SelectedItem.DataValue)
            Dim tage As Long
            tage = Convert.ToInt64(rCP.CTPnum1)
            txtARKfaellig.Value = DateAdd(DateInterval.Day, tage, txtARKdatum.Value)
        End If
    End Sub

    ''' <summary>
    ''' Repeats the due date calculation so that changing either the date or the term updates it.
    ''' Nothing happens until a term is selected.
    ''' </summary>
    Private Sub txtARKdatum_ValueChanged(sender As Object, e As EventArgs) Handles txtARKdatum.ValueChanged
        If Not txtARKfaelligkeit.SelectedItem Is Nothing Then

            Dim rCP As New GBO.CODE_POS
            rCP = rCP.Lade_CODE_POS("FÄLLIGKEIT", txtARKfaelligkeit.SelectedItem.DataValue)
            Dim tage As Long
            tage = Convert.ToInt64(rCP.CTPnum1)
            txtARKfaellig.Value = DateAdd(DateInterval.Day, tage, txtARKdatum.Value)
        End If
    End Sub

    ''' <summary>
    ''' The mouse position goes into the shared globals before the selection dialog is created. Any
    ''' chosen footer text is prepared by Aufbereiten_Textbaustein and appended to the existing
    ''' text, not put in its place.
    ''' </summary>
    Private Sub Fuss_Baustein_Click(sender As Object, e As EventArgs) Handles Fuss_Baustein.Click
        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y
        Dim sel As New Code_pos_SEL_CTPcodename_show("TEXTBAUSTEIN", "F")
        If Len(sel.ErgCTPmemo1) Then
            txtARKftext.Text = txtARKftext.Text & Aufbereiten_Textbaustein(sel.ErgCTPmemo1)
        End If
    End Sub

    ''' <summary>
    ''' Works like the footer button, using selection key "K" and the header text field.
    ''' </summary>
    Private Sub Kopf_Baustein_Click(sender As Object, e As EventArgs) Handles Kopf_Baustein.Click
        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y
        Dim sel As New Code_pos_SEL_CTPcodename_show("TEXTBAUSTEIN", "K")
        If Len(sel.ErgCTPmemo1) Then
            txtARKktext.Text = txtARKktext.Text & Aufbereiten_Textbaustein(sel.ErgCTPmemo1)
        End If
    End Sub

    ''' <summary>
    ''' Without a selected group, the dropdown is cancelled and a message is shown. Otherwise the
    ''' trade list is reloaded for the project and group value, and it is narrowed by the lot text
    ''' only when a lot is selected.
    ''' </summary>
    Private Sub txtERgewerknr_BeforeDropDown(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles xxxERgewerknr.BeforeDropDown
        Dim FehlerText As String
        If xxxERgewgruppe.SelectedItem Is Nothing Then
            If Len(FehlerText) = 0 Then
                xxxERgewgruppe.Focus()
            End If
            FehlerText = FehlerText & "- Gewerkgruppe muss ausgewählt werden" & vbCrLf
        End If

        If Len(FehlerText) > 0 Then
            FehlerText = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & FehlerText
            MsgBox(FehlerText, MsgBoxStyle.OkOnly, ParentForm.Text)
            e.Cancel = True
        Else
            If xxxERbaulos.SelectedItem Is Nothing Then
                xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtARKprojektnr.Text, vbNullString, xxxERgewgruppe.SelectedItem.DataValue)
            Else
                xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtARKprojektnr.Text, xxxERbaulos.Text, xxxERgewgruppe.SelectedItem.DataValue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the typed value is not a selected item, the item that FindString returns for it is
    ''' selected. With no match, the selection stays empty.
    ''' </summary>
    Private Sub xxxERgewerknr_AfterExitEditMode(sender As Object, e As EventArgs) Handles xxxERgewerknr.AfterExitEditMode
        If xxxERgewerknr.SelectedItem Is Nothing Then
            If Not xxxERgewerknr.FindString(xxxERgewerknr.Value) = -1 Then
                Dim vi As Infragistics.Win.ValueListItem
                vi = xxxERgewerknr.Items(xxxERgewerknr.FindString(xxxERgewerknr.Value))
                xxxERgewerknr.SelectedItem = vi
            Else
                xxxERgewerknr.SelectedItem = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same text matching as the trade combo. Whenever a group ends up selected, the trade
    ''' list is reloaded under the same lot rule as BeforeDropDown, so the trades always follow the
    ''' group.
    ''' </summary>
    Private Sub xxxERgewgruppe_AfterExitEditMode(sender As Object, e As EventArgs) Handles xxxERgewgruppe.AfterExitEditMode
        If xxxERgewgruppe.SelectedItem Is Nothing Then
            If Not xxxERgewgruppe.FindString(xxxERgewgruppe.Value) = -1 Then
                Dim vi As Infragistics.Win.ValueListItem
                vi = xxxERgewgruppe.Items(xxxERgewgruppe.FindString(xxxERgewgruppe.Value))
                xxxERgewgruppe.SelectedItem = vi
                If xxxERbaulos.SelectedItem Is Nothing Then
                    xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtARKprojektnr.Text, vbNullString, xxxERgewgruppe.SelectedItem.DataValue)
                Else
                    xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtARKprojektnr.Text, xxxERbaulos.Text, xxxERgewgruppe.SelectedItem.DataValue)
                End If
            Else
                ' If the text matches no group, the trade list keeps its current contents.
                xxxERgewgruppe.SelectedItem = Nothing
            End If
        Else
            If xxxERbaulos.SelectedItem Is Nothing Then
                xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtARKprojektnr.Text, vbNullString, xxxERgewgruppe.SelectedItem.DataValue)
            Else
                xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtARKprojektnr.Text, xxxERbaulos.Text, xxxERgewgruppe.SelectedItem.DataValue)
            End If
        End If
    End Sub

    Private Sub txtARKlzr_ValueChanged(sender As Object, e As EventArgs) Handles txtARKlzr.ValueChanged
        ' cmdOK is only shown here, never hidden.
        If gSec = 1 Then
            cmdOK.Visible = True
        End If
    End Sub

    '################ Positionen
    Private Sub Positionen_AfterRowInsert(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles Positionen.AfterRowInsert
        ' New rows take as their default tax code the Code of the first row in lMwSt.
        e.Row.Cells("MwSt").Value = lMwSt.Rows(0).Item("Code").ToString
    End Sub

    Private Sub Positionen_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles Positionen.AfterRowUpdate
        ' A Pos of 0 or DBNull marks a row that has not been stored yet. It gets the next number
        ' from ART_GetPosnr, is inserted, and that number is written back into Pos. Without the
        ' write-back, every later edit of the row would insert it again instead of updating it.
        If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Pos").Value, VELLENIA.syKonstanten.enumObjectType.otLong) = 0 Then
            Dim mRP As New GBO.AR_TXT
            mRP.ARTarechnungsnr = txtARKarechnungsnr.Value
            mRP.ARTarechnungspos = GBO.A_BO.ART_GetPosnr(mRP.ARTarechnungsnr)
            mRP.ARTtext = e.Row.Cells("Text").Text
            mRP.ARTbetrag = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Betrag").Value, VELLENIA.syKonstanten.enumObjectType.otCurrency)
            mRP.ARTmwst = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("MwSt").Value, VELLENIA.syKonstanten.enumObjectType.otString)
            mRP.Insert_AR_TXT(mRP)
            e.Row.Cells("Pos").Value = mRP.ARTarechnungspos
        Else
            Dim mRP As New GBO.AR_TXT
            mRP.ARTarechnungsnr = txtARKarechnungsnr.Value
            mRP.ARTarechnungspos = e.Row.Cells("Pos").Value
            mRP.ARTtext = e.Row.Cells("Text").Text
            mRP.ARTbetrag = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Betrag").Value, VELLENIA.syKonstanten.enumObjectType.otCurrency)
            mRP.ARTmwst = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("MwSt").Value, VELLENIA.syKonstanten.enumObjectType.otString)
            mRP.Update_AR_TXT(mRP)
        End If
        ' Resizes the row to fit its text after saving.
        e.Row.PerformAutoSize()
    End Sub

    Private Sub Pos_Row_Delete_Click(sender As Object, e As EventArgs) Handles Pos_Row_Delete.Click
        If Positionen.ActiveRow Is Nothing Then
            MsgBox("Keine Zeile ausgewählt", MsgBoxStyle.OkOnly, "Positionen")
            Exit Sub
        End If

        ' The stored record is deleted first, then the grid's data row.
        Dim mRP As New GBO.AR_TXT
        mRP.ARTarechnungsnr = txtARKarechnungsnr.Value
        mRP.ARTarechnungspos = Positionen.ActiveRow.Cells("Pos").Value
        mRP.Delete_AR_TXT(mRP)

        Dim oRow As Infragistics.Win.UltraWinGrid.UltraGridRow

        ' The previous row is picked before the removal because the indexes shift afterwards.
        ' Deleting the first row leaves no active row.
        If Positionen.ActiveRow.Index = 0 Then
            oRow = Nothing
        Else
            oRow = Positionen.Rows(Positionen.ActiveRow.Index - 1)
        End If

        ' The grid row's index is used as the dT row index, so grid order must match dT order.
        dT.Rows.RemoveAt(Positionen.ActiveRow.Index)

        Positionen.ActiveRow = oRow
        Positionen.Refresh()
    End Sub

    ''' <summary>
    ''' Rebuilds dT from the stored records in position order and works out the totals used by the
    ''' RE tab.
    ''' </summary>
    Private Sub Positionen_laden()
        Dim oAR_TXTListe As New GBO.AR_TXTListe
        ' -1 means that no tax rate has been seen yet.
        xMwstProz = -1
        pNetto = 0
        pMwSt = 0
        pMwStProz = 0
        pBrutto = 0

        oAR_TXTListe.Load_AR_TXT_Liste("", "WHERE ARTarechnungsnr = " & txtARKarechnungsnr.Value & " ORDER BY ARTarechnungspos")
        dT.Clear()
        ' The columns are created only on the first load. Later loads reuse them after dT.Clear.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Pos", GetType(Long))
            dT.Columns.Add("Text", GetType(String))
            dT.Columns.Add("Betrag", GetType(Decimal))
            dT.Columns.Add("MwSt", GetType(String))
        End If
        If oAR_TXTListe.Count_AR_TXT > 0 Then
            Dim i As Long
            ' The list is read with 1-based indexes, from 1 up to Count_AR_TXT.
            For i = 1 To oAR_TXTListe.Count_AR_TXT
                Dim mRP As New GBO.AR_TXT
                mRP = oAR_TXTListe.Get_AR_TXT(i)
                Dim DR As DataRow = dT.NewRow()
                DR("Pos") = mRP.ARTarechnungspos
                DR("Text") = mRP.ARTtext
                DR("Betrag") = mRP.ARTbetrag
                DR("MwSt") = mRP.ARTmwst
                dT.Rows.Add(DR)

                pNetto = pNetto + mRP.ARTbetrag
                pMwStProz = GBO.A_BO.LadeCodeNum1("MWST", mRP.ARTmwst)
                ' Tax is rounded per row and then summed. Two rows of 33.33 at 19 percent each
                ' give 6.3327, which rounds to 6.33, for a total of 12.66.
                pMwSt = pMwSt + VELLENIA.syFunktionen.MathRound((mRP.ARTbetrag * pMwStProz / 100), 2)
                If xMwstProz = -1 Then
                    xMwstProz = pMwStProz
                End If
                ' xMwstProz ends as the shared rate when all rows use one rate, and as 0 when the
                ' rates differ. With no rows it stays -1. pMwStProz takes this value after the
                ' loop, so mixed rates show 0 in the header.
                If xMwstProz <> pMwStProz Then
                    xMwstProz = 0
                End If
            Next
        End If
        pBrutto = pNetto + pMwSt
        pMwStProz = xMwstProz
        Positionen.DataSource = dT
        ' The tax column's caption is set again on every load, because DataSource is reassigned.
        Positionen.DisplayLayout.Bands(0).Columns("MwSt").Header.Caption = VELLENIA.syKonstanten.gMwStTextKurz
        Positionen.DisplayLayout.Bands(0).Columns("MwSt").ColumnChooserCaption = VELLENIA.syKonstanten.gMwStTextKurz
    End Sub

    ''' <summary>
    ''' Puts the chosen text block into the active row's Text cell. Text longer than 255 characters
    ''' is cut to its first 254. An amount is set only when CTPnum1 is greater than 0.
    ''' </summary>
    Private Sub Pos_Baustein_Click(sender As Object, e As EventArgs) Handles Pos_Baustein.Click
        If Positionen.ActiveRow Is Nothing Then
            MsgBox("Keine Zeile ausgewählt", MsgBoxStyle.OkOnly, "Positionen")
            Exit Sub
        End If

        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y
        Dim sel As New Code_pos_SEL_CTPcodename_show("TEXTBAUSTEIN", "P")
        sel.ErgCTPmemo1 = Aufbereiten_Textbaustein(sel.ErgCTPmemo1)
        If Len(sel.ErgCTPmemo1) > 0 Then
            Positionen.ActiveRow.Cells("Text").Value = sel.ErgCTPmemo1
        End If
        If Len(sel.ErgCTPmemo1) > 255 Then
            Positionen.ActiveRow.Cells("Text").Value = sel.ErgCTPmemo1.Substring(0, 254)
        End If
        If sel.ErgCTPnum1 > 0 Then
            Positionen.ActiveRow.Cells("Betrag").Value = sel.ErgCTPnum1
        End If

        ' The row is saved later, through AfterRowUpdate, once the grid commits the edit.
        Positionen.ActiveRow.PerformAutoSize()

    End Sub

End Class
