' Drives the web/portal part of the unit detail control. The web checkbox decides whether the
' Internet tab or the Portal tab is shown, and tab switches load lists and texts for the selected
' tab. Entering Portal builds a default listing title, copies unit data into read-only display
' fields, loads the document and picture lists once per TabdataPTL cycle, and unpacks the J/N flag
' string txtWWtext5a into checkboxes. Leaving Portal packs those checkboxes back into txtWWtext5a
' and copies the "a" edit fields into txtWWtext1 to txtWWtext5 and txtWWsort.
Imports Infragistics.Win.UltraWinEditors
Imports System.Windows.Forms
Imports GBO
Imports VELLENIA.syKonstanten

Partial Public Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Checking shows Internet, but when gPgmIP is above zero Portal is shown in its place and
    ''' Internet is hidden again; unchecking hides both.
    ''' </summary>
    Private Sub chkTOPweb_CheckedChanged(sender As Object, e As System.EventArgs) _
           Handles chkTOPweb.CheckedChanged
        If chkTOPweb.Checked Then
            TabControl.Tabs("Internet").Visible = True
        Else
            TabControl.Tabs("Internet").Visible = False
        End If
        If chkTOPweb.Checked And gPgmIP > 0 Then
            TabControl.Tabs("Portal").Visible = True
            TabControl.Tabs("Internet").Visible = False
        Else
            TabControl.Tabs("Portal").Visible = False
        End If
        ' Only while LoadData is True, the mouse position is stored in the globals before
        ' Top_Portale_show is built with the project and unit numbers.
        If chkTOPweb.Checked And LoadData = True Then
            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y
            Dim s As New Top_Portale_show(txtTOPprojektnr.Text, txtTOPeinheitennr.Text)


        End If
    End Sub

    ''' <summary>
    ''' The portal sort runs only when the picture list reports a change, so leaving without edits
    ''' does nothing.
    ''' </summary>
    Private Sub tBilder_Leave(sender As Object, e As System.EventArgs) _
            Handles tBilder.Leave
        If tBilder.DokListeUpdated = True Then
            tBilder.Dokumente_Immoportale_Sort()
        End If
    End Sub
    ''' <summary>
    ''' Same rule as for tBilder, applied to the document list.
    ''' </summary>
    Private Sub tDokumente_Leave(sender As Object, e As System.EventArgs) _
            Handles tDokumente.Leave
        If tDokumente.DokListeUpdated = True Then
            tDokumente.Dokumente_Immoportale_Sort()
        End If
    End Sub
    ''' <summary>
    ''' e.Tab is the tab being entered, while e.Tab.TabControl.SelectedTab is still the tab being
    ''' left.
    ''' </summary>
    Private Sub TabControl_SelectedTabChanging(ByVal sender As Object,
                    ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) _
                    Handles TabControl.SelectedTabChanging
        ' The Try covers only the write-back on leaving Portal; any exception there is swallowed,
        ' while the later blocks run unguarded.
        Try
            If e.Tab.TabControl.SelectedTab.Key = "Portal" Then
                ' Packs seven J/N flags in checkbox order with the picture flag last, e.g. boxes 1
                ' and 3 plus picture checked give "JNJNNNJ", the layout read back by Substring
                ' further down.
                txtWWtext5a.Text = IIf(chkWWindiv1.Checked, "J", "N") &
                                    IIf(chkWWindiv2.Checked, "J", "N") &
                                   IIf(chkWWindiv3.Checked, "J", "N") &
                                   IIf(chkWWindiv4.Checked, "J", "N") &
                                   IIf(chkWWindiv5.Checked, "J", "N") &
                                   IIf(chkWWindiv6.Checked, "J", "N") &
                                   IIf(chkWWindivPicture.Checked, "J", "N")


                ' Mirrors the portal edit fields into the fields without the "a" suffix, so the
                ' entered values carry over when the Portal tab is left.
                txtWWtext1.Text = txtWWtext1a.Text
                txtWWtext2.Text = txtWWtext2a.Text
                txtWWtext3.Text = txtWWtext3a.Text
                txtWWtext4.Text = txtWWtext4a.Text
                txtWWtext5.Text = txtWWtext5a.Text
                txtWWsort.Value = txtWWsorta.Value
            End If
        Catch ex As System.Exception
        End Try
        ' The document and defect lists are reloaded with the current project and unit numbers
        ' every time their tab is entered.
        If e.Tab.Key = "Dokumente" Then
            Dok_top_LST_DTOprojektnr2.Dok_top_LST_DTOprojektnr_show(
                                txtTOPprojektnr.Text, txtTOPeinheitennr.Text)
        End If
        If e.Tab.Key = "Mängel" Then
            Maengel_LST_MNGeinheitennr2.Maengel_LST_MNGeinheitennr_show(
                                txtTOPprojektnr.Text, txtTOPeinheitennr.Text)
            Maengel_LST_MNGeinheitennr2.InitLayout()
        End If
        ' The labels keep their previous text when Read_WWW returns Nothing.
        If e.Tab.Key = "Internet" Then
            Dim objWww As GBO.WWW = New GBO.WWW()
            objWww = objWww.Read_WWW("T", 0, "*")
            If Not objWww Is Nothing Then
                lblWWtext1.Text = objWww.WWtext1
                lblWWtext2.Text = objWww.WWtext2
                lblWWtext3.Text = objWww.WWtext3
                lblWWtext4.Text = objWww.WWtext4
                lblWWtext5.Text = objWww.WWtext5
            End If
        End If
        If e.Tab.Key = "Portal" Then
            ' The title is built only while txtWWtext1a is empty and a unit type is chosen, so a
            ' saved or edited title is never overwritten.
            If txtWWtext1a.Text = "" AndAlso txtTOPeinheitenart.SelectedItem IsNot Nothing Then   ' => beim ersten Aufrufen Benennung Portale befüllen
                Dim xBez As String
                ' For type "W", whole room counts print without decimals, e.g. 3 gives "3-Zimmer",
                ' while 2.5 uses "#.0" and prints with the current culture's decimal separator.
                If txtTOPeinheitenart.SelectedItem.DataValue = "W" Then
                    If txtTOPzimmer.Value > 0 Then
                        If Math.Ceiling(txtTOPzimmer.Value) = Math.Floor(txtTOPzimmer.Value) Then
                            xBez = xBez & Format(txtTOPzimmer.Value, "#") & "-Zimmer"
                        Else
                            xBez = xBez & Format(txtTOPzimmer.Value, "#.0") & "-Zimmer"
                        End If
                    End If
                    ' Only one suffix is added, in this priority: garden, then top floor "DG",
                    ' then terrace, else plain "Wohnung".
                    If txtTOPgarten.Value > 0 Then
                        xBez = xBez & " Gartenwohnung"
                    Else
                        If txtTOPgeschoss.SelectedItem IsNot Nothing AndAlso txtTOPgeschoss.SelectedItem.DisplayText = "DG" Then
                            xBez = xBez & " Dachgeschosswohnung"
                        Else
                            If txtTOPterasse.Value > 0 Then
                                xBez = xBez & " Terrassenwohnung"
                            Else
                                xBez = xBez & " Wohnung"
                            End If
                        End If
                    End If
                Else
                    ' Other unit types take their code description as the title.
                    xBez = A_BO.LadeCodebezeichnung("EINHEITENART", txtTOPeinheitenart.SelectedItem.DataValue, "A")
                End If
                ' Trim drops the leading space left when there is no room count, e.g. garden only
                ' with unit 12 gives "Gartenwohnung (Top 12)".
                txtWWtext1a.Text = Trim(xBez) & " (Top " & txtTOPeinheitennr.Value & ")"
            End If
            ' Recomputes the shown price for "N" (gross sums) and "I" (net sums), matching
            ' txtWWvktop_ValueChanged, so it reflects current prices on entry.
            If txtWWvktop.Value = "N" Then
                dspTOPvkISTbrutto.Value = txtTOPvkSOLbrutto.Value + txtTOPvkZUBbrutto.Value
            End If
            If txtWWvktop.Value = "I" Then
                dspTOPvkISTbrutto.Value = txtTOPvkSOLnetto.Value + txtTOPvkZUBnetto.Value
            End If
            ' The display copies take their data sources and values from the unit fields and are
            ' styled with gAppDisabled.
            dspTOPeinheitenart.DataSource = txtTOPeinheitenart.DataSource
            dspTOPeinheitenart.Text = txtTOPeinheitenart.Text
            dspTOPgeschoss.DataSource = txtTOPgeschoss.DataSource
            dspTOPgeschoss.Value = txtTOPgeschoss.Value
            dspTOPzimmer.Value = txtTOPzimmer.Value
            dspTOPwohnfläche.Value = txtTOPwohnflaeche.Value
            dspTOPgarten.Value = txtTOPgarten.Value
            dspTOPterasse.Value = txtTOPterasse.Value
            dspTOPbalkon.Value = txtTOPbalkon.Value
            dspTOPloggia.Value = txtTOPloggia.Value
            dspTOPkeller.Value = txtTOPkellerabteil.Value
            dspTOPvkISTbrutto.Appearance = gAppDisabled
            dspTOPeinheitenart.Appearance = gAppDisabled
            dspTOPgeschoss.Appearance = gAppDisabled
            dspTOPzimmer.Appearance = gAppDisabled
            dspTOPwohnfläche.Appearance = gAppDisabled
            dspTOPgarten.Appearance = gAppDisabled
            dspTOPterasse.Appearance = gAppDisabled
            dspTOPbalkon.Appearance = gAppDisabled
            dspTOPloggia.Appearance = gAppDisabled
            dspTOPkeller.Appearance = gAppDisabled
            ' The document and picture lists load only on the first Portal entry, because
            ' TabdataPTL is set to True at the end of this block.
            If TabdataPTL = False Then
                tDokumente.Dokumente_Immoportale_Load("D", txtTOPprojektnr.Value, txtTOPeinheitennr.Value)
                tBilder.Dokumente_Immoportale_Load("B", txtTOPprojektnr.Value, txtTOPeinheitennr.Value)
            End If
            ' The individual-option box appears only when parameter WWZ has a non-empty x1, and
            ' each checkbox is shown only if its label x1 to x6 has text.
            Dim rPARw As New GBO.Parameter()
            rPARw.Code_lesen("*PAR", "WWZ")
            If rPARw.x1 <> "" Then
                boxIndiv.Visible = True
                boxIndiv.Appearance.BackColor = Color.Transparent
                boxIndiv.ContentAreaAppearance.BackColor = Color.Transparent
                lblWWindiv1.Text = rPARw.x1
                lblWWindiv2.Text = rPARw.x2
                lblWWindiv3.Text = rPARw.x3
                lblWWindiv4.Text = rPARw.x4
                lblWWindiv5.Text = rPARw.x5
                lblWWindiv6.Text = rPARw.x6
                chkWWindiv1.Visible = IIf(lblWWindiv1.Text = "", False, True)
                chkWWindiv2.Visible = IIf(lblWWindiv2.Text = "", False, True)
                chkWWindiv3.Visible = IIf(lblWWindiv3.Text = "", False, True)
                chkWWindiv4.Visible = IIf(lblWWindiv4.Text = "", False, True)
                chkWWindiv5.Visible = IIf(lblWWindiv5.Text = "", False, True)
                chkWWindiv6.Visible = IIf(lblWWindiv6.Text = "", False, True)
                ' A flag string shorter than six characters is replaced by "NNNNNN" and then
                ' padded to seven, e.g. "" becomes "NNNNNNN" and "JNJNNN" becomes "JNJNNNN", so
                ' every Substring index up to 6 exists.
                If Len(txtWWtext5a.Value) < 6 Then txtWWtext5a.Text = "NNNNNN"
                If Len(txtWWtext5a.Value) < 7 Then txtWWtext5a.Text = txtWWtext5a.Text & "N"
                chkWWindiv1.Checked = IIf(txtWWtext5a.Text.Substring(0, 1) = "J", True, False)
                chkWWindiv2.Checked = IIf(txtWWtext5a.Text.Substring(1, 1) = "J", True, False)
                chkWWindiv3.Checked = IIf(txtWWtext5a.Text.Substring(2, 1) = "J", True, False)
                chkWWindiv4.Checked = IIf(txtWWtext5a.Text.Substring(3, 1) = "J", True, False)
                chkWWindiv5.Checked = IIf(txtWWtext5a.Text.Substring(4, 1) = "J", True, False)
                chkWWindiv6.Checked = IIf(txtWWtext5a.Text.Substring(5, 1) = "J", True, False)
            End If
            ' The padding is repeated outside the WWZ branch so the picture flag at index 6 can be
            ' read even when the box stays hidden.
            If Len(txtWWtext5a.Value) < 6 Then txtWWtext5a.Text = "NNNNNN"
            If Len(txtWWtext5a.Value) < 7 Then txtWWtext5a.Text = txtWWtext5a.Text & "N"
            chkWWindivPicture.Checked = IIf(txtWWtext5a.Text.Substring(6, 1) = "J", True, False)
            TabdataPTL = True
        End If
    End Sub
    ''' <summary>
    ''' "N" and "I" show the computed price and reset the surcharge field to 0, "A" hides the price,
    ''' and "J" shows the surcharge field without resetting it; any other value changes nothing.
    ''' </summary>
    Private Sub txtWWvktop_ValueChanged(sender As Object, e As System.EventArgs) Handles txtWWvktop.ValueChanged
        Select Case txtWWvktop.Value
            Case "N"
                lblPJwcd.Visible = True
                dspTOPvkISTbrutto.Visible = True
                dspTOPvkISTbrutto.Value = txtTOPvkSOLbrutto.Value + txtTOPvkZUBbrutto.Value
                txtWWvktopz.Value = 0
                txtWWvktopz.Visible = False
            Case "I"
                lblPJwcd.Visible = True
                dspTOPvkISTbrutto.Visible = True
                dspTOPvkISTbrutto.Value = txtTOPvkSOLnetto.Value + txtTOPvkZUBnetto.Value
                txtWWvktopz.Value = 0
                txtWWvktopz.Visible = False
            Case "A"
                lblPJwcd.Visible = False
                dspTOPvkISTbrutto.Visible = False
                txtWWvktopz.Value = 0
                txtWWvktopz.Visible = False
            Case "J"
                lblPJwcd.Visible = True
                txtWWvktopz.Visible = True
                dspTOPvkISTbrutto.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' The button caption holds the toggle state: "+" opens the box in front of other controls, and
    ''' "-" hides it and sends it back.
    ''' </summary>
    Private Sub cmdBoxIndiv2_Click(sender As Object, e As System.EventArgs) _
    Handles cmdBoxIndiv2.Click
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
    ''' <summary>
    ''' The fetch button is offered only while txtWWtext2a is empty.
    ''' </summary>
    Private Sub txtWWtext2a_ValueChanged(sender As Object, e As System.EventArgs) _
    Handles txtWWtext2a.ValueChanged
        If Len(txtWWtext2a.Text) > 0 Then
            cmdWWtext2a.Visible = False
        Else
            cmdWWtext2a.Visible = True
        End If
    End Sub
    Private Sub cmdWWtext2a_Click(sender As Object, e As System.EventArgs) _
    Handles cmdWWtext2a.Click
        ' rWWp is created only as the object to call Read_WWW on, then replaced by its result,
        ' which may be Nothing.
        If rWWp Is Nothing Then rWWp = New GBO.WWW()
        rWWp = rWWp.Read_WWW("P", rPJ.PJprojektnr, "*")
        ' When the project-level record exists, its WWtext1 fills txtWWtext2a; otherwise the field
        ' stays empty.
        If Not rWWp Is Nothing Then
            txtWWtext2a.Text = rWWp.WWtext1
        End If
    End Sub
End Class
