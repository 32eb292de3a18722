' Edits one deduction template record. EINBEHALTE_DTL_show takes the record from its event
' arguments, applies the user's security level and colours, and fills the boxes, setting Tag to
' "NEU" when no record arrives and "UPD" otherwise. cmdOK_Click checks the template number, copies
' the boxes into a record and inserts or updates it depending on Tag, while cmdExit_Click just
' cancels. Both buttons report the result in gCmdRC and dispose the parent container, so show must
' run before OK for Tag to be set.
Imports VELLENIA.syKonstanten
Imports GBO.A_BO
Imports System.Windows.Forms
Public Partial Class EINBEHALTE_DTL
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Security level from GetSecurity: "0" leaves the form unfilled, "1" makes it read-only, and
    ''' any other value leaves it editable.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record handed in by the caller; Nothing means a new template is being created.
    ''' </summary>
    Private mRec As New GBO.EINBEHALTE

    Public Sub EINBEHALTE_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo Err_

        EINBEHALTE_DTL_colors()
        gSec = GetSecurity(VELLENIA.syKonstanten.gWinUser, "EINBEHALTE")

        ' Implicit narrowing cast; if e is not an EINBEHALTE_Args the error goes to Err_ and a
        ' message box is shown.
        Dim rArgs As EINBEHALTE_Args = e

        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                TxtEAKeavorlagenr.Enabled = False
                TxtEAKeavorlagenr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEAKbezeichnung.Enabled = False
                TxtEAKbezeichnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEAKtext.Enabled = False
                TxtEAKtext.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEAKsort.Enabled = False
                TxtEAKsort.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtEAKloek.Enabled = False
                TxtEAKloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                cmdOK.Visible = False
            Case Else
        End Select

        mRec = rArgs.EINBEHALTE_Get

        If mRec Is Nothing Then
            Tag = "NEU"
            lblHeader.Text = "Neue Vorlage Abzüge"

            TxtEAKeavorlagenr.Text = Nothing
            TxtEAKbezeichnung.Text = Nothing
            TxtEAKsort.Value = 0
            TxtEAKtext.Text = Nothing
            TxtEAKloek.Text = Nothing

            TxtEAKaeda.Text = Nothing
            ' A new record shows the current Windows user as both creator and changer, with both
            ' dates left blank.
            txtEAKaeuser.Text = VELLENIA.syKonstanten.gWinUser
            TxtEAKerda.Text = Nothing
            TxtEAKeruser.Text = VELLENIA.syKonstanten.gWinUser

        Else
            Tag = "UPD"
            lblHeader.Text = "Vorlage Abzüge » " & mRec.EAKeavorlagenr & " «"
            ' The template number is the key that cmdOK_Click passes to Read_EINBEHALTE, so it is
            ' locked in update mode.
            TxtEAKeavorlagenr.Enabled = False
            TxtEAKeavorlagenr.Appearance = VELLENIA.syKonstanten.gAppDisabled

            TxtEAKeavorlagenr.Text = mRec.EAKeavorlagenr
            TxtEAKbezeichnung.Text = mRec.EAKbezeichnung
            TxtEAKsort.Value = mRec.EAKsort
            TxtEAKtext.Text = mRec.EAKtext
            TxtEAKloek.Text = mRec.EAKloek
            ' Dates on or before 1 January 1900 count as unset, and the box stays empty.
            If mRec.EAKaeda > #1/1/1900# Then TxtEAKaeda.Text = mRec.EAKaeda
            txtEAKaeuser.Text = mRec.EAKaeuser
            If mRec.EAKerda > #1/1/1900# Then TxtEAKerda.Text = mRec.EAKerda
            TxtEAKeruser.Text = mRec.EAKeruser
        End If

        Exit Sub

Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in EINBEHALTE_DTL_show")
    End Sub
    Private Sub EINBEHALTE_DTL_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim mMsg As String
        Dim mEINBEHALTE As New GBO.EINBEHALTE

        On Error GoTo Err_

        ' Errors are collected so they can all be shown together. Focus moves only for the first
        ' failure, while mMsg is still empty.
        If Len(TxtEAKeavorlagenr.Text) = 0 Then
            If Len(mMsg) = 0 Then TxtEAKeavorlagenr.Focus()
            mMsg = mMsg & "- Vorlage erforderlich" & vbNewLine
        End If

        If Len(mMsg) > 0 Then
            mMsg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & mMsg
            MsgBox(mMsg, MsgBoxStyle.OkOnly, ParentForm.Text)
            Exit Sub
        End If

        ' In update mode the stored record is read again by its key, so fields this form does not
        ' show keep their values.
        If Me.Tag = "UPD" Then mEINBEHALTE = mEINBEHALTE.Read_EINBEHALTE(TxtEAKeavorlagenr.Value)

        mEINBEHALTE.EAKeavorlagenr = TxtEAKeavorlagenr.Value
        mEINBEHALTE.EAKbezeichnung = TxtEAKbezeichnung.Value
        mEINBEHALTE.EAKsort = TxtEAKsort.Value
        mEINBEHALTE.EAKtext = TxtEAKtext.Value
        mEINBEHALTE.EAKloek = TxtEAKloek.Value


        If Me.Tag = "NEU" Then
            If Not mEINBEHALTE.Insert_EINBEHALTE(mEINBEHALTE) Then Exit Sub
        Else
            ' Only updates stamp the change date here; the insert path sets no dates.
            mEINBEHALTE.EAKaeda = Now
            If Not mEINBEHALTE.Update_EINBEHALTE(mEINBEHALTE) Then Exit Sub
        End If

        ' This is reached only when the insert or update returned True; otherwise the dialog stays
        ' open for correction.
        gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub

Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in EINBEHALTE_cmdOK_Click")
    End Sub
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
    ''' <summary>
    ''' Selecting the whole value on focus lets typing replace the sort number.
    ''' </summary>
    Private Sub TxtEAKsort_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEAKsort.GotFocus
        TxtEAKsort.SelectAll()
    End Sub
End Class
