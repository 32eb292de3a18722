' Lets the user edit one project's PJlagen text in a modal window and save it. The
' PJlagen_update_show constructor hosts a PJlagen_update control in a FormWindow, loads the
' project through it, shows the dialog and then copies xLagen back for the caller. OK stores the
' text with Update_PROJEKT_lagen and sets gCmdRC to "ok". Exit sets "exit" and leaves xLagen
' unset.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports GBO
Imports VELLENIA


Public Class PJlagen_update

    Public xLagen As String

    Dim gSec As String
    Dim lDl As DataTable

    Dim lProjektnr As Long
    Dim rPJ As New GBO.PROJEKT


    Public Sub PJlagen_update_show(sender As Object, e As System.EventArgs, nProjektnr As Long)

        On Error GoTo Err_

        PJlagen_update_colors()

        lProjektnr = nProjektnr

        rPJ = rPJ.Read_PROJEKT(lProjektnr)

        txtPJlagen.Text = rPJ.PJlagen
        txtPJlagen.Focus()
        txtPJlagen.Select(0, 1)

        Exit Sub

Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in PJlagen_update_show")
        ' A failed load disables OK, so an unread record cannot be written back.
        cmdOK.Enabled = False

    End Sub

    Private Sub PJlagen_update_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As System.EventArgs) Handles cmdOK.Click
        Dim sError As String

        If Len(sError) > 0 Then
            sError = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sError
            MsgBox(sError, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If


        ' rPJ is the record read in PJlagen_update_show, and the whole object is passed to the
        ' update.
        rPJ.PJlagen = txtPJlagen.Text

        rPJ.Update_PROJEKT_lagen(rPJ)

        xLagen = rPJ.PJlagen
        gCmdRC = "ok"
        ' Disposing the hosting form closes it, which returns control from ShowDialog in the
        ' wrapper.
        Me.Parent.Dispose()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub
End Class

Public Class PJlagen_update_show
    Public xLagen As String

    Public Sub New(ByVal nProjektnr As Long)
        Dim f As New FormWindow
        Dim x As New PJlagen_update()
        x.PJlagen_update_show(Nothing, Nothing, nProjektnr)
        CalcWindowPos()
        f.Controls.Add(x)
        f.Top = gMousePosY
        f.Left = gMousePosX

        f.Text = "  Projekt " & nProjektnr
        f.ShowDialog()
        ' This is still Nothing when the user left with Exit.
        xLagen = x.xLagen

        f.Dispose()

    End Sub
End Class
