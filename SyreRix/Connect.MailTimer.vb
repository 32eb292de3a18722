Option Strict Off
Option Explicit On

Imports System.IO
Imports Extensibility
Imports VELLENIA

Partial Public Class Connect
    Implements Extensibility.IDTExtensibility2

    Private Sub Mailtimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles MailTimer.Tick

        ' aussetzen in der Prüfung ausgehender Mails, solange ein MailIn-Lock vorliegt ...
        If IO.File.Exists(syKonstanten.gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailIn") Then Exit Sub
        ' Mail(abruf)out?
        If MailsOut.Count > 0 Then
            ' Stopping the timer keeps another Tick from starting while the queue is drained; it
            ' restarts only after the lock file is removed.
            MailTimer.Stop() ' nur ein Timer = einmaliges Behandeln aller anstehenden Mailsend-Aufträge
            'Schreiben Lockfile MailOut (Semaphor für PelvetorCenter, vorerst nur Einbahnverkehr)
            Dim fOut As New StreamWriter(
                syKonstanten.gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailOut")
            ' The lock holds one time stamp line, e.g. "[14:03:07:5]" at 5 ms, because the
            ' milliseconds are not zero-padded.
            fOut.WriteLine("[" & Now.ToLongTimeString() & ":" & Now.Millisecond & "]")
            fOut.Close()

            Do While MailsOut.Count > 0
                Dim m As Object = MailsOut.Dequeue
                Pelvetor_Send(m)
            Loop
            'LockFile löschen
            IO.File.Delete(
                syKonstanten.gUserApplPath & "\OutlookAddIn_" & Environment.MachineName &
                ".MailOut")
            If IO.File.Exists(syKonstanten.gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailOut") _
            Then
                IO.File.Delete(
                    syKonstanten.gUserApplPath & "\OutlookAddIn_" & Environment.MachineName &
                    ".MailOut")
                PrintLog("MailOut",
                         "Hinweis: Löschen Lock-Datei <OutlookAddIn_" & Environment.MachineName &
                         ".MailOut> war erfolglos ...")
            End If

            ' If Pelvetor_Send throws, this is never reached: the timer stays stopped and the
            ' MailOut lock file remains.
            MailTimer.Start()
        End If

    End Sub

End Class
