''' <summary>
''' Shows and edits the remark text of one address record. The show handler applies the colour
''' scheme and checks the Windows user's "ADRESSE" security level. It then fills the fields from the
''' record carried in the event args. OK re-reads that record by its number, stores the edited
''' remark and saves it. OK and Exit both set the global result code and dispose the parent
''' container.
''' </summary>
Public Class Adresse_Bemerkungen
    Dim gSec As String
    Dim mRec As GBO.ADRESSE

    Public Sub Adresse_Bemerkungen_show(sender As Object, e As EventArgs)
        On Error GoTo Err_Form_Load
        Adresse_Bemerkungen_colors()


        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "ADRESSE")
        ' Level "0" returns before any field is filled. Level "1" makes the form read-only by
        ' disabling the remark box and hiding OK. Any other level allows editing.
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                TxtADbemerkung.Enabled = False
                TxtADbemerkung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                cmdOK.Visible = False
        End Select

        mRec = CType(e, ADRESSE_Args).ADRESSE_Get

        Me.Tag = "UPD"
        lblHeader.Text = "Adresse » " & Trim(mRec.ADsube) & " «"

        TxtADadnr.Value = mRec.ADadnr
        TxtADbemerkung.Text = mRec.ADbemerkung

        If Len(TxtADbemerkung.Text) > 0 Then
            ' Puts the caret after the last character instead of selecting the whole text.
            TxtADbemerkung.Select(TxtADbemerkung.Text.Length, 0)
        End If

        Exit Sub

Err_Form_Load:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Adresse_Bemerkungen_show")
    End Sub

    Private Sub Adresse_Bemerkungen_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim mRec As New GBO.ADRESSE
        On Error GoTo Err_ORT_cmdOK_Click

        ' The local mRec hides the field. The record is re-read by the number shown in the box, so
        ' only the remark is changed on the stored row.
        mRec = mRec.Read_ADRESSE(TxtADadnr.Text, False)

        mRec.ADbemerkung = TxtADbemerkung.Text

        ' The result is "ok" and the parent is closed only when the update reports success.
        ' Otherwise the form stays open.
        If CBool(mRec.Update_ADRESSE(mRec)) Then
            VELLENIA.syKonstanten.gCmdRC = "ok"
            Me.Parent.Dispose()
        End If

        Exit Sub

Err_ORT_cmdOK_Click:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ORT_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub TxtADbemerkung_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtADbemerkung.KeyDown
        ' Ctrl+D replaces the remark with the text CtrlDtext builds from option x4 and the current
        ' remark.
        If e.Control And e.KeyCode = Keys.D Then
            TxtADbemerkung.Text = GBO.A_BO.CtrlDtext(GBO.Programmoptionen.PARSY7.x4, TxtADbemerkung.Text)
            If GBO.Programmoptionen.PARSY7.x4 = "" Then TxtADbemerkung.SelectionStart = Len(GBO.A_BO.gUSR.USRname) + 23
        End If
    End Sub
End Class
