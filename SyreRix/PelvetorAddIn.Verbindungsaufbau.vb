' Handles the add-in's start and shutdown and a check on outgoing mail. OnConnection creates data
' folders, reads the last company and user from the registry, and resolves the program and
' database paths from config files, with the registry as fallback. It then picks the OLE DB
' providers, trims the log, removes lock files and starts two timers. ERRflag is the shared state:
' any fatal step sets it, and once set it keeps the timers from starting. OnBeginShutdown undoes
' this by releasing item collections, closing both connections, stopping the timers and deleting
' the lock files again.
Option Strict Off
Imports OleDb
Imports Microsoft.Win32
Imports System.IO
Imports Microsoft.VisualBasic.CallType
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports Microsoft.Office.Interop
Imports Office = Microsoft.Office.Core
Imports System.Xml
Imports System.Text

Partial Public NotInheritable Class PelvetorAddIn
    Inherits Microsoft.Office.Tools.Outlook.OutlookAddInBase

    Public WithEvents MailItemEdit As Outlook.MailItem
    Public WithEvents applicationObject As Outlook.Application
    Public WithEvents applicationInspectors As Outlook.Inspectors


    ''' <summary>
    ''' The order of steps matters: PathDB must be known before pelvetor.conf is read and before
    ''' GetMainDB runs. The timers start only when no earlier step has set ERRflag.
    ''' </summary>
    Public Sub OnConnection()
        Trace.WriteLine("OnConnection-Event")
        Dim dirInfo As DirectoryInfo
        Try
            dirInfo = New DirectoryInfo(gUserApplPath)
            ' The temp subfolder is created only together with the user folder. If the user folder
            ' already exists without temp, temp is not created here.
            If Not dirInfo.Exists Then
                CreateDirectory(gUserApplPath)
                CreateDirectory(gUserApplPath & "\temp")
            End If
            Trace.WriteLine("OnConnection- gProgramDataPath=" & PathPGM)
            ' Failures in this folder block are swallowed, and startup continues without the
            ' folders.
            dirInfo = New DirectoryInfo(gProgramDataPath)
            If dirInfo Is Nothing Then
                Trace.WriteLine("Fehler bei GetDirectotyInfo für " & gProgramDataPath)
            Else
                If Not dirInfo.Exists Then CreateDirectory(gProgramDataPath)
            End If
        Catch ex As Exception
        End Try

        Dim regFirma As RegistryKey
        Dim strFirma As String = Nothing
        Dim regUser As RegistryKey
        Dim strUser As String = Nothing
        Try
            ' gWinUser starts as the Windows login name and gFirma as 1. Each is replaced only
            ' when its registry value reads and converts. For example, LastFirma "3" gives gFirma
            ' 3. A missing key leaves regFirma as Nothing, so GetValue throws, the error is
            ' caught, and gFirma stays 1.
            gWinUser = Environment.UserName
            gFirma = 1
            regFirma = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", False)
            Try
                strFirma = regFirma.GetValue("LastFirma").ToString
                gFirma = CLng(strFirma)
            Catch exFirma As Exception
            End Try
            If regFirma IsNot Nothing Then regFirma.Close()
            regUser = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", False)
            Try
                strUser = regUser.GetValue("LastUser").ToString
                gWinUser = strUser
            Catch exUser As Exception
            End Try
            If regUser IsNot Nothing Then regUser.Close()
            Trace.WriteLine("OnConnection- LastFirma=" & strFirma)
            Trace.WriteLine("OnConnection- LastUser=" & strUser)
            ' Because gWinUser starts from Environment.UserName, it is empty here only when
            ' LastUser is stored as an empty string. Exit Sub then leaves both timers stopped.
            If Len(gWinUser) = 0 Then
                MsgBox("FEHLER: Pelvetor-Benutzer konnte nicht gelesen werden." & vbCrLf & "Bitte zuerst Pelvetor starten." & vbCrLf & "AddIn wurde deaktiviert.", MsgBoxStyle.Exclamation, "OnConnection-Reading Registry")
                ERRflag = True
                Exit Sub
            End If
            Try
                ' PathPGM is the add-in assembly's folder plus a trailing backslash. The registry
                ' is consulted only if that comes back empty.
                PathPGM = My.Application.Info.DirectoryPath.ToString & "\"
            Catch exPath As Exception
            End Try
            If PathPGM = "" Then
                Try
                    Using regPGM As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
                        PathPGM = regPGM.GetValue("PathPGM").ToString
                    End Using
                Catch exPGM As Exception
                    MsgBox("FEHLER: AddIn-Programmverzeichnis nicht in Registry vorhanden." & vbCrLf & "AddIn wurde deaktiviert.", MsgBoxStyle.Exclamation, "OnConnection-Reading Registry")
                    ERRflag = True
                    Exit Sub
                End Try
            End If
            Trace.WriteLine("OnConnection- PathPgm=" & PathPGM)
            ' AddIn.cfg is written only when it is absent. An existing file is left as it is even
            ' if PathPGM has changed.
            If Not FileExists(gProgramDataPath & "\AddIn.cfg") Then
                Dim xmlWriter As XmlTextWriter = Nothing
                xmlWriter = New XmlTextWriter(gProgramDataPath & "\AddIn.cfg", Encoding.UTF8)
                xmlWriter.Formatting = Formatting.Indented
                xmlWriter.WriteStartDocument(True)
                xmlWriter.WriteElementString("PathPGM", PathPGM)
                xmlWriter.WriteEndDocument()
                xmlWriter.Close()
            End If
            If FileExists(gProgramDataPath & "\Main.cfg") Then
                Dim xmlMain As XmlDocument = New XmlDocument()
                Try
                    xmlMain.Load(gProgramDataPath & "\Main.cfg")
                    ' Main.cfg must have PathDB as its root element. If it does not, the indexer
                    ' returns Nothing, .InnerText throws, and the error is swallowed, leaving
                    ' PathDB for the registry fallback below.
                    PathDB = xmlMain("PathDB").InnerText
                Catch exMain As Exception
                End Try
            End If
            ' Unlike the provider settings, a missing PathDB has no default, so it disables the
            ' add-in.
            If PathDB = "" Then
                Try
                    Using regDB As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
                        PathDB = regDB.GetValue("PathDB").ToString
                    End Using
                Catch exDB As Exception
                    MsgBox("FEHLER: Pelvetor-Programmverzeichnis nicht in Registry vorhanden." & vbCrLf & "AddIn wurde deaktiviert.", MsgBoxStyle.Exclamation, "OnConnection-Reading Registry")
                    ERRflag = True
                    Exit Sub
                End Try
            End If
            Trace.WriteLine("OnConnection- PathDB =" & PathDB)
            ' Each provider falls back on its own when its element is missing. An unreadable
            ' pelvetor.conf resets both providers.
            Try
                Dim xmlConfig As XmlDocument = New XmlDocument()
                xmlConfig.Load(PathDB & "\pelvetor.conf")
                Try
                    ' The nested indexer finds CONFIG as root and MdbProvider as its child. A
                    ' missing element yields Nothing, so .InnerText throws and the catch supplies
                    ' the default.
                    gMdbProvider = xmlConfig("CONFIG")("MdbProvider").InnerText
                Catch exMdb As Exception
                    gMdbProvider = "Microsoft.Jet.OLEDB.4.0"
                End Try
                Try
                    gSQLprovider = xmlConfig("CONFIG")("SqlProvider").InnerText
                Catch exSql As Exception
                    gSQLprovider = "SQLOLEDB.1"
                End Try
            Catch exCfg As Exception
                gMdbProvider = "Microsoft.Jet.OLEDB.4.0"
                gSQLprovider = "SQLOLEDB.1"
            End Try
            Trace.WriteLine("OnConnection- SQL =" & gSQLprovider)
            Trace.WriteLine("OnConnection- MDB =" & gMdbProvider)
            ' Mdb.cfg must come after pelvetor.conf so its MdbProvider wins. A bad Mdb.cfg keeps
            ' the earlier value.
            If FileExists(gProgramDataPath & "\Mdb.cfg") Then
                Dim xmlMdb As XmlDocument = New XmlDocument()
                Try
                    xmlMdb.Load(gProgramDataPath & "\Mdb.cfg")
                    ' Mdb.cfg is expected to hold MdbProvider as its root element.
                    Dim strMdb As String = xmlMdb("MdbProvider").InnerText
                    gMdbProvider = strMdb
                Catch exMdb2 As Exception
                    Trace.WriteLine("OnConnection- MDB2=" & exMdb2.ToString)
                End Try
            End If
            Trace.WriteLine("OnConnection- MDB2=" & gMdbProvider)
            Try
                Trace.WriteLine("OnConnection- LogFile löschen")
                Dim strLogFile As String = gUserApplPath & "\Pelvetor OutlookAddIn.log"
                If File.Exists(strLogFile) Then
                    Dim logInfo As FileInfo = New FileInfo(strLogFile)
                    ' The log is deleted only when it exceeds 50000 bytes, so a smaller log keeps
                    ' growing across starts.
                    If logInfo.Length > 50000 Then logInfo.Delete()
                End If
            Catch exLog As Exception
                Trace.WriteLine("OnConnection- Error Logfile delete " & exLog.ToString)
            End Try
            ' This reads pelvetor.conf a second time, and so depends on PathDB having been set
            ' above.
            gMainDbType = GetMainDB()
            Try
                PrintLog("=======", "========================================================")
                PrintLog("Startup", Now.ToShortTimeString & " | " & Now.ToShortDateString)
            Catch exPrint As Exception
                MsgBox(exPrint.ToString, MsgBoxStyle.Exclamation, "OnConnection-Start PrintLog")
            End Try
            Try
                ' File.Delete does not throw for a missing file. The lock file names carry the
                ' machine name, so each computer clears only its own pair.
                System.IO.File.Delete(gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailIn")
                System.IO.File.Delete(gUserApplPath & "\OutlookAddIn_" & Environment.MachineName & ".MailOut")
            Catch exLock As Exception
                Trace.WriteLine("OnConnection- Error Lockfile delete " & exLock.ToString)
            End Try
            Try
                Using regActive As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
                    ' Only the exact value "0" deactivates the add-in. A missing key or value
                    ' throws and is treated as "1". Deactivation only sets ERRflag, so the steps
                    ' below still run apart from the timers.
                    AddInActive = regActive.GetValue("Active").ToString
                End Using
                If AddInActive = "0" Then
                    PrintLog("Startup", "AddIn manuell deaktiviert - Registry Active = 0")
                    ERRflag = True
                End If
            Catch exActive As Exception
                AddInActive = "1"
            End Try
            Trace.WriteLine("OnConnection- Active=" & AddInActive)
            If Not ERRflag Then
                Try
                    ' The mail timer fires every 2500 ms and the USF timer every 1000 ms.
                    ' TimerStarted and USFtimerStarted record that each timer was started.
                    MailTimer.Interval = 2500
                    MailTimer.Start()
                    TimerStarted = True
                Catch exTimer As Exception
                    MsgBox(exTimer.ToString, MsgBoxStyle.Exclamation, "OnConnection-Starting Timer")
                    ERRflag = True
                End Try
            End If
            If Not ERRflag Then
                Try
                    USFtimer.Interval = 1000
                    USFtimer.Start()
                    USFtimerStarted = True
                Catch exUSF As Exception
                    MsgBox(exUSF.ToString, MsgBoxStyle.Exclamation, "OnConnection-Starting USF-Timer")
                    ERRflag = True
                End Try
            End If
            Try
                ' Assigning the WithEvents field hooks the ItemSend handler below. This happens
                ' even when ERRflag is already set.
                applicationObject = Application
            Catch exAppl As Exception
                MsgBox(exAppl.ToString, MsgBoxStyle.Exclamation, "OnConnection-Init Application")
                ERRflag = True
            End Try
            If applicationObject Is Nothing Then MsgBox("FEHLER: ApplicationObject ist leer", MsgBoxStyle.Exclamation, "OnConnection")
        Catch ex As Exception
            MsgBox("Fehler in Event OnConnection aufgetreten" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Pelvetor OutlookAddIn")
            ERRflag = True
        End Try
    End Sub

    ''' <summary>
    ''' Walks the subfolder tree depth first. Each new subfolder is added to both lists, its Items
    ''' go into PJitems, and its EntryID is mapped to nProjektnr in xFolder. A subfolder already in
    ''' either list is skipped together with its whole subtree.
    ''' </summary>
    Private Sub ProcessFolder(ByVal folder As Outlook.Folder, _
                              ByRef resultList As List(Of Outlook.Folder), _
                              ByRef PJfolder As List(Of Outlook.Folder), _
                              nProjektnr As Long)
        For Each subFolder As Outlook.Folder In folder.Folders
            If Not resultList.Contains(subFolder) And Not PJfolder.Contains(subFolder) Then
                Trace.WriteLine("Addin add folder " & subFolder.FullFolderPath)
                resultList.Add(subFolder)
                PJfolder.Add(subFolder)
                PJitems.Add(subFolder.Items)
                Me.xFolder.Add(subFolder.EntryID, nProjektnr)
                ProcessFolder(subFolder, resultList, PJfolder, nProjektnr)
            Else
                Trace.WriteLine("Addin ignore folder " & subFolder.FullFolderPath)
            End If
        Next subFolder
    End Sub

    ''' <summary>
    ''' Returns the CONFIG/MainDB text from pelvetor.conf. A missing file, a missing element or any
    ''' other failure yields "ACC".
    ''' </summary>
    Private Function GetMainDB() As String
        Dim strDocType As String = ""

        Try
            Dim xmlConfig As XmlDocument = New XmlDocument()
            Try
                xmlConfig.Load(PathDB & "\pelvetor.conf")
                strDocType = xmlConfig("CONFIG")("MainDB").InnerText
                Return strDocType
            Catch exCFGMainDb As Exception
                strDocType = "ACC"
                Return strDocType
            End Try
        Catch ex As Exception
            strDocType = "ACC"
            Return strDocType
        End Try
    End Function

    ''' <summary>
    ''' Outlook's Shutdown event is routed to OnBeginShutdown, which does all the cleanup.
    ''' </summary>
    Private Sub PelvetorAddIn_Shutdown() Handles Me.Shutdown
        Trace.WriteLine("ThisAddIn-Shutdown")
        OnBeginShutdown()
    End Sub

    ''' <summary>
    ''' Setting the WithEvents fields to Nothing detaches their event handlers before the
    ''' connections and timers are torn down.
    ''' </summary>
    Sub OnBeginShutdown()
        Trace.WriteLine("OnBeginShutdown-Event")
        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("ShtDwn", "Pelvetor OutlookAddin entladen")
        If Not SentItemsAdd Is Nothing Then
            SentItemsAdd = Nothing
        End If
        If Not SentItemsAdd1 Is Nothing Then
            SentItemsAdd1 = Nothing
        End If
        If Not SentItemsAdd2 Is Nothing Then
            SentItemsAdd2 = Nothing
        End If
        If Not SentItemsAdd3 Is Nothing Then
            SentItemsAdd3 = Nothing
        End If
        If Not CalItems Is Nothing Then
            CalItems = Nothing
        End If
        If Not TaskItems Is Nothing Then
            TaskItems = Nothing
        End If
        If Not DeletedItems Is Nothing Then
            DeletedItems = Nothing
        End If
        If Not Move2Folder Is Nothing Then
            Move2Folder = Nothing
        End If

        ' Both lists are dropped unconditionally, so ProcessFolder cannot run after this point.
        PJfolder = Nothing
        PJitems = Nothing
        Try
            If Not gCnnM Is Nothing Then
                ' Each connection is closed only when it is open. Any error is logged, and both
                ' references are cleared afterwards either way.
                If gCnnM.State = ConnectionState.Open Then
                    PrintLog("ShtDwn", ".. Close DB-Connection to PelvetorMain.mdb")
                    gCnnM.Close()
                Else
                    '.. nix tun
                End If
            Else
                '.. nix tun
            End If
            If Not gCnn Is Nothing Then
                If gCnn.State = ConnectionState.Open Then
                    PrintLog("ShtDwn", ".. Close DB-Connection to Pelvetor.mdb")
                    gCnn.Close()
                Else
                    '.. nix tun
                End If
            Else
                '.. nix tun
            End If
        Catch exD As Exception
            PrintLog("ShtDwn", "-Except:Disconnect DB - " & exD.ToString)
        End Try
        gCnn = Nothing
        gCnnM = Nothing
        Try
            ' The timer is set to Nothing after it stops. If this method runs a second time, Stop
            ' throws on Nothing, and the empty catch absorbs that.
            MailTimer.Stop()
            MailTimer = Nothing
        Catch exTShutDown As Exception
        End Try
        Try
            USFtimer.Stop()
            USFtimer = Nothing
        Catch exTShutDown As Exception
        End Try
        Try
            ' Clears the same per-machine lock files as startup, so the next start finds none left
            ' over.
            System.IO.File.Delete(gUserApplPath & "\" & "OutlookAddIn_" & Environment.MachineName & ".MailIn")
            System.IO.File.Delete(gUserApplPath & "\" & "OutlookAddIn_" & Environment.MachineName & ".MailOut")
        Catch ex As Exception
            Trace.WriteLine("OnBeginShutDown - Error Lockfile delete. " & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Runs for every item Outlook sends. Only mail items are inspected, and late binding under
    ''' Option Strict Off reaches their properties. xCancel is never set, so sending always goes on.
    ''' </summary>
    Private Sub PelvetorAddIn_Send(ByVal xItem As Object, ByRef xCancel As Boolean) Handles applicationObject.ItemSend
        Trace.WriteLine("ThisAddIn-Send")
        If xItem.class = Outlook.OlObjectClass.olMail Then
            Trace.WriteLine("AddIn-Send: " & (xItem).subject & " | " & (xItem).Mileage & " | " & (xItem).BillingInformation)
            ' A mail whose BillingInformation contains "|done" or "abgelehnt" has
            ' BillingInformation and Mileage cleared before it leaves. For example, a value
            ' "x|done" becomes "".
            If (xItem).BillingInformation.contains("|done") Or (xItem).BillingInformation.contains("abgelehnt") Then
                If (xItem).Mileage <> "" Then
                    xItem.Mileage = ""
                End If
                xItem.BillingInformation = ""
            End If
        End If
    End Sub


End Class
