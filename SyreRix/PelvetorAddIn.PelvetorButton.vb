' Handles the add-in's store command for Outlook items. It checks that the add-in is usable,
' probes for the Redemption.SafeMailItem COM class and tries to register its DLL if creation
' fails, then hands items to Pelvetor_store. PelvetorButton_Click works on the active explorer's
' selection, while PelvetorButton_Click_Item takes one mail directly. Both share the ItemDelete
' and ItemMove queues and xProjektnr with the rest of the class: these are reset before storing,
' drained after, and cleared again on exit. A .MailIn file named after the machine exists in
' gUserApplPath while a run is going, and an existing .MailOut file blocks a run.
Imports System.IO
Imports System.Xml
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Office = Microsoft.Office.Core
Imports System.Windows.Forms
Imports VELLENIA.syKonstanten
Imports System.Runtime.InteropServices
Imports GCON.syFBFunc

<Microsoft.VisualStudio.Tools.Applications.Runtime.StartupObjectAttribute(0)>
<System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")>
Partial Public NotInheritable Class PelvetorAddIn
    Inherits Microsoft.Office.Tools.Outlook.OutlookAddInBase

    ''' <summary>
    ''' Set to 0 by both handlers just before storing begins, so no value is carried over from an
    ''' earlier run.
    ''' </summary>
    Dim xProjektnr As Long

    ''' <summary>
    ''' Stores the selected items in selection order once its checks pass. A failed check jumps to
    ''' Ende or exits before the .MailIn file is written, so the cleanup block is skipped when there
    ''' is nothing of this run to remove.
    ''' </summary>
    Public Sub PelvetorButton_Click()

        Dim xx As Object
        Dim x As Long
        Dim ID() As String

        ' AddInActive is compared as the string "0", and any other value lets the run go on.
        If AddInActive = "0" Then
            MsgBox("Keine Verbindung zum Server oder AddIn manuell deaktiviert.", MsgBoxStyle.Critical, "Pelvetor")
            Exit Sub
        End If

        ' A set ERRflag ends the handler without any message.
        If ERRflag = True Then GoTo Ende

        Cursor.Current = Cursors.WaitCursor

        ' The created object is not used afterwards, since creating it only tests whether the COM
        ' class can be made. On failure, regsvr32 is run hidden on the DLL in PathPGM, and
        ' processing continues either way.
        Try
            xx = CreateObject("Redemption.SafeMailItem")
        Catch ex As Exception
            PrintLog("Reg", "Redemption-Registrierung mit regsvr32 " & PathPGM & "redemption.dll")
            Try
                Shell("regsvr32 " & gAZ & PathPGM & "Redemption.dll" & gAZ, AppWinStyle.Hide, , -1)
            Catch exx As Exception
                PrintLog("Reg", "* ERROR: " + exx.ToString)
                MsgBox("Fehler beim Registrieren von Redemption.dll !" & vbCrLf & vbCrLf & exx.ToString, MsgBoxStyle.Critical, "Pelvetor")
            End Try
        End Try

        Try
            ' A missing selection and an empty one both give the same message and stop the run.
            If applicationObject.ActiveExplorer.Selection Is Nothing Then
                MsgBox("Es wurde kein Eintrag markiert", MsgBoxStyle.Critical, "Fehler")
                GoTo Ende
            End If
            If applicationObject.ActiveExplorer.Selection.Count = 0 Then
                MsgBox("Es wurde kein Eintrag markiert", MsgBoxStyle.Critical, "Fehler")
                GoTo Ende
            End If

            ' Only the first selected item's class is checked; the remaining selected items are
            ' passed to Pelvetor_store as they are.
            If applicationObject.ActiveExplorer.Selection.Item(1).Class <> Outlook.OlObjectClass.olMail _
               And applicationObject.ActiveExplorer.Selection.Item(1).Class <> Outlook.OlObjectClass.olReport _
               And applicationObject.ActiveExplorer.Selection.Item(1).Class <> Outlook.OlObjectClass.olAppointment _
               And applicationObject.ActiveExplorer.Selection.Item(1).Class <> Outlook.OlObjectClass.olContact Then

                MsgBox("Es können nur Emails, Termine oder Kontakte verarbeitet werden (" & applicationObject.ActiveExplorer.Selection.Item(1).Class.ToString & ")", MsgBoxStyle.Critical, "Fehler")
                GoTo Ende
            End If
        Catch ex As Exception
            ' Any exception while reading the selection or an item's Class ends up here and stops
            ' the run.
            MsgBox("Es wurde kein gültiges Objekt für die Verarbeitung markiert", MsgBoxStyle.Information, "Hinweis")
            GoTo Ende
        End Try

        If applicationObject.ActiveExplorer.Selection.Item(1).Class = Outlook.OlObjectClass.olAppointment Then   'wenn schon verarbeitet, dann übersprinen

            Try
                ' BillingInformation is split on "|". A value like "a|b|c" gives three parts and
                ' counts as already linked, while a value with no "|" gives one part and the run
                ' goes on.
                ID = applicationObject.ActiveExplorer.Selection.Item(1).BillingInformation.Split("|")
            Catch ex As Exception
            End Try
            If ID.Length = 3 Then
                MsgBox("Termin wurde bereits mit Pelvetor verknüpft", MsgBoxStyle.OkOnly, "Termin ablegen")
                GoTo Ende
            End If
        End If

        ' An existing .MailOut file for this machine stops the run before anything is written or
        ' connected.
        If IO.File.Exists(gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailOut") Then
            MsgBox("Speicherung von ausgehenden Mails ist aktiv." & vbCrLf & vbCrLf & "Bitte später noch einmal versuchen,", MsgBoxStyle.Critical, "Hinweis")
            Exit Sub
        End If
        Try
            Dim FileTemp As StreamWriter
            ' The .MailIn file holds one line with the long time and the milliseconds in brackets.
            ' A failure to write it is only traced, and the run goes on.
            FileTemp = New StreamWriter(gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailIn")
            FileTemp.WriteLine("[" & Now.ToLongTimeString & ":" & CType(Now.Millisecond, String) & "]")
            FileTemp.Close()
        Catch ex As Exception
            Trace.WriteLine("Button_Click: Fehler beim Erstellen der .MailIn " & ex.ToString)
        End Try


        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("Button", Now.ToShortTimeString + " | " + Now.ToShortDateString())

        Try
            If ConnectPelvetorDB() = False Then
                PrintLog("Button", "---Exit: DB-Verbindung nicht aufgebaut")
                GoTo Exit_Button
            End If
            ' With gMainDbType "XML" the connection states are not checked; otherwise both gCnnM
            ' and gCnn must be Open.
            If gMainDbType <> "XML" Then
                If gCnnM.State <> ConnectionState.Open Or gCnn.State <> ConnectionState.Open Then
                    PrintLog("MailIn", "---Exit: DB-Verbindung verloren")
                    MsgBox("Keine Verbindung zu Datenbank !" & vbCrLf & vbCrLf & _
                           "Bitte Outlook beenden und neu starten.", MsgBoxStyle.Critical, _
                           "Datenbankfehler")
                    GoTo Exit_Button
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
            PrintLog("Button", "-Except: DB-Connect - " & ex.ToString)
            GoTo Exit_Button
        End Try

        ' Both queues are emptied before storing, so only items queued during this run's
        ' Pelvetor_store calls are deleted or moved below.
        xProjektnr = 0
        ItemDelete.Clear()
        ItemMove.Clear()

        ' Selection is 1-based. A True result from Pelvetor_store ends the loop, and later
        ' selected items are not stored in this run.
        For x = 1 To applicationObject.ActiveExplorer.Selection.Count

            If Pelvetor_store(applicationObject.ActiveExplorer.Selection.Item(x)) = True Then
                Exit For
            End If
        Next

        ' Deletes run only after all storing is done, so no item is removed while the selection is
        ' still being walked. A failing delete is logged and the next queued item is tried.
        Do While ItemDelete.Count > 0
            xx = ItemDelete.Dequeue()
            Try
                xx.Delete()
            Catch ex As Exception
                PrintLog("MailIn", "-Except:Delete - " & ex.ToString)
            End Try
        Loop

        ' Queued moves are carried out only when Move2FolderId is set. Otherwise they stay queued
        ' and are discarded by the Clear after Exit_Button.
        If Move2FolderId <> "" Then
            Do While ItemMove.Count > 0
                xx = ItemMove.Dequeue()
                Try
                    xx.Move(Move2Folder)
                Catch ex As Exception
                    PrintLog("MailIn", "-Except:Move-2-Folder - " & ex.ToString)
                End Try
            Loop
        End If

' Reached after a normal run and from every database failure path.
Exit_Button:

        ' An exception at any step here skips the remaining steps of the block and is only traced,
        ' so a failed close can leave the .MailIn file in place.
        Try
            ItemDelete.Clear()
            ItemMove.Clear()
            ClosePelvetorDB("MailIn")
            PrintLog("Button", "Ende")
            IO.File.Delete(gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailIn")
        Catch ex As Exception ' Datei wurde gelöscht
            Trace.WriteLine("Button_Click_Exit: Fehler beim Löschen der .MailIn " & ex.ToString)
        End Try
        ' The cursor is reset only on paths that pass through Exit_Button.
        Cursor.Current = Cursors.Default
Ende:
    End Sub

    ''' <summary>
    ''' This follows the same sequence as PelvetorButton_Click for one given mail. It has no
    ''' selection, class or already-linked check, and the result of Pelvetor_store does not change
    ''' the flow.
    ''' </summary>
    Public Sub PelvetorButton_Click_Item(xMailItem As Outlook.MailItem)

        Dim xx As Object

        If AddInActive = "0" Then
            MsgBox("Keine Verbindung zum Server oder AddIn manuell deaktiviert.", MsgBoxStyle.Critical, "Pelvetor")
            Exit Sub
        End If

        ' As in PelvetorButton_Click, a set ERRflag leaves without a message and before any file
        ' or connection work.
        If ERRflag = True Then GoTo Ende

        Cursor.Current = Cursors.WaitCursor
        ' Same creation probe and regsvr32 fallback as in PelvetorButton_Click, and processing
        ' continues whether or not registration succeeds.
        Try
            xx = CreateObject("Redemption.SafeMailItem")
        Catch ex As Exception
            PrintLog("Reg", "Redemption-Registrierung mit regsvr32 " & PathPGM & "redemption.dll")
            Try
                Shell("regsvr32 " & gAZ & PathPGM & "Redemption.dll" & gAZ, AppWinStyle.Hide, , -1)
            Catch exx As Exception
                PrintLog("Reg", "* ERROR: " + exx.ToString)
                MsgBox("Fehler beim Registrieren von Redemption.dll !" & vbCrLf & vbCrLf & exx.ToString, MsgBoxStyle.Critical, "Pelvetor")
            End Try
        End Try ' New SafeMailItem did not execute correctly

        ' The .MailOut check also comes before the .MailIn file is written, so leaving here needs
        ' no cleanup.
        If IO.File.Exists(gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailOut") Then
            MsgBox("Speicherung von ausgehenden Mails ist aktiv." & vbCrLf & vbCrLf & "Bitte später noch einmal versuchen,", MsgBoxStyle.Critical, "Hinweis")
            Exit Sub
        End If
        Try
            Dim FileTemp As StreamWriter
            FileTemp = New StreamWriter(gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailIn")
            FileTemp.WriteLine("[" & Now.ToLongTimeString & ":" & CType(Now.Millisecond, String) & "]")
            FileTemp.Close()
        Catch ex As Exception
            Trace.WriteLine("Button_Click_Item: Fehler beim Erstellen der .MailIn " & ex.ToString)
        End Try

        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("Button", Now.ToShortTimeString + " | " + Now.ToShortDateString())

        Try
            If ConnectPelvetorDB() = False Then
                PrintLog("Button", "---Exit: DB-Verbindung nicht aufgebaut")
                GoTo Exit_Button_Item
            End If
            ' Same connection rule as the selection handler: only a non-XML database requires both
            ' gCnnM and gCnn to be Open.
            If gMainDbType <> "XML" Then
                If gCnnM.State <> ConnectionState.Open Or gCnn.State <> ConnectionState.Open Then
                    PrintLog("MailIn", "---Exit: DB-Verbindung verloren")
                    MsgBox("Keine Verbindung zu Datenbank !" & vbCrLf & vbCrLf & _
                           "Bitte Outlook beenden und neu starten.", MsgBoxStyle.Critical, _
                           "Datenbankfehler")
                    GoTo Exit_Button_Item
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
            PrintLog("Button", "-Except: DB-Connect - " & ex.ToString)
            GoTo Exit_Button_Item
        End Try

        ' The same resets as in the selection handler run before the single mail is stored.
        xProjektnr = 0
        ItemDelete.Clear()
        ItemMove.Clear()

        If Pelvetor_store(xMailItem) = True Then
        Else
        End If

        ' Deletions queued while storing the mail are carried out here, with each failure logged
        ' and the next queued item tried.
        Do While ItemDelete.Count > 0
            xx = ItemDelete.Dequeue()
            Try
                xx.Delete()
            Catch ex As Exception
                PrintLog("MailIn", "-Except:Delete - " & ex.ToString)
            End Try
        Loop

        ' As above, queued moves happen only when Move2FolderId is set, and otherwise they are
        ' dropped by the Clear below.
        If Move2FolderId <> "" Then
            Do While ItemMove.Count > 0
                xx = ItemMove.Dequeue()
                Try
                    xx.Move(Move2Folder)
                Catch ex As Exception
                    PrintLog("MailIn", "-Except:Move-2-Folder - " & ex.ToString)
                End Try
            Loop
        End If

Exit_Button_Item:

        ' The cleanup matches the selection handler's: the queues are cleared, the database is
        ' closed, and the .MailIn file is deleted, with any exception only traced.
        Try
            ItemDelete.Clear()
            ItemMove.Clear()
            ClosePelvetorDB("MailIn")
            PrintLog("Button", "Ende")
            IO.File.Delete(gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailIn")
        Catch ex As Exception ' Datei wurde gelöscht
            Trace.WriteLine("Button_Click_Item_Exit: Fehler beim Löschen der .MailIn " & ex.ToString)
        End Try
        Cursor.Current = Cursors.Default

Ende:
    End Sub

End Class
