' Items arriving in project folders are queued by the ItemAdd handler and processed later, when
' USFtimer ticks, by draining the queue through Projektfolder_Add. Each item failure is logged and
' skipped.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Outlook
Imports Zenvania.Office.Outlook.AddIn
Imports Zenvania.Office.Outlook
Imports GCON.WinControls
Imports GCON.Constants
Imports GBO.Outlook
Imports GCON.MsOutlook
Imports Microsoft.VisualStudio.Tools.Applications
Imports GBO
Imports VELLENIA
Imports Microsoft.Office.Tools.Outlook

<Global.Microsoft.VisualStudio.Tools.Applications.Runtime.StartupObjectAttribute(0),
 Global.System.Security.Permissions.PermissionSet(Global.System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")>
Partial Public NotInheritable Class PelvetorAddIn
    Inherits OutlookAddInBase


    Private Sub ProjektFolder_ItemAdd(Item As Object)
        Trace.WriteLine("ProjektFolder_ItemAdd: " & Item.Parent.FullFolderPath)
        ' The item is only queued here; the timer tick does the work.
        USFqueue.Enqueue(Item)
    End Sub

    Private Sub USFtimer_Tick(sender As Object, e As EventArgs) Handles USFtimer.Tick

        If USFqueue.Count > 0 Then
            ' Stopping the timer stops another tick from starting while the loop drains the queue.
            USFtimer.Stop()
            While USFqueue.Count > 0
                Try
                    ' Dequeue runs first, so an item that is not a MailItem or fails in
                    ' Projektfolder_Add is dropped anyway.
                    Dim MI As MailItem = USFqueue.Dequeue()
                    Projektfolder_Add(MI)


                Catch ex As Exception
                    Trace.WriteLine("Error in Projektfolder_Add")
                End Try
            End While
            USFtimer.Start()
        End If


    End Sub


End Class
