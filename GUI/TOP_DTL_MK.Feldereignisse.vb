' Event handlers for a unit detail control: they toggle panels, tabs and buttons, fill address,
' place and text fields from lookups or selection windows, and keep code-table combo boxes current
' after editing. Several handlers store the cursor position in gMousePosX and gMousePosY before
' opening a window. Einheit_umschreiben rewrites one field value to another in a given table
' through a parameterized command.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports VELLENIA


Partial Public Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl

#Region "Form, Grid und Comboboxen"


    Private Sub cmdBoxIndiv2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBoxIndiv2.Click

        ' The button caption doubles as the state flag: "+" means the panel is hidden, so a click
        ' shows it and flips the caption to "-".
        If cmdBoxIndiv2.Text = "+" Then

            boxIndiv2.Appearance.BackColor = Color.Transparent
            boxIndiv2.ContentAreaAppearance.BackColor = Color.Transparent
            boxIndiv2.Visible = True
            boxIndiv2.BringToFront()
            cmdBoxIndiv2.Text = "-"
        Else

            boxIndiv2.Visible = False
            boxIndiv2.SendToBack()
            cmdBoxIndiv2.Text = "+"
        End If

    End Sub

    Private Sub txtWWtext2a_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWWtext2a.ValueChanged
        ' The fill button is offered only while the text is empty.
        If Len(txtWWtext2a.Text) > 0 Then
            cmdWWtext2a.Visible = False
        Else
            cmdWWtext2a.Visible = True
        End If

    End Sub

    Private Sub cmdWWtext2a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWWtext2a.Click
        ' Reads the "P" record for the current project with "*" and copies its first text only
        ' when a record comes back.
        rWWp = rWWp.Read_WWW("P", rPJ.PJprojektnr, "*")
        If Not rWWp Is Nothing Then txtWWtext2a.Text = rWWp.WWtext1
    End Sub

    Private Sub txtTOPvkadnr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTOPvkadnr.ValueChanged
        ' The show button appears only for a nonzero address number.
        If txtTOPvkadnr.Value <> 0 Then
            cmdADshow.Visible = True
        Else
            cmdADshow.Visible = False
        End If

    End Sub

    Private Sub txtTOPvkadnr_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkadnr.AfterExitEditMode
        ' Fills the branch field from the entered address number, converted to Long.
        txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(CLng(txtTOPvkadnr.Value), False)
    End Sub

    Private Sub txtTOPort_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTOPort.EditorButtonClick
        gMousePosX = MousePosition.X : gMousePosY = MousePosition.Y
        Dim winS As New Ort_SEL_ORTort_show
        ' Results are read right after the selection window is created, and only non-empty results
        ' overwrite place and postcode.
        If Len(winS.ErgORTort) <> 0 Then txtTOPort.Text = winS.ErgORTort
        If Len(winS.ErgORTplz) <> 0 Then txtTOPplz.Text = winS.ErgORTplz
    End Sub

    Private Sub txtTOPplz_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPplz.AfterExitEditMode
        ' Looks up the place from the postcode only when no place has been entered yet, so a typed
        ' place is never replaced.
        If txtTOPort.Value = "" Then txtTOPort.Value = GBO.ORT.GetF_ORTort("A", CStr(txtTOPplz.Value))
    End Sub

    Private Sub txtTOPobjektart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTOPobjektart.ValueChanged
        If txtTOPobjektart.SelectedItem Is Nothing Then Exit Sub
        ' Value "M" switches the price labels to rent and running costs and hides the sales-only
        ' fields; any other selected value restores the planned and actual sale price layout.
        If txtTOPobjektart.SelectedItem.DataValue = "M" Then
            lbl1Preis1.Text = "Miete Netto"
            lbl1Preis2.Text = "Betriebskosten Netto"
            lblWWvktop.Visible = False
            txtWWvktop.Visible = False
            txtWWvktopz.Visible = False
            dspTOPvkISTbrutto.Visible = False
            lblPJwcd.Visible = False
        Else
            lbl1Preis1.Text = "VK-Preis Netto PLAN"
            lbl1Preis2.Text = "VK-Preis Netto IST"
            lblWWvktop.Visible = True
            txtWWvktop.Visible = True
            txtWWvktopz.Visible = True
            dspTOPvkISTbrutto.Visible = True
            lblPJwcd.Visible = True
        End If
    End Sub

    Private Sub ChkTOPweb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkTOPweb.CheckedChanged
        If ChkTOPweb.Checked = True Then
            TabControl.Tabs("Internet").Visible = True
        Else
            TabControl.Tabs("Internet").Visible = False
        End If
        ' With the box checked and gPgmIP above zero, the Portal tab replaces the Internet tab;
        ' for example checked with gPgmIP = 2 shows only Portal, while unchecked hides both.
        If ChkTOPweb.Checked = True And syKonstanten.gPgmIP > 0 Then
            TabControl.Tabs("Portal").Visible = True
            TabControl.Tabs("Internet").Visible = False
        Else
            TabControl.Tabs("Portal").Visible = False
        End If
        ' The portal window opens only while LoadData is True, for the shown project and unit
        ' number.
        If ChkTOPweb.Checked = True And LoadData = True Then
            gMousePosX = MousePosition.X : gMousePosY = MousePosition.Y

            'daten 
            Dim winIP As New Top_Portale_show(CLng(txtTOPprojektnr.Text), txtTOPeinheitennr.Text)

        End If
    End Sub

    Private Sub tBilder_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBilder.Leave

        ' Re-sorts only when the document list was changed, avoiding needless work on every exit.
        If tBilder.DokListeUpdated Then
            tBilder.Dokumente_Immoportale_Sort()
        End If

    End Sub

    Private Sub tDokumente_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tDokumente.Leave

        If tDokumente.DokListeUpdated Then
            tDokumente.Dokumente_Immoportale_Sort()
        End If

    End Sub

    Private Sub context_Code_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles context_Code.Popup

        Dim winC As New FormWindow
        Dim ctlC As New Code_pos_LST_CTPcodename
        Dim tabC As String = "", wertC As String = ""

        ' Maps the focused combo box to its code table and remembers its current value; any other
        ' control ends the handler before a window is built.
        Select Case Me.ActiveControl.Name
            Case "txtTOPregion" : tabC = "REGION" : wertC = txtTOPregion.Value
            Case "txtTOPland" : tabC = "LAND" : wertC = txtTOPland.Value
            Case "txtTOPgeschoss" : tabC = "GESCHOSS" : wertC = txtTOPgeschoss.Value
            Case "txtTOPsonstflaeche" : tabC = "SONSTFLAECHE" : wertC = txtTOPsonstflaeche.Value
        End Select
        If tabC = "" Then
            Exit Sub
        End If

        ctlC.Code_pos_LST_CTPcodename_show(tabC)
        ctlC.Dock = DockStyle.Fill

        gMousePosX = MousePosition.X : gMousePosY = MousePosition.Y
        ' Called after the cursor position is stored and before those globals place the window.
        CalcWindowPos()


        winC.StartPosition = FormStartPosition.Manual
        winC.Top = gMousePosY
        winC.Left = gMousePosX
        winC.Controls.Add(ctlC)
        winC.Height = 488
        winC.Width = 384
        winC.Text = "   Codetabelle verwalten - " & tabC
        ' Shown modally, so the refresh below runs only after the code table editor is closed.
        winC.ShowDialog()
        winC.Dispose()

        ' After refreshing the cached table, the combo box is rebound and its earlier value
        ' written back, so the selection survives edits to the table.
        GBO.A_BO.RefreshCodetabelle(tabC)
        Select Case Me.ActiveControl.Name
            Case "txtTOPregion"
                txtTOPregion.DataSource = GBO.A_BO.LadeCodetabelle("REGION", "A")
                txtTOPregion.Value = wertC
            Case "txtTOPland"
                txtTOPland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A")
                txtTOPland.Value = wertC
            Case "txtTOPgeschoss"
                txtTOPgeschoss.DataSource = GBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
                txtTOPgeschoss.Value = wertC
            Case "txtTOPsonstflaeche"
                txtTOPsonstflaeche.DataSource = GBO.A_BO.LadeCodetabelle("SONSTFLAECHE", "A")
                txtTOPsonstflaeche.Value = wertC
        End Select

    End Sub

#End Region

#Region "Subs"

    Private Function Einheit_umschreiben(ByVal nTable As String, ByVal nField As String, ByVal nAlt As String, ByVal nNeu As String,
                                         ByVal nProjekt As String, Optional ByVal nReverse As Boolean = False) As Boolean
        ' nProjekt is appended verbatim after the WHERE condition, so callers pass extra condition
        ' text; the two "?" placeholders are positional, which makes the order of the AddWithValue
        ' calls below significant.
        Dim sqlC As String = "UPDATE " & nTable & " SET " & nField & " = ? WHERE " & nField & " = ?" & nProjekt
        ' The statement text is logged before it runs.
        GBO.A_BO.PelvetorLog(sqlC, "")
        Dim cmdC As New OleDb.OleDbCommand(sqlC, gCnn)
        ' nReverse swaps the roles: with nAlt "A1" and nNeu "B1", rows holding "A1" become "B1",
        ' and the reverse call turns "B1" back into "A1". Nothing values are sent as empty
        ' strings.
        If nReverse = False Then
            cmdC.Parameters.AddWithValue("@p1", If(nNeu, ""))
            cmdC.Parameters.AddWithValue("@p2", If(nAlt, ""))
        Else
            cmdC.Parameters.AddWithValue("@p1", If(nAlt, ""))
            cmdC.Parameters.AddWithValue("@p2", If(nNeu, ""))
        End If
        ' Returns False when the command helper reports failure; otherwise True.
        If syFunktionen.OleCommand(cmdC, nTable) = False Then Return False

        Return True
    End Function


#End Region

End Class
