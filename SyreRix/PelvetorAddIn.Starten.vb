Imports Outlook = Microsoft.Office.Interop.Outlook

Partial Public NotInheritable Class PelvetorAddIn

#Region "Declarations"
    ' The add-in's state, as the COM version (Connect) keeps it.
    Private SentEntryId As String
    Private InboxEntryId As String

    Private CHKmaildelete As Boolean
    Private CHKmailforward As Boolean
    Private CHKmailreply As Boolean

    Private xxADsube As String
    Private Move2FolderId As String
    Private Move2Folder As Outlook.Folder

    Private MailSig As String
    Private CHKoutgoingMail As Boolean
    Private CHKPelvetorContactsOnly As Boolean
    Private CHKreceivedbyproperty As Boolean

    Private ERRflag As Boolean
    Private PathPGM As String
    Private PathDB As String
    Private AddInActive As String
    Private FirmaAktuell As Long

    Private TimerStarted As Boolean
    Private USFtimerStarted As Boolean
#End Region

    ''' <summary>
    ''' VSTO start-up: OnConnection reads registry, paths and configuration and starts the timers;
    ''' then the user's options are read and the watched folders are taken into the WithEvents
    ''' fields (their handlers are wired by Handles), as the COM version does in OnStartupComplete.
    ''' </summary>
    Private Sub PelvetorAddIn_Starten() Handles Me.Startup
        OnConnection()
        If applicationObject Is Nothing Then Exit Sub
        Try
            Dim opt As AddInOptionen = AddInOptionen.Lesen(VELLENIA.syKonstanten.gUserApplPath & "\" & "Pelvetor OutlookAddin.config")
            CHKoutgoingMail = opt.OutgoingMail
            CHKPelvetorContactsOnly = opt.PelvetorContactsOnly
            CHKreceivedbyproperty = opt.CheckReceivedByProp
            Move2FolderId = opt.DoneBox

            Dim ns As Outlook.NameSpace = applicationObject.GetNamespace("MAPI")
            InboxEntryId = ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderInbox).EntryID
            Dim sent As Outlook.MAPIFolder = ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderSentMail)
            SentEntryId = sent.EntryID
            SentItemsAdd = sent.Items
            CalItems = ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar).Items
            TaskItems = ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderTasks).Items
            DeletedItems = ns.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderDeletedItems).Items
            applicationInspectors = applicationObject.Inspectors
            If Move2FolderId <> "" Then Move2Folder = ns.GetFolderFromID(Move2FolderId)
            If opt.Outbox(0) <> "" Then SentItemsAdd1 = ns.GetFolderFromID(opt.Outbox(0)).Items
            If opt.Outbox(1) <> "" Then SentItemsAdd2 = ns.GetFolderFromID(opt.Outbox(1)).Items
            If opt.Outbox(2) <> "" Then SentItemsAdd3 = ns.GetFolderFromID(opt.Outbox(2)).Items

            ' The user's project folders (BENUTZER_FLR) with their subfolders: an item added to one
            ' goes into USFqueue, which USFtimer works off.
            If ConnectPelvetorDB() Then
                Dim lUSF As New GBO.BENUTZER_FLRListe
                lUSF.Load_BENUTZER_FLR_Liste("", "", gCnn)
                For i As Long = 1 To lUSF.Count_BENUTZER_FLR
                    Dim oUSF As GBO.BENUTZER_FLR = lUSF.Get_BENUTZER_FLR(i)
                    If Not String.Equals(oUSF.USFbenutzer, gWinUser, StringComparison.OrdinalIgnoreCase) Then Continue For
                    Try
                        Dim f As Outlook.Folder = ns.GetFolderFromID(oUSF.USFfolder)
                        If Not PJfolder.Contains(f) Then
                            PJfolder.Add(f)
                            PJitems.Add(f.Items)
                            xFolder(f.EntryID) = oUSF.USFprojektnr
                            ProcessFolder(f, New List(Of Outlook.Folder), PJfolder, oUSF.USFprojektnr)
                        End If
                    Catch ex As Exception
                        PrintLog("Startup", "-Except:Projektordner " & oUSF.USFprojektnr & " - " & ex.Message)
                    End Try
                Next
                For Each it As Outlook.Items In PJitems
                    AddHandler it.ItemAdd, AddressOf ProjektFolder_ItemAdd
                Next
                ClosePelvetorDB("Startup")
            End If
        Catch ex As Exception
            PrintLog("Startup", "-Except:Folders - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The ribbons that the VSTO runtime loads: one PelvetorRibbon for each window kind that its
    ''' RibbonType names (explorer, read inspector), with that kind in the button's Tag, which
    ''' PelvetorButton_Click reads.
    ''' </summary>
    Protected Overrides Function CreateRibbonObjects() As Microsoft.Office.Tools.Ribbon.IRibbonExtension()
        Dim liste As New List(Of Microsoft.Office.Tools.Ribbon.IRibbonExtension)
        For Each art As String In New PelvetorRibbon().RibbonType.Split(","c)
            Dim r As New PelvetorRibbon
            r.RibbonType = art.Trim
            r.PelvetorButton.Tag = r.RibbonType
            liste.Add(r)
        Next
        Return liste.ToArray
    End Function

End Class
