' Keeps the Pelvetor database in step with Outlook appointments and tasks that the user deletes,
' and provides the connection, logging and mail-direction helpers for that work. When such an item
' lands in Deleted Items, its BillingInformation is parsed as a firm number and a record number.
' SwitchPelvetorDB then opens the main and firm databases for that firm, the matching record is
' removed, and ClosePelvetorDB closes the shared connections on both the normal and the
' failed-switch paths. ConnectPelvetorDB does the same setup, but it takes the firm from the
' registry and may first ask for the program folder. The methods share globals such as ERRflag,
' PathDB, gCnn, gCnnM, gFirma and FirmaAktuell, and once ERRflag is set, deletion handling,
' connecting and logging all stop.
Imports Extensibility
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports System.Reflection
Imports ValneRex
Imports system.Diagnostics

Imports VELLENIA
Imports GBO

Partial Public Class Connect
    Implements IDTExtensibility2

#Region "Deleteditems_ItemAdd"
    ''' <summary>
    ''' Runs for each item added to the deleted-items folder. Only appointments and tasks are
    ''' handled, and other classes fall through to the empty Else. Item is late-bound, so Subject
    ''' and BillingInformation are resolved at run time.
    ''' </summary>
    Private Sub Deleteditems_ItemAdd(ByVal Item As Object) Handles DeletedItems.ItemAdd

        Dim billinginf() As String
        Dim billinginfL As Int64
        Dim billinginfA As Int64

        Dim billinginfT() As String
        Dim billinginfTL As Int64
        Dim billinginfTA As Int64
        Dim ErrString As String

        Trace.WriteLine("DeletedItems_ItemAdd")
        ' Once SwitchPelvetorDB has disabled the add-in, deleted items are no longer
        ' processed.
        If ERRflag = True Then
            Exit Sub
        End If

        If Item.class = Outlook.OlObjectClass.olAppointment Then
            '' ===========================================================================================
            '' Item löschen
            Trace.WriteLine("DeletedItems_ItemAdd_Calendar")
            Trace.WriteLine(Item.Subject)
            Trace.WriteLine(Item.Billinginformation)

            Try
                ' BillingInformation is expected as "firm|record"; for example, "3|1207" gives
                ' billinginfL = 3 and billinginfA = 1207. If the property is Nothing, Split
                ' throws, the exception is only traced, and billinginf stays Nothing, which the
                ' next check catches.
                billinginf = Item.BillingInformation.Split("|")
            Catch ex As Exception
                Trace.WriteLine(ex.ToString)
            End Try

            If billinginf Is Nothing Then
                Exit Sub
            End If

            ' Values such as "3" or "3|1207|x" give one or three parts and are ignored, so only
            ' exactly two numeric parts reach the database.
            If billinginf.Length <> 2 Then
                Exit Sub
            End If
            If Not IsNumeric(billinginf(0)) OrElse Not IsNumeric(billinginf(1)) Then Exit Sub
            billinginfL = CLng(billinginf(0))
            billinginfA = CLng(billinginf(1))

            ' Leerer Termin kann nicht geloescht werden
            If billinginfA = 0 Then Exit Sub

            Call PrintLog("-------", "--------------------------------------------------------")
            Call PrintLog("Termin ", Now.ToShortTimeString & " | " & Now.ToShortDateString)
            Call PrintLog("Termin ", "Pelvetor: " & Item.BillingInformation & " - löschen")

            Try
                ' The firm number from the item chooses which firm database SwitchPelvetorDB
                ' opens. Both a False result and an exception jump to ExitSub, so the shared
                ' connections are still closed.
                If SwitchPelvetorDB(billinginfL) = False Then
                    Call PrintLog("Termin", "-- Exit: DB-Switch failed")
                    GoTo ExitSub
                End If

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                Call PrintLog("Termin", "* Except on DB-Switch - " & ex.ToString)
                GoTo ExitSub

            End Try

            ' Runs only after a successful switch, against the firm database now held in the
            ' shared connection, using the record number from the item.
            Call A_BO.Geschäftsfall_löschen(billinginfA, 0)

ExitSub:
            Call ClosePelvetorDB("Termin")

            Call PrintLog("Termin", "Ende")

        ElseIf Item.class = Outlook.OlObjectClass.olTask Then
            '' ===========================================================================================
            '' Item löschen
            Trace.WriteLine("DeletedItems_ItemAdd_Taskitem")

            Try
                ' Uses the same "firm|record" format as appointments, parsed into the T variables.
                ' A missing or malformed value ends the handler without logging.
                billinginfT = Item.BillingInformation.Split("|")
            Catch ex As Exception
                Trace.WriteLine(ex.ToString)
            End Try

            If billinginfT Is Nothing Then
                Exit Sub
            End If

            If billinginfT.Length <> 2 Then
                Exit Sub
            End If
            If Not IsNumeric(billinginfT(0)) OrElse Not IsNumeric(billinginfT(1)) Then Exit Sub
            billinginfTL = CLng(billinginfT(0))
            billinginfTA = CLng(billinginfT(1))

            ' Leere Aufgabe kann nicht geloescht werden
            If billinginfTA = 0 Then Exit Sub

            Call PrintLog("-------", "--------------------------------------------------------")
            Call PrintLog("Aufgabe", Now.ToShortTimeString & " | " & Now.ToShortDateString)
            Call PrintLog("Aufgabe", "Pelvetor: " & Item.BillingInformation & " - löschen")

            Try
                ' The inner Try blocks report their own errors and jump to ExitSubT. The outer
                ' Catch only logs a failure for anything that escapes them, and execution then
                ' still continues to ExitSubT.
                Try
                    If SwitchPelvetorDB(billinginfTL) = False Then
                        Call PrintLog("Aufgabe", "-- Exit: DB-Switch failed")
                        GoTo ExitSubT
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                    Call PrintLog("Aufgabe", "* Except on DB-Switch - " & ex.ToString)
                    GoTo ExitSubT
                End Try

                Try
                    Dim JED As New WIEDERVORLAGE
                    ' Read_WIEDERVORLAGE replaces JED with the record for the task's number.
                    ' Nothing means there is no such record, which is treated as nothing to delete
                    ' rather than as an error.
                    JED = JED.Read_WIEDERVORLAGE(billinginfTA)
                    If Not (JED Is Nothing) Then
                        ' A False result is logged and skips straight to closing.
                        If JED.Delete_WIEDERVORLAGE_OL(JED) = False Then
                            Call PrintLog("Aufgabe", "* Error bei Delete_Wiedervorlage")
                            GoTo ExitSubT
                        End If
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: delete WIEDERVORLAGE...")
                    Call PrintLog("Aufgabe", "* Except on Deleting WIEDERVORLAGE- " & ex.ToString)
                    GoTo ExitSubT
                End Try

            Catch ex1 As Exception
                Call PrintLog("Aufgabe", "Pelvetor: FAILED")
            End Try

ExitSubT:
            Call ClosePelvetorDB("Aufgabe")

            Call PrintLog("Aufgabe", "Ende")

        Else

        End If

    End Sub
#End Region

#Region "ConnectPelvetorDB"
    ''' <summary>
    ''' Connects for the firm last used according to the registry. It returns True only when the
    ''' firm database is open, and when ERRflag is set it does nothing and returns the default
    ''' False.
    ''' </summary>
    Private Function ConnectPelvetorDB() As Boolean

        If ERRflag = True Then

        Else

            ' Without a stored path the user picks the program folder once. It is saved under
            ' HKCU\Software\Pelvetor\OutlookAddIn for later sessions.
            If PathDB = "" Then
                ' FD.ErgPath holds the folder the user chose, and an empty value is treated as
                ' cancel.
                Dim FD As New FolderBrowser_show
                PathDB = FD.ErgPath
                If PathDB = "" Then
                    MsgBox("Pelvetor-Verarbeitung wurde abgebrochen.", MsgBoxStyle.Information, "Abbruch durch Benutzer")
                    Return False
                End If

                ' With an XML main database there is no PelvetorMain.mdb to check.
                If gMainDbType <> "XML" Then
                    gDBM = PathDB & "\PelvetorMain.mdb"
                    If FileExists(gDBM) = False Then
                        MsgBox("Datenbank »PelvetorMain.mdb« im Verzeichnis " & PathDB & " nicht gefunden.", MsgBoxStyle.OkOnly, "Datenbankfehler")
                        Return False
                    End If
                End If

                Try
                    ' Only reached when the folder was chosen in this call. On a registry error
                    ' the function returns the default False, while PathDB keeps the chosen folder
                    ' in memory.
                    Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", True)

                    regKey.SetValue("PathDB", PathDB)
                Catch ex As Exception
                    MsgBox(ex.ToString & "(" & ex.HelpLink & ")", MsgBoxStyle.Exclamation, "Error: Write registry ...")
                    Exit Function
                End Try

            End If

            gPath = PathDB

            If gMainDbType <> "XML" Then
                gDBM = PathDB & "\PelvetorMain.mdb"

                ' gibt es die MAIN-DB
                Dim cnM As New dbConnectionM
                ' The open state is read from the shared gCnnM, not from cnM.
                cnM.Connect(gDBM, 1)
                If gCnnM.State <> ConnectionState.Open Then
                    MsgBox("Datenbank »PelvetorMain.mdb« konnte nicht geöffnet werden" _
                           & vbCrLf & vbCrLf & "ConnectionString:" & gCnnM.ConnectionString, MsgBoxStyle.OkOnly, "Datenbankfehler")
                    Return False
                End If
            End If

            ' in die entsprechende DB einsteigen

            ' Datenverzeichnis anlegen (falls noch nicht vorhanden)
            CreateDirectory(gUserApplPath)

            ' User-Verzeichnis initialisieren
            InitApp()

            ' These are defaults that the registry values below may replace: the Windows user name
            ' and firm 1.
            gWinUser = System.Environment.UserName
            gFirma = 1

            'LAST FIRM
            Dim regKeyF As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
            ' A missing Pelvetor key is created with LastFirma = 1.
            If regKeyF Is Nothing Then
                Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor").Close()
                regKeyF = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
                regKeyF.SetValue("LastFirma", "1")
            End If

            Dim sFR As String
            Try
                ' If LastFirma is missing, GetValue returns Nothing and ToString throws, and a
                ' non-numeric value makes CLng throw. Both errors are swallowed, so gFirma stays
                ' 1.
                sFR = regKeyF.GetValue("LastFirma").ToString
                gFirma = CLng(sFR)
            Catch ex As Exception
            End Try
            If regKeyF IsNot Nothing Then regKeyF.Close()
            'LAST FIRM

            'LAST USER
            Dim regKeyU As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
            If regKeyU Is Nothing Then
                Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor").Close()
                regKeyU = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
                regKeyU.SetValue("LastUser", gWinUser)
            End If

            Dim sStr As String
            Try
                sStr = regKeyU.GetValue("LastUser").ToString
                gWinUser = sStr
            Catch ex As Exception
            End Try
            If regKeyU IsNot Nothing Then regKeyU.Close()
            'LAST USER

            Dim FIR As New FIRMA
            ' An unknown firm number comes back as Nothing and ends the connect with False.
            FIR = FIR.Read_FIRMA(gFirma)
            If FIR Is Nothing Then
                PrintLog("MailOut", "* Firma " & gFirma & " nicht gefunden.")
                Return False
            End If
            ' The firm's document and filing folders are kept in globals for later use.
            gDokPath = FIR.FIRdir_dokvl
            gFilePath = FIR.FIRdir_dokabl

            ' Datenbank oeffnen
            Dim anCNN As New dbConnection
            Try
                If FIR.FIRsql = "A" Then
                    gDB = FIR.FIRdir_db & "\Pelvetor.mdb"
                    anCNN.Connect(gDB, "A")
                Else
                    gDB = FIR.FIRdir_db
                    gSQLserver = FIR.FIRsqlsvr
                    anCNN.Connect(gDB, "S")
                End If

            Catch ex As Exception
                PrintLog("MailOut", "DB öffnen fehlgeschlagen: " & ex.ToString)
            End Try

            ' Connect errors are only logged, and whether the connection actually opened decides
            ' the result.
            If gCnn.State <> ConnectionState.Open Then
                MsgBox("Datenbank »Pelvetor« konnte nicht geöffnet werden" _
                       & vbCrLf & vbCrLf & "ConnectionString:" & gCnn.ConnectionString, MsgBoxStyle.OkOnly, "Datenbankfehler")
                Return False
            End If

            ' Code tables, add-in defaults and the app user are loaded only when the firm changes.
            ' For example, a first connect to firm 2 loads them and sets FirmaAktuell = 2, a
            ' second connect to firm 2 skips this block, and a switch to firm 1 reloads them.
            If FirmaAktuell <> gFirma Then
                A_BO.InitCodetabelle("OutlookAddIn")
                Parameter.Standardwerte_AddIn()
                A_BO.InitAppUser("")
                FirmaAktuell = gFirma

                ' MailSig is taken from the user loaded by InitAppUser, so it follows each firm
                ' change.
                MailSig = A_BO.gUSR.USRmailsig
            End If

            Return True

        End If

    End Function
#End Region

#Region "SwitchPelvetorDB"
    ''' <summary>
    ''' Works like ConnectPelvetorDB, but the firm comes from nFirma and the program folder must
    ''' already be in PathDB, so it never prompts. Earlier connections are closed and disposed
    ''' first, and errors there are ignored so the switch always goes ahead.
    ''' </summary>
    Private Function SwitchPelvetorDB(ByVal nFirma As Int64) As Boolean

        Try
            gCnn.Close()
            gCnnM.Close()
            gCnn.Dispose()
            gCnnM.Dispose()
        Catch
        End Try

        Dim regKeyP As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
        If regKeyP IsNot Nothing Then regKeyP.Close()

        ' Without a program folder the add-in turns itself off: ERRflag stops later deletions,
        ' connects and log writes.
        If PathDB = "" Then
            MsgBox("FEHLER: Pelvetor-Programmverzeichnis nicht festgelegt." & vbCrLf & "AddIn wurde deaktiviert.", MsgBoxStyle.Exclamation, "SwitchPelvetorDB")
            ERRflag = True
            Return False
        End If

        gPath = PathDB

        If gMainDbType <> "XML" Then

            gDBM = PathDB & "\PelvetorMain.mdb"

            ' gibt es die MAIN-DB
            Dim cnM As New dbConnectionM
            cnM.Connect(gDBM, 1)
            If gCnnM.State <> ConnectionState.Open Then
                MsgBox("Datenbank »PelvetorMain.mdb« konnte nicht geöffnet werden" _
                       & vbCrLf & vbCrLf & "ConnectionString:" & gCnnM.ConnectionString, MsgBoxStyle.OkOnly, "Datenbankfehler")
                Return False
            End If
        End If

        ' in die entsprechende DB einsteigen

        ' Datenverzeichnis anlegen (falls noch nicht vorhanden)
        CreateDirectory(gUserApplPath)

        ' User-Verzeichnis initialisieren
        InitApp()

        ' Keeps a user name set earlier, for example by ConnectPelvetorDB, and only falls back to
        ' the Windows user name when none is set.
        If gWinUser = "" Then gWinUser = System.Environment.UserName
        Dim regKeyU As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
        If regKeyU Is Nothing Then
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor").Close()
            regKeyU = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
            regKeyU.SetValue("LastUser", gWinUser)
        End If

        Dim sStr As String
        Try
            ' As in ConnectPelvetorDB, a missing LastUser value is swallowed and leaves gWinUser
            ' unchanged.
            sStr = regKeyU.GetValue("LastUser").ToString
            gWinUser = sStr
        Catch ex As Exception
        End Try
        If regKeyU IsNot Nothing Then regKeyU.Close()

        ' The firm number from the deleted item overrides the global firm, and the registry
        ' LastFirma value is not read here.
        gFirma = nFirma

        Dim FIR As New FIRMA
        Dim ok As Boolean
        FIR = FIR.Read_FIRMA(gFirma)
        If FIR Is Nothing Then
            PrintLog("MailOut", "* Firma " & gFirma & " nicht gefunden.")
            Return False
        End If
        gDokPath = FIR.FIRdir_dokvl
        gFilePath = FIR.FIRdir_dokabl

        ' Datenbank oeffnen
        Dim anCNN As New dbConnection
        Try
            ' "A" means an Access file Pelvetor.mdb in FIRdir_db. Any other value connects as
            ' "S" with FIRdir_db and the server from FIRsqlsvr.
            If FIR.FIRsql = "A" Then
                gDB = FIR.FIRdir_db & "\Pelvetor.mdb"
                anCNN.Connect(gDB, "A")
            Else
                gDB = FIR.FIRdir_db
                gSQLserver = FIR.FIRsqlsvr
                anCNN.Connect(gDB, "S")
            End If

        Catch ex As Exception
            PrintLog("MailOut", "DB öffnen fehlgeschlagen: " & ex.ToString)
        End Try

        ' As when connecting, the state of the shared connection, not the Try, decides success.
        If gCnn.State <> ConnectionState.Open Then
            MsgBox("Datenbank »Pelvetor.mdb« konnte nicht geöffnet werden" _
                   & vbCrLf & vbCrLf & "ConnectionString:" & gCnn.ConnectionString, MsgBoxStyle.OkOnly, "Datenbankfehler")
            Return False
        End If

        ' Uses the same firm-change rule as ConnectPelvetorDB, so handling items of different
        ' firms one after another reloads the code tables each time.
        If FirmaAktuell <> gFirma Then
            A_BO.InitCodetabelle("OutlookAddIn")
            Parameter.Standardwerte_AddIn()
            A_BO.InitAppUser("")
            FirmaAktuell = gFirma

            MailSig = A_BO.gUSR.USRmailsig
        End If

        Return True

    End Function
#End Region

#Region "ClosePelvetorDB"
    ''' <summary>
    ''' Closes both shared connections and swallows any error, so callers can use it on every exit
    ''' path. It sets no return value and therefore returns the default False.
    ''' </summary>
    Private Function ClosePelvetorDB(ByVal nFunction As String) As Boolean

        Try
            gCnn.Close()
            gCnnM.Close()
            gCnn.Dispose()
            gCnnM.Dispose()
        Catch
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Appends one line to the add-in log under gUserApplPath and also writes it to Trace. Each
    ''' line holds the long time with milliseconds and the user, padded to 40 characters, followed
    ''' by key and text separated by tabs; an empty key writes a single space instead. Once ERRflag
    ''' is set, nothing is written and the default False is returned.
    ''' </summary>
    Private Function PrintLog(ByVal lMsgKey As String, ByVal lMsgText As String) As Boolean
        Dim LogName As String
        Dim Stw As System.IO.StreamWriter
        Dim k As Long

        If ERRflag = True Then

        Else

            Trace.WriteLine(lMsgKey & vbTab & lMsgText)

            LogName = gUserApplPath & "\Pelvetor OutlookAddIn.log"

Start1:
            Try
                ' A missing file is created by the StreamWriter constructor, and an existing one
                ' is opened for appending.
                If Not System.IO.File.Exists(LogName) Then
                    Stw = New System.IO.StreamWriter(LogName)
                    If lMsgKey <> "" Then
                        Stw.WriteLine((Now.ToLongTimeString & ":" & Format(Now.Millisecond, "000") & " | " & gWinUser).PadRight(40) & vbTab & lMsgKey & vbTab & lMsgText)
                    Else
                        Stw.WriteLine(" ")
                    End If
                    Stw.Close()
                Else
                    Stw = System.IO.File.AppendText(LogName)
                    If lMsgKey <> "" Then
                        Stw.WriteLine((Now.ToLongTimeString & ":" & Format(Now.Millisecond, "000") & " | " & gWinUser).PadRight(40) & vbTab & lMsgKey & vbTab & lMsgText)
                    Else
                        Stw.WriteLine(" ")
                    End If
                    Stw.Close()
                End If
                PrintLog = True
            Catch ex As Exception
                ' When another process holds the file, detected by the German or English
                ' IOException text, it waits 200 ms and starts again. k counts the retries: it
                ' retries while k is 0 to 9, so there are at most 11 attempts and about 2 seconds
                ' of waiting before returning False.
                If (ex.ToString.StartsWith("System.IO.IOException: Der Prozess kann nicht auf die Datei") _
                            Or ex.ToString.StartsWith("System.IO.IOException: The process cannot access the file")) _
                            And k < 10 Then
                    System.Threading.Thread.Sleep(200)
                    k += 1
                    GoTo Start1
                Else
                    Trace.WriteLine(ex.ToString)
                    PrintLog = False
                End If
            End Try

        End If

    End Function

    ''' <summary>
    ''' Returns "IN" or "OUT" by trying tests in order: the parent folder is the inbox, the parent
    ''' folder is the sent folder, a receiver name or entry ID is set, and finally the header text.
    ''' Errors in each test are swallowed so the next test runs, and the last test falls back to
    ''' "OUT", also on error.
    ''' </summary>
    Private Function GetMailType(ByVal mItem As Outlook.MailItem) As String
        ' Ist die Mail ein eingehende oder eine gesendete?

        Try
            If mItem.Parent.EntryId = InboxEntryId Then
                Trace.WriteLine("GetMailType (Inbox) = IN = EntryId")
                Return "IN"
            End If
        Catch ex As Exception
        End Try

        Try
            If mItem.Parent.EntryId = SentEntryId Then
                Trace.WriteLine("GetMailType (Sent) = OUT = EntryId")
                Return "OUT"
            End If
        Catch ex As Exception
        End Try

        Try
            If mItem.ReceivedByName <> "" Then
                Trace.WriteLine("GetMailType (ReceivedByName) = IN = " & mItem.ReceivedByName)
                Return "IN"
            End If

            If mItem.ReceivedByEntryID <> "" Then
                Trace.WriteLine("GetMailType (ReceivedByName) = IN = " & mItem.ReceivedByEntryID)
                Return "IN"
            End If
        Catch ex As Exception
        End Try

        Try
            Dim PA As Microsoft.Office.Interop.Outlook.PropertyAccessor
            PA = mItem.PropertyAccessor
            ' The property is read as text, and any mail whose text contains "Received:" counts as
            ' incoming. A mail without it, or one whose property cannot be read, is treated as
            ' OUT.
            Dim strHeader As String = PA.GetProperty("http://schemas.microsoft.com/mapi/proptag/0x007D001E").ToString
            If strHeader.Contains("Received:") Then
                Trace.WriteLine("GetMailType (Header) = IN = " & strHeader)
                Return "IN"
            Else
                Trace.WriteLine("GetMailType (Header) = OUT = " & strHeader)
                Return "OUT"
            End If
        Catch ex As Exception
            Trace.WriteLine("GetMailType (Error) = OUT" & vbCrLf & ex.ToString)
            Return "OUT"
        End Try

    End Function

End Class
