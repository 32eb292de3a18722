' Asks the user for a release comment in a modal dialog. The constructor places a
' Mivilor_DTL_Freigabe control in a FormWindow at the global mouse position, initializes the
' control, and blocks in ShowDialog. The control's OK and Exit buttons set the global gCmdRC and
' dispose the host form, and the constructor then copies the control's xKommentar into its own
' field.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Public Class Mivilor_DTL_Freigabe_show
    Public xKommentar As String
    Public Sub New(ByVal nStoreid As Long)
        Dim frmFrm As New FormWindow
        Dim frmDTL As New Mivilor_DTL_Freigabe()
        frmDTL.Mivilor_DTL_Freigabe_show(Nothing, Nothing, nStoreid)
        CalcWindowPos()
        frmFrm.Controls.Add(frmDTL)
        frmFrm.Top = gMousePosY
        frmFrm.Left = gMousePosX
        frmFrm.Text = "   Kommentar für Freigabe "
        frmFrm.ShowDialog()
        ' Only OK assigns the control's xKommentar, so after Exit this stays unset and callers
        ' must check gCmdRC.
        xKommentar = frmDTL.xKommentar
        frmFrm.Dispose()
    End Sub
End Class
Public Class Mivilor_DTL_Freigabe
    Public xKommentar As String
    Public Sub Mivilor_DTL_Freigabe_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal nProjektnr As Long)
        On Error GoTo L0
        Mivilor_DTL_Freigabe_colors()
        Me.txtKommentar.Text = ""
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Mivilor_DTL_Freigabe_show")
    End Sub

    Private Sub Mivilor_DTL_Freigabe_colors()
        Me.grpHeader.Appearance = gAppHeader
        Me.TabControl.Appearance = gAppTab
        Me.TabControl.ActiveTabAppearance = gAppTabActiv
        Me.TabControl.ClientAreaAppearance = gAppTabClient
        Me.grpBottom.Appearance = gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim xFehler As String
        If Len(xFehler) > 0 Then
            xFehler = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & xFehler
            MsgBox(xFehler, MsgBoxStyle.OkOnly, ParentForm.Text)
        Else
            ' Übergabewerte füllen und Fenster schliessen
            xKommentar = Me.txtKommentar.Text
            ' Callers read this global return code to tell OK from Exit.
            gCmdRC = "ok"
            ' Parent is the FormWindow host, and disposing it ends ShowDialog in the constructor.
            Parent.Dispose()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Parent.Dispose()
    End Sub

End Class
