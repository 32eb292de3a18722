' Shows and saves one project entry record of type GBO.PROJEKT_EN, taking the record from
' PROJEKT_EN_Args or starting a new one when none is passed. PROJEKT_EN_DTL_show applies the color
' scheme and reads the user's security level for "PROJEKT", which can stop the show or make the
' form read-only. It then fills the fields from the record or from defaults and sets Tag to "NEU"
' or "UPD". cmdOK_Click relies on that Tag to choose between insert and update. OK and Exit set
' gCmdRC for the caller and dispose the parent container.
Imports VELLENIA.syKonstanten

Public Class PROJEKT_EN_DTL


    ''' <summary>
    ''' Level "0" stops the show before any field is filled and "1" makes the entry fields
    ''' read-only; any other value leaves them editable.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Nothing here means a new record is being created.
    ''' </summary>
    Private mRec As GBO.PROJEKT_EN

    Public Sub PROJEKT_EN_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal nProjektnr As Long)

        ' A runtime error jumps to Err_Renamed, which shows its number and description and leaves
        ' the form filled as far as it got.
        On Error GoTo Err_Renamed

        PROJEKT_EN_DTL_colors()

        gSec = GBO.A_BO.GetSecurity(gWinUser, "PROJEKT")

        Select Case gSec

            Case "0"
                Exit Sub

            Case "1"

                txtPEid.Enabled = False
                txtPEid.Appearance = gAppDisabled

                txtPEprojektnr.Enabled = False
                txtPEprojektnr.Appearance = gAppDisabled

                txtPEdatum.Enabled = False
                txtPEdatum.Appearance = gAppDisabled

                txtPEbetrag.Enabled = False
                txtPEbetrag.Appearance = gAppDisabled

                txtPEbemerkung.Enabled = False
                txtPEbemerkung.Appearance = gAppDisabled

                txtPEloek.Enabled = False
                txtPEloek.Appearance = gAppDisabled

                cmdOK.Visible = False

        End Select

        ' The cast requires e to be a PROJEKT_EN_Args; any other EventArgs raises an error handled
        ' at Err_Renamed.
        Dim mArgs As PROJEKT_EN_Args = CType(e, PROJEKT_EN_Args)
        mRec = mArgs.PROJEKT_EN_Get

        If mRec Is Nothing Then

            ' cmdOK_Click reads Tag to decide between insert and update, so it must be set before
            ' OK can be pressed.
            Me.Tag = "NEU"


            txtPEid.Value = GBO.A_BO.GetNewRecordID("PE")

            txtPEprojektnr.Text = nProjektnr
            txtPEdatum.Text = Nothing
            txtPEbetrag.Text = 0
            txtPEbemerkung.Text = Nothing
            txtPEloek.Text = Nothing
            txtPEaeda.Text = Nothing
            txtPEaeuser.Text = gWinUser
            txtPEerda.Text = Nothing
            txtPEeruser.Text = gWinUser

        Else

            Me.Tag = "UPD"

            ' The ID of an existing record stays locked because cmdOK_Click uses it to re-read the
            ' stored row.
            txtPEid.Enabled = False
            txtPEid.Appearance = gAppDisabled


            txtPEid.Text = mRec.PEid
            txtPEprojektnr.Text = mRec.PEprojektnr
            ' Dates not after 1 Jan 1900 count as unset and leave the field blank instead of
            ' showing that placeholder date.
            If mRec.PEdatum > #1/1/1900# Then txtPEdatum.Text = mRec.PEdatum
            txtPEbetrag.Text = mRec.PEbetrag
            txtPEbemerkung.Text = mRec.PEbemerkung
            txtPEloek.Text = mRec.PEloek
            If mRec.PEaeda > #1/1/1900# Then txtPEaeda.Text = mRec.PEaeda
            txtPEaeuser.Text = mRec.PEaeuser
            If mRec.PEerda > #1/1/1900# Then txtPEerda.Text = mRec.PEerda
            txtPEeruser.Text = mRec.PEeruser

        End If

        Exit Sub

Err_Renamed:

        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in PROJEKT_EN_DTL_show")

    End Sub
    Private Sub PROJEKT_EN_DTL_colors()

        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom

    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim cErrorMessage As String
        Dim mPROJEKT_EN As New GBO.PROJEKT_EN

        On Error GoTo Err_Renamed

        If Len(cErrorMessage) > 0 Then

            cErrorMessage = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & cErrorMessage
            MsgBox(cErrorMessage, vbOKOnly, Me.ParentForm.Text)

            Exit Sub

        End If

        ' Re-reading the stored record keeps its fields that this form does not edit when the
        ' object is written back.
        If Me.Tag = "UPD" Then
            mPROJEKT_EN = mPROJEKT_EN.Read_PROJEKT_EN(txtPEid.Value)
        End If
        mPROJEKT_EN.PEid = txtPEid.Value
        mPROJEKT_EN.PEprojektnr = txtPEprojektnr.Value
        mPROJEKT_EN.PEdatum = txtPEdatum.Value
        mPROJEKT_EN.PEbetrag = txtPEbetrag.Value
        mPROJEKT_EN.PEbemerkung = txtPEbemerkung.Value
        mPROJEKT_EN.PEloek = txtPEloek.Value

        If Me.Tag = "NEU" Then

            ' When the save returns False the form stays open and gCmdRC is not set.
            If mPROJEKT_EN.Insert_PROJEKT_EN(mPROJEKT_EN) = False Then
                Exit Sub
            End If

        Else    ' UPD

            ' Only updates stamp PEaeda with the current time; an insert leaves it as the new
            ' object holds it.
            mPROJEKT_EN.PEaeda = Now

            If mPROJEKT_EN.Update_PROJEKT_EN(mPROJEKT_EN) = False Then
                Exit Sub
            End If

        End If

        ' The caller reads gCmdRC to tell a save ("ok") from a cancel ("exit"), and disposing the
        ' parent closes the hosting window.
        gCmdRC = "ok"
        Me.Parent.Dispose()

        Exit Sub

Err_Renamed:

        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in PROJEKT_EN_cmdOK_Click")

    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub
    ''' <summary>
    ''' Selecting the whole text on focus lets typing replace the value instead of appending to it.
    ''' </summary>
    Private Sub txtPEdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPEdatum.GotFocus

        txtPEdatum.SelectAll()

    End Sub
    Private Sub txtPEid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPEid.GotFocus

        txtPEid.SelectAll()

    End Sub
    Private Sub txtPEprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPEprojektnr.GotFocus

        txtPEprojektnr.SelectAll()

    End Sub
    Private Sub txtPEbetrag_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPEbetrag.GotFocus

        txtPEbetrag.SelectAll()

    End Sub

End Class
