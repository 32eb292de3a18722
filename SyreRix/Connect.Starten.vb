Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Office = Microsoft.Office.Core

Partial Public Class Connect

#Region "StartupComplete Event"

    ''' <summary>
    ''' Outlook has finished starting (or OnConnection calls it when the add-in is loaded later):
    ''' reads the user's options file, takes the folders whose items are watched into the WithEvents
    ''' fields (their handlers are wired by Handles) and creates the Pelvetor button. It may run
    ''' twice (ForceLoad.yes); assigning a field again rewires it once.
    ''' </summary>
    Public Sub OnStartupComplete(ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnStartupComplete
        Trace.WriteLine("OnStartupComplete-Event")
        PrintLog("Startup", "OnStartupComplete - Start")
        If applicationObject Is Nothing Then Exit Sub

        Dim opt As New AddInOptionen
        Try
            opt = AddInOptionen.Lesen(VELLENIA.syKonstanten.gUserApplPath & "\" & "Pelvetor OutlookAddin.config")
            CHKoutgoingMail = opt.OutgoingMail
            CHKPelvetorContactsOnly = opt.PelvetorContactsOnly
            CHKreceivedbyproperty = opt.CheckReceivedByProp
            Move2FolderId = opt.DoneBox
            PrintLog("Startup", ".. OutgoingMail=" & CHKoutgoingMail & " | ContactsOnly=" & CHKPelvetorContactsOnly & " | DoneBox=" & Move2FolderId)
        Catch ex As Exception
            PrintLog("Startup", "-Except:Reading config - " & ex.ToString)
        End Try

        Try
            Dim ns As Outlook.NameSpace = applicationObject.GetNamespace("MAPI")
            InboxEntryId = ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderInbox).EntryID
            Dim sent As Outlook.MAPIFolder = ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderSentMail)
            SentEntryId = sent.EntryID
            SentItemsAdd = sent.Items
            CalItems = ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar).Items
            TaskItems = ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderTasks).Items
            DeletedItems = ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderDeletedItems).Items
            applicationInspectors = applicationObject.Inspectors
            Move2Folder = Nothing
            SentItemsAdd1 = Nothing
            SentItemsAdd2 = Nothing
            SentItemsAdd3 = Nothing
            If Move2FolderId <> "" Then Move2Folder = ns.GetFolderFromID(Move2FolderId)
            If opt.Outbox(0) <> "" Then SentItemsAdd1 = ns.GetFolderFromID(opt.Outbox(0)).Items
            If opt.Outbox(1) <> "" Then SentItemsAdd2 = ns.GetFolderFromID(opt.Outbox(1)).Items
            If opt.Outbox(2) <> "" Then SentItemsAdd3 = ns.GetFolderFromID(opt.Outbox(2)).Items
        Catch ex As Exception
            PrintLog("Startup", "-Except:Folders - " & ex.ToString)
        End Try

        Try
            ' The button goes into the explorer's standard bar; a host without command bars
            ' (Outlook 2010 and later show it under Add-Ins) leaves Pelvetor empty.
            If Pelvetor Is Nothing Then
                Dim bar As Object = CType(applicationObject.ActiveExplorer(), Object).CommandBars("Standard")
                Pelvetor = CType(bar.Controls.Add(1, , , , True), Office.CommandBarButton)
                Pelvetor.Caption = "Pelvetor"
                Pelvetor.Tag = "Pelvetor"
                Pelvetor.Visible = True
            End If
        Catch ex As Exception
            PrintLog("Startup", ".. no command bar button: " & ex.Message)
        End Try

        PrintLog("Startup", "OnStartupComplete - Ende")
    End Sub

#End Region

End Class
