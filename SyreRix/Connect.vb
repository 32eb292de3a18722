' Connects an Outlook add-in to the host's load and unload cycle and strips marker fields from
' outgoing mail. OnConnection reads the company and user from the registry and resolves the
' program and database paths from the assembly folder, config files or registry. It also trims the
' log, clears per-machine lock files, honours an Active switch, starts a 2.5 second timer and
' stores the Application object. The shared ERRflag records any fatal setup failure. On unload,
' OnBeginShutdown releases event sources, closes both shared database connections, stops the timer
' and removes the command bar button and lock files.
#Region "Imports"

Imports Extensibility
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Diagnostics
Imports System.Xml
Imports System.IO

#End Region

<GuidAttribute("93DC22DF-EBC3-4018-8DB6-338C4F43457C"), ProgIdAttribute("Pelvetor OutlookAddin.Connect")> _
Partial Public Class Connect : Implements Extensibility.IDTExtensibility2
    ''' <summary>
    ''' Kept late-bound as Object so OnAddInsUpdate can read Connected without a cast; it stays
    ''' Nothing if OnConnection exits before the assignment further down.
    ''' </summary>
    Private addInInstance As Object

#Region "Declarations"

#Region "Automation Events"
    Public WithEvents MailItemEdit As Microsoft.Office.Interop.Outlook.MailItem

    ''' <summary>
    ''' Assigning this field in OnConnection is what wires PelvetorAddIn_Send through its Handles
    ''' clause, and setting it to Nothing in OnDisconnection unhooks it again.
    ''' </summary>
    Public WithEvents applicationObject As Microsoft.Office.Interop.Outlook.Application

    Public WithEvents applicationInspectors As Microsoft.Office.Interop.Outlook.Inspectors

    Public WithEvents Pelvetor As Microsoft.Office.Core.CommandBarButton

    ''' <summary>
    ''' Outlook Items collections only keep raising events while a reference is held, so each
    ''' watched collection gets its own WithEvents field rather than a local variable.
    ''' </summary>
    Public WithEvents SentItemsAdd As Microsoft.Office.Interop.Outlook.Items

    Public WithEvents SentItemsAdd1 As Microsoft.Office.Interop.Outlook.Items

    Public WithEvents SentItemsAdd2 As Microsoft.Office.Interop.Outlook.Items

    Public WithEvents SentItemsAdd3 As Microsoft.Office.Interop.Outlook.Items

    Public WithEvents CalItems As Microsoft.Office.Interop.Outlook.Items

    Public WithEvents DeletedItems As Microsoft.Office.Interop.Outlook.Items

    Public WithEvents TaskItems As Microsoft.Office.Interop.Outlook.Items
#End Region
    Private SentEntryId As String

    Private InboxEntryId As String
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread; OnConnection sets it to 2500 ms and starts it
    ''' only when ERRflag is still False at that point.
    ''' </summary>
    Public WithEvents MailTimer As New System.Windows.Forms.Timer()

    Public MailsOut As New Queue
    Public ItemDelete As New Queue
    Public ItemMove As New Queue

    Private CHKmaildelete As Boolean
    Private CHKmailforward As Boolean
    Private CHKmailreply As Boolean

    Private xxADsube As String
    Private Move2FolderId As String
    Private Move2Folder As Microsoft.Office.Interop.Outlook.Folder

    Private MailSig As String
    Private CHKoutgoingMail As Boolean
    Private CHKPelvetorContactsOnly As Boolean
    Private CHKreceivedbyproperty As Boolean

    ''' <summary>
    ''' Set by any fatal setup failure or by Active = 0 in the registry; it blocks the timer start
    ''' and makes OnAddInsUpdate return at once, but ItemSend is still wired if the Application
    ''' object was assigned.
    ''' </summary>
    Private ERRflag As Boolean
    Private xProjektnr As Long
    Private PathPGM As String
    Private PathDB As String
    ''' <summary>
    ''' Holds the registry value as text; only the exact string "0" disables, and a missing key or
    ''' value is treated as "1".
    ''' </summary>
    Private AddInActive As String
    Private FirmaAktuell As Long

    Private TimerStarted As Boolean

#End Region

#Region "Disconnect Event"
    ''' <summary>
    ''' Can run twice on one unload, once from Outlook and once from OnDisconnection, so every step
    ''' tolerates already-released state.
    ''' </summary>
    Public Sub OnBeginShutdown(ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnBeginShutdown
        Trace.WriteLine("OnBeginShutdown-Event")

        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("ShtDwn", "OnBeginShutDown - Start")

        ' Setting a WithEvents field to Nothing detaches its handlers and drops the reference to
        ' the COM collection.
        If SentItemsAdd IsNot Nothing Then
            SentItemsAdd = Nothing
        End If
        If SentItemsAdd1 IsNot Nothing Then
            SentItemsAdd1 = Nothing
        End If
        If SentItemsAdd2 IsNot Nothing Then
            SentItemsAdd2 = Nothing
        End If
        If SentItemsAdd3 IsNot Nothing Then
            SentItemsAdd3 = Nothing
        End If
        If CalItems IsNot Nothing Then
            CalItems = Nothing
        End If
        If TaskItems IsNot Nothing Then
            TaskItems = Nothing
        End If
        If DeletedItems IsNot Nothing Then
            DeletedItems = Nothing
        End If
        If Move2Folder IsNot Nothing Then
            Move2Folder = Nothing
        End If
        Try


            ' The main and company database connections are shared globals; each is closed only
            ' when it exists and is open, and the outcome is logged.
            If VELLENIA.syKonstanten.gCnnM IsNot Nothing Then
                If VELLENIA.syKonstanten.gCnnM.State = ConnectionState.Open Then

                    PrintLog("ShtDwn", ".. Close DB-Connection to PelvetorMain.mdb")
                    VELLENIA.syKonstanten.gCnnM.Close()
                Else
                    PrintLog("ShtDwn", ".. no open DB-Connection to PelvetorMain.mdb")
                End If
            Else
                PrintLog("ShtDwn", ".. no DB-Connection to PelvetorMain.mdb")
            End If

            If VELLENIA.syKonstanten.gCnn IsNot Nothing Then
                If VELLENIA.syKonstanten.gCnn.State = ConnectionState.Open Then

                    PrintLog("ShtDwn", ".. Close DB-Connection to Pelvetor.mdb")
                    VELLENIA.syKonstanten.gCnn.Close()
                Else
                    PrintLog("ShtDwn", ".. no open DB-Connection to Pelvetor.mdb")
                End If
            Else
                PrintLog("ShtDwn", ".. no DB-Connection to Pelvetor.mdb")
            End If


        Catch ex As Exception
            PrintLog("ShtDwn", "-Except:Disconnect DB - " & ex.ToString())
        End Try

        ' Both globals are cleared even if closing threw, so nothing later reuses a half-closed
        ' connection.
        VELLENIA.syKonstanten.gCnn = Nothing
        VELLENIA.syKonstanten.gCnnM = Nothing

        ' On a second call MailTimer is already Nothing and Stop throws; the empty Catch absorbs
        ' that.
        Try
            MailTimer.Stop()
            MailTimer = Nothing
        Catch
        End Try

        PrintLog("ShtDwn", "OnBeginShutDown - Ende")

        If Not Pelvetor Is Nothing Then
            ' Delete removes the button from the command bar itself, not just this reference.
            Pelvetor.Delete()
        End If
        Pelvetor = Nothing
        Try
            ' The MailIn and MailOut lock files are named per machine, so users sharing one
            ' profile folder on different PCs do not clear each other's files.
            File.Delete(VELLENIA.syKonstanten.gUserApplPath & "\" & "OutlookAddIn_" & Environment.MachineName & ".MailIn")
            File.Delete(VELLENIA.syKonstanten.gUserApplPath & "\" & "OutlookAddIn_" & Environment.MachineName & ".MailOut")
        Catch exp As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reads Connected late-bound from the add-in instance; any failure, such as addInInstance
    ''' being Nothing, is swallowed.
    ''' </summary>
    Public Sub OnAddInsUpdate(ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnAddInsUpdate

        If ERRflag Then Exit Sub

        Try
            If addInInstance.Connected = True Then
                System.Diagnostics.Trace.WriteLine("This add-in is connected.")
            Else
                System.Diagnostics.Trace.WriteLine("This add-in is not connected.")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On Error Resume Next makes every failing statement skip silently, so the final log lines are
    ''' always attempted.
    ''' </summary>
    Public Sub OnDisconnection(ByVal RemoveMode As Extensibility.ext_DisconnectMode, ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnDisconnection
        On Error Resume Next

        Trace.WriteLine("OnDisconnection-Event")

        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("DConn", "OnDisconnection - Start")
        PrintLog("DConn", ".. RemoveMode = if " & RemoveMode & " <> 0 --> Call OnBeginShutDown")

        ' RemoveMode 0 is host shutdown, where Outlook calls OnBeginShutdown itself; any other
        ' mode, e.g. 1 when the user unloads the add-in, runs the cleanup from here.
        If RemoveMode <> 0 Then
            OnBeginShutdown(custom)
        End If

        applicationObject = Nothing


        PrintLog("DConn", "OnDisconnection - Ende")
        PrintLog("*******", "********************************************************")
        PrintLog("", "")
        PrintLog("", "")

    End Sub

#End Region

#Region "Connect Event"

    Public Sub OnConnection(ByVal application As Object, ByVal connectMode As Extensibility.ext_ConnectMode, ByVal addInInst As Object, ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnConnection
        Trace.WriteLine("OnConnection-Event")

        Try
            ' The temp subfolder is created only when the user folder itself is missing; an
            ' existing folder without temp is left as it is.
            Dim xdir As New DirectoryInfo(VELLENIA.syKonstanten.gUserApplPath)
            If Not xdir.Exists Then
                VELLENIA.syFunktionen.CreateDirectory(VELLENIA.syKonstanten.gUserApplPath)
                VELLENIA.syFunktionen.CreateDirectory(VELLENIA.syKonstanten.gUserApplPath + "\temp")
            End If

            xdir = New DirectoryInfo(VELLENIA.syKonstanten.gProgramDataPath)
            If xdir Is Nothing Then
                Trace.WriteLine("Fehler bei GetDirectotyInfo für " & VELLENIA.syKonstanten.gProgramDataPath)
            Else
                If Not xdir.Exists Then
                    VELLENIA.syFunktionen.CreateDirectory(VELLENIA.syKonstanten.gProgramDataPath)

                End If
            End If
        Catch exp As Exception
        End Try

        Dim rkey, rkey1 As RegistryKey
        Dim reg, reg1 As String

        Try
            VELLENIA.syKonstanten.gWinUser = Environment.UserName
            ' Company 1 is the default and is kept when the registry key or LastFirma value is
            ' missing (NullReference swallowed) or not numeric (CLng throws). For example "3"
            ' gives 3 and "abc" leaves 1.
            VELLENIA.syKonstanten.gFirma = 1

            'Aktuelle Firma ermitteln
            rkey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", False)
            Try
                reg = rkey.GetValue("LastFirma").ToString()
                VELLENIA.syKonstanten.gFirma = CLng(reg)
            Catch exp As Exception
            End Try
            If rkey IsNot Nothing Then rkey.Close()


            rkey1 = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", False)
            Try
                ' LastUser replaces the Windows user name; if the value is missing, the Windows
                ' name set above remains, so the check below fails only when LastUser exists but
                ' is empty.
                reg1 = rkey1.GetValue("LastUser").ToString()
                VELLENIA.syKonstanten.gWinUser = reg1
            Catch exp As Exception
            End Try
            If rkey1 IsNot Nothing Then rkey1.Close()

            Trace.WriteLine("OnConnection- LastFirma=" & reg)
            Trace.WriteLine("OnConnection- LastUser=" & reg1)

            If Len(VELLENIA.syKonstanten.gWinUser) = 0 Then
                MsgBox("FEHLER: Pelvetor-Benutzer konnte nicht gelesen werden." & vbCrLf & _
                        "Bitte zuerst Pelvetor starten." & vbCrLf & _
                        "AddIn wurde deaktiviert.", MsgBoxStyle.Exclamation, "OnConnection-Reading Registry")
                ERRflag = True
                Exit Sub
            End If


            Try
                ' Trailing backslash is added so file names can be appended directly, as with
                ' ForceLoad.yes below.
                PathPGM = My.Application.Info.DirectoryPath.ToString & "\"
            Catch exp As Exception
            End Try

            If PathPGM = "" Then
                Try
                    Dim key As RegistryKey
                    key = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)

                    Try
                        PathPGM = key.GetValue("PathPGM").ToString
                    Finally
                        If key IsNot Nothing Then key.Close()
                    End Try
                Catch exp As Exception
                    MsgBox("FEHLER: Pelvetor-Programmverzeichnis nicht in Registry vorhanden." & vbCrLf & _
                           "AddIn wurde deaktiviert.", MsgBoxStyle.Exclamation, "OnConnection-Reading Registry")
                    ERRflag = True
                    Exit Sub

                End Try
            End If

            Trace.WriteLine("OnConnection- PathPgm=" & PathPGM)


            ' Written only when absent, with PathPGM as the sole root element; later runs never
            ' update it, even if the program folder moves.
            If Not VELLENIA.syFunktionen.FileExists(VELLENIA.syKonstanten.gProgramDataPath & "\" & "AddIn.cfg") Then
                Dim xmlMainCfg As XmlTextWriter = Nothing
                xmlMainCfg = New XmlTextWriter(VELLENIA.syKonstanten.gProgramDataPath & "\" & "AddIn.cfg", System.Text.Encoding.UTF8)
                xmlMainCfg.Formatting = Formatting.Indented
                xmlMainCfg.WriteStartDocument(True)

                xmlMainCfg.WriteElementString("PathPGM", PathPGM)
                xmlMainCfg.WriteEndDocument()
                xmlMainCfg.Close()

            End If


            ' The indexer returns the root element only if it is named PathDB; any other root
            ' yields Nothing, the NullReference is swallowed and the registry fallback below is
            ' used.
            If VELLENIA.syFunktionen.FileExists(VELLENIA.syKonstanten.gProgramDataPath & "\" & "Main.cfg") Then
                Dim xmlDocument As New XmlDocument
                Try
                    xmlDocument.Load(VELLENIA.syKonstanten.gProgramDataPath & "\" & "Main.cfg")
                    PathDB = xmlDocument("PathDB").InnerText
                Catch exp As Exception
                End Try
            End If


            If PathDB = "" Then
                Try
                    Dim key As RegistryKey
                    key = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)

                    Try
                        PathDB = key.GetValue("PathDB").ToString
                    Finally
                        If key IsNot Nothing Then key.Close()
                    End Try
                Catch exp As Exception
                    MsgBox("FEHLER: Pelvetor-Programmverzeichnis nicht in Registry vorhanden." & vbCrLf & _
                           "AddIn wurde deaktiviert.", MsgBoxStyle.Exclamation, "OnConnection-Reading Registry")
                    ERRflag = True
                    Exit Sub

                End Try
            End If

            Trace.WriteLine("OnConnection- PathDB =" & PathDB)

            'Log löschen
            Try
                Trace.WriteLine("OnConnection- LogFile löschen")
                Dim sysFiles = VELLENIA.syKonstanten.gUserApplPath & "\" & "Pelvetor OutlookAddIn.log"
                If File.Exists(sysFiles) Then
                    Dim fi As New FileInfo(sysFiles)
                    'auf grösse prüfen
                    If fi.Length > 50000 Then
                        fi.Delete()
                    End If

                End If
            Catch exp As Exception
                Trace.WriteLine("OnConnection- Error Logfile delete " & exp.ToString)
            End Try


            VELLENIA.syKonstanten.gMainDbType = GetMainDB()

            Try
                PrintLog("=======", "========================================================")
                PrintLog("Connect", Now.ToShortTimeString & " | " & Now.ToShortDateString)
                PrintLog("Connect", ".. connectMode = " & connectMode & " <> 1 --> Call OnStartUpComplete")
            Catch exp As Exception
                MsgBox(exp.ToString, MsgBoxStyle.Exclamation, "OnConnection-Start PrintLog")
            End Try

            ' Lock files are cleared at every start, so files left behind by a crash do not carry
            ' into the new session.
            Try
                File.Delete(VELLENIA.syKonstanten.gUserApplPath & "\" & "OutlookAddIn_" & Environment.MachineName & ".MailIn")
                File.Delete(VELLENIA.syKonstanten.gUserApplPath & "\" & "OutlookAddIn_" & Environment.MachineName & ".MailOut")
            Catch exp As Exception
                Trace.WriteLine("OnConnection- Error Lockfile delete " & exp.ToString)
            End Try

            Try
                ' Disabling via Active = 0 does not exit; the rest of OnConnection still runs,
                ' only the timer start below is skipped.
                rkey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
                AddInActive = rkey.GetValue("Active").ToString()

                If AddInActive = "0" Then
                    PrintLog("Connect", "AddIn manuell deaktiviert - Registry Active = 0")
                    ERRflag = True
                End If

            Catch exp As Exception
                AddInActive = "1"
            End Try
            If rkey IsNot Nothing Then rkey.Close()

            Trace.WriteLine("OnConnection- Active=" & AddInActive)

            If Not ERRflag Then
                Try
                    MailTimer.Interval = 2500
                    MailTimer.Start()
                    TimerStarted = True

                Catch exp As Exception
                    MsgBox(exp.ToString, MsgBoxStyle.Exclamation, "OnConnection-Starting Timer")
                    ERRflag = True
                End Try
            End If


            Try
                ' Outlook hands over the application as Object; the cast both types it and
                ' activates the ItemSend handler through WithEvents.
                applicationObject = CType(application, Microsoft.Office.Interop.Outlook.Application)
                addInInstance = addInInst

            Catch exp As Exception
                MsgBox(exp.ToString, MsgBoxStyle.Exclamation, "OnConnection-Init Application")
                ERRflag = True
            End Try

            If applicationObject Is Nothing Then
                MsgBox("FEHLER: ApplicationObject ist leer", MsgBoxStyle.Exclamation, "OnConnection")
            End If

            Try
                Trace.WriteLine("OnConnection- connectMode=" & connectMode)
                ' When the add-in is loaded after Outlook has started, Outlook never raises
                ' OnStartupComplete, so it is called here. ForceLoad.yes in the program folder
                ' adds another call, which means two calls in that mode.
                If connectMode <> Extensibility.ext_ConnectMode.ext_cm_Startup Then
                    OnStartupComplete(custom)
                End If

                If System.IO.File.Exists(PathPGM & "ForceLoad.yes") Then
                    MsgBox("OnStartupComplete wird durch ForceLoad.yes aufgerufen !")
                    OnStartupComplete(custom)
                End If

            Catch exp As Exception
                MsgBox(exp.ToString, MsgBoxStyle.Exclamation, "OnConnection-Call OnStartupComplete")
                ERRflag = True
            End Try

            PrintLog("Connect", "OnConnection - Ende")

        Catch exp As Exception
            MsgBox("Fehler in Event OnConnection aufgetreten" & vbCrLf & _
            exp.ToString, MsgBoxStyle.Critical, "Pelvetor OutlookAddIn")
            ERRflag = True
        End Try

    End Sub
#End Region


#Region "AddIn-Events"


    ''' <summary>
    ''' Runs for every item Outlook sends. xItem is late-bound, so its members are resolved at run
    ''' time and any failure falls into the empty Catch. xCancel is never set, so sending is never
    ''' stopped.
    ''' </summary>
    Private Sub PelvetorAddIn_Send(ByVal xItem As Object, ByRef xCancel As Boolean) Handles applicationObject.ItemSend

        Trace.WriteLine("AddIn-Send")

        Try
            ' Only mail items are touched; meeting requests and other item classes pass through
            ' unchanged.
            If xItem.class = Microsoft.Office.Interop.Outlook.OlObjectClass.olMail Then
                Trace.WriteLine("AddIn-Send: " & xItem.subject & " | " & xItem.Mileage & " | " & xItem.BillingInformation)

                ' Contains is case-sensitive and Or evaluates both sides. For example,
                ' BillingInformation "task done" matches, so Mileage and BillingInformation are
                ' both emptied before sending, while "Done" does not match and both fields go out
                ' unchanged.
                If xItem.BillingInformation.contains("done") Or
                    xItem.BillingInformation.contains("abgelehnt") Then
                    If xItem.Mileage <> "" Then
                        xItem.Mileage = ""
                    End If
                    xItem.BillingInformation = ""
                End If
            End If
        Catch exp As Exception
        End Try


    End Sub


#End Region

End Class
