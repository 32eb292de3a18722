' Sends queued outgoing mails from a timer on the Outlook add-in class, and passes items from a
' third watched folder to the shared item-added handler. Each tick first gives way to a
' per-machine .MailIn file in the user application path. It then stops the timer, writes a
' .MailOut marker file, sends everything in the MailsOut queue through Pelvetor_Send, deletes the
' marker and restarts the timer. The marker files coordinate parallel sessions on the same machine
' through the file system.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Outlook
Imports Microsoft.Office.Core
Imports Microsoft.Office.Tools
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Imports Microsoft.Office.Tools.Outlook

Imports GBO
Imports VELLENIA.syKonstanten
Imports GCON.syEnum

<Global.Microsoft.VisualStudio.Tools.Applications.Runtime.StartupObjectAttribute(0),
 Global.System.Security.Permissions.PermissionSet(Global.System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")>
Partial Public NotInheritable Class PelvetorAddIn
    Inherits OutlookAddInBase


    ' =================================================================
    ' Operation: SentItemsAdd3_ItemAdd
    ' =================================================================
    ' <remarks>
    ' stellt sicher, dass auch immer das nicht asynchrone MailItem bearbeitet wird.
    ' </remarks>
    Private Sub SentItemsAdd3_ItemAdd(ByVal Item As Object) Handles SentItemsAdd3.ItemAdd
        Trace.WriteLine("Outbox3-Itemadd")
        ' Passes True as the second argument to the shared handler; what that flag selects is
        ' decided there.
        SentItemsAdd_ItemAdd(Item, True)
    End Sub

#Region "Send Mail"

    ' =================================================================
    ' Operation: Mailtimer_Tick
    ' =================================================================
    ' <summary>
    ' MailOuts gefunden. Prüfe ob MailIn läuft; sonst versende MailOuts aus Warteschlange:
    ' </summary>
    Private Sub Mailtimer_Tick(sender As Object, e As EventArgs) Handles MailTimer.Tick


        ' While this machine's .MailIn file exists, the tick does nothing and the queue stays
        ' intact for a later tick.
        If File.Exists(gUserApplPath & "\" & "OutlookAddIn_" & System.Environment.MachineName & ".MailIn") Then Return


        If MailsOut.Count > 0 Then
            ' Stopping the timer keeps further ticks from entering this block while Pelvetor_Send
            ' runs.
            MailTimer.Stop()

            ' 06.07.2022 Kunstgriff: Serialisieren über eine Datei: Wenn parallele Pelvetor Sessions laufen versagt
            ' der Timer-Zugriff); aber in warum zweimal

            Dim schw As StreamWriter
            ' A failure to write the marker is only traced; sending still goes ahead without it.
            Try
                schw = New StreamWriter(gUserApplPath & "\" & "OutlookAddIn_" & System.Environment.MachineName & ".MailOut")
                schw.WriteLine("[" & Now.ToLongTimeString & ":" & Now.Millisecond & "]")
                schw.Close()
            Catch ex As Exception
                Trace.WriteLine("Mailtimer_Tick: Fehler beim Erstellen der .MailOut " & ex.ToString())
            End Try

            ' The whole queue is emptied before the marker is removed.
            Do While MailsOut.Count > 0
                Dim mo = MailsOut.Dequeue()
                Pelvetor_Send(mo)
            Loop

            Try
                System.IO.File.Delete(gUserApplPath & "\" & "OutlookAddIn_" & System.Environment.MachineName & ".MailOut")

                ' If the file survived the first delete, a second delete is tried and a note is
                ' logged.
                If File.Exists(gUserApplPath & "\" & "OutlookAddIn_" & System.Environment.MachineName & ".MailOut") Then
                    File.Delete(gUserApplPath & "\" & "OutlookAddIn_" & System.Environment.MachineName & ".MailOut")
                    PrintLog("MailOut", "Hinweis: Löschen Lock-Datei <OutlookAddIn_" & System.Environment.MachineName & ".MailOut> war erfolglos ...")
                End If
            Catch ex As Exception
                Trace.WriteLine("Mailtimer_Tick: Fehler beim Löschen der .MailOut " & ex.ToString())
            End Try

            ' The timer restarts only after the marker has been deleted.
            MailTimer.Start()
        End If
    End Sub

#End Region

End Class
