' Handles the Pelvetor toolbar button in Outlook by checking the add-in state and the current
' selection, then passing each selected item to Pelvetor_store. A .MailIn marker file in
' gUserApplPath is created for the run, and the button refuses to start while a .MailOut marker
' exists, so the two processes cannot run at once. After the loop over the selection, items
' waiting in the ItemDelete and ItemMove queues are deleted or moved to Move2Folder. Cleanup at
' Exit_Button clears both queues, closes the database and removes the marker.
Imports System.Runtime.InteropServices
Imports Extensibility
Imports Office = Microsoft.Office.Core
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Microsoft.Office.Interop
Imports ValneRex
Imports System.IO
Imports System.Windows.Forms

Imports Microsoft.VisualBasic.DateAndTime
Imports System.Math
Imports System.Environment
Imports System.Data.SqlClient
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports GBO


Partial Public Class Connect
    Implements Extensibility.IDTExtensibility2

#Region "Button"

    ''' <summary>
    ''' Every early exit before the marker file is written returns directly; from the marker onward,
    ''' every exit path goes through Exit_Button.
    ''' </summary>
    Private Sub Pelvetor_Click(ByVal Ctrl As Office.CommandBarButton, ByRef CancelDefault As Boolean) Handles Pelvetor.Click
#Disable Warning IDE0059 ' Unnötige Zuweisung eines Werts.
        Dim file As System.IO.StreamWriter
#Enable Warning IDE0059 ' Unnötige Zuweisung eines Werts.
        ' Mail aufzeichnen und Eine Projekt zum Verbuchen zuordnen
        Dim BillingInfo() As String

        ' AddInActive is compared as a string, so only the exact value "0" disables the button.
        If AddInActive = "0" Then
            MsgBox("Pelvetor OutlookAddIn wurde manuell deaktiviert", MsgBoxStyle.Critical, "Pelvetor")
            Exit Sub
        End If
        ' ERRflag being set blocks all further work without any message.
        If ERRflag Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Try
            Try
                ' The object is created only to test whether the Redemption COM class is
                ' registered; the instance itself is never used.
                Dim objRedemMail As Object = CreateObject("Redemption.SafeMailItem")
            Catch ex As Exception
                PrintLog("Reg", "Redemption-Registrierung mit regsvr32 " & PathPGM & "redemption.dll")
                Try
                    ' Shell is called with Wait False, so execution continues without waiting for
                    ' regsvr32 to finish.
                    Shell("regsvr32 " & PathPGM & "Redemption.dll", AppWinStyle.Hide, False)
                Catch exi As Exception
                    PrintLog("Reg", "* ERROR: " & exi.ToString)
                    MsgBox("Fehler beim Registrieren von Redemption.dll !" & vbNewLine & vbNewLine &
                                exi.ToString, MsgBoxStyle.Critical, "Pelvetor")
                End Try
            End Try
            ' A missing selection and an empty selection both produce the same message.
            If applicationObject.ActiveExplorer.Selection Is Nothing Then
                MsgBox("Es wurde kein Eintrag markiert", MsgBoxStyle.Critical, "Fehler")
                Exit Sub
            End If
            If applicationObject.ActiveExplorer.Selection.Count = 0 Then
                MsgBox("Es wurde kein Eintrag markiert", MsgBoxStyle.Critical, "Fehler")
                Exit Sub
            End If
            ' Only the first selected item's class is checked; the other items are passed to
            ' Pelvetor_store unchecked.
            If applicationObject.ActiveExplorer.Selection.Item(1).Class <> Outlook.OlObjectClass.olMail _
                    And applicationObject.ActiveExplorer.Selection.Item(1).Class <> Outlook.OlObjectClass.olReport _
                    And applicationObject.ActiveExplorer.Selection.Item(1).Class <> Outlook.OlObjectClass.olAppointment _
                    And applicationObject.ActiveExplorer.Selection.Item(1).Class <> Outlook.OlObjectClass.olContact Then
                MsgBox("Es können nur Emails, Termine oder Kontakte verarbeitet werden (" &
                   applicationObject.ActiveExplorer.Selection.Item(1).Class.ToString & ")", MsgBoxStyle.Critical, "Fehler")
                Exit Sub
            End If
        Catch ex As Exception
            ' Any exception raised while reading the selection or the item class lands here and
            ' ends the click.
            MsgBox("Es wurde kein gültiges Objekt für die Verarbeitung markiert", MsgBoxStyle.Information, "Hinweis")
            Exit Sub
        End Try
        If applicationObject.ActiveExplorer.Selection.Item(1).Class = Outlook.OlObjectClass.olAppointment Then
            Try
                ' An appointment counts as already linked when its BillingInformation splits into
                ' exactly three parts, e.g. "a|b|c" gives 3 and stops here, while "a|b" gives 2
                ' and continues.
                BillingInfo = applicationObject.ActiveExplorer.Selection.Item(1).BillingInformation.Split("|")
            Catch ex As Exception
            End Try
            If BillingInfo.Length = 3 Then
                MsgBox("Termin wurde bereits mit Pelvetor verknüpft", MsgBoxStyle.OkOnly, "Termin ablegen")
                Exit Sub
            End If
        End If

        ' An existing .MailOut marker means outgoing mails are being stored, so this run is
        ' refused.
        If System.IO.File.Exists(gUserApplPath & "\OutlookAddIn_" & MachineName & ".MailOut") Then
            MsgBox("Speicherung von ausgehenden Mails ist aktiv." & vbNewLine & vbNewLine & "Bitte später noch einmal versuchen,",
               MsgBoxStyle.Critical, "Hinweis")
            Exit Sub
        End If

        ' This marker file exists only while items are being filed; every exit path after this
        ' line goes through Exit_Button, which deletes it.
        file = New StreamWriter(gUserApplPath & "\OutlookAddIn_" & MachineName & ".MailIn")
        ' The marker only holds a time stamp; its existence is what other code checks.
        file.WriteLine("[" & Now.ToLongTimeString & ":" & Now.Millisecond & "]")
        file.Close()
        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("MailIn", Now.ToShortTimeString & " | " & Now.ToShortDateString())

        Try
            If Not ConnectPelvetorDB() Then
                PrintLog("MailIn", "---Exit: DB-Verbindung nicht aufgebaut")
                GoTo Exit_Button
            Else
                ' For an XML main database no connection check is made; otherwise gCnnM and gCnn
                ' must both be open.
                If gMainDbType <> "XML" Then
                    If gCnnM.State <> ConnectionState.Open Or gCnn.State <> ConnectionState.Open Then
                        PrintLog("MailIn", "---Exit: DB-Verbindung verloren")
                        MsgBox("Keine Verbindung zu Datenbank !" & vbNewLine & vbNewLine & "Bitte Outlook beenden und neu starten.", MsgBoxStyle.Critical,
                           "Datenbankfehler")
                        GoTo Exit_Button
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
            PrintLog("MailIn", "-Except: DB-Connect - " & ex.ToString)
            GoTo Exit_Button
        End Try

        Dim i As Long
        Dim lCount As Long

        ' xProjektnr is reset to 0 so a previous run's value does not carry over.
        xProjektnr = 0

        ' The queues are emptied before the loop, so only entries added during this run are
        ' processed afterwards.
        ItemDelete.Clear()
        ItemMove.Clear()

        Trace.WriteLine("Folder=" & applicationObject.ActiveExplorer.CurrentFolder.Name)

        ' The count is read once, and Selection is indexed from 1 to that count.
        lCount = applicationObject.ActiveExplorer.Selection.Count
        For i = 1 To lCount
            ' A True result from Pelvetor_store stops filing, and later selected items are
            ' skipped; items already queued are still deleted or moved.
            If Pelvetor_store(applicationObject.ActiveExplorer.Selection.Item(i)) Then
                Exit For
            End If
        Next

        ' Deletions run only after the loop over the selection has finished; a failed delete is
        ' logged and the next item is still processed.
        While ItemDelete.Count > 0
            Dim objDelete = ItemDelete.Dequeue
            Try
                objDelete.Delete()
            Catch ex As Exception
                PrintLog("MailIn", "-Except:Delete - " & ex.ToString)
            End Try
        End While

        ' With an empty Move2FolderId, queued moves are never performed and are discarded by the
        ' Clear at Exit_Button.
        If Move2FolderId <> "" Then
            While ItemMove.Count > 0
                Dim objMove = ItemMove.Dequeue
                Try
                    objMove.Move(Move2Folder)
                Catch ex As Exception
                    PrintLog("MailIn", "-Except:Move-2-Folder - " & ex.ToString)
                End Try
            End While
        End If

' Reached both by falling through after normal processing and by GoTo after a database failure.
Exit_Button:
        ' Errors in cleanup are swallowed, so the cursor is still reset even if deleting the
        ' marker fails.
        Try
            ItemDelete.Clear()
            ItemMove.Clear()
            ClosePelvetorDB("MailIn")
            PrintLog("MailIn", "Ende")
            System.IO.File.Delete(gUserApplPath & "\OutlookAddIn_" & MachineName & ".MailIn")
        Catch ex As Exception
        End Try
        Cursor.Current = Cursors.Default
        Exit Sub
    End Sub

#End Region

End Class
