' Lets the user pick a printer and a copy count inside a host container, which the control
' disposes when it is done. PrinterSelect_show must run first: it applies the shared theme
' appearances, fills the printer list and preselects xDefaultPrinter, or the user's stored printer
' when that is non-empty. OK requires a selected list item, then writes xPrinter and xCopies and
' sets the global gCmdRC to "ok"; Exit sets it to "exit". The caller reads these fields after the
' dialog closes.
Imports VELLENIA
Imports GBO.A_BO
Public Class PrinterSelect
    Public xPrinter As String
    Public xCopies As Long
    Public xDefaultPrinter As String

    Public Sub PrinterSelect_show(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any failure while filling the list is shown with its number and description instead of
        ' being raised to the caller.
        On Error GoTo L0
        PrinterSelect_colors()
        Me.txtDrucker.DataSource = VELLENIA.syFunktionen.GetPrinters(xDefaultPrinter)
        Me.txtDrucker.Text = xDefaultPrinter
        If gUSR.USRdrucker <> "" Then Me.txtDrucker.Text = gUSR.USRdrucker
        Me.TxtCopies.Value = 0
        Exit Sub
L0:     MsgBox(Err().Number & " " & Err().Description, MsgBoxStyle.Critical, "Fehler in PrinterSelect_show")
    End Sub
    Private Sub PrinterSelect_colors()
        Me.grpHeader.Appearance = gAppHeader
        Me.TabControl.Appearance = gAppTab
        Me.TabControl.ActiveTabAppearance = gAppTabActiv
        Me.TabControl.ClientAreaAppearance = gAppTabClient
        Me.grpBottom.Appearance = gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim xMsg As String
        If Me.txtDrucker.SelectedItem Is Nothing Then
            ' xMsg is still empty here, so focus goes to the printer list as the first failing
            ' field.
            If Len(xMsg) = 0 Then Me.txtDrucker.Focus()
            xMsg = xMsg & "Drucker muss ausgewählt werden" & vbCrLf
        End If

        If Len(xMsg) > 0 Then
            xMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & xMsg
            MsgBox(xMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else
            xPrinter = ""
            ' The selected item's DataValue becomes xPrinter, not its display text.
            If Not Me.txtDrucker.SelectedItem Is Nothing Then xPrinter = CStr(Me.txtDrucker.SelectedItem.DataValue)
            xCopies = CLng(Me.TxtCopies.Value)
            VELLENIA.syKonstanten.gCmdRC = "ok"
            Me.Parent.Dispose()
        End If
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub cmdPrintProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintProperties.Click
        If Len(txtDrucker.Text) > 0 Then
            ' Double quotes are removed from the name so it cannot end the quoted /n argument
            ' early, and the call does not wait for the preferences window to close.
            Call ShellandNoWait("rundll32.exe", "printui.dll,PrintUIEntry /e /n""" & Replace(txtDrucker.Text, """", "") & """")
        Else
            MsgBox("Kein Drucker ausgewählt", MsgBoxStyle.Critical, "Druckereinstellungen")
        End If

    End Sub
End Class
