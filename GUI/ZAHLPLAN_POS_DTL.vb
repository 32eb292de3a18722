' Shows and saves one ZAHLPLAN_POS record. ZAHLPLAN_POS_DTL_show fills the form, either blank or
' from the record passed in the event args, and cmdOK_Click checks the input and writes it back.
' The header record rZPK is loaded in show and read again in cmdOK_Click, where its ZPKland and
' ZPKgrundlage decide which fields are checked and what is stored. Me.Tag passes "NEU" or "UPD"
' from show to the OK handler. Both buttons set gCmdRC to "ok" or "exit" and dispose the parent
' container.
Imports VELLENIA.syKonstanten


Public Class ZAHLPLAN_POS_DTL
    Dim gSec As String
    Dim mRec As GBO.ZAHLPLAN_POS
    ''' <summary>
    ''' Filled only by ZAHLPLAN_POS_DTL_show, so show must run before cmdOK_Click reads its country
    ''' and basis values.
    ''' </summary>
    Private rZPK As New GBO.ZAHLPLAN
    Public Sub ZAHLPLAN_POS_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lZPPzpname As String)
        On Error GoTo L2
        Call ZAHLPLAN_POS_DTL_colors()
        ' With "0" the form is left unfilled and untagged. With "1" every input is locked and OK
        ' is hidden. Any other value leaves the controls editable.
        gSec = GBO.A_BO.GetSecurity(gWinUser, "ZAHLPLAN_POS")
        Select Case gSec
            Case "0" 'Kein Zugriff
                Exit Sub
            Case "1" 'Lesender Zugriff
                TxtZPPzpname.Enabled = False
                TxtZPPzpname.Appearance = gAppDisabled
                TxtZPPposnr.Enabled = False
                TxtZPPposnr.Appearance = gAppDisabled
                TxtZPPbezeichnung.Enabled = False
                TxtZPPbezeichnung.Appearance = gAppDisabled
                TxtZPPzahlungstermin.Enabled = False
                TxtZPPzahlungstermin.Appearance = gAppDisabled
                TxtZPPanteil.Enabled = False
                TxtZPPanteil.Appearance = gAppDisabled
                ChkZPPmwst.Enabled = False
                ChkZPPmwst.Appearance = gAppDisabled
                TxtZPPloek.Enabled = False
                TxtZPPloek.Appearance = gAppDisabled
                cmdOK.Visible = False
        End Select

        ' A missing record means a new position. If e is not a ZAHLPLAN_POS_Args, CType throws and
        ' control jumps to L2.
        mRec = CType(e, ZAHLPLAN_POS_Args).ZAHLPLAN_POS_Get()

        rZPK = rZPK.Read_ZAHLPLAN(lZPPzpname)

        If mRec Is Nothing Then
            'Neuer Datensatz
            Me.Tag = "NEU"
            lblHeader.Text = "Zahlplan » " & lZPPzpname & " « - Neue Position"
            TxtZPPzpname.Text = lZPPzpname
            TxtZPPzpname.Enabled = False
            TxtZPPzpname.Appearance = gAppDisabled

            ' A new position starts at number 0. Unlike in the update branch, the number box is
            ' only locked here under read-only security.
            TxtZPPposnr.Text = 0
            TxtZPPbezeichnung.Text = Nothing
            ' Both branches load the ZAHLUNGSTERMIN code table for the header's country, so the
            ' choices depend on rZPK.ZPKland.
            TxtZPPzahlungstermin.DataSource = GBO.A_BO.LadeCodetabelle("ZAHLUNGSTERMIN", rZPK.ZPKland)
            TxtZPPanteil.Text = 0
            txtZPPeinbehalt.Text = 0
            ChkZPPmwst.Checked = False
            TxtZPPloek.Text = Nothing

            TxtZPPaeda.Text = Nothing
            txtZPPaeuser.Text = gWinUser
            TxtZPPerda.Text = Nothing
            TxtZPPeruser.Text = gWinUser
        Else
            'Update Datensatz
            Me.Tag = "UPD"
            lblHeader.Text = "Zahlplan » " & mRec.ZPPzpname & " « - Position " & mRec.ZPPposnr

            TxtZPPzpname.Enabled = False
            TxtZPPzpname.Appearance = gAppDisabled
            TxtZPPzpname.Text = mRec.ZPPzpname
            TxtZPPposnr.Enabled = False
            TxtZPPposnr.Appearance = gAppDisabled
            TxtZPPposnr.Text = mRec.ZPPposnr
            TxtZPPbezeichnung.Text = mRec.ZPPbezeichnung
            TxtZPPzahlungstermin.DataSource = GBO.A_BO.LadeCodetabelle("ZAHLUNGSTERMIN", rZPK.ZPKland)
            TxtZPPzahlungstermin.Text = mRec.ZPPzahlungstermin
            TxtZPPanteil.Text = mRec.ZPPanteil
            txtZPPeinbehalt.Text = mRec.ZPPeinbehalt
            ChkZPPmwst.Checked = mRec.ZPPmwst
            TxtZPPloek.Text = mRec.ZPPloek
            ' Dates on or before 1900-01-01 count as unset, and the text box keeps its current
            ' text.
            If mRec.ZPPaeda > DateSerial(1900, 1, 1) Then TxtZPPaeda.Text = mRec.ZPPaeda
            txtZPPaeuser.Text = mRec.ZPPaeuser
            If mRec.ZPPerda > DateSerial(1900, 1, 1) Then TxtZPPerda.Text = mRec.ZPPerda
            TxtZPPeruser.Text = mRec.ZPPeruser
        End If

        ' Only hides the retention field. cmdOK_Click still stores whatever value it holds.
        If rZPK.ZPKland = "AT" Or rZPK.ZPKland = "A" Or rZPK.ZPKland = "IT" Then
            lblZPPeinbehalt.Visible = False
            txtZPPeinbehalt.Visible = False
        End If

        ' For basis "GU" the payment date is hidden, and cmdOK_Click skips checking it and stores
        ' "0" instead.
        If rZPK.ZPKgrundlage = "GU" Then
            LblZPPzahlungstermin.Visible = False
            TxtZPPzahlungstermin.Visible = False
        End If
        Exit Sub
L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ZAHLPLAN_POS_DTL_show")
    End Sub

    Private Sub ZAHLPLAN_POS_DTL_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim mMsg As String
        Dim rec As New GBO.ZAHLPLAN_POS

        On Error GoTo L0

        ' Errors are collected into one message. Focus goes only to the first failing field,
        ' because mMsg is empty only until the first error is added.
        If Len(TxtZPPbezeichnung.Text) = 0 Then
            If Len(mMsg) = 0 Then TxtZPPbezeichnung.Focus()
            mMsg = mMsg & "- Bezeichnung fehlt" & vbCrLf
        End If
        If rZPK.ZPKgrundlage <> "GU" Then
            If TxtZPPzahlungstermin.SelectedItem Is Nothing Then
                If Len(mMsg) = 0 Then TxtZPPzahlungstermin.Focus()
                mMsg = mMsg & "- Zahlungstermin ungültig" & vbCrLf
            End If
        End If
        ' A share of 0 is rejected unless the country is "IT" or the basis is "GU".
        If rZPK.ZPKland <> "IT" And rZPK.ZPKgrundlage <> "GU" And TxtZPPanteil.Text = 0 Then
            If Len(mMsg) = 0 Then TxtZPPanteil.Focus()
            mMsg = mMsg & "- %-Anteil muss eingegeben werden" & vbCrLf
        End If
        If Len(mMsg) > 0 Then
            mMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & mMsg
            MsgBox(mMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' Updates start from the stored record, so fields the form does not set keep their saved
        ' values. New records start empty.
        If Me.Tag = "UPD" Then
            'Read Record
            rec = rec.Read_ZAHLPLAN_POS(CStr(TxtZPPzpname.Value), TxtZPPposnr.Value)
        End If

        rec.ZPPzpname = TxtZPPzpname.Value
        rec.ZPPposnr = TxtZPPposnr.Value
        rec.ZPPbezeichnung = TxtZPPbezeichnung.Value
        If rZPK.ZPKgrundlage <> "GU" Then
            ' SelectedItem cannot be Nothing here, because the check above has already stopped the
            ' save when the basis is not "GU".
            rec.ZPPzahlungstermin = TxtZPPzahlungstermin.SelectedItem.DataValue
        Else
            rec.ZPPzahlungstermin = "0"
        End If
        rec.ZPPanteil = TxtZPPanteil.Value
        rec.ZPPmwst = ChkZPPmwst.Checked
        rec.ZPPeinbehalt = txtZPPeinbehalt.Value
        ' The values shown for change and creation users and dates are not copied here, apart from
        ' the change date set on update below.
        rec.ZPPloek = CStr(Me.TxtZPPloek.Value)

        ' If Insert or Update returns False, the form stays open and gCmdRC is left as it was.
        If Me.Tag = "NEU" Then
            'Neuer Datensatz
            If rec.Insert_ZAHLPLAN_POS(rec) = False Then Exit Sub
        Else
            'Update Datensatz
            rec.ZPPaeda = TxtZPPaeda.Text
            If rec.Update_ZAHLPLAN_POS(rec) = False Then Exit Sub
        End If
        ' gCmdRC tells the caller how the dialog ended. Disposing Parent closes the container that
        ' hosts this control.
        gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ZAHLPLAN_POS_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Leaves without saving, and no record is read or written.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Selecting the whole content on focus lets typing replace the value instead of adding to it.
    ''' The same is done for the share and retention boxes.
    ''' </summary>
    Private Sub txtZPPposnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZPPposnr.GotFocus
        TxtZPPposnr.SelectAll()
    End Sub

    Private Sub txtZPPanteil_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZPPanteil.GotFocus
        TxtZPPanteil.SelectAll()
    End Sub

    Private Sub txtZPPeinbehalt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZPPeinbehalt.GotFocus
        txtZPPeinbehalt.SelectAll()
    End Sub
End Class
