' Runs a windowless, per-session phone dialer. Startup refuses a second copy in the same session,
' takes the last company and user from the registry and opens the main and company databases. It
' then sets up shared application state and opens the user's TAPI line, ending the process with
' End on any fatal failure. After startup, every *.cti XML file created in the user's temp folder
' is read: its Number is dialed, while a Name of "*EXIT*" or the line's close event shuts
' everything down. Settings come from pelvetor.conf beside the executable, with defaults when it
' cannot be read.
Imports System.IO
Imports Microsoft.Win32

Imports GBO
Imports VELLENIA
Imports GUI

''' <summary>
''' As an ApplicationContext without a main form, the message loop keeps running until TAPI_close
''' calls Application.Exit.
''' </summary>
Public Class TelefonMonitor
    Inherits ApplicationContext

    ''' <summary>
    ''' WithEvents routes the line's VBTAPI_Close event to TAPI_close; the field stays Nothing if
    ''' the line cannot be constructed.
    ''' </summary>
    Friend WithEvents cTAPI As VBTAPI
    ''' <summary>
    ''' Created with the instance but not enabled until the end of New, after stale .cti files are
    ''' removed.
    ''' </summary>
    Dim fileSWatch As New FileSystemWatcher

    ''' <summary>
    ''' Order matters: registry values feed the company lookup, the company record picks the
    ''' database, and the database must be open before the user's TAPI line is read.
    ''' </summary>
    Public Sub New()

        Try
            gTAPIextern = False

            ' The count includes this process, so 2 matching processes in session 1 means another
            ' copy is running; copies in other sessions are ignored.
            Dim instances As Integer = 0
            Dim allProcesses As Process() = Process.GetProcesses
            Dim currentProcess As Process = Process.GetCurrentProcess
            Trace.WriteLine("1: " + CStr(currentProcess.SessionId) + "|" & currentProcess.ProcessName)
            For Each item As Process In allProcesses

                Try
                Trace.WriteLine("2: " + CStr(item.SessionId) + "|" & item.ProcessName)
                If item.ProcessName = currentProcess.ProcessName And item.SessionId = currentProcess.SessionId Then
                    instances += 1
                End If
                Catch ex As InvalidOperationException
                    ' ended since GetProcesses: not counted
                End Try

            Next

            If instances > 1 Then
                MessageBox.Show("TorroTor ist bereits aktiv", "Programmstart", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
            End If

            LoadIcons()

            ' If the user's style file fails, it is copied from the startup folder for later
            ' starts and the startup copy is loaded now; failures are ignored so styling never
            ' blocks startup.
            Try
                Infragistics.Win.AppStyling.StyleManager.Load(gUserApplPath & "\Pelvetor.isl")
            Catch ex As Exception
                Try
                    FileCopy(System.Windows.Forms.Application.StartupPath & "\Pelvetor.isl", gUserApplPath & "\Pelvetor.isl")
                Catch
                End Try
                Try
                    Infragistics.Win.AppStyling.StyleManager.Load(System.Windows.Forms.Application.StartupPath & "\Pelvetor.isl")
                Catch
                End Try
            End Try

            ' OpenSubKey gives Nothing when the key is missing, so GetValue throws and the value
            ' stays unset; the check below then stops startup.
            Dim regKeyR = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", False)
            Try
                ' A non-numeric value makes CLng throw, leaving gFirma at its prior value.
                Dim s = regKeyR.GetValue("LastFirma").ToString()
                gFirma = CLng(s)
            Catch ex As Exception
            End Try

            regKeyR = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", False)
            Try
                gWinUser = regKeyR.GetValue("LastUser").ToString()
            Catch ex As Exception
            End Try

            If Len(gWinUser) = 0 Or gFirma = 0 Then
                MsgBox("Keine Anmeldeinformationen vorhanden - " & Chr(13) & Chr(10) & "Bitte zuerst Pelvetor starten", vbCritical, "TorroTor")
                End
            End If

            Dim sPgmDir = GetPgmPath()
            If Len(sPgmDir) = 0 Then
                sPgmDir = My.Application.Info.DirectoryPath.ToString()
            End If
            Trace.WriteLine("Programmpfad (original) = " & sPgmDir)
            ' Converting to UNC lets a mapped drive still yield the server name below.
            sPgmDir = Systemfunktionen.GetUNCPath(sPgmDir)
            Trace.WriteLine("Programmpfad (UNC) = " & sPgmDir)
            ' A UNC path split on "\" gives "", "", server, share, …, so for
            ' "\\srv01\apps\pelvetor" index 2 is "srv01".
            If sPgmDir.StartsWith("\\") Then
                gLicServer = sPgmDir.Split("\"c)(2)
            Else
                ' A local path such as "C:\apps" makes this machine the license server.
                gLicServer = Environment.MachineName
            End If
            Trace.WriteLine("Servername = " & gLicServer)

            gSQLprovider = GetSqlProvider()
            gMdbProvider = "Microsoft.Jet.OLEDB.4.0"

            Dim DBM As New dbConnectionM
            DBM.Connect(gDBM, 1)

            ' Unlike the company database below, the main database can be retried until it opens
            ' or the user cancels.
            Do While Not gCnnM.State = ConnectionState.Open
                If MessageBox.Show("Datenbank »PelvetorMain.mdb« konnte nicht geöffnet werden" & vbCrLf & vbCrLf & "ConnectionString:" & gCnnM.ConnectionString.Replace("Password=DB_PASSWORD_PLACEHOLDER", ""), "Datenbankfehler", MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning) <> DialogResult.Retry Then
                    End
                End If
                DBM.Connect(gDBM, 1)
            Loop

            Dim BOFirm As New GBO.FIRMA
            BOFirm = BOFirm.Read_FIRMA(gFirma)
            gDokPath = BOFirm.FIRdir_dokvl
            gFilePath = BOFirm.FIRdir_dokabl

            Dim DB As New dbConnection

            ' "A" opens Pelvetor.mdb in FIRdir_db; any other value connects through FIRsqlsvr.
            If BOFirm.FIRsql = "A" Then

                gDB = BOFirm.FIRdir_db & "\Pelvetor.mdb"
                gSQLserver = ""
                DB.Connect(gDB, "A")

            Else

                ' gDB holds FIRdir_db unchanged here, with the server taken separately from
                ' FIRsqlsvr.
                gDB = BOFirm.FIRdir_db
                gSQLserver = BOFirm.FIRsqlsvr
                DB.Connect(gDB, "S")
            End If

            ' Only one connect attempt is made, so a single failure ends the process.
            If Not gCnn.State = ConnectionState.Open Then
                MessageBox.Show("Datenbank »Pelvetor« konnte nicht geöffnet werden" & vbCrLf & vbCrLf & "ConnectionString:" & gCnn.ConnectionString.Replace("Password=DB_PASSWORD_PLACEHOLDER", ""), "Datenbankfehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End
            End If

            Trace.WriteLine("Directories erstellen")
            Dim SysDir As New DirectoryInfo(gUserApplPath)
            If SysDir Is Nothing Then
                Trace.WriteLine("Fehler bei GetDirectotyInfo für " & gUserApplPath)
            Else
                If Not SysDir.Exists Then
                    syFunktionen.CreateDirectory(gUserApplPath)
                    syFunktionen.CreateDirectory(gUserApplPath & "\temp")
                End If
            End If
            ' Repeated outside the check so temp also exists when the user folder already existed;
            ' the watcher path set later must exist.
            syFunktionen.CreateDirectory(gUserApplPath & "\temp")


            syFunktionen.InitApp()

            GBO.A_BO.InitCodetabelle("")
            A_BO.InitWährungsKurse()
            Parameter.Standardwerte_initialisieren()

            gWWWpath = GetWWWpfad()
            gOffice2019 = GetOffice2019()
            A_BO.InitAppUser("")

            ' Stays empty if the user record or its field cannot be read, which leads to the
            ' no-line message and exit.
            Dim tapiline As String = ""
            Try
                tapiline = A_BO.gUSR.USRtapiline

            Catch ex As Exception
            End Try

            Try
                If tapiline <> "" Then
                    cTAPI = New VBTAPI(tapiline)
                Else
                    MessageBox.Show("Für " & gWinUser & " ist keine TAPI-Leitung definiert", "Programmstart", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End If

            Catch ex As Exception
                MessageBox.Show("Fehler beim Zuordnen der TAPI-Leitung" & vbCrLf & ex.ToString, "Programmstart", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' cTAPI may still be Nothing if the constructor threw, so Closedown is guarded.
                Try
                    cTAPI.Closedown()
                    cTAPI = Nothing
                Catch
                End Try
                End
            End Try

            'alte 
            Try
                ' One Try covers the loop, so a locked file stops the cleanup and later files
                ' remain.
                Dim foundFiles As IEnumerable(Of String) = Directory.EnumerateFiles(gUserApplPath & "\temp", "*.cti")
                For Each foundFile As String In foundFiles
                    File.Delete(foundFile)
                Next

            Catch ex As Exception
            End Try

            ' Without a SynchronizingObject the watcher raises events on thread-pool threads, so
            ' TAPI_call and any shutdown it triggers run off the UI thread.
            AddHandler fileSWatch.Created, Sub(senderObj As Object, fileSysArgs As FileSystemEventArgs) TAPI_call(senderObj, fileSysArgs)
            fileSWatch.Path = gUserApplPath & "\temp"
            fileSWatch.Filter = "*.cti"
            fileSWatch.NotifyFilter = IO.NotifyFilters.FileName Or IO.NotifyFilters.DirectoryName Or IO.NotifyFilters.LastWrite
            fileSWatch.IncludeSubdirectories = False
            ' Enabled last, once the folder is cleaned and the TAPI line is open.
            fileSWatch.EnableRaisingEvents = True


        Catch ex As Exception
            MessageBox.Show("TorroTor konnte nicht gestartet werden" & vbCrLf & ex.ToString, "Programmstart", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try


    End Sub

    ''' <summary>
    ''' Expects
    ''' &lt;TAPICALL&gt;&lt;Name&gt;…&lt;/Name&gt;&lt;Number&gt;…&lt;/Number&gt;&lt;/TAPICALL&gt;; a
    ''' missing element throws on Nothing, and any load or read failure returns without deleting the
    ''' file, so that call is dropped.
    ''' </summary>
    Private Sub TAPI_call(sender As Object, e As FileSystemEventArgs)

        Dim cName As String
        Dim cNummer As String

        Try

            Dim xDoc As New Xml.XmlDocument

            Dim bSuccess = False
            Try
                xDoc.Load(e.FullPath)
                cName = xDoc("TAPICALL")("Name").InnerText
                cNummer = xDoc("TAPICALL")("Number").InnerText

            Catch ex As Exception
                Exit Sub
            End Try

        Catch ex As Exception
            Exit Sub
        End Try

        ' The exit file is not deleted here; the cleanup at the next start removes it.
        If cName = "*EXIT*" Then
            TAPI_close()
        Else
            ' The call is logged before the file is deleted and the number dialed.
            A_BO.PelvetorLog(">  " & Trim(GBO.Programmoptionen.PARTAP.x2) & " " & cNummer, "TAPI")

            Try
                ' A failed delete is only traced; the number is still dialed.
                File.Delete(e.FullPath)
            Catch ex As Exception
                Trace.WriteLine(ex.ToString)
            End Try

            Systemfunktionen.TAPI3_wählen(GBO.Programmoptionen.PARTAP.x2, cNummer)
        End If

    End Sub
    ''' <summary>
    ''' Reached from the close event or from an exit file. The watcher stops first so no new files
    ''' arrive during shutdown, and each close is wrapped so one failure does not skip the rest.
    ''' </summary>
    Private Sub TAPI_close() Handles cTAPI.VBTAPI_Close

        fileSWatch.EnableRaisingEvents = False
        fileSWatch.Dispose()

        Try
            cTAPI.Closedown()
        Catch ex As Exception
        End Try

        Try
            gCnn.Close()
        Catch ex As Exception
        End Try

        Try
            gCnnM.Close()
        Catch ex As Exception
        End Try
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Returns an empty string for a missing file or element or an empty value; New then falls back
    ''' to the executable's folder.
    ''' </summary>
    Private Function GetPgmPath() As String

        Dim sPath As String

        Try

            Dim xDoc As New Xml.XmlDocument()
            Try
                xDoc.Load(Application.StartupPath & "\pelvetor.conf")
                Dim xPath As String = xDoc("CONFIG")("PgmPath").InnerText
                If Len(xPath) > 0 Then
                    sPath = xPath
                Else
                    sPath = ""
                End If
            Catch ex As Exception
                sPath = ""
            End Try

        Catch ex As Exception
            sPath = ""
        End Try

        Return sPath

    End Function

    ''' <summary>
    ''' Returns the element text as is, even when empty: &lt;SqlProvider&gt;&lt;/SqlProvider&gt;
    ''' yields "". "SQLOLEDB.1" is used only when the file or element cannot be read.
    ''' </summary>
    Private Function GetSqlProvider() As String

        Dim sProv As String
        Try
            Dim xDoc As New Xml.XmlDocument
            Dim xPath As String
            Try
                xDoc.Load(Application.StartupPath & "\pelvetor.conf")
                xPath = xDoc("CONFIG")("SqlProvider").InnerText
                Return xPath
            Catch ex As Exception
                sProv = "SQLOLEDB.1"
            End Try
        Catch
            sProv = "SQLOLEDB.1"
        End Try

        Return sProv

    End Function

    ''' <summary>
    ''' Bitmap(Type, String) looks up embedded resources relative to the type's namespace. A missing
    ''' resource throws into New's outer handler and ends startup.
    ''' </summary>
    Private Sub LoadIcons()

        Dim thisAssembly = Me.GetType()
        gIconKV = New System.Drawing.Bitmap(thisAssembly, "contract.png")
        gIconAR = New System.Drawing.Bitmap(thisAssembly, "form_red.png")
        gIconER = New System.Drawing.Bitmap(thisAssembly, "form_red.png")
        gIconERbc = New System.Drawing.Bitmap(thisAssembly, "form_yellow_barcode.png")
        gIconZF = New System.Drawing.Bitmap(thisAssembly, "form_green.png")
        gIconWV = New System.Drawing.Bitmap(thisAssembly, "contract.png")
        gIconNT = New System.Drawing.Bitmap(thisAssembly, "copy.png")
        gIconMG = New System.Drawing.Bitmap(thisAssembly, "flash.png")
        gIconPdf = New System.Drawing.Bitmap(thisAssembly, "icon_pdf.png")
        gIconExcel = New System.Drawing.Bitmap(thisAssembly, "icon_excel.png")
        gIconWord = New System.Drawing.Bitmap(thisAssembly, "icon_word.png")
        gIconImg = New System.Drawing.Bitmap(thisAssembly, "icon_img.png")
        gIconDocument = New System.Drawing.Bitmap(thisAssembly, "document.png")
        gIconMsg = New System.Drawing.Bitmap(thisAssembly, "icon_msg.png")
        gIconPhone = New System.Drawing.Bitmap(thisAssembly, "telephone.ico")
        gIconPin = New System.Drawing.Bitmap(thisAssembly, "icon_pin.png")
        gIconAtt = New System.Drawing.Bitmap(thisAssembly, "icon_att.png")
        Dim _MSize As System.Drawing.Size
        _MSize.Height = 48
        _MSize.Width = 48

        gIcon48.ImageSize = _MSize
        ' gIcon48 and gIcon16 add the same six kinds in the same order (pdf, excel, word, img,
        ' document, msg), so index 0–5 means the same kind in both lists.
        gIcon48.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_pdf48.png"), Image))
        gIcon48.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_excel48.png"), Image))
        gIcon48.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_word48.png"), Image))
        gIcon48.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_img48.png"), Image))
        gIcon48.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_document48.png"), Image))
        gIcon48.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_msg48.png"), Image))
        _MSize.Height = 16
        _MSize.Width = 16

        gIcon16.ImageSize = _MSize
        gIcon16.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_pdf.png"), Image))
        gIcon16.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_excel.png"), Image))
        gIcon16.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_word.png"), Image))
        gIcon16.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_img.png"), Image))
        gIcon16.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_document.png"), Image))
        gIcon16.Images.Add(CType(New System.Drawing.Bitmap(thisAssembly, "icon_msg.png"), Image))


    End Sub

    Private Function GetWWWpfad() As String

        Dim sPath As String
        Try
            Dim xDoc As New Xml.XmlDocument()
            Try
                xDoc.Load(Application.StartupPath & "\pelvetor.conf")
                Dim xPath As String = xDoc("CONFIG")("wwwPath").InnerText
                If Len(xPath) > 0 Then
                    xPath = xPath + gWinUser
                    sPath = xPath
                Else
                    sPath = gTempPath
                End If
            Catch ex As Exception
                sPath = gTempPath
            End Try

        Catch ex As Exception
            sPath = gTempPath
        End Try

        Return sPath

    End Function

    ''' <summary>
    ''' True unless the text is exactly "False", a case-sensitive match, so "false" or a missing
    ''' file or element gives True.
    ''' </summary>
    Private Function GetOffice2019() As Boolean

        Try

            Dim xDoc As New Xml.XmlDocument()
            Dim bOffice2019 = True
            Try
                xDoc.Load(Application.StartupPath & "\pelvetor.conf")
                Dim xX2019 As String = xDoc("CONFIG")("MultipleDragDrop").InnerText
                If xX2019 = "False" Then
                    bOffice2019 = False
                End If
                Return bOffice2019
            Catch ex As Exception
                Return True
            End Try

        Catch ex As Exception
            Return True
        End Try

    End Function


End Class

Module Start

    ''' <summary>
    ''' Windows Forms dialogs and COM-based components need a single-threaded apartment on the main
    ''' thread.
    ''' </summary>
    <STAThread>
    Sub Main()

        Call Application.EnableVisualStyles()
        ' Blocks until Application.Exit; if New calls End, the process stops before the loop
        ' starts.
        Application.Run(New TelefonMonitor())

    End Sub

End Module
