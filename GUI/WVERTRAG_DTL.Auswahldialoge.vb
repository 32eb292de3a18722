' Backs the pick lists, lookups and sub-dialogs of the contract detail control, and recalculates
' dependent values when fields change. Lookup buttons and F4 open selection dialogs at the mouse
' position and write the chosen number and name back into field pairs. Project, lot and trade
' group together decide which trades are loaded into the trade list. Other handlers recompute the
' gross sum, copy a retention template into the contract's retention rows, or reload the linked
' sub-lists. State passes through shared globals such as gMousePosX/Y, gSec, gCmdRC and gSQLwhere,
' and through the control's Tag and LoadData.
Imports System.ComponentModel
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Opens the trade record for the chosen project, optional lot, trade group and trade in a
    ''' modal window, then rereads the trade data once the window closes.
    ''' </summary>
    Private Sub cmdGEWshow_Click(sender As System.Object, e As System.EventArgs) Handles cmdGEWshow.Click

        Dim strData As String
        ' Each check appends one message line. Focus goes only to the first failing field, because
        ' strData is still empty only before the first message. Example: with project and trade
        ' both missing, focus lands on the project field and the box shows two lines.
        If Len(txtWVprojektnr.Text) = 0 Then
            If Len(strData) = 0 Then txtWVprojektnr.Focus()
            strData = strData & "- Projektnummer fehlt" & vbCrLf
        End If
        If txtWVgewgruppe.SelectedItem Is Nothing Then
            If Len(strData) = 0 Then txtWVgewgruppe.Focus()
            strData = strData & "- Gewerkgruppe muss ausgewählt werden" & vbCrLf
        End If
        If txtWVgewerknr.SelectedItem Is Nothing Then
            If Len(strData) = 0 Then txtWVgewerknr.Focus()
            strData = strData & "- Gewerk muss ausgewählt werden" & vbCrLf
        End If
        If Len(strData) > 0 Then
            strData = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & strData
            MsgBox(strData, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            ' Nothing is read or opened while a required selection is missing.
            Exit Sub
        End If

        Dim oGeweSa As New GBO.GEWERKE
        Dim lngPrID As Long = txtWVprojektnr.Value  ' Projekt-Value auslesen
        Dim strBsNr As String
        ' The lot is optional, so Nothing is passed on when no lot is selected.
        If Not txtWVbaulos.SelectedItem Is Nothing Then ' Baulos-Value auslesen
            strBsNr = txtWVbaulos.SelectedItem.DataValue ' Baulos-Value auslesen
        Else
            strBsNr = Nothing ' Baulos-Value auslesen
        End If
        Dim strGwGr As String = txtWVgewgruppe.SelectedItem.DataValue ' Gewerkgruppe-Value auslesen
        Dim strGwNr As String = txtWVgewerknr.SelectedItem.DataValue ' Gewerk-Value auslesen

        ' The result of Read_GEWERKE replaces the empty object created above, and the arguments
        ' object wraps that result.
        oGeweSa = oGeweSa.Read_GEWERKE(lngPrID, strBsNr, strGwGr, strGwNr)

        Dim oArgs As New GEWERKE_Args(oGeweSa)

        Dim oWin As New FormWindow
        Dim oUC As New GEWERKE_DTL
        oUC.GEWERKE_DTL_show("", oArgs, lngPrID, strBsNr, strGwGr, strGwNr)
        ' The mouse position goes into the globals and CalcWindowPos gets the control's size; the
        ' globals are read back afterwards as the window's top and left, so this order must stay.
        gMousePosX = Windows.Forms.Cursor.Position.X
        gMousePosX = Windows.Forms.Control.MousePosition.X
        gMousePosY = Windows.Forms.Control.MousePosition.Y - 200
        CalcWindowPos(oUC.Height, oUC.Width)
        oWin.Top = gMousePosY
        oWin.Left = gMousePosX
        oWin.StartPosition = FormStartPosition.Manual
        oWin.Controls.Add(oUC)
        oWin.Text = "   Ändern"
        ' When gSec is "1" the title says display instead of change.
        If gSec = "1" Then
            oWin.Text = "   Anzeige"
        End If
        oWin.ShowDialog()
        oWin.Dispose()

        ' Runs only after the modal dialog has closed and the window is disposed, so the trade
        ' data is reread after any edits.
        Call Gewerk_lesen(False)

    End Sub

    ''' <summary>
    ''' The three address buttons pass their field's address number, gSec and the current mouse
    ''' position to Adresse_DTL_show. The constructed object is not kept, so everything depends on
    ''' what its constructor does.
    ''' </summary>
    Private Sub cmdADshow_Click(sender As System.Object, e As System.EventArgs) Handles cmdADshow.Click
        Dim oNwRet As New Adresse_DTL_show(txtWVadnr.Value, gSec,
                                           System.Windows.Forms.Control.MousePosition.X, System.Windows.Forms.Control.MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowBank_Click(sender As System.Object, e As System.EventArgs) Handles cmdADshowBank.Click
        Dim oNwRet As New Adresse_DTL_show(txtWVBadnrbank.Value, gSec,
                                           System.Windows.Forms.Control.MousePosition.X, System.Windows.Forms.Control.MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowbankP_Click(sender As System.Object, e As System.EventArgs) Handles cmdADshowbankP.Click
        Dim oNwRet As New Adresse_DTL_show(txtWVBadnrbankP.Value, gSec,
                                           System.Windows.Forms.Control.MousePosition.X, System.Windows.Forms.Control.MousePosition.Y, False)
    End Sub
    ''' <summary>
    ''' Opens the security record for this contract number, read with the constant 1, in a modal
    ''' window. After the window closes it refills the security fields only when gCmdRC is "ok".
    ''' </summary>
    Private Sub cmdBGshow_Click(sender As System.Object, e As System.EventArgs) Handles cmdBGshow.Click

        Dim oWVERTRAG_BG As New GBO.WVERTRAG_BG

        oWVERTRAG_BG = oWVERTRAG_BG.Read_WVERTRAG_BG(txtWVwvnr.Value, 1)

        Dim oArgs As New WVERTRAG_BG_Args(oWVERTRAG_BG, txtWVwvnr.Value)

        Dim oWin As New FormWindow
        Dim oUC As New WVERTRAG_BG_DTL
        oUC.WVERTRAG_BG_DTL_show("", oArgs, txtWVprojektnr.Value)
        oWin.Controls.Add(oUC)
        ' A missing record gives the title for a new entry, otherwise the title for a change.
        If oWVERTRAG_BG Is Nothing Then
            oWin.Text = "   Neuanlage"
        Else
            oWin.Text = "   Ändern"
        End If
        oWin.ShowDialog()
        oWin.Dispose()

        If gCmdRC = "ok" Then
            oWVERTRAG_BG = New GBO.WVERTRAG_BG
            ' The record is read again because the dialog may have created or changed it. If it is
            ' still missing, an empty object supplies the values for the fields.
            oWVERTRAG_BG = oWVERTRAG_BG.Read_WVERTRAG_BG(txtWVwvnr.Value, 1)
            If oWVERTRAG_BG Is Nothing Then oWVERTRAG_BG = New GBO.WVERTRAG_BG
            txtWVBadnrbank.Text = oWVERTRAG_BG.WVBadnrbank
            txtWVBadnrbankP.Text = oWVERTRAG_BG.WVBadnrbankP
            txtWVBbetrag.Text = oWVERTRAG_BG.WVBbetrag
            ' Dates at or before 1 Jan 1900 count as unset, and the text box keeps its previous
            ' content. Each of the three dates is checked separately.
            If oWVERTRAG_BG.WVBdatausgestellt > #1/1/1900# Then
                txtWVBdatausgestellt.Text = oWVERTRAG_BG.WVBdatausgestellt
            End If
            If oWVERTRAG_BG.WVBdatablauf > #1/1/1900# Then
                txtWVBdatablauf.Text = oWVERTRAG_BG.WVBdatablauf
            End If
            If oWVERTRAG_BG.WVBdatrueckgabe > #1/1/1900# Then
                txtWVBdatrueckgabe.Text = oWVERTRAG_BG.WVBdatrueckgabe
            End If
            ' The names are looked up from the address numbers just written into the text boxes,
            ' so these lines must stay after the assignments above.
            txtSUBEbank.Text = GBO.ADRESSE.GetF_ADsube(txtWVBadnrbank.Text, False)
            txtSUBEbankP.Text = GBO.ADRESSE.GetF_ADsube(txtWVBadnrbankP.Text, False)
        End If
    End Sub
    ''' <summary>
    ''' F4 in a focused lookup field runs the same handler as that field's editor button. The
    ''' handlers ignore sender and e, so "" and Nothing are enough. The key is still passed to the
    ''' base class, so it is not consumed.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F4 Then
            If txtWVprojektnr.Focused Then
                Call txtWVprojektnr_EditorButtonClick("", Nothing)
            End If
            If txtWVadnr.Focused Then
                Call txtWVadnr_EditorButtonClick("", Nothing)
            End If
            If Me.txtWVbauleiter.Focused Then
                Call txtWVbauleiter_EditorButtonClick("", Nothing)
            End If
            If Me.txtWVBadnrbank.Focused Then
                Call txtWVBadnrbank_EditorButtonClick("", Nothing)
            End If
            If Me.txtWVBadnrbankP.Focused Then
                Call txtWVBadnrbankP_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The position is stored before the selection dialog opens so it can be used for placement. A
    ''' result of 0 means nothing was chosen and leaves every field unchanged.
    ''' </summary>
    Private Sub txtWVprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtWVprojektnr.EditorButtonClick
        gMousePosX = System.Windows.Forms.Control.MousePosition.X : gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim oNwRet As New Projekt_SEL_PJname_show
        If oNwRet.ErgPJprojektnr <> 0 Then
            txtWVprojektnr.Text = oNwRet.ErgPJprojektnr
            txtPJNAME.Text = oNwRet.ErgPJname
            ' The lot list depends on the project, so it is reloaded for the newly chosen project
            ' number.
            txtWVbaulos.DataSource = GBO.A_BO.LadeBaulose(oNwRet.ErgPJprojektnr)
        End If
    End Sub
    ''' <summary>
    ''' Contractor and site manager use the same address selection. A result of 0 leaves the field
    ''' pair unchanged.
    ''' </summary>
    Private Sub txtWVadnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtWVadnr.EditorButtonClick
        gMousePosX = System.Windows.Forms.Control.MousePosition.X : gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim oNwRet As New Adresse_SEL_ADsube_show
        If oNwRet.ErgADadnr <> 0 Then
            txtWVadnr.Text = oNwRet.ErgADadnr
            txtSUBE.Text = oNwRet.ErgADsube
        End If
    End Sub
    Private Sub txtWVbauleiter_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtWVbauleiter.EditorButtonClick
        gMousePosX = System.Windows.Forms.Control.MousePosition.X : gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim oNwRet As New Adresse_SEL_ADsube_show
        If oNwRet.ErgADadnr <> 0 Then
            txtWVbauleiter.Value = oNwRet.ErgADadnr
            txtSUBE2.Text = oNwRet.ErgADsube
        End If
    End Sub
    ''' <summary>
    ''' The current bank name is passed as the first argument to the selection dialog. An empty name
    ''' in the result means nothing was chosen, so the fields stay as they were.
    ''' </summary>
    Private Sub txtWVBadnrbank_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtWVBadnrbank.EditorButtonClick
        gMousePosX = System.Windows.Forms.Control.MousePosition.X : gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim oNwRet As New Adresse_SEL_ADsube_show(txtSUBEbank.Text, "")
        If Len(oNwRet.ErgADsube) = 0 Then
        Else
            txtWVBadnrbank.Text = oNwRet.ErgADadnr
            txtSUBEbank.Text = oNwRet.ErgADsube
            ' The show button is made visible once an address number has been set.
            cmdADshowBank.Visible = True
        End If
    End Sub
    Private Sub txtWVBadnrbankP_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtWVBadnrbankP.EditorButtonClick
        gMousePosX = System.Windows.Forms.Control.MousePosition.X : gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        ' The bank name is passed here as the second argument, unlike the lookup for the main bank
        ' address.
        Dim oNwRet As New Adresse_SEL_ADsube_show("", txtSUBEbank.Text)
        If Len(oNwRet.ErgADsube) = 0 Then
        Else
            txtWVBadnrbankP.Text = oNwRet.ErgADadnr
            txtSUBEbankP.Text = oNwRet.ErgADsube
            cmdADshowbankP.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Each GotFocus handler selects the whole content, so typing replaces the value instead of
    ''' adding to it.
    ''' </summary>
    Private Sub txtWVvertragsdat_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVvertragsdat.GotFocus
        txtWVvertragsdat.SelectAll()
    End Sub
    Private Sub txtWVangebotdat_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVangebotdat.GotFocus
        txtWVangebotdat.SelectAll()
    End Sub
    Private Sub txtWVabnahmedatum_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVabnahmedatum.GotFocus
        txtWVabnahmedatum.SelectAll()
    End Sub
    Private Sub txtWVgarantie_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVgarantie.GotFocus
        txtWVgarantie.SelectAll()
    End Sub
    Private Sub txtWVhaftrldat_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVhaftrldat.GotFocus
        txtWVhaftrldat.SelectAll()
    End Sub
    Private Sub txtWVwvnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVwvnr.GotFocus
        txtWVwvnr.SelectAll()
    End Sub
    Private Sub txtWVprojektnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVprojektnr.GotFocus
        txtWVprojektnr.SelectAll()
    End Sub
    Private Sub txtWVadnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVadnr.GotFocus
        txtWVadnr.SelectAll()
    End Sub
    Private Sub txtWVvs_netto_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVvs_netto.GotFocus
        txtWVvs_netto.SelectAll()
    End Sub
    Private Sub txtWVustproz_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVustproz.GotFocus
        txtWVustproz.SelectAll()
    End Sub
    Private Sub txtWVvs_brutto_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVvs_brutto.GotFocus
        txtWVvs_brutto.SelectAll()
    End Sub
    Private Sub txtWVskontotage1_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVskontotage1.GotFocus
        txtWVskontotage1.SelectAll()
    End Sub
    Private Sub txtWVskonto1_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVskonto1.GotFocus
        txtWVskonto1.SelectAll()
    End Sub
    Private Sub txtWVskontotage2_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVskontotage2.GotFocus
        txtWVskontotage2.SelectAll()
    End Sub
    Private Sub txtWVskonto2_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVskonto2.GotFocus
        txtWVskonto2.SelectAll()
    End Sub
    Private Sub txtWVzahlziel_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVzahlziel.GotFocus
        txtWVzahlziel.SelectAll()
    End Sub
    Private Sub txtWVzahlzielTR_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVzahlzielTR.GotFocus
        txtWVzahlzielTR.SelectAll()
    End Sub
    Private Sub txtWVnt_netto_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVnt_netto.GotFocus
        txtWVnt_netto.SelectAll()
    End Sub
    Private Sub txtWVnt_brutto_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVnt_brutto.GotFocus
        txtWVnt_brutto.SelectAll()
    End Sub
    Private Sub txtWVgfnummer_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVgfnummer.GotFocus
        txtWVgfnummer.SelectAll()
    End Sub
    Private Sub txtWVgfnrpos_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVgfnrpos.GotFocus
        txtWVgfnrpos.SelectAll()
    End Sub
    Private Sub txtWVvergabe_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVvergabe.GotFocus
        txtWVvergabe.SelectAll()
    End Sub
    Private Sub txtWVbauleiter_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVbauleiter.GotFocus
        txtWVbauleiter.SelectAll()
    End Sub
    Private Sub txtWVtrfrist_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVtrfrist.GotFocus
        txtWVtrfrist.SelectAll()
    End Sub
    Private Sub txtWVsrfrist_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVsrfrist.GotFocus
        txtWVsrfrist.SelectAll()
    End Sub
    Private Sub txtWVBadnrbankP_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVBadnrbankP.GotFocus
        txtWVBadnrbankP.SelectAll()
    End Sub
    Private Sub txtWVBadnrbank_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVBadnrbank.GotFocus
        txtWVBadnrbank.SelectAll()
    End Sub
    Private Sub txtWVBdatausgestellt_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVBdatausgestellt.GotFocus
        txtWVBdatausgestellt.SelectAll()
    End Sub
    Private Sub txtWVBdatablauf_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVBdatablauf.GotFocus
        txtWVBdatablauf.SelectAll()
    End Sub
    Private Sub txtWVBbetrag_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVBbetrag.GotFocus
        txtWVBbetrag.SelectAll()
    End Sub
    Private Sub txtWVhaftrl_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVhaftrl.GotFocus
        txtWVhaftrl.SelectAll()
    End Sub
    Private Sub txtWVeinbehalte_GotFocus(sender As Object, e As System.EventArgs) Handles txtWVeinbehalte.GotFocus
        txtWVeinbehalte.SelectAll()
    End Sub

    ''' <summary>
    ''' The trade list is rebuilt on every drop-down because it depends on project, optional lot and
    ''' trade group. Without project and group the list does not drop down.
    ''' </summary>
    Private Sub txtWVgewerknr_BeforeDropDown(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtWVgewerknr.BeforeDropDown

        Dim strData As String
        If Len(txtWVprojektnr.Text) = 0 Then
            If Len(strData) = 0 Then txtWVprojektnr.Focus()
            strData = strData & "- Projektnummer fehlt" & vbCrLf
        End If
        If txtWVgewgruppe.SelectedItem Is Nothing Then
            If Len(strData) = 0 Then txtWVgewgruppe.Focus()
            strData = strData & "- Gewerkgruppe muss ausgewählt werden" & vbCrLf
        End If
        If Len(strData) > 0 Then
            strData = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & strData
            MsgBox(strData, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            ' Cancelling keeps the list closed while project or trade group is missing.
            e.Cancel = True
            Exit Sub
        End If

        ' The lot is passed as the combo's display text when one is selected, and as Nothing
        ' otherwise.
        If txtWVbaulos.SelectedItem Is Nothing Then
            txtWVgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtWVprojektnr.Text, Nothing, txtWVgewgruppe.SelectedItem.DataValue)
        Else
            txtWVgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtWVprojektnr.Text, txtWVbaulos.Text, txtWVgewgruppe.SelectedItem.DataValue)
        End If

    End Sub
    ''' <summary>
    ''' Both sub-lists are reloaded with the new checkbox state so they match the contract status.
    ''' The supplement list also gets the VAT rate and the code field.
    ''' </summary>
    Private Sub ChkWVstatus_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkWVstatus.CheckedChanged
        Call Wvertrag_nachtrag_LST_WVNwvnr2.Wvertrag_nachtrag_LST_WVNwvnr_show(txtWVwvnr.Value, txtWVustproz.Value, txtWVwcode.Text, ChkWVstatus.Checked)
        Call Wvertrag_ea_LST_WVEwvnr2.Wvertrag_ea_LST_WVEwvnr_show(txtWVwvnr.Value, ChkWVstatus.Checked)
    End Sub
    ''' <summary>
    ''' Gross is net plus net times VAT percent divided by 100, rounded to 2 places by MathRound and
    ''' then passed through Runden. Example: net 100 and 19 % give 100 + 1900 / 100 = 119. Changing
    ''' either field triggers the same formula.
    ''' </summary>
    Private Sub txtWVvs_netto_ValueChanged(sender As Object, e As System.EventArgs) Handles txtWVvs_netto.ValueChanged
        txtWVvs_brutto.Value = Runden(MathRound(txtWVvs_netto.Value + (txtWVvs_netto.Value * txtWVustproz.Value) / 100, 2))
    End Sub
    Private Sub txtWVustproz_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtWVustproz.ValueChanged
        txtWVvs_brutto.Value = Runden(MathRound(txtWVvs_netto.Value + (txtWVvs_netto.Value * txtWVustproz.Value) / 100, 2))
    End Sub
    ''' <summary>
    ''' Replaces the contract's retention rows with the positions of the chosen template. Any
    ''' runtime error jumps to the message box at the end.
    ''' </summary>
    Private Sub txtWVeavorlagenr_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtWVeavorlagenr.ValueChanged
        On Error GoTo ERR_txtWVeavorlagenr_SelectionChanged

        ' Only user input on a control in update mode goes on. While data is loading, or in any
        ' other mode, the handler exits, so loading a contract does not rewrite its rows.
        If Me.Tag = "UPD" And Not LoadData Then ' LoadData = False = Eingabe durch Benutzer = Kopfdaten angenommen
        Else
            Exit Sub
        End If

        ' alte Liste löschen
        GBO.A_BO.Delete_ALL("WVERTRAG_EA", "WVEwvnr = " & txtWVwvnr.Value)

        Dim oWVERTRAG_EA As New GBO.WVERTRAG_EA
        Dim oPOS_LST As New GBO.EINBEHALTE_POSListe
        gSQLlimit = ""
        ' Single quotes in the template number are doubled to keep the SQL literal intact, so A'1
        ' becomes 'A''1'. Ordering by retention number fixes the insert order.
        gSQLwhere = "WHERE EAPeavorlagenr = '" & Replace(txtWVeavorlagenr.Value & "", "'", "''") & "'" & " ORDER BY EAPeanr"
        Call oPOS_LST.Load_EINBEHALTE_POS_Liste(gSQLlimit, gSQLwhere)

        Dim i As Long
        Dim lngPosCount As Long = oPOS_LST.Count_EINBEHALTE_POS
        ' The list is indexed from 1. An empty template leaves the contract with no retention
        ' rows, because they were already deleted.
        For i = 1 To lngPosCount
            Dim oPOS As New GBO.EINBEHALTE_POS
            oPOS = oPOS_LST.Get_EINBEHALTE_POS(i)

            ' One object is reused for every insert, so each field is set again on every pass to
            ' keep values from carrying over between positions.
            oWVERTRAG_EA.WVEwvnr = txtWVwvnr.Value
            oWVERTRAG_EA.WVEeanr = oPOS.EAPeanr
            oWVERTRAG_EA.WVEbezeichnung = oPOS.EAPbezeichnung
            oWVERTRAG_EA.WVEabzugsart = oPOS.EAPabzugsart
            oWVERTRAG_EA.WVEbezugsgroesse = oPOS.EAPbezugsgroesse
            oWVERTRAG_EA.WVEberbastr = oPOS.EAPberbastr
            oWVERTRAG_EA.WVEberbassr = oPOS.EAPberbassr
            oWVERTRAG_EA.WVEprozent = oPOS.EAPprozent
            oWVERTRAG_EA.WVEtage = oPOS.EAPtage
            oWVERTRAG_EA.WVEtageTR = oPOS.EAPtageTR
            oWVERTRAG_EA.WVEbetrag = oPOS.EAPbetrag
            ' Creation time and Windows user are stamped, and the change fields are left empty for
            ' a new row.
            oWVERTRAG_EA.WVEerda = Now
            oWVERTRAG_EA.WVEeruser = gWinUser
            oWVERTRAG_EA.WVEaeda = Nothing ' = leeres Datum
            oWVERTRAG_EA.WVEaeuser = Nothing ' = leer

            ' If an insert fails the loop stops without refreshing the list. Rows inserted before
            ' the failure stay, and the old rows are already gone.
            If oWVERTRAG_EA.Insert_WVERTRAG_EA(oWVERTRAG_EA) = False Then Exit Sub
        Next

        ' The retention list is shown again only after every position has been inserted.
        Call Wvertrag_ea_LST_WVEwvnr2.Wvertrag_ea_LST_WVEwvnr_show(txtWVwvnr.Value, ChkWVstatus.Checked)
        Exit Sub

ERR_txtWVeavorlagenr_SelectionChanged:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler in Vorlage_SelectionChanged")

    End Sub

    ''' <summary>
    ''' After editing the trade group, the selected item is recovered from the typed value when
    ''' needed, and the trade list is reloaded for the current project, lot and group.
    ''' </summary>
    Private Sub txtWVgewgruppe_AfterExitEditMode(sender As Object, e As System.EventArgs) Handles txtWVgewgruppe.AfterExitEditMode ' Index bei „Setzen des Wertes“ aus Mapping ermitteln
        Dim oItemWVgewgruppe As Infragistics.Win.ValueListItem
        If txtWVgewgruppe.SelectedItem Is Nothing Then ' Index holen wenn noch nicht gesetzt, z.B.: nach Datenbankwechsel oder erstes aufblättern
            ' FindString returns -1 when no item matches. The index search runs once for the check
            ' and again to fetch the item.
            If txtWVgewgruppe.FindString(txtWVgewgruppe.Value) <> -1 Then
                oItemWVgewgruppe = txtWVgewgruppe.Items(txtWVgewgruppe.FindString(txtWVgewgruppe.Value))
                txtWVgewgruppe.SelectedItem = oItemWVgewgruppe
                If txtWVbaulos.SelectedItem Is Nothing Then
                    txtWVgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtWVprojektnr.Text, Nothing, txtWVgewgruppe.SelectedItem.DataValue)
                Else
                    txtWVgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtWVprojektnr.Text, txtWVbaulos.Text, txtWVgewgruppe.SelectedItem.DataValue)
                End If
            Else ' Index auf nicht gefunden stellen
                ' An unmatched value leaves no item selected, and the trade list is not reloaded.
                txtWVgewgruppe.SelectedItem = Nothing
            End If
        Else
            ' With an item already selected the trade list is simply reloaded, using the lot's
            ' display text or Nothing, as in the drop-down handler.
            If txtWVbaulos.SelectedItem Is Nothing Then
                txtWVgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtWVprojektnr.Text, Nothing, txtWVgewgruppe.SelectedItem.DataValue)
            Else
                txtWVgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtWVprojektnr.Text, txtWVbaulos.Text, txtWVgewgruppe.SelectedItem.DataValue)
            End If
        End If
    End Sub

End Class
