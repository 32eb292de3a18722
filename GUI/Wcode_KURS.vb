' Asks the user for a conversion rate in a modal dialog and returns the value. Wcode_KURS_show
' builds a FormWindow, hosts a Wcode_KURS control in it, and blocks in ShowDialog. The control's
' buttons record "ok" or "exit" in syKonstanten.gCmdRC and dispose the window, which ends the
' dialog. WCODE_Args carries a GBO.WCODE as event data.
#Region "Imports"

Imports VELLENIA
#End Region

Public Class WCODE_Args
    Inherits System.EventArgs
    Protected mWCODE As New GBO.WCODE

    Public Sub New(ByVal WCODE As GBO.WCODE)
        MyBase.New()
        mWCODE = WCODE
    End Sub

    Public Function WCODE_Get() As GBO.WCODE
        Return mWCODE
    End Function

End Class

Public Class Wcode_KURS
    Inherits System.Windows.Forms.UserControl
    Public ErgKurs As Double

#Region "Show"

    Public Sub Wcode_KURS_show(ByVal xkurs As Double)

        On Error GoTo lbl_error
        Wcode_KURS_colors()

        Me.xxxKurs.Value = xkurs

        Me.xxxKurs.Focus()
        ' Presetting the result means that cancelling still returns the rate that was passed in.
        ErgKurs = xkurs

        Exit Sub
lbl_error:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Wcode_KURS_show")

    End Sub

    Private Sub Wcode_KURS_colors()

        grpHeader.Appearance = syKonstanten.gAppHeader
        Me.TabControl.Appearance = syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        grpBottom.Appearance = syKonstanten.gAppBottom

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Try
            ' If the conversion fails, the error is shown and the dialog stays open.
            ErgKurs = CDbl(Me.xxxKurs.Value)
            syKonstanten.gCmdRC = "ok"
            ' Disposing the hosting window ends ShowDialog in Wcode_KURS_show.
            Me.Parent.Dispose()

        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Wcode_KURS_cmdOK_Click")
        End Try

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' ErgKurs is left unchanged, so callers must check gCmdRC to tell a cancel from a confirm.
        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub

#End Region

#Region "GotFocus"
    Private Sub xxxKurs_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles xxxKurs.GotFocus

        ' Selecting the whole value lets typed digits replace it.
        Me.xxxKurs.SelectAll()

    End Sub

#End Region
End Class

Public Class Wcode_KURS_show

    Public ErgKurs As Double

    Public Sub New(ByVal xKurs As Double)

        Dim win As New FormWindow
        Dim xDauer As New Wcode_KURS

        xDauer.Wcode_KURS_show(xKurs)

        win.Controls.Add(xDauer)
        win.StartPosition = FormStartPosition.CenterParent

        win.Text = " Umrechnungskurs eingeben"

        win.AcceptButton = xDauer.cmdOK            'Return-Taste
        win.BringToFront()
        win.ShowInTaskbar = True

        win.Focus()
        win.ShowDialog()
        win.Dispose()

        ' This runs only after the dialog has closed, so it picks up the value that OK stored.
        ErgKurs = xDauer.ErgKurs

    End Sub

End Class
