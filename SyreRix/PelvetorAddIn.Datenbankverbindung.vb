' Deletes the database records behind Outlook appointments and tasks that land in Deleted Items,
' and holds the connection handling and mail helpers used for that. A deleted item's
' BillingInformation carries "company|id". The handler parses it and calls SwitchPelvetorDB to
' open the main and company databases of that company. It then deletes the linked business case or
' resubmission record and closes through ClosePelvetorDB. ConnectPelvetorDB and SwitchPelvetorDB
' share one sequence: the main database unless the main store is XML, then InitApp, the user from
' the registry, the FIRMA row, and finally the company database in Access or server form. Both
' reload code tables, defaults and user only when the company differs from FirmaAktuell. All
' connections live in the shared fields gCnnM and gCnn, so one company is open at a time.
Imports Microsoft.Office.Tools.Outlook
Imports Microsoft.Office.Interop.Outlook
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Resources
Imports System.Reflection
Imports Microsoft.Office.Tools.Ribbon
Imports Microsoft.Win32
Imports GBO
Imports VELLENIA
Imports ValneRex
Imports CAO = GBO.A_BO

Partial Public NotInheritable Class PelvetorAddIn
    ''' <summary>
    ''' Runs for each item added to the DeletedItems folder. Appointments and tasks are handled, and
    ''' any other item class falls through the empty Else untouched. Item is Object, so every member
    ''' access below is late bound.
    ''' </summary>
    Private Sub Deleteditems_ItemAdd(ByVal Item As Object) Handles DeletedItems.ItemAdd
        Trace.WriteLine("DeletedItems_ItemAdd")
        ' ERRflag is set by SwitchPelvetorDB when no program directory is known, so once set,
        ' every later deleted item is ignored.
        If ERRflag Then Exit Sub

        ' ___ Termine löschen ----------------------------------------------------------------------
        If Item.class = Outlook.OlObjectClass.olAppointment Then
            Trace.WriteLine("DeletedItems_ItemAdd_Calendar")
            Trace.WriteLine(Item.Subject)
            Trace.WriteLine(Item.Billinginformation)

            ' aParam stays Nothing when BillingInformation is missing and the late-bound Split
            ' throws, which the Nothing check below turns into a silent exit.
            Dim aParam() As String
            Dim lPelvetorFirma As Long
            Dim lPelvetorBGFID As Long
            Try
                aParam = Item.BillingInformation.Split("|")
            Catch ex As Exception
                Trace.WriteLine(ex.ToString)
            End Try

            ' Example: "7|1532" gives company 7 and business case 1532. "7" or "7|1532|x" fails
            ' the length test, and "7|0" stops at the zero check.
            If aParam Is Nothing Then Exit Sub
            If aParam.Length <> 2 Then Exit Sub

            ' IsNumeric guards the implicit String-to-Long assignments below, which would
            ' otherwise throw InvalidCastException on text such as "abc".
            If Not IsNumeric(aParam(0)) OrElse Not IsNumeric(aParam(1)) Then Exit Sub
            lPelvetorFirma = aParam(0)
            lPelvetorBGFID = aParam(1)
            ' Every exit up to here happens before any log line or database switch, so nothing has
            ' to be closed.
            If lPelvetorBGFID = 0 Then Exit Sub

            Call PrintLog("-------", "--------------------------------------------------------")
            Call PrintLog("Termin ", Now.ToShortTimeString & " | " & Now.ToShortDateString)
            Call PrintLog("Termin ", ("Pelvetor: " & Item.BillingInformation & " - löschen"))

            Try
                ' SwitchPelvetorDB closes the current connections and opens those of the item's
                ' company. A failure still jumps to the label, so ClosePelvetorDB runs on every
                ' path after this point.
                If SwitchPelvetorDB(lPelvetorFirma) = False Then
                    Call PrintLog("Termin", "-- Exit: DB-Switch failed")
                    GoTo Erledigung_Termin
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                Call PrintLog("Termin", "* Except on DB-Switch - " & ex.ToString)
                GoTo Erledigung_Termin
            End Try

            ' Reached only after SwitchPelvetorDB returned True, so the open company database is
            ' the one for lPelvetorFirma. An exception thrown here is not caught inside this
            ' handler.
            Call A_BO.Geschäftsfall_löschen(lPelvetorBGFID, 0)

' Both a failed switch and a switch exception jump here, so the connections opened or left
' half-open by the switch are closed.
Erledigung_Termin:
            ' ___ Erledigung --- Close DBs
            Call ClosePelvetorDB("Termin")
            Call PrintLog("Termin", "Ende")


            ' ___ Wiedervorlagen löschen --------------------------------------------------
        ElseIf Item.class = Outlook.OlObjectClass.olTask Then
            ' Same parsing rules as for appointments, but the second part is the WIEDERVORLAGE id;
            ' "4|0" exits before any database work.
            Trace.WriteLine("DeletedItems_ItemAdd_Taskitem")
            Dim aParam() As String
            Dim lPelvetorFirma As Long
            Dim lPelvetorWVID As Long
            Try
                aParam = Item.BillingInformation.Split("|")
            Catch ex As Exception
                Trace.WriteLine(ex.ToString)
            End Try

            If aParam Is Nothing Then Exit Sub
            If aParam.Length <> 2 Then Exit Sub

            If Not IsNumeric(aParam(0)) OrElse Not IsNumeric(aParam(1)) Then Exit Sub
            lPelvetorFirma = aParam(0)
            lPelvetorWVID = aParam(1)
            If lPelvetorWVID = 0 Then Exit Sub

            Call PrintLog("-------", "--------------------------------------------------------")
            Call PrintLog("Aufgabe", Now.ToShortTimeString & " | " & Now.ToShortDateString)
            Call PrintLog("Aufgabe", ("Pelvetor: " & Item.BillingInformation & " - löschen"))
            ' The outer Try only logs a general failure. The inner blocks leave through GoTo or
            ' Exit Try, so the code after it, including the close, still runs.
            Try
                Try
                    If SwitchPelvetorDB(lPelvetorFirma) = False Then
                        Call PrintLog("Aufgabe", "-- Exit: DB-Switch failed")
                        GoTo Erledigung_Aufgabe
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                    Call PrintLog("Aufgabe", "* Except on DB-Switch - " & ex.ToString)
                    GoTo Erledigung_Aufgabe
                End Try

                ' ___ delete WIEDERVORLAGE
                Try
                    ' Read_WIEDERVORLAGE is called on a fresh instance and replaces it with the
                    ' result. A record that no longer exists yields Nothing and is skipped without
                    ' a log line.
                    Dim myWV As New GBO.WIEDERVORLAGE
                    myWV = myWV.Read_WIEDERVORLAGE(lPelvetorWVID)
                    If Not myWV Is Nothing Then
                        ' A False result from the delete is only logged. The task is already in
                        ' Deleted Items either way.
                        If Not myWV.Delete_WIEDERVORLAGE_OL(myWV) Then
                            Call PrintLog("Aufgabe", "* Error bei Delete_Wiedervorlage")
                            Exit Try
                        End If
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: delete WIEDERVORLAGE...")
                    Call PrintLog("Aufgabe", "* Except on Deleting WIEDERVORLAGE- " & ex.ToString)
                    Exit Try
                End Try

            Catch ex As Exception
                Call PrintLog("Aufgabe", "Pelvetor: FAILED")
            End Try

' Label target for a failed database switch; reached as well after the delete block completes
' normally.
Erledigung_Aufgabe:
            ' ___ Erledigung --- Close DBs
            Call ClosePelvetorDB("Aufgabe")
            Call PrintLog("Aufgabe", "Ende")


            ' ___ delete an other class --------------------------------------------------
        Else
        End If

    End Sub


    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ___ Pelvetor Datenbank connect
    Private Function ConnectPelvetorDB() As Boolean
        ' With ERRflag set, Exit Function returns the default False without touching any
        ' connection.
        If ERRflag Then Exit Function

        '___ PathDB ermitteln
        If PathDB = "" Then
            ' The folder dialog fills ErgPath; an empty result counts as a user cancel.
            Dim frmF As New FolderBrowser_show
            PathDB = frmF.ErgPath
            If PathDB = "" Then
                MsgBox("Pelvetor-Verarbeitung wurde abgebrochen.", MsgBoxStyle.Information, "Abbruch durch Benutzer")
                Return False
            End If
            ' The main file is checked inside the chosen folder before the path is stored in the
            ' registry.
            syKonstanten.gDBM = PathDB & "\PelvetorMain.mdb"
            If syFunktionen.FileExists(syKonstanten.gDBM) = False Then
                MsgBox("Datenbank »PelvetorMain.mdb« im Verzeichnis " & PathDB & " nicht gefunden.", MsgBoxStyle.OkOnly, "Datenbankfehler")
                Return False
            End If
            ' If the OutlookAddIn key is absent, OpenSubKey returns Nothing and SetValue throws.
            ' The message is shown and the function returns False, but PathDB keeps the chosen
            ' folder, so the next call skips the dialog.
            Try '*** Write registry
                Dim regKey As Microsoft.Win32.RegistryKey
                regKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", True)
                regKey.SetValue("PathDB", PathDB)
            Catch ex As Exception
                MsgBox(ex.ToString & "(" & ex.HelpLink & ")", MsgBoxStyle.Exclamation, "Error: Write registry ...")
                Exit Function
            End Try
        End If

        '___ Datenbank-Main öffnen
        syKonstanten.gPath = PathDB
        ' With an XML main store, PelvetorMain.mdb is neither checked nor opened.
        If syKonstanten.gMainDbType <> "XML" Then
            ' Recomputed here because the dialog branch above runs only when PathDB was empty.
            syKonstanten.gDBM = PathDB & "\PelvetorMain.mdb"
            If syFunktionen.FileExists(syKonstanten.gDBM) = False Then Return False
            Dim cnnDBMain As New dbConnectionM
            ' Connect is expected to fill syKonstanten.gCnnM; the check reads that shared field,
            ' not the local cnnDBMain.
            cnnDBMain.Connect(syKonstanten.gDBM, 1)
            If syKonstanten.gCnnM.State <> ConnectionState.Open Then
                MsgBox("Datenbank »PelvetorMain.mdb« konnte nicht geöffnet werden" & vbNewLine & vbNewLine &
                       "ConnectionString:" & syKonstanten.gCnnM.ConnectionString,
                       MsgBoxStyle.OkOnly, "Datenbankfehler")
                Return False
            End If
        End If

        ' ___ Pelvetor-Initialisierung
        syFunktionen.CreateDirectory(syKonstanten.gUserApplPath)
        ' InitApp runs after gPath is set and the main database, if any, is open.
        syFunktionen.InitApp()

        ' ___ User und Firma festlegen------------------------------------------------------
        syKonstanten.gWinUser = Environment.UserName
        ' Company 1 is the fallback when LastFirma is missing or cannot be converted; for example
        ' "abc" makes CLng throw and leaves 1.
        syKonstanten.gFirma = 1

        '///Firma aus Registry lesen, um User zu bestimmen
        Dim regFirma As Microsoft.Win32.RegistryKey
        Dim regValue As String
        Dim regUser As Microsoft.Win32.RegistryKey
        Dim regUsrValue As String
        ' A missing Software\Pelvetor key is created with LastFirma "1", so a first run always
        ' starts with company 1.
        regFirma = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
        If regFirma Is Nothing Then
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor").Close()
            regFirma = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
            regFirma.SetValue("LastFirma", "1")
        End If
        Try
            regValue = regFirma.GetValue("LastFirma").ToString
            syKonstanten.gFirma = CLng(regValue)
        Catch ex As Exception

        End Try
        If regFirma IsNot Nothing Then regFirma.Close()

        '///User aus Registry lesen oder in Registry schreiben
        regUser = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
        If regUser Is Nothing Then
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor").Close()
            regUser = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
            regUser.SetValue("LastUser", syKonstanten.gWinUser)
        End If
        Try
            regUsrValue = regUser.GetValue("LastUser").ToString
            syKonstanten.gWinUser = regUsrValue
        Catch ex As Exception

        End Try
        If regUser IsNot Nothing Then regUser.Close()

        Dim myFirma As New GBO.FIRMA
        ' An unknown company returns False with the main database still open.
        myFirma = myFirma.Read_FIRMA(syKonstanten.gFirma)
        If myFirma Is Nothing Then
            Call PrintLog("MailOut", "* Firma " & gFirma & " nicht gefunden.")
            Return False
        End If
        syKonstanten.gDokPath = myFirma.FIRdir_dokvl
        syKonstanten.gFilePath = myFirma.FIRdir_dokabl

        ' ___ Datenbank-Pelvetor öffnen
        Dim cnnDB As New dbConnection
        Try
            ' "A" means an Access file Pelvetor.mdb in FIRdir_db. Any other value passes FIRdir_db
            ' unchanged together with server FIRsqlsvr.
            If myFirma.FIRsql = "A" Then
                syKonstanten.gDB = myFirma.FIRdir_db & "\Pelvetor.mdb"
                ' "A" builds an Access path to Pelvetor.mdb. Every other FIRsql value is treated
                ' as a server database named by FIRdir_db on server FIRsqlsvr.
                cnnDB.Connect(syKonstanten.gDB, "A")
            Else
                syKonstanten.gDB = myFirma.FIRdir_db
                syKonstanten.gSQLserver = myFirma.FIRsqlsvr

                cnnDB.Connect(syKonstanten.gDB, "S")
            End If
        Catch ex As Exception
            ' A connect exception is only logged; whether the open succeeded is decided by the
            ' gCnn state check below.
            Call PrintLog("MailOut", "DB öffnen fehlgeschlagen: " & ex.ToString)
        End Try

        If syKonstanten.gCnn.State <> ConnectionState.Open Then
            MsgBox("Datenbank »Pelvetor« konnte nicht geöffnet werden" & vbNewLine & vbNewLine &
               "ConnectionString:" & syKonstanten.gCnn.ConnectionString,
               MsgBoxStyle.OkOnly, "Datenbankfehler")
            Return False
        End If

        ' ___ Änderungen PELVETOR Main Datenbank -------------------------------------
        If FirmaAktuell <> syKonstanten.gFirma Then
            GBO.A_BO.InitCodetabelle("OutlookAddIn")
            GBO.Parameter.Standardwerte_AddIn()

            GBO.A_BO.InitAppUser("")
            FirmaAktuell = syKonstanten.gFirma
            MailSig = GBO.A_BO.gUSR.USRmailsig
        End If


        ' True means gCnn, and gCnnM unless the main store is XML, are open for
        ' syKonstanten.gFirma.
        Return True

    End Function

    '***
    Private Function SwitchPelvetorDB(ByVal nFirma As Long) As Boolean
        ' Errors are ignored so this also works when the connections are already closed or
        ' disposed, e.g. after ClosePelvetorDB.
        Try
            gCnn.Close()
            gCnn.Dispose()

            If syKonstanten.gMainDbType <> "XML" Then
                gCnnM.Close()
                gCnnM.Dispose()
            End If
        Catch
        End Try

        Dim regOutAddInKey As Microsoft.Win32.RegistryKey
        regOutAddInKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
        If regOutAddInKey IsNot Nothing Then regOutAddInKey.Close()
        ' ___ Datenbank-Main öffnen
        If PathDB = "" Then
            ' Setting ERRflag makes the deleted-items handler and ConnectPelvetorDB return at once
            ' for as long as it stays set.
            MsgBox("FEHLER: Pelvetor-Programmverzeichnis nicht festgelegt." & vbNewLine &
                   "AddIn wurde deaktiviert.", MsgBoxStyle.Exclamation, "SwitchPelvetorDB")
            ERRflag = True
            Return False
        End If
        syKonstanten.gPath = PathDB

        If syKonstanten.gMainDbType <> "XML" Then
            ' Unlike ConnectPelvetorDB there is no file check here; a missing main file shows up
            ' only through the gCnnM state.
            syKonstanten.gDBM = PathDB & "\PelvetorMain.mdb"
            Dim cnnDBMain As New dbConnectionM
            cnnDBMain.Connect(syKonstanten.gDBM, 1)
            If syKonstanten.gCnnM.State <> ConnectionState.Open Then
                MsgBox("Datenbank »PelvetorMain.mdb« konnte nicht geöffnet werden" & vbNewLine & vbNewLine &
                       "ConnectionString:" & syKonstanten.gCnnM.ConnectionString,
                       MsgBoxStyle.OkOnly, "Datenbankfehler")
                Return False
            End If

        End If

        ' ___ Pelvetor-Initialisierung
        syFunktionen.CreateDirectory(syKonstanten.gUserApplPath)
        syFunktionen.InitApp()
        ' A user name set by an earlier connect is kept as the starting value; only an empty name
        ' falls back to the Windows user.
        If syKonstanten.gWinUser = "" Then syKonstanten.gWinUser = Environment.UserName

        Dim regUser As Microsoft.Win32.RegistryKey
        Dim regUsrValue As String
        regUser = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
        If regUser Is Nothing Then
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor").Close()
            regUser = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
            regUser.SetValue("LastUser", syKonstanten.gWinUser)
        End If
        Try
            regUsrValue = regUser.GetValue("LastUser").ToString
            syKonstanten.gWinUser = regUsrValue
        Catch ex As Exception

        End Try
        If regUser IsNot Nothing Then regUser.Close()

        ' ___ User und Firma festlegen------------------------------------------------------
        syKonstanten.gFirma = nFirma

        Dim myFirma As New GBO.FIRMA
        myFirma = myFirma.Read_FIRMA(syKonstanten.gFirma)
        ' An unknown company number fails here, before any Pelvetor database is opened.
        If myFirma Is Nothing Then
            Call PrintLog("MailOut", "* Firma " & gFirma & " nicht gefunden.")
            Return False
        End If
        syKonstanten.gDokPath = myFirma.FIRdir_dokvl
        syKonstanten.gFilePath = myFirma.FIRdir_dokabl

        ' ___ Datenbank-Pelvetor öffnen
        Dim cnnDB As New dbConnection
        Try
            If myFirma.FIRsql = "A" Then
                syKonstanten.gDB = myFirma.FIRdir_db & "\Pelvetor.mdb"
                cnnDB.Connect(syKonstanten.gDB, "A")
            Else
                syKonstanten.gDB = myFirma.FIRdir_db
                syKonstanten.gSQLserver = myFirma.FIRsqlsvr

                cnnDB.Connect(syKonstanten.gDB, "S")
            End If
        Catch ex As Exception
            Call PrintLog("MailOut", "DB öffnen fehlgeschlagen: " & ex.ToString)
        End Try
        ' Same open check as in ConnectPelvetorDB. After a failure gCnn is left in whatever state
        ' Connect produced, and ClosePelvetorDB handles that.
        If syKonstanten.gCnn.State <> ConnectionState.Open Then
            MsgBox("Datenbank »Pelvetor.mdb« konnte nicht geöffnet werden" & vbNewLine & vbNewLine &
                   "ConnectionString:" & syKonstanten.gCnn.ConnectionString,
                   MsgBoxStyle.OkOnly, "Datenbankfehler")
            Return False
        End If

        ' ___ Änderungen PELVETOR Main Datenbank -------------------------------------
        If FirmaAktuell <> syKonstanten.gFirma Then
            GBO.A_BO.InitCodetabelle("OutlookAddIn")
            GBO.Parameter.Standardwerte_AddIn()

            GBO.A_BO.InitAppUser("")
            FirmaAktuell = syKonstanten.gFirma
            MailSig = GBO.A_BO.gUSR.USRmailsig
        End If

        Return True

    End Function

    '***
    Private Function ClosePelvetorDB(ByVal nFunction As String) As Boolean
        ' ___ DB close ___
        Try
            ' Errors are swallowed so the close can follow a failed or partial switch, where a
            ' connection may never have opened.
            gCnn.Close()
            gCnn.Dispose()
            If syKonstanten.gMainDbType <> "XML" Then
                gCnnM.Close()
                gCnnM.Dispose()
            End If
        Catch
        End Try
    End Function

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ___ Ermittelt, ob es sich um ein IN- oder OUT-Mail handelt
    '***
    Private Function GetMailType(ByVal mItem As Outlook.MailItem) As String

        ' The tests run from most to least reliable: parent folder id against the Inbox and Sent
        ' ids, then the recipient fields, then the mail header. Each test has its own Try, so a
        ' failing one falls through to the next.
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
            ' A received mail carries its recipient name or entry id, while a mail composed
            ' locally leaves both empty.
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
            Dim myPropertyAccessor As Outlook.PropertyAccessor
            Dim myMailHeader As String
            myPropertyAccessor = mItem.PropertyAccessor
            ' The header text is read as a string; only mail that passed through transport
            ' contains "Received:" lines.
            myMailHeader = myPropertyAccessor.GetProperty("http://schemas.microsoft.com/mapi/proptag/0x007D001E").ToString
            If myMailHeader.Contains("Received:") Then
                Trace.WriteLine("GetMailType (Header) = IN = " & myMailHeader)
                Return "IN"
            Else
                Trace.WriteLine("GetMailType (Header) = OUT = " & myMailHeader)
                Return "OUT"
            End If
        Catch ex As Exception
            ' Any failure to read the header, such as a draft without one, counts as outgoing.
            Trace.WriteLine("GetMailType (Error) = OUT")
            Return "OUT"
        End Try

    End Function



    Public Function GetMailItemId(ByVal olMailItem As Outlook.MailItem) As String

        ' 0x300B0102 is the mail's own search key, which stays the same when the mail is moved,
        ' so a moved mail finds its EMLLOG row again. Exceptions from GetProperty reach the caller.
        Const PR_STORE_ENTRYID As String = _
            "http://schemas.microsoft.com/mapi/proptag/0x300B0102"
        Dim myPropertyAccessor As Outlook.PropertyAccessor
        Dim myByteArray() As Byte

        myPropertyAccessor = olMailItem.PropertyAccessor
        myByteArray = _
            DirectCast(myPropertyAccessor.GetProperty _
            (PR_STORE_ENTRYID), Byte())
        ' BinaryToString turns the byte array into a hex string, so the id can be stored and
        ' compared as text.
        Return myPropertyAccessor.BinaryToString(myByteArray)

    End Function

    '***
    Public Function GetParentFolderId(ByVal olMailItem As Outlook.MailItem) As String
        ' Works like GetMailItemId with the property named by this constant; exceptions from
        ' GetProperty also reach the caller.
        Const PR_PARENT_ENTRYID As String = _
        "http://schemas.microsoft.com/mapi/proptag/0x0E090102"
        Dim myPropertyAccessor As Outlook.PropertyAccessor
        Dim myByteArray() As Byte

        myPropertyAccessor = olMailItem.PropertyAccessor
        myByteArray = _
            DirectCast(myPropertyAccessor.GetProperty _
            (PR_PARENT_ENTRYID), Byte())
        Return myPropertyAccessor.BinaryToString(myByteArray)

    End Function


    '--- end of Class

End Class
