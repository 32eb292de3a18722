''' <summary>
''' Shows one deduction or retention entry of a contract position in a detail form, for creating it
''' or changing it, and writes it back through the record's insert or update methods.
''' ER_EINBEHALTE_DTL_show runs first. It receives the record inside the event args and an access
''' level, fills the fields, and sets Tag to "NEU" when there is no record or "UPD" when there is
''' one. The type handler TxtEREabzugsart_ValueChanged and cmdOK_Click both branch on that Tag. OK
''' and Exit report the outcome in the shared gCmdRC and then dispose the parent container.
''' </summary>
Public Class ER_EINBEHALTE_DTL
    ''' <summary>
    ''' Access level passed to the show method; "0" loads nothing, "1" makes the form read-only, and
    ''' any other value leaves it editable.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Record to edit, taken from the event args; Nothing means a new entry is being created.
    ''' </summary>
    Dim mRec As GBO.ER_EINBEHALTE


    Public Sub ER_EINBEHALTE_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, _
                                      ByVal lEREwvnr As Long, ByVal lEREposnr As Long, ByVal lEREeavorlagenr As String, ByVal nSec As String)
        ' Any error here, including a failed cast of e, ends in a message box and leaves the form
        ' partly filled.
        On Error GoTo Err_
        ER_EINBEHALTE_DTL_colors()

        gSec = nSec

        ' For "0" the method returns before Tag is set and before any field is filled. For "1"
        ' every editable field is disabled and OK is hidden, so the form can only be closed with
        ' Exit.
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                TxtEREwvnr.Enabled = False
                TxtEREwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEREposnr.Enabled = False
                TxtEREposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEREeavorlagenr.Enabled = False
                TxtEREeavorlagenr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEREeanr.Enabled = False
                TxtEREeanr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEREbezeichnung.Enabled = False
                TxtEREbezeichnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEREabzugsart.Enabled = False
                TxtEREabzugsart.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEREberbas.Enabled = False
                TxtEREberbas.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEREproz.Enabled = False
                TxtEREproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEREbetrag.Enabled = False
                TxtEREbetrag.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtEREtage.Enabled = False
                txtEREtage.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEREloek.Enabled = False
                TxtEREloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                cmdOK.Visible = False
            Case Else
        End Select

        ' e must be an ER_EINBEHALTE_Args. Otherwise CType throws, and the error is handled at
        ' Err_.
        With CType(e, ER_EINBEHALTE_Args)
            mRec = .ER_EINBEHALTE_Get
        End With


        If mRec Is Nothing Then
            Me.Tag = "NEU"
            lblHeader.Text = "Neuer Abzug"


            ' The three key fields come from the caller and are locked in both branches, whatever
            ' the access level.
            TxtEREwvnr.Enabled = False
            TxtEREwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtEREwvnr.Text = lEREwvnr

            TxtEREposnr.Enabled = False
            TxtEREposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtEREposnr.Text = lEREposnr

            TxtEREeavorlagenr.Enabled = False
            TxtEREeavorlagenr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtEREeavorlagenr.Text = lEREeavorlagenr

            ' A new entry is given the next free number for this contract and position.
            ' cmdOK_Click asks for a number again if this one is zero.
            TxtEREeanr.Text = GBO.A_BO.ER_EINBEHALTE_POS_GetPosnr(lEREwvnr, lEREposnr)

            TxtEREbezeichnung.Text = Nothing
            ' The base list is loaded without a filter here. Choosing a type replaces it with a
            ' filtered list.
            TxtEREberbas.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
            TxtEREabzugsart.DataSource = GBO.A_BO.LadeCodetabelle_ABZUGSART("ER")
            ' Selecting the first type can raise ValueChanged, which then fills in the default
            ' description and calculation base for that type.
            TxtEREabzugsart.SelectedIndex = 0
            TxtEREproz.Value = 0
            TxtEREbetrag.Value = 0
            txtEREtage.Value = 0
            TxtEREloek.Text = Nothing
            TxtEREaeda.Text = Nothing
            txtEREaeuser.Text = VELLENIA.syKonstanten.gWinUser
            txtEREerda.Text = Nothing
            ' The current Windows user is shown both as the creating user and as the last user who
            ' changed the entry.
            TxtEREeruser.Text = VELLENIA.syKonstanten.gWinUser
        Else
            Me.Tag = "UPD"
            lblHeader.Text = "Abzug ändern"

            TxtEREwvnr.Enabled = False
            TxtEREwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtEREwvnr.Text = mRec.EREwvnr

            TxtEREposnr.Enabled = False
            TxtEREposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtEREposnr.Text = mRec.EREposnr

            TxtEREeavorlagenr.Enabled = False
            TxtEREeavorlagenr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtEREeavorlagenr.Text = mRec.EREeavorlagenr

            TxtEREeanr.Enabled = False
            TxtEREeanr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtEREeanr.Text = mRec.EREeanr

            ' The description is set before the type, so the type handler can still overwrite it.
            ' For type "S" it always becomes "Skonto", even here.
            TxtEREbezeichnung.Text = mRec.EREbezeichnung

            TxtEREabzugsart.Enabled = False
            TxtEREabzugsart.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtEREabzugsart.DataSource = GBO.A_BO.LadeCodetabelle_ABZUGSART("ER")
            ' The type is set before the base on purpose. The handler puts in a default base, and
            ' the next lines then restore the stored base.
            TxtEREabzugsart.Text = mRec.EREabzugsart

            TxtEREberbas.Enabled = False
            TxtEREberbas.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtEREberbas.Text = mRec.EREberbas

            TxtEREproz.Value = mRec.EREproz
            TxtEREbetrag.Value = mRec.EREbetrag
            txtEREtage.Value = mRec.EREtage

            TxtEREloek.Text = mRec.EREloek
            ' A date of 1/1/1900 or earlier counts as no date, so the label keeps its designer
            ' text.
            If mRec.EREaeda > #1/1/1900# Then
                TxtEREaeda.Text = mRec.EREaeda
            End If
            txtEREaeuser.Text = mRec.EREaeuser
            If mRec.EREerda > #1/1/1900# Then
                txtEREerda.Text = mRec.EREerda
            End If
            TxtEREeruser.Text = mRec.EREeruser
        End If

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ER_EINBEHALTE_DTL_show")
    End Sub

    ''' <summary>
    ''' Applies the shared application styles to the header, the tabs and the bottom bar.
    ''' </summary>
    Private Sub ER_EINBEHALTE_DTL_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    ''' <summary>
    ''' Checks the input, builds the record, inserts or updates it, and closes the host only when
    ''' saving succeeds.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim rec As New GBO.ER_EINBEHALTE
        Dim msg As String
        On Error GoTo Err_

        ' Plausibilitätsprüfung
        If TxtEREabzugsart.SelectedItem Is Nothing Then
            ' Focus moves only to the first failing field, because msg is still empty at that
            ' point.
            If Len(msg) = 0 Then TxtEREabzugsart.Focus()
            msg = msg & "- Einbehalt-/Abzugsart ungültig" & vbNewLine
        End If
        ' A negative percentage is allowed only for types "A" and "R". For example, -5 with type
        ' "E" is rejected, while -5 with type "R" passes.
        If TxtEREproz.Value < 0 AndAlso TxtEREabzugsart.SelectedItem IsNot Nothing _
            AndAlso TxtEREabzugsart.SelectedItem.DataValue <> "A" _
            AndAlso TxtEREabzugsart.SelectedItem.DataValue <> "R" Then
            If Len(msg) = 0 Then TxtEREproz.Focus()
            msg = msg & "- ein negativer Prozentsatz ist nur bei Abzug oder Rabatt möglich" & vbNewLine
        End If

        ' When any check fails, all the messages are shown together and nothing is saved.
        If Len(msg) > 0 Then
            msg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & msg
            MsgBox(msg, , Me.ParentForm.Text)
            Exit Sub
        End If

        ' For an update, the stored record is read again by its four key fields. Properties this
        ' form does not set then keep their stored values.
        If Me.Tag = "UPD" Then rec = rec.Read_ER_EINBEHALTE(TxtEREwvnr.Value, TxtEREposnr.Value, TxtEREeavorlagenr.Value, TxtEREeanr.Value)

        rec.EREwvnr = TxtEREwvnr.Value
        rec.EREposnr = TxtEREposnr.Value
        rec.EREeavorlagenr = TxtEREeavorlagenr.Value

        ' A zero number is replaced by the next number for this contract and position.
        If TxtEREeanr.Value > 0 Then
            rec.EREeanr = TxtEREeanr.Value
        Else
            rec.EREeanr = GBO.A_BO.ER_EINBEHALTE_POS_GetPosnr(rec.EREwvnr, rec.EREposnr)
        End If

        rec.EREbezeichnung = TxtEREbezeichnung.Value
        rec.EREabzugsart = TxtEREabzugsart.SelectedItem.DataValue
        ' The base is read even when its control is hidden, because the type handler always sets a
        ' base value.
        rec.EREberbas = TxtEREberbas.SelectedItem.DataValue
        rec.EREproz = TxtEREproz.Value
        rec.EREbetrag = TxtEREbetrag.Value
        rec.EREtage = txtEREtage.Value
        rec.EREloek = TxtEREloek.Value

        If Me.Tag = "NEU" Then
            ' If the insert or update returns False, the method leaves without closing, so the
            ' user can correct the entry and try again.
            If Not rec.Insert_ER_EINBEHALTE(rec) Then Exit Sub
        Else
            ' The change date is taken from the label text. If the stored date was at or before
            ' 1900, the label still shows its designer default and the stored date is kept.
            If IsDate(TxtEREaeda.Text) Then rec.EREaeda = TxtEREaeda.Text
            If Not rec.Update_ER_EINBEHALTE(rec) Then Exit Sub
        End If


        ' gCmdRC is set to "ok" here and to "exit" in cmdExit_Click. This shared value is how the
        ' outcome is reported.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        ' Disposing the parent container closes the form together with its host.
        Me.Parent.Dispose()
        Exit Sub

Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ER_EINBEHALTE_cmdOK_Click")
    End Sub

    ''' <summary>
    ''' Cancels without saving anything.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Each GotFocus handler selects the whole content, so typing replaces the old value instead of
    ''' adding to it.
    ''' </summary>
    Private Sub txtEREwvnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEREwvnr.GotFocus
        TxtEREwvnr.SelectAll()
    End Sub

    Private Sub txtEREposnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEREposnr.GotFocus
        TxtEREposnr.SelectAll()
    End Sub

    Private Sub txtEREeanr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEREeanr.GotFocus
        TxtEREeanr.SelectAll()
    End Sub

    Private Sub txtEREproz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEREproz.GotFocus
        TxtEREproz.SelectAll()
    End Sub

    Private Sub txtEREbetrag_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEREbetrag.GotFocus
        TxtEREbetrag.SelectAll()
    End Sub

    Private Sub txtEREtage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEREtage.GotFocus
        txtEREtage.SelectAll()
    End Sub

    ''' <summary>
    ''' First resets the layout to its default: base and percentage visible, amount labelled
    ''' "Betrag", days hidden, and a percentage mask with two decimals. The chosen type then adjusts
    ''' it. A type not listed below keeps the default and its current base.
    ''' </summary>
    Private Sub TxtEREabzugsart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEREabzugsart.ValueChanged

        LblEREberbas.Visible = True
        TxtEREberbas.Visible = True
        LblEREproz.Visible = True
        TxtEREproz.Visible = True
        LblEREbetrag.Text = "Betrag"
        LblEREbetrag.Visible = True
        TxtEREbetrag.Visible = True
        lblEREtage.Visible = False
        txtEREtage.Visible = False
        TxtEREproz.Size = New Drawing.Size(43, 20)
        TxtEREproz.MaskInput = "-nn.nn"

        ' On a new entry, most types fill in a default description. Type "S" always does, even on
        ' an update.
        Select Case TxtEREabzugsart.Value
            Case "R"
                If Me.Tag = "NEU" Then TxtEREbezeichnung.Text = "Rabatt"
                ' Each type loads its own filtered base list and then selects a default code from
                ' it.
                TxtEREberbas.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Rabatt")
                TxtEREberbas.Text = "1"
                ' The customer option "J" widens the percentage field to four decimals, but only
                ' for type "R".
                If VELLENIA.syKonstanten.gCustOpt30 = "J" Then
                    TxtEREproz.Size = New Drawing.Size(95, 20)
                    TxtEREproz.MaskInput = "-nn.nnnn"
                End If
            ' A cash discount also needs days, and the amount becomes the base for the discount.
            Case "S"
                TxtEREbezeichnung.Text = "Skonto"
                lblEREtage.Visible = True
                txtEREtage.Visible = True
                LblEREbetrag.Text = "Skontobasis"
                LblEREbetrag.Visible = True
                TxtEREbetrag.Visible = True
                TxtEREberbas.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Skonto")
                TxtEREberbas.Text = "4"

            Case "A"
                If Me.Tag = "NEU" Then TxtEREbezeichnung.Text = "Abzug"
                TxtEREberbas.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Abzug")
                TxtEREberbas.Text = "3"

            Case "E"
                If Me.Tag = "NEU" Then TxtEREbezeichnung.Text = "Einbehalt"
                TxtEREberbas.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtEREberbas.Text = "3"

            Case "H"
                If Me.Tag = "NEU" Then TxtEREbezeichnung.Text = "Haftrücklass"
                TxtEREberbas.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Haftrücklass")
                TxtEREberbas.Text = "3"

            Case "HB"
                If Me.Tag = "NEU" Then TxtEREbezeichnung.Text = "Haftungsbetrag"
                TxtEREberbas.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("Haftungsbetrag")
                TxtEREberbas.Text = "4"
                TxtEREberbas.Text = "4"

            ' Types "1", "Z" and "ZS" hide base and percentage, leaving only the amount. A base of
            ' "3" is still set so that cmdOK_Click can read one.
            Case "1"
                If Me.Tag = "NEU" Then TxtEREbezeichnung.Text = "Leistungskorrektur"
                LblEREberbas.Visible = False
                TxtEREberbas.Visible = False
                LblEREproz.Visible = False
                TxtEREproz.Visible = False
                TxtEREberbas.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtEREberbas.Text = "3"

            Case "Z"
                If Me.Tag = "NEU" Then TxtEREbezeichnung.Text = "Abzug"
                LblEREberbas.Visible = False
                TxtEREberbas.Visible = False
                LblEREproz.Visible = False
                TxtEREproz.Visible = False
                TxtEREberbas.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtEREberbas.Text = "3"

            Case "ZS"
                If Me.Tag = "NEU" Then TxtEREbezeichnung.Text = "Steuerrückbehalt"
                LblEREberbas.Visible = False
                TxtEREberbas.Visible = False
                LblEREproz.Visible = False
                TxtEREproz.Visible = False
                TxtEREberbas.DataSource = GBO.A_BO.LadeCodetabelle_BERECHNUNGSBASIS("")
                TxtEREberbas.Text = "3"

        End Select

    End Sub
End Class
