' Handles the events of a unit detail control. It shows or hides fields by the unit-type code,
' computes gross amounts from net amounts and VAT percentages, and syncs the Portal tab as tabs
' change. Leaving Portal packs seven checkboxes into a J/N string in txtWWtext5a and copies the
' edit fields into the stored fields. Entering Portal pre-fills texts, mirrors unit data into
' read-only displays, decodes that string back into the checkboxes, and loads pictures and
' documents once, tracked by TabdataPTL. A context menu edits code tables in a dialog, then
' reloads the combo and restores its value.
Imports VELLENIA
Partial Public Class TOP_DTL_MV
    Inherits System.Windows.Forms.UserControl


    '+++ txtTOPeinheitennrTG - Label ein/ausblenden ++++++++++++++++++++++++++++
    Private Sub txtTOPeinheitenart_ValueChanged(sender As Object, e As EventArgs) Handles txtTOPeinheitenart.ValueChanged
        ' Both lookups below read SelectedItem.DataValue, so a cleared selection leaves every
        ' field's visibility as it was.
        If txtTOPeinheitenart.SelectedItem Is Nothing Then Exit Sub
        ' The description with "A" equal to "1" shows the rooms and number fields plus boxDetail;
        ' any other result hides all seven controls.
        If GBO.A_BO.LadeCodebezeichnung("EINHEITENART", txtTOPeinheitenart.SelectedItem.DataValue, "A") = "1" Then
            lblTOPzimmer.Visible = True
            txtTOPzimmer.Visible = True
            lblTOPeinheitennrTG.Visible = True
            txtTOPeinheitennrTG.Visible = True
            lblTOPeinheitennrKE.Visible = True
            txtTOPeinheitennrKE.Visible = True
            boxDetail.Visible = True
        Else
            lblTOPzimmer.Visible = False
            txtTOPzimmer.Visible = False
            lblTOPeinheitennrTG.Visible = False
            txtTOPeinheitennrTG.Visible = False
            lblTOPeinheitennrKE.Visible = False
            txtTOPeinheitennrKE.Visible = False
            boxDetail.Visible = False
        End If
        ' This check calls LadeCodebezeichnung without "A", unlike the check above.
        If GBO.A_BO.LadeCodebezeichnung("EINHEITENART", txtTOPeinheitenart.SelectedItem.DataValue) = "P" Then
            ' This is separate from the check above, so the tgsuv pair and the detail group can
            ' each be visible or hidden.
            lblTOPtgsuv.Visible = True
            txtTOPtgsuv.Visible = True
        Else
            lblTOPtgsuv.Visible = False
            txtTOPtgsuv.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs when either the net rent or its VAT percentage changes. Gross is net plus VAT rounded
    ''' to 2 decimals, e.g. 99.99 at 20 gives 99.99 + 20.00 = 119.99.
    ''' </summary>
    Private Sub txtTOPmieteN_ValueChanged(sender As Object, e As EventArgs) Handles txtTOPmieteMwstP.ValueChanged, txtTOPmieteN.ValueChanged
        txtTOPmieteB.Value = txtTOPmieteN.Value + syFunktionen.MathRound(txtTOPmieteN.Value * txtTOPmieteMwstP.Value / 100, 2)
    End Sub
    ''' <summary>
    ''' Same gross calculation for the bk amounts, also run by either of its two fields.
    ''' </summary>
    Private Sub txtTOPbkN_ValueChanged(sender As Object, e As EventArgs) Handles txtTOPbkMwstP.ValueChanged, txtTOPbkN.ValueChanged
        txtTOPbkB.Value = txtTOPbkN.Value + syFunktionen.MathRound(txtTOPbkN.Value * txtTOPbkMwstP.Value / 100, 2)
    End Sub

    ''' <summary>
    ''' e.Tab is the tab being entered, while e.Tab.TabControl.SelectedTab is still the tab being
    ''' left. So the first block runs when leaving Portal and the later ones on entering a tab.
    ''' </summary>
    Private Sub TabControl_SelectedTabChanging(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles TabControl.SelectedTabChanging
        ' Any exception while packing or copying is swallowed, so the tab change still goes ahead.
        Try
            If e.Tab.TabControl.SelectedTab.Key = "Portal" Then
                ' One character per checkbox in fixed order, picture flag last, e.g. boxes 1 and 3
                ' plus picture checked give "JNJNNNJ"; the decoding further down relies on this
                ' order.
                txtWWtext5a.Text = IIf(chkWWindiv1.Checked, "J", "N") &
                IIf(chkWWindiv2.Checked, "J", "N") &
                IIf(chkWWindiv3.Checked, "J", "N") &
                IIf(chkWWindiv4.Checked, "J", "N") &
                IIf(chkWWindiv5.Checked, "J", "N") &
                IIf(chkWWindiv6.Checked, "J", "N") &
                IIf(chkWWindivPicture.Checked, "J", "N")
                ' Copies the edited portal texts into their stored fields; txtWWtext5 gets the
                ' flag string just built.
                txtWWtext1.Text = txtWWtext1a.Text
                txtWWtext2.Text = txtWWtext2a.Text
                txtWWtext3.Text = txtWWtext3a.Text
                txtWWtext4.Text = txtWWtext4a.Text
                txtWWtext5.Text = txtWWtext5a.Text

                txtWWsort.Value = txtWWsorta.Value
            End If
        Catch ex As Exception
        End Try
        ' The document list is reloaded for the current project and unit number every time
        ' Dokumente is entered.
        If e.Tab.Key = "Dokumente" Then Dok_top_LST_DTOprojektnr1.Dok_top_LST_DTOprojektnr_show(txtTOPprojektnr.Text, txtTOPeinheitennr.Text)


        If e.Tab.Key = "Portal" Then
            ' An empty second portal text defaults to the object text.
            If txtWWtext2a.Text = "" Then txtWWtext2a.Text = txtTOPobjekt.Text
            ' The headline is generated only while it is empty and a unit type is chosen, so user
            ' edits are never overwritten.
            If txtWWtext1a.Text = "" AndAlso txtTOPeinheitenart.SelectedItem IsNot Nothing Then
                Dim werbe1 As String = ""

                If txtTOPeinheitenart.SelectedItem.DataValue = "W" Then
                    If txtTOPzimmer.Value > 0 Then
                        ' Whole room counts print without decimals ("3-Zimmer"), others with one
                        ' decimal in the current culture's format, e.g. 2.5.
                        If Math.Ceiling(txtTOPzimmer.Value) = Math.Floor(txtTOPzimmer.Value) Then werbe1 &= Format(txtTOPzimmer.Value, "#") & "-Zimmer" Else werbe1 &= Format(txtTOPzimmer.Value, "#.0") & "-Zimmer"
                    End If
                    ' The first match wins: a garden area, then floor "DG", then a terrace area,
                    ' else the plain word.
                    If txtTOPgarten.Value > 0 Then werbe1 &= " Gartenwohnung" Else If (txtTOPgeschoss.SelectedItem IsNot Nothing AndAlso txtTOPgeschoss.SelectedItem.DisplayText = "DG") Then werbe1 &= " Dachgeschosswohnung" Else If (txtTOPterasse.Value > 0) Then werbe1 &= " Terrassenwohnung" Else werbe1 &= " Wohnung"
                Else
                    ' Other unit types use the code description with "A" as the headline text.
                    werbe1 = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", txtTOPeinheitenart.SelectedItem.DataValue, "A")
                End If
                ' For example 3 rooms with a terrace and unit 12 give "3-Zimmer Terrassenwohnung
                ' (Top 12)". With no rooms, Trim drops the leading space: "Wohnung (Top 12)".
                txtWWtext1a.Text = Trim(werbe1) & " (Top " & txtTOPeinheitennr.Value & ")"
            End If
            ' TOP Anzeigedaten aktualisieren
            dspTOPeinheitenart.DataSource() = txtTOPeinheitenart.DataSource
            dspTOPeinheitenart.Text() = txtTOPeinheitenart.Text
            dspTOPgeschoss.DataSource() = txtTOPgeschoss.DataSource
            dspTOPgeschoss.Text() = txtTOPgeschoss.Text
            dspTOPzimmer.Value() = txtTOPzimmer.Value
            dspTOPwohnfläche.Value() = txtTOPwohnflaeche.Value
            dspTOPgarten.Value() = txtTOPgarten.Value
            dspTOPterasse.Value() = txtTOPterasse.Value
            dspTOPbalkon.Value() = txtTOPbalkon.Value
            dspTOPloggia.Value() = txtTOPloggia.Value
            dspTOPkeller.Value() = txtTOPkellerabteil.Value
            ' The display copies get the disabled appearance, marking them as read-only mirrors of
            ' the unit fields.
            dspTOPvkISTbrutto.Appearance = syKonstanten.gAppDisabled
            dspTOPeinheitenart.Appearance = syKonstanten.gAppDisabled
            dspTOPgeschoss.Appearance = syKonstanten.gAppDisabled
            dspTOPzimmer.Appearance = syKonstanten.gAppDisabled
            dspTOPwohnfläche.Appearance = syKonstanten.gAppDisabled
            dspTOPgarten.Appearance = syKonstanten.gAppDisabled
            dspTOPterasse.Appearance = syKonstanten.gAppDisabled
            dspTOPbalkon.Appearance = syKonstanten.gAppDisabled
            dspTOPloggia.Appearance = syKonstanten.gAppDisabled
            dspTOPkeller.Appearance = syKonstanten.gAppDisabled
            ' Bilder und Dokumente aktualisieren
            If Not TabdataPTL Then
                ' Loads documents ("D") and pictures ("B") only while TabdataPTL is False, so
                ' returning to Portal keeps the lists and any reordering.
                tDokumente.Dokumente_Immoportale_Load("D", txtTOPprojektnr.Value, txtTOPeinheitennr.Value)
                tBilder.Dokumente_Immoportale_Load("B", txtTOPprojektnr.Value, txtTOPeinheitennr.Value)
            End If

            Dim werbe As New GBO.Parameter
            werbe.Code_lesen("*PAR", "WWZ")                   'Codetabelle "WWZ" einlesen
            ' When x1 of parameter "WWZ" is empty, the individual box is not set up and the flag
            ' string is not decoded.
            If werbe.x1 <> "" Then
                boxIndiv.Visible = True
                boxIndiv.Appearance.BackColor = Color.Transparent
                boxIndiv.ContentAreaAppearance.BackColor = Color.Transparent
                lblWWindiv1.Text = werbe.x1
                lblWWindiv2.Text = werbe.x2
                lblWWindiv3.Text = werbe.x3
                lblWWindiv4.Text = werbe.x4
                lblWWindiv5.Text = werbe.x5
                lblWWindiv6.Text = werbe.x6
                ' A checkbox is shown only when its label from the parameter is not empty.
                chkWWindiv1.Visible = IIf(lblWWindiv1.Text = "", False, True)
                chkWWindiv2.Visible = IIf(lblWWindiv2.Text = "", False, True)
                chkWWindiv3.Visible = IIf(lblWWindiv3.Text = "", False, True)
                chkWWindiv4.Visible = IIf(lblWWindiv4.Text = "", False, True)
                chkWWindiv5.Visible = IIf(lblWWindiv5.Text = "", False, True)
                chkWWindiv6.Visible = IIf(lblWWindiv6.Text = "", False, True)
                '+++ Wenn txtWWtext5a kleiner als 7 Zeichen ist um "N" ergänzen
                If Len(txtWWtext5a.Value) < 6 Then txtWWtext5a.Text = "NNNNNN"
                ' A value shorter than 6 is replaced with "NNNNNN" before one "N" is appended, so
                ' the Substring calls below never go past the end. For example "JN" becomes
                ' "NNNNNNN" and "JNJNNN" becomes "JNJNNNN".
                If Len(txtWWtext5a.Value) < 7 Then txtWWtext5a.Text += "N"
                '+++
                chkWWindiv1.Checked = IIf(txtWWtext5a.Text.Substring(0, 1) = "J", True, False)
                ' Decodes positions 1 to 6 and picture, the reverse of the packing done when
                ' leaving Portal.
                chkWWindiv2.Checked = IIf(txtWWtext5a.Text.Substring(1, 1) = "J", True, False)
                chkWWindiv3.Checked = IIf(txtWWtext5a.Text.Substring(2, 1) = "J", True, False)
                chkWWindiv4.Checked = IIf(txtWWtext5a.Text.Substring(3, 1) = "J", True, False)
                chkWWindiv5.Checked = IIf(txtWWtext5a.Text.Substring(4, 1) = "J", True, False)
                chkWWindiv6.Checked = IIf(txtWWtext5a.Text.Substring(5, 1) = "J", True, False)
                chkWWindivPicture.Checked = IIf(txtWWtext5a.Text.Substring(6, 1) = "J", True, False)
            End If
            ' Set after the first entry; this file never resets it.
            TabdataPTL = True
        End If
End Sub

    Private Sub txtWWvktop_ValueChanged(sender As Object, e As EventArgs) Handles txtWWvktop.ValueChanged
        'TOP
        If txtWWvktop.Value = "N" Then
            ' "N" zeroes and hides the value field; any other value shows it. The displayed gross
            ' price is hidden in both branches.
            txtWWvktopz.Value = 0
            txtWWvktopz.Visible = False
            dspTOPvkISTbrutto.Visible = False
        Else
            txtWWvktopz.Visible = True
            dspTOPvkISTbrutto.Visible = False
        End If
    End Sub

    '+++ Individuelle Ausstattung +++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub cmdBoxIndiv2_Click(sender As Object, e As EventArgs) Handles cmdBoxIndiv2.Click
        ' The button caption holds the toggle state: "+" shows the box in front, "-" hides it.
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
    Private Sub txtWWtext2a_ValueChanged(sender As Object, e As EventArgs) Handles txtWWtext2a.ValueChanged
        ' The fetch button is offered only while the second portal text is empty.
        If Len(txtWWtext2a.Text) > 0 Then cmdWWtext2a.Visible = False Else cmdWWtext2a.Visible = True
    End Sub
    Private Sub cmdWWtext2a_Click(sender As Object, e As EventArgs) Handles cmdWWtext2a.Click
        ' Reads the record for the current project with "P" and "*". A found record fills the
        ' text, which in turn hides the fetch button.
        rWWp = rWWp.Read_WWW("P", rPJ.PJprojektnr, "*")
        If rWWp IsNot Nothing Then txtWWtext2a.Text = rWWp.WWtext1
    End Sub

    ' Portal - Objekt übertragen +++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub ChkTOPweb_CheckedChanged(sender As Object, e As EventArgs) Handles chkTOPweb.CheckedChanged
        ' The Portal tab needs both the web checkbox and a positive gPgmIP.
        If chkTOPweb.Checked And syKonstanten.gPgmIP > 0 Then
            TabControl.Tabs("Portal").Visible = True
        Else
            TabControl.Tabs("Portal").Visible = False
        End If
        ' The portal dialog is built only while LoadData is True, after the mouse position is
        ' stored for positioning.
        If chkTOPweb.Checked And LoadData Then
            syKonstanten.gMousePosX = MousePosition.X
            syKonstanten.gMousePosY = MousePosition.Y
            Dim dlg1 As New Top_Portale_show(txtTOPprojektnr.Text, txtTOPeinheitennr.Text)
        End If
    End Sub
#Region "Update Sort order if Data are moved by user"

    Private Sub tBilder_Leave(sender As Object, e As EventArgs) Handles tBilder.Leave
        ' Re-sorting runs only if the list was changed, when focus leaves it.
        If tBilder.DokListeUpdated Then tBilder.Dokumente_Immoportale_Sort()
    End Sub

    Private Sub tDokumente_Leave(sender As Object, e As EventArgs) Handles tDokumente.Leave
        If tDokumente.DokListeUpdated Then tDokumente.Dokumente_Immoportale_Sort()
    End Sub
#End Region

    Private Sub txtTOPvkadnr_AfterExitEditMode(sender As Object, e As EventArgs) Handles txtTOPvkadnr.AfterExitEditMode
        ' After the address number is edited, its sube text is fetched again; the second address
        ' below works the same way.
        txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(txtTOPvkadnr.Value, False)
    End Sub

    Private Sub txtTOPvkadnr2_AfterExitEditMode(sender As Object, e As EventArgs) Handles txtTOPvkadnr2.AfterExitEditMode
        txtSUBE2.Text = GBO.ADRESSE.GetF_ADsube(txtTOPvkadnr2.Value, False)
    End Sub

    Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup
        Dim x As String
        Dim wert As String

        Dim dlg1 As New FormWindow
        Dim dlg2 As New Code_pos_LST_CTPcodename

        ' The focused control picks the code table and saves its value. For any other control x
        ' stays Nothing, which VB treats as equal to "", so both dialogs are disposed and nothing
        ' opens.
        Select Case Me.ActiveControl.Name
            Case "txtTOPgeschoss"
                x = "GESCHOSS"
                wert = txtTOPgeschoss.Value
            Case "txtTOPsonstflaeche"
                x = "SONSTFLAECHE"
                wert = txtTOPsonstflaeche.Value
        End Select
        If x = "" Then dlg2.Dispose() : dlg1.Dispose() : Exit Sub
        dlg2.Code_pos_LST_CTPcodename_show(x)
        dlg2.Dock = DockStyle.Fill

        ' Positionieren
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y
        ' The dialog opens at gMousePosX/Y as they stand after CalcWindowPos.
        syFunktionen.CalcWindowPos()

        dlg1.StartPosition = FormStartPosition.Manual
        dlg1.Top = syKonstanten.gMousePosY
        dlg1.Left = syKonstanten.gMousePosX
        dlg1.Controls.Add(dlg2)
        dlg1.Height = 488
        dlg1.Width = 384
        dlg1.Text = "   Codetabelle verwalten - " + x
        ' This is modal. Afterwards the cached code table is refreshed and the combo, chosen again
        ' by ActiveControl, gets the new list and its saved value back.
        dlg1.ShowDialog()
        dlg1.Dispose()
        GBO.A_BO.RefreshCodetabelle(x)
        Select Case Me.ActiveControl.Name
            Case "txtTOPgeschoss"
                txtTOPgeschoss.DataSource() = GBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
                txtTOPgeschoss.Value() = wert
            Case "txtTOPsonstflaeche"
                txtTOPsonstflaeche.DataSource() = GBO.A_BO.LadeCodetabelle("SONSTFLAECHE", "A")
                txtTOPsonstflaeche.Value() = wert
        End Select
    End Sub

End Class
