' Lets the user pick one user from a list loaded for the given area, then closes the hosting
' window and reports the outcome through the shared gCmdRC value, "ok" or "exit". Call
' Benutzer_weiterleiten_show before display to apply the shared appearances and fill the list;
' after the window closes, callers read sBenutzer.
Option Explicit On

Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Public Class Benutzer_weiterleiten
    Dim gSec As String
    Public sBenutzer As String

    Public Sub Benutzer_weiterleiten_show(ByVal nBereich As String)

        ' Any error while loading is shown in a message box instead of being raised to the caller.
        On Error GoTo L0

        Call Me.Benutzer_weiterleiten_colors()

        Me.Tag = "NEU"
        Me.xxxBenutzer.DataSource = GBO.A_BO.LadeBenutzer(nBereich)
        Me.xxxBenutzer.SelectedIndex = 0
        Exit Sub

L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Benutzer_weiterleiten_show")

    End Sub
    Private Sub Benutzer_weiterleiten_colors()
        Me.grpHeader.Appearance = gAppHeader
        Me.TabControl.Appearance = gAppTab
        Me.TabControl.ActiveTabAppearance = gAppTabActiv
        Me.TabControl.ClientAreaAppearance = gAppTabClient
        Me.grpBottom.Appearance = gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim sMsg As String

        ' When an item is selected, sMsg stays Nothing, and Len(Nothing) is 0, so the Else branch
        ' runs.
        If Me.xxxBenutzer.SelectedItem Is Nothing Then sMsg = "Es wurde kein Benutzer ausgewählt."

        If Len(sMsg) > 0 Then
            sMsg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & sMsg
            MsgBox(sMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else
            Me.sBenutzer = CStr(Me.xxxBenutzer.SelectedItem.DataValue)
            gCmdRC = "ok"
            ' Disposing the hosting form ends the caller's ShowDialog.
            Me.Parent.Dispose()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' sBenutzer is not set here, so it keeps its previous value.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

End Class
