' Shows one code group (GBO.CODE) in a detail panel for creating or editing, and saves it.
' CODE_DTL_show receives the record inside a CODE_Args, applies the user's security level, and
' either clears the fields (Tag "NEU") or fills them from the record (Tag "UPD"). cmdOK_Click
' validates the input, builds the record and inserts or updates it according to Tag. Both buttons
' report their outcome through syKonstanten.gCmdRC and dispose the parent, so CODE_DTL_show must
' run before either button is used.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.Misc

Public Class CODE_DTL
    ''' <summary>
    ''' Security level for the current user on "CODE", set at the start of CODE_DTL_show and only
    ''' read there.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Record passed in by the caller; Nothing selects the new-record path.
    ''' </summary>
    Dim mRec As GBO.CODE = Nothing

#Region "CODE_DTL_show"
    Public Sub CODE_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs)
        'Wird von DETAIL_show Subroutine aufgerufen

        On Error GoTo L2
        'Tag = "NEU" oder "UPD"
        CODE_DTL_colors()
        ' With "0" the sub returns before any field is filled or Tag is set; with "1" every
        ' editable field is locked; any other value leaves the form editable.
        gSec = GBO.A_BO.GetSecurity(syKonstanten.gWinUser, "CODE")
        Dim s As CODE_Args
        Select Case gSec
            Case "0" 'No Access
                Exit Sub
            Case "1" 'Read Access
                'Read only
                TxtCTKcodename.Enabled = False
                TxtCTKcodename.Appearance = syKonstanten.gAppDisabled
                TxtCTKsort.Enabled = False
                TxtCTKsort.Appearance = syKonstanten.gAppDisabled
                TxtCTKcodeart.Enabled = False
                TxtCTKcodeart.Appearance = syKonstanten.gAppDisabled
                TxtCTKtxt1.Enabled = False
                TxtCTKtxt1.Appearance = syKonstanten.gAppDisabled
                TxtCTKtxt2.Enabled = False
                TxtCTKtxt2.Appearance = syKonstanten.gAppDisabled
                TxtCTKtxt3.Enabled = False
                TxtCTKtxt3.Appearance = syKonstanten.gAppDisabled
                TxtCTKtxt4.Enabled = False
                TxtCTKtxt4.Appearance = syKonstanten.gAppDisabled
                txtCTKtxt5.Enabled = False
                txtCTKtxt5.Appearance = syKonstanten.gAppDisabled
                txtCTKtxt6.Enabled = False
                txtCTKtxt6.Appearance = syKonstanten.gAppDisabled
                TxtCTKmemo1.Enabled = False
                TxtCTKmemo1.Appearance = syKonstanten.gAppDisabled
                TxtCTKnum1.Enabled = False
                TxtCTKnum1.Appearance = syKonstanten.gAppDisabled
                TxtCTKnum2.Enabled = False
                TxtCTKnum2.Appearance = syKonstanten.gAppDisabled
                TxtCTKdat1.Enabled = False
                TxtCTKdat1.Appearance = syKonstanten.gAppDisabled
                TxtCTKdat2.Enabled = False
                TxtCTKdat2.Appearance = syKonstanten.gAppDisabled
                TxtCTKbemerkung.Enabled = False
                TxtCTKbemerkung.Appearance = syKonstanten.gAppDisabled
                TxtCTKloek.Enabled = False
                TxtCTKloek.Appearance = syKonstanten.gAppDisabled

                ' In read-only mode, hiding OK removes the only save path, while cmdExit stays
                ' usable.
                cmdOK.Visible = False
            Case Else
        End Select

        ' If e is not a CODE_Args, CType raises an error, which jumps to L2 and shows the message
        ' box.
        s = CType(e, CODE_Args)
        mRec = s.CODE_Get()

        If mRec Is Nothing Then
            Tag = "NEU"
            lblHeader.Text = "Neue Codegruppe"

            TxtCTKcodename.Text = Nothing
            TxtCTKsort.Text = Nothing


            ' The code-type list is loaded in both branches, so the combo has items to select
            ' before OK validates SelectedItem.
            TxtCTKcodeart.DataSource = A_BO.LadeCodetabelle("CODEART", "A")
            TxtCTKtxt1.Text = Nothing
            TxtCTKtxt2.Text = Nothing
            TxtCTKtxt3.Text = Nothing
            TxtCTKtxt4.Text = Nothing
            txtCTKtxt5.Text = Nothing
            txtCTKtxt6.Text = Nothing
            TxtCTKmemo1.Text = Nothing
            TxtCTKnum1.Text = Nothing
            TxtCTKnum2.Text = Nothing
            TxtCTKdat1.Text = Nothing
            TxtCTKdat2.Text = Nothing
            TxtCTKbemerkung.Text = Nothing
            TxtCTKloek.Text = Nothing

            TxtCTKaeda.Text = Nothing
            ' A new record shows the current Windows user as both creator and last editor, with
            ' both dates blank.
            txtCTKaeuser.Text = syKonstanten.gWinUser
            TxtCTKerda.Text = Nothing
            txtCTKeruser.Text = syKonstanten.gWinUser
        Else
            Tag = "UPD"
            lblHeader.Text = "Codegruppe »" & mRec.CTKcodename & "«"
            ' The code name is the primary key, so it is locked on update; cmdOK_Click rereads the
            ' row by this text.
            TxtCTKcodename.Enabled = False
            TxtCTKcodename.Appearance = syKonstanten.gAppDisabled
            TxtCTKcodename.Text = mRec.CTKcodename           'String Or Empty      'Spalte=CTKcodename      'PK String[50]
            TxtCTKsort.Text = mRec.CTKsort
            TxtCTKcodeart.DataSource = A_BO.LadeCodetabelle("CODEART", "A")
            TxtCTKcodeart.Text = mRec.CTKcodeart
            TxtCTKtxt1.Text = mRec.CTKtxt1
            TxtCTKtxt2.Text = mRec.CTKtxt2
            TxtCTKtxt3.Text = mRec.CTKtxt3
            TxtCTKtxt4.Text = mRec.CTKtxt4
            txtCTKtxt5.Text = mRec.CTKtxt5
            txtCTKtxt6.Text = mRec.CTKtxt6
            TxtCTKmemo1.Text = mRec.CTKmemo1
            TxtCTKnum1.Text = mRec.CTKnum1
            TxtCTKnum2.Text = mRec.CTKnum2
            TxtCTKdat1.Text = mRec.CTKdat1
            TxtCTKdat2.Text = mRec.CTKdat2
            TxtCTKbemerkung.Text = mRec.CTKbemerkung
            TxtCTKloek.Text = mRec.CTKloek


            ' Dates at or before 1/1/1900 count as empty, and the date box is then left unchanged.
            If mRec.CTKaeda > #1/1/1900# Then TxtCTKaeda.Text = mRec.CTKaeda 'Spalte=CTKaeda
            txtCTKaeuser.Text = mRec.CTKaeuser                  'String[25]             'Spalte=CTKaeuser
            If mRec.CTKerda > #1/1/1900# Then TxtCTKerda.Text = mRec.CTKerda 'Spalte=CTKerda
            txtCTKeruser.Text = mRec.CTKeruser               'String[25]             'Spalte=CTKeruser
        End If
        Exit Sub
' Any error ends the sub, so the form can stay partly filled.
L2:     MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in CODE_DTL_show")
    End Sub

#End Region


#Region "CODE_DTL_colors"
    ''' <summary>
    ''' Applies the shared appearances from syKonstanten; it is called first in CODE_DTL_show.
    ''' </summary>
    Private Sub CODE_DTL_colors()
        grpHeader.Appearance = syKonstanten.gAppHeader
        TabControl.Appearance = syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        grpBottom.Appearance = syKonstanten.gAppBottom
    End Sub
#End Region

#Region "cmdOK_Click"
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim errText As String
        Dim mbo As New GBO.CODE
        On Error GoTo L0
        ' errText starts out empty, so only the first failing field gets focus. If both checks
        ' fail, focus goes to the code name and both messages are listed.
        If Len(TxtCTKcodename.Text) = 0 Then
            If Len(errText) = 0 Then
                TxtCTKcodename.Focus()
            End If
            errText = errText & "- Codename fehlt" & vbNewLine
        End If
        ' SelectedItem is Nothing when the combo text matches no list item.
        If TxtCTKcodeart.SelectedItem Is Nothing Then
            If Len(errText) = 0 Then
                TxtCTKcodeart.Focus()
            End If
            errText = errText & "- Codeart ungültig" & vbNewLine
        End If
        If Len(errText) > 0 Then
            errText = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & errText
            MsgBox(errText, MsgBoxStyle.OkOnly, ParentForm.Text)
            Exit Sub
        End If
        ' On update, the stored record is reread, so columns not shown on the form keep their
        ' stored values; a new record starts from a fresh object.
        If Tag = "UPD" Then mbo = mbo.Read_CODE(TxtCTKcodename.Value)
        mbo.CTKcodename = TxtCTKcodename.Value
        mbo.CTKsort = TxtCTKsort.Value
        ' The selected item's DataValue is stored, not its display text.
        mbo.CTKcodeart = Me.TxtCTKcodeart.SelectedItem.DataValue
        mbo.CTKtxt1 = TxtCTKtxt1.Value
        mbo.CTKtxt2 = TxtCTKtxt2.Value
        mbo.CTKtxt3 = TxtCTKtxt3.Value
        mbo.CTKtxt4 = TxtCTKtxt4.Value
        mbo.CTKtxt5 = txtCTKtxt5.Value
        mbo.CTKtxt6 = txtCTKtxt6.Value
        mbo.CTKmemo1 = TxtCTKmemo1.Value
        mbo.CTKnum1 = TxtCTKnum1.Value
        mbo.CTKnum2 = TxtCTKnum2.Value
        mbo.CTKdat1 = TxtCTKdat1.Value
        mbo.CTKdat2 = TxtCTKdat2.Value
        mbo.CTKbemerkung = TxtCTKbemerkung.Value
        mbo.CTKloek = TxtCTKloek.Value

        If Tag = "NEU" Then
            ' A False result keeps the panel open and leaves gCmdRC unchanged.
            If mbo.Insert_CODE(mbo) = False Then Exit Sub
        Else
            ' Only updates copy the change date, as loaded into the form, back onto the record
            ' before Update_CODE.
            mbo.CTKaeda = Me.TxtCTKaeda.Text
            If mbo.Update_CODE(mbo) = False Then Exit Sub
        End If

        ' "ok" tells the caller that a save succeeded, and disposing Parent closes the hosting
        ' container.
        syKonstanten.gCmdRC = "ok"
        Parent.Dispose()
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in CODE_cmdOK_Click")
    End Sub

#End Region

#Region "cmdExit_Click"
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' "exit" tells the caller that nothing was saved.
        syKonstanten.gCmdRC = "exit"
        Parent.Dispose()
    End Sub
#End Region


End Class
