' Drives the editing behaviour of a unit detail control: F4 and editor-button lookups, select-all
' on focus, gross prices derived from net amount and VAT percent, and the filling of the Portal,
' Internet and Documents tabs when the selected tab changes. On leaving the Portal tab, the
' suffixed portal entry fields are copied to their unsuffixed counterparts, and the seven
' checkboxes are packed into txtWWtext5a as a J/N string. On entering the Portal tab, that same
' string is unpacked back into the checkboxes. The character positions must therefore match on
' both sides. Documents and pictures load only once, guarded by TabdataPTL.
Imports Infragistics.Win.UltraWinTabControl
Imports GBO
Imports VELLENIA

Partial Public Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl


    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' Stores "exit" in the shared gCmdRC before disposing the parent container, which disposes
        ' this control together with its other children.
        gCmdRC = "exit"

        Me.Parent.Dispose()

    End Sub

    Private Sub cmdADshow_Click(sender As Object, e As EventArgs) Handles cmdADshow.Click
        ' Opens the address display for the number in txtTOPvkadnr at the mouse position; the
        ' created object is not referenced after construction.
        Dim oADsho_ As New Adresse_DTL_show(txtTOPvkadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    ''' <summary>
    ''' F4 opens the lookup of the focused field. Every key is then passed on to the base
    ''' processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' The lookup handlers are called directly with a dummy sender and no event arguments, so
        ' they must not rely on either parameter.
        If keyData = Keys.F4 Then
            If txtTOPvkadnr.Focused Then
                txtTOPvkadnr_EditorButtonClick("", Nothing)
            End If
            If txtTOPort.Focused Then
                txtTOPort_EditorButtonClick("", Nothing)
            End If
        End If

        ' F4 is not swallowed here: the key still goes through base processing afterwards.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtTOPvkadnr_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTOPvkadnr.EditorButtonClick

        ' The mouse position is written to the shared gMousePosX and gMousePosY before the
        ' selection object is created.
        gMousePosX = System.Windows.Forms.Control.MousePosition.X
        gMousePosY = System.Windows.Forms.Control.MousePosition.Y


        Dim oAdse_ As Adresse_SEL_ADsube_show = New Adresse_SEL_ADsube_show
        ' An empty ErgADsube counts as no selection, and both fields then keep their values;
        ' otherwise address number and search term are always taken together.
        If Len(oAdse_.ErgADsube) > 0 Then
            txtTOPvkadnr.Value = oAdse_.ErgADadnr
            txtSUBE.Text = oAdse_.ErgADsube
        End If

    End Sub

    Private Sub txtTOPprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPprojektnr.GotFocus
        ' Selecting the whole content on focus means typing replaces the value instead of
        ' inserting into it.
        txtTOPprojektnr.SelectAll()
    End Sub

    Private Sub txtTOPzimmer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPzimmer.GotFocus
        txtTOPzimmer.SelectAll()
    End Sub
    Private Sub txtTOPnutzwert_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPnutzwert.GotFocus
        txtTOPnutzwert.SelectAll()
    End Sub
    Private Sub txtTOPgrundbuchsanteil_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPgrundbuchsanteil.GotFocus
        txtTOPgrundbuchsanteil.SelectAll()
    End Sub
    Private Sub txtTOPwohnflaeche_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPwohnflaeche.GotFocus
        txtTOPwohnflaeche.SelectAll()
    End Sub
    Private Sub txtTOPnutzflaeche_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPnutzflaeche.GotFocus
        txtTOPnutzflaeche.SelectAll()
    End Sub
    Private Sub txtTOPterasse_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPterasse.GotFocus
        txtTOPterasse.SelectAll()
    End Sub
    Private Sub txtTOPbalkon_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPbalkon.GotFocus
        txtTOPbalkon.SelectAll()
    End Sub
    Private Sub txtTOPloggia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPloggia.GotFocus
        txtTOPloggia.SelectAll()
    End Sub
    Private Sub txtTOPgarten_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPgarten.GotFocus
        txtTOPgarten.SelectAll()
    End Sub
    Private Sub txtTOPkellerabteil_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPkellerabteil.GotFocus
        txtTOPkellerabteil.SelectAll()
    End Sub
    Private Sub txtTOPsonstige_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPsonstige.GotFocus
        txtTOPsonstige.SelectAll()
    End Sub
    Private Sub txtTOPvkadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkadnr.GotFocus
        txtTOPvkadnr.SelectAll()
    End Sub


    Private Sub Numeric_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkpreisnetto.GotFocus, txtTOPvkISTnetto.GotFocus, txtTOPmieteMwstP.GotFocus, txtTOPbkMwstP.GotFocus _
        , txtWWgeol.GotFocus

        ' Late-bound call on an Object sender, so every control listed in Handles must offer
        ' SelectAll or it fails at run time.
        sender.SelectAll()

    End Sub

    Private Sub txtTOPeinheitenart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPeinheitenart.ValueChanged

        ' With no unit type selected, boxDetail keeps its current visibility.
        If txtTOPeinheitenart.SelectedItem Is Nothing Then Exit Sub

        ' Only a code entry whose "A" designation is "1" shows the detail box; any other result
        ' hides it.
        If A_BO.LadeCodebezeichnung_3("EINHEITENART", txtTOPeinheitenart.SelectedItem.DataValue, "A") = "1" Then
            boxDetail.Visible = True
        Else
            boxDetail.Visible = False
        End If

    End Sub

    Private Sub txtTOPvkpreisnetto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkpreisnetto.ValueChanged, txtTOPmieteMwstP.ValueChanged

        ' Gross = net + net × rate / 100, with only the tax part rounded to 2 decimals; e.g. net
        ' 99.99 at 20 gives 19.998 → 20.00, gross 119.99. Runs when either the net or the rate
        ' field changes.
        txtTOPvkpreisbrutto.Value = txtTOPvkpreisnetto.Value + syFunktionen.MathRound(txtTOPvkpreisnetto.Value * txtTOPmieteMwstP.Value / 100, 2)

    End Sub

    Private Sub txtTOPvkISTnetto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTOPvkISTnetto.ValueChanged, txtTOPbkMwstP.ValueChanged

        ' Same rule for the IST price with the rate in txtTOPbkMwstP; e.g. 250000 at 10 gives
        ' 275000.
        txtTOPvkISTbrutto.Value = txtTOPvkISTnetto.Value + syFunktionen.MathRound(txtTOPvkISTnetto.Value * txtTOPbkMwstP.Value / 100, 2)

    End Sub

    Private Sub TabControl_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles TabControl.SelectedTabChanging

        Try
            ' SelectedTab is still the tab being left, so this block runs when leaving Portal. The
            ' seven flags pack as J/N, e.g. boxes 1 and 3 plus picture checked give "JNJNNNJ". Any
            ' exception is silently ignored.
            If e.Tab.TabControl.SelectedTab.Key = "Portal" Then
                txtWWtext5a.Text = IIf(chkWWindiv1.Checked, "J", "N") & IIf(chkWWindiv2.Checked, "J", "N") & IIf(chkWWindiv3.Checked, "J", "N") & _
                                   IIf(chkWWindiv4.Checked, "J", "N") & IIf(chkWWindiv5.Checked, "J", "N") & IIf(chkWWindiv6.Checked, "J", "N") & _
                                   IIf(chkWWindivPicture.Checked, "J", "N")

                ' Copies the portal entries into their unsuffixed counterparts so these hold the
                ' last edits made on the tab.
                txtWWtext1.Text = txtWWtext1a.Text
                txtWWtext2.Text = txtWWtext2a.Text
                txtWWtext3.Text = txtWWtext3a.Text
                txtWWtext4.Text = txtWWtext4a.Text
                txtWWtext5.Text = txtWWtext5a.Text

                txtWWsort.Value = txtWWsorta.Value
            End If

        Catch ex As Exception

        End Try

        ' Compares the caption text, whereas Portal is matched by key, so renaming this tab
        ' caption stops the document reload.
        If e.Tab.Text = "Dokumente" Then

            Dok_top_LST_DTOprojektnr1.Dok_top_LST_DTOprojektnr_show(txtTOPprojektnr.Text, txtTOPeinheitennr.Text)

        End If

        If e.Tab.Text = "Internet" Then
            Dim oWWw_1 As WWW = New WWW

            ' Read_WWW replaces the instance or returns Nothing; with Nothing the labels keep
            ' their previous texts.
            oWWw_1 = oWWw_1.Read_WWW("T", 0, "*")

            If oWWw_1 IsNot Nothing Then
                lblWWtext1.Text = oWWw_1.WWtext1
                lblWWtext2.Text = oWWw_1.WWtext2
                lblWWtext3.Text = oWWw_1.WWtext3
                lblWWtext4.Text = oWWw_1.WWtext4
                lblWWtext5.Text = oWWw_1.WWtext5
            End If
        End If

        Dim sString As String
        Dim oParam As GBO.Parameter

        ' sString starts as Nothing; VB concatenation treats it as empty, so the first &= works.
        If e.Tab.Key = "Portal" Then
            ' Default texts are generated only for empty fields and never overwrite user input.
            If txtWWtext2a.Text = "" Then txtWWtext2a.Text = txtTOPobjekt.Text
            If txtWWtext1a.Text = "" AndAlso txtTOPeinheitenart.SelectedItem IsNot Nothing Then
                If txtTOPeinheitenart.SelectedItem.DataValue = "W" Then
                    If txtTOPzimmer.Value > 0 Then
                        ' A whole room count is formatted without decimals, e.g. 3 gives
                        ' "3-Zimmer", while 2.5 gives "2.5-Zimmer" with the current culture's
                        ' decimal separator.
                        If Math.Ceiling(txtTOPzimmer.Value) = Math.Floor(txtTOPzimmer.Value) Then
                            sString &= Format(txtTOPzimmer.Value, "#") & "-Zimmer"
                        Else
                            sString &= Format(txtTOPzimmer.Value, "#.0") & "-Zimmer"
                        End If
                    End If
                    ' Garden takes priority over top floor ("DG"), which takes priority over
                    ' terrace; e.g. 3 rooms with a garden give "3-Zimmer Gartenwohnung".
                    If txtTOPgarten.Value > 0 Then
                        sString &= (" Gartenwohnung")
                    Else
                        If txtTOPgeschoss.SelectedItem IsNot Nothing AndAlso txtTOPgeschoss.SelectedItem.DisplayText = "DG" Then
                            sString &= (" Dachgeschosswohnung")
                        Else
                            If txtTOPterasse.Value > 0 Then
                                sString &= (" Terrassenwohnung")
                            Else
                                sString &= " Wohnung"
                            End If
                        End If
                    End If
                Else
                    ' Unit types other than "W" use the code table description as the title.
                    sString = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", txtTOPeinheitenart.SelectedItem.DataValue, "A")
                End If
                ' Trim removes the leading space when no room count was added, e.g. "Wohnung (Top
                ' 12)".
                txtWWtext1a.Text = Trim(sString) & " (Top " & txtTOPeinheitennr.Value & ")"
            End If

            ' Verkaufspreis ist geheim - sieht der Makler NICHT
            dspTOPvkISTbrutto.Value = txtTOPvkISTbrutto.Value
            ' The data source is copied before the text so the display combo holds the same list
            ' as the source combo.
            dspTOPeinheitenart.DataSource = txtTOPeinheitenart.DataSource
            dspTOPeinheitenart.Text = txtTOPeinheitenart.Text
            dspTOPgeschoss.DataSource = txtTOPgeschoss.DataSource
            dspTOPgeschoss.Text = txtTOPgeschoss.Text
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


            ' Documents and pictures are loaded only on the first entry into Portal, because
            ' TabdataPTL is set to True at the end of this block.
            If TabdataPTL = False Then
                tDokumente.Dokumente_Immoportale_Load("D", txtTOPprojektnr.Value, txtTOPeinheitennr.Value)
                tBilder.Dokumente_Immoportale_Load("B", txtTOPprojektnr.Value, txtTOPeinheitennr.Value)
            End If

            oParam = New GBO.Parameter
            ' A non-empty x1 in the "WWZ" parameter turns on the individual-flag box, with x1 to
            ' x6 used as labels.
            oParam.Code_lesen("*PAR", "WWZ")
            If oParam.x1 <> "" Then

                boxIndiv.Visible = True
                boxIndiv.Appearance.BackColor = Color.Transparent
                boxIndiv.ContentAreaAppearance.BackColor = Color.Transparent

                lblWWindiv1.Text = oParam.x1
                lblWWindiv2.Text = oParam.x2
                lblWWindiv3.Text = oParam.x3
                lblWWindiv4.Text = oParam.x4
                lblWWindiv5.Text = oParam.x5
                lblWWindiv6.Text = oParam.x6

                ' A checkbox is shown only when its label has text.
                chkWWindiv1.Visible = IIf(lblWWindiv1.Text = "", False, True)
                chkWWindiv2.Visible = IIf(lblWWindiv2.Text = "", False, True)
                chkWWindiv3.Visible = IIf(lblWWindiv3.Text = "", False, True)
                chkWWindiv4.Visible = IIf(lblWWindiv4.Text = "", False, True)
                chkWWindiv5.Visible = IIf(lblWWindiv5.Text = "", False, True)
                chkWWindiv6.Visible = IIf(lblWWindiv6.Text = "", False, True)

                ' Normalises the flag string. A length under 6 resets it to "NNNNNN" and discards
                ' any existing flags; a length under 7 then appends "N" for the picture flag. E.g.
                ' "" becomes "NNNNNNN" and "JNJNNN" becomes "JNJNNNN".
                If Len(txtWWtext5a.Value) < 6 Then txtWWtext5a.Text = "NNNNNN"
                If Len(txtWWtext5a.Value) < 7 Then txtWWtext5a.Text = txtWWtext5a.Text & "N"

                ' Characters 1 to 6 map to checkboxes 1 to 6, the same order used when packing.
                chkWWindiv1.Checked = IIf(txtWWtext5a.Text.Substring(0, 1) = "J", True, False)
                chkWWindiv2.Checked = IIf(txtWWtext5a.Text.Substring(1, 1) = "J", True, False)
                chkWWindiv3.Checked = IIf(txtWWtext5a.Text.Substring(2, 1) = "J", True, False)
                chkWWindiv4.Checked = IIf(txtWWtext5a.Text.Substring(3, 1) = "J", True, False)
                chkWWindiv5.Checked = IIf(txtWWtext5a.Text.Substring(4, 1) = "J", True, False)
                chkWWindiv6.Checked = IIf(txtWWtext5a.Text.Substring(5, 1) = "J", True, False)

            End If

            ' Repeated outside the parameter block so that the seventh character exists even when
            ' the individual box stays hidden.
            If Len(txtWWtext5a.Value) < 6 Then txtWWtext5a.Text = "NNNNNN"
            If Len(txtWWtext5a.Value) < 7 Then txtWWtext5a.Text = txtWWtext5a.Text & "N"

            ' The seventh character holds the picture flag.
            chkWWindivPicture.Checked = IIf(txtWWtext5a.Text.Substring(6, 1) = "J", True, False)

            TabdataPTL = True

        End If

    End Sub

    Private Sub txtWWvktop_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWWvktop.ValueChanged

        ' "N" resets the value in txtWWvktopz to 0 and hides it while showing the gross price
        ' display; any other value swaps the two.
        If txtWWvktop.Value = "N" Then
            txtWWvktopz.Value = 0
            txtWWvktopz.Visible = False
            dspTOPvkISTbrutto.Visible = True
        Else
            txtWWvktopz.Visible = True
            dspTOPvkISTbrutto.Visible = False
        End If

        Try
            ' For object type "M", both controls are hidden. If no object type is selected, the
            ' exception is ignored and the visibility set above remains.
            If txtTOPobjektart.SelectedItem.DataValue = "M" Then
                dspTOPvkISTbrutto.Visible = False
                txtWWvktopz.Visible = False
            End If
        Catch ex As Exception

        End Try


    End Sub

End Class
