' Shows and edits one exchange-rate record, keyed by currency code and date, inside a parent
' container. WCODE_DTL_show must run first: it reads the user's access level, then fills the
' fields either with defaults for a new record or from the record passed in the event args. It
' also sets Tag to "NEU" or "UPD", which cmdOK_Click later uses to choose between insert and
' update. Both buttons store a result in syKonstanten.gCmdRC and dispose the parent.
Imports GBO
Imports VELLENIA

Public Class WCODE_DTL
    Private gSec As String
    Private mRec As GBO.WCODE

    Public Sub WCODE_DTL_show(ByVal sender As Object, ByVal e As EventArgs)

        On Error GoTo L2

        WCODE_DTL_colors()

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "WCODE")

        With gSec
            ' "0" leaves before any field is filled. "1" locks the inputs and hides OK. Any other
            ' value changes nothing here.
            Select Case gSec
                Case "0" : Exit Sub
                Case "1" ' 1=read only
                    txtWCDwcode.Enabled = False
                    txtWCDwcode.Appearance = syKonstanten.gAppDisabled
                    txtWCDdatum.Enabled = False
                    txtWCDdatum.Appearance = syKonstanten.gAppDisabled
                    txtWCDwkurs.Enabled = False
                    txtWCDwkurs.Appearance = syKonstanten.gAppDisabled
                    cmdOK.Visible = False
            End Select
        End With

        ' A null record means a new entry. If e is not a WCODE_Args, the cast raises an error that
        ' the handler at L2 reports.
        mRec = CType(e, WCODE_Args).WCODE_Get

        If mRec Is Nothing Then 'neu: new OBJ
            Me.Tag = "NEU"
            lblHeader.Text = "Neuer Kurs"
            txtWCDwcode.DataSource = GBO.A_BO.LadeCodetabelle("WÄHRUNG", "A")
            txtWCDwcode.Text = "CHF"
            txtWCDdatum.Text = CStr(Now.Date)
            txtWCDwkurs.Value = 0
            TxtWCDaeda.Text = CStr(Nothing)
            txtWCDaeuser.Text = syKonstanten.gWinUser
            TxtWCDerda.Text = CStr(Nothing)
            TxtWCDeruser.Text = syKonstanten.gWinUser
        Else ' update
            Me.Tag = "UPD"
            lblHeader.Text = "Kurs » " & mRec.WCDwcode & " | " & mRec.WCDdatum.ToShortDateString & " «"
            txtWCDwcode.DataSource = GBO.A_BO.LadeCodetabelle("WÄHRUNG", "A")
            ' Code and date form the record's key, so they stay locked when an existing rate is
            ' edited.
            txtWCDwcode.Enabled = False : txtWCDwcode.Appearance = syKonstanten.gAppDisabled
            txtWCDwcode.Text = mRec.WCDwcode
            txtWCDdatum.Text = CStr(mRec.WCDdatum)
            txtWCDdatum.Enabled = False : txtWCDdatum.Appearance = syKonstanten.gAppDisabled
            txtWCDwkurs.Value = mRec.WCDwkurs
            ' Dates on or before 1 January 1900 count as unset and leave the text box as it was.
            If mRec.WCDaeda > #1/1/1900# Then TxtWCDaeda.Text = CStr(mRec.WCDaeda)
            txtWCDaeuser.Text = mRec.WCDaeuser
            If mRec.WCDerda > #1/1/1900# Then TxtWCDerda.Text = CStr(mRec.WCDerda)
            TxtWCDeruser.Text = mRec.WCDeruser
        End If

        Exit Sub
L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in WCODE_DTL_show")
    End Sub

    Private Sub WCODE_DTL_colors()

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click

        Dim mMeld As String
        ' This local record hides the field of the same name, so the record loaded in
        ' WCODE_DTL_show is not used here.
        Dim mRec As New GBO.WCODE

        On Error GoTo L0

        If Len(txtWCDwcode.Text) = 0 Then
            ' Focus goes only to the first failing field, because the message is still empty only
            ' at the first failure.
            If Len(mMeld) = 0 Then txtWCDwcode.Focus()
            mMeld = mMeld & "- Währungscode erforderlich" & vbCrLf
        End If
        If txtWCDwkurs.Value = 0 Then
            If Len(mMeld) = 0 Then txtWCDwkurs.Focus()
            mMeld = mMeld & "- Kurs erforderlich" & vbCrLf
        End If

        If Len(mMeld) > 0 Then
            mMeld = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & mMeld
            MsgBox(mMeld, , Me.ParentForm.Text)
            Exit Sub
        End If

        ' On update the stored record is read again by its key, so its values that the form does
        ' not show are kept.
        If Me.Tag = "UPD" Then mRec = mRec.Read_WCODE(CStr(txtWCDwcode.Value), CDate(txtWCDdatum.Value))

        mRec.WCDwcode = CStr(txtWCDwcode.Value)
        mRec.WCDdatum = CDate(txtWCDdatum.Value)
        mRec.WCDwkurs = CDec(txtWCDwkurs.Value)
        ' The inverse rate is stored as well, for example 0.8 gives 1.25. A zero rate was already
        ' rejected above.
        mRec.WCDwkurs1 = 1 / mRec.WCDwkurs

        If Me.Tag = "NEU" Then
            ' If the insert or update fails, the form stays open and gCmdRC is not set.
            If Not mRec.Insert_WCODE(mRec) Then
                Exit Sub
            End If
        Else
            mRec.WCDaeda = CDate(TxtWCDaeda.Text)
            If Not mRec.Update_WCODE(mRec) Then Exit Sub
        End If

        ' "ok" here and "exit" in cmdExit_Click tell the caller how the form was closed.
        syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in WCODE_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub TxtWCDwkurs_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtWCDwkurs.GotFocus
        txtWCDwkurs.SelectAll()
    End Sub

    Private Sub txtWCDwcode_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtWCDwcode.ValueChanged
        ' Copies the chosen currency code into xxxWcode each time the selection changes.
        xxxWcode.Text = txtWCDwcode.Text
    End Sub

End Class
