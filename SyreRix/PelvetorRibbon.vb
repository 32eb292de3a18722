' Routes a ribbon button click to the add-in. If the control's tag contains "mail.read" in any
' letter case, the mail item open in the active inspector goes to the item handler; otherwise the
' general handler runs.
Imports Microsoft.Office.Interop.Outlook
Imports Microsoft.Office.Tools.Ribbon

Public Class PelvetorRibbon

    Private Sub PelvetorRibbon_Load(ByVal sender As Object, ByVal e As RibbonUIEventArgs) Handles MyBase.Load
    End Sub

    Private Sub PelvetorButton_Click(sender As Object, e As RibbonControlEventArgs) Handles PelvetorButton.Click
        Dim outlookApp As Microsoft.Office.Interop.Outlook.Application = Globals.PelvetorAddIn.Application
        Dim currentInspector As Microsoft.Office.Interop.Outlook.Inspector = outlookApp.ActiveInspector()

        If e.Control.Tag IsNot Nothing AndAlso e.Control.Tag.ToString().ToLower.Contains("mail.read") Then
            ' If the open item is not a MailItem, TryCast gives Nothing and the click does
            ' nothing.
            Dim sourcemail As MailItem = TryCast(currentInspector.CurrentItem, MailItem)
            If sourcemail IsNot Nothing Then
                Globals.PelvetorAddIn.PelvetorButton_Click_Item(sourcemail)
            End If
        Else
            Globals.PelvetorAddIn.PelvetorButton_Click()
        End If

    End Sub
End Class
