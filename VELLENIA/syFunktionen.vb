' Collects shared helpers for the application: UI appearance setup, opening or printing documents
' through the shell, file and folder checks, Outlook task and appointment handling through
' late-bound COM, database error reporting and record-number allocation, file-name building,
' amount-to-words conversion, and binding Word or Excel templates to mail-merge data. Many file
' helpers try the given path first and then retry with gFilePath replaced by gFilePath2, so both
' global roots must be set before they are called. The Outlook task and appointment routines
' attach to a running instance or create one, log on to the MAPI namespace, do their work, log
' off, release their COM references and force a garbage collection. State is shared through
' globals such as gInstalledPrinters, gMousePosX/Y and gOutlookVersion, which these methods read
' or overwrite.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports OleDb
Imports System.Text
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.IO
Imports System.Threading


Partial Public Class syFunktionen
    ''' <summary>
    ''' Character class used by All_Numeric_Regex; IsNumeric treats a match anywhere in the input as
    ''' proof that the text is not numeric.
    ''' </summary>
    Private Const ALL_NUMERIC_PATTERN = "[a-z|A-Z]"

    ''' <summary>
    ''' Win32 entry point that makes the named printer the user's default. Because SetLastError is
    ''' on, the cause of a False result can be read with Marshal.GetLastWin32Error. The empty body
    ''' is required: the runtime binds the call to the DLL export.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("winspool.drv",
       CharSet:=System.Runtime.InteropServices.CharSet.Auto,
       SetLastError:=True)>
    Public Shared Function SetDefaultPrinter(ByVal Name As String) As Boolean
    End Function


    ''' <summary>
    ''' Built once per process and reused by every IsNumeric call, so the pattern is not parsed
    ''' again on each call.
    ''' </summary>
    Private Shared ReadOnly All_Numeric_Regex As Regex = New Regex(ALL_NUMERIC_PATTERN)

    ''' <summary>
    ''' Fills the shared appearance globals for disabled controls, headers, footers, tabs, tab
    ''' client areas and grid headers and rows. Code that uses these globals sees the values only
    ''' after this has run. Most colours come from SystemColors, so the look follows the Windows
    ''' colour scheme. It is declared as a Function but assigns no result, so callers receive
    ''' Nothing.
    ''' </summary>
    Public Shared Function InitApp()
        gAppDisabled.BackColorDisabled = System.Drawing.Color.FromArgb(&HF0, &HF0, &HF0)
        gAppDisabled.ForeColorDisabled = System.Drawing.Color.Black
        gAppDisabled.BorderColor = System.Drawing.Color.Transparent

        gAppHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        gAppHeader.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        gAppHeader.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal

        gAppBottom.BackColor = System.Drawing.SystemColors.InactiveCaption
        gAppBottom.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        gAppBottom.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal

        gAppTab.BackColor = System.Drawing.SystemColors.InactiveCaption
        gAppTab.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        gAppTab.BorderAlpha = Infragistics.Win.Alpha.Transparent
        gAppTab.BorderColor = System.Drawing.Color.Transparent

        gAppTabActiv.BackColor = System.Drawing.SystemColors.InactiveCaption
        gAppTabActiv.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        gAppTabActiv.BorderAlpha = Infragistics.Win.Alpha.Transparent
        gAppTabActiv.BorderColor = System.Drawing.Color.Transparent

        gAppTabClient.BackColor = System.Drawing.SystemColors.ActiveCaption
        gAppTabClient.BackColor2 = System.Drawing.SystemColors.Window
        gAppTabClient.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        gAppTabClient.BorderAlpha = Infragistics.Win.Alpha.Transparent
        gAppTabClient.BorderColor = System.Drawing.Color.Transparent

        gappGridHdr.BackColor = System.Drawing.SystemColors.Highlight
        gappGridHdr.BackColor2 = System.Drawing.SystemColors.Window
        gappGridHdr.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        gappGridHdr.FontData.Name = "Verdana"

        gappGridRow.BackColor = System.Drawing.SystemColors.ControlLight
    End Function

    ''' <summary>
    ''' Opens or prints a document through P_OpenFileE and turns a failing shell result into a
    ''' message box. A result above 32 counts as success and ends the function at once. Any other
    ''' value selects one of the listed texts, and unlisted codes fall to the generic text. The
    ''' return value is never assigned, so callers get 0 and the outcome is visible only through the
    ''' dialog.
    ''' </summary>
    Public Shared Function P_OpenFile(ByRef DocName As String, ByRef View As String) As Integer
        Dim rc As Integer
        Dim x As String

        ' DocName and View are passed on ByRef, but P_OpenFileE does not change them.
        rc = P_OpenFileE(DocName, View)
        If rc > 32 Then
            Exit Function
        End If
        Select Case rc
            Case 2
                MsgBox("Datei   '" & DocName & "'   nicht gefunden", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 3
                MsgBox("Verzeichnis   '" & DocName & "'   nicht gefunden", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 5
                MsgBox("Access denied", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 8
                MsgBox("Out of Memory", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 32
                MsgBox("DLL nicht gefunden", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 26
                MsgBox("A sharing violation occurred", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 27
                MsgBox("Incomplete or invalid file association", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 28
                MsgBox("DDE Time Out", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 29
                MsgBox("DDE transaction failed", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 30
                MsgBox("DDE busy", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 31
                MsgBox("No association for file extension", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case 11
                MsgBox("Invalid EXE File or error in EXE-image", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
            Case Else
                MsgBox("Unknown error", MsgBoxStyle.OkOnly, "Fehler in Programmausführung")
        End Select

    End Function

    ''' <summary>
    ''' Asks the shell to open (View = VIEW) or print (View = PRINT) DocName, with the desktop
    ''' window as owner. If the first attempt returns 32 or less, it retries once with the gFilePath
    ''' part of the path replaced by gFilePath2 and returns the result of that second attempt. Any
    ''' other View value shows a message and returns 0, because rc was never set.
    ''' </summary>
    Public Shared Function P_OpenFileE(ByRef DocName As String, ByRef View As String) As Integer

        Dim rc As Integer

        Dim hwnd As Integer
        hwnd = syKonstanten.GetDesktopWindow()

        If View = "VIEW" Then
            rc = syKonstanten.shellexecute(hwnd, "Open", DocName, "", "", 1)
            System.Diagnostics.Trace.WriteLine(String.Format("P_OpenFileE {0} rc = {1}", DocName, rc))
            If rc > 32 Then
                Return rc
            End If

            ' If DocName does not contain gFilePath, Replace leaves it unchanged, so the same path
            ' is simply tried a second time.
            rc = syKonstanten.shellexecute(hwnd, "Open", DocName.Replace(syKonstanten.gFilePath, syKonstanten.gFilePath2), "", "", 1)
            System.Diagnostics.Trace.WriteLine(String.Format("P_OpenFileE {0} rc = {1}", DocName, rc))
        ElseIf View = "PRINT" Then
            rc = syKonstanten.shellexecute(hwnd, "Print", DocName, "", "", 1)
            If rc > 32 Then
                Return rc
            End If
            rc = syKonstanten.shellexecute(hwnd, "Print", DocName.Replace(syKonstanten.gFilePath, syKonstanten.gFilePath2), "", "", 1)
        Else
            MsgBox("VIEW/PRINT-Parameter undefiniert", , )
        End If

        Return rc

    End Function

    'Escapes NULL values returned from the database to eliminate the need
    'to create complex logic and additional instructions
    ' for NULL values.
    Public Shared Function CheckDBNull(ByVal obj As Object, Optional ByVal ObjectType As syKonstanten.enumObjectType = enumObjectType.StrType) As Object

        'default return value for a DBNull
        Dim objReturnValue As Object = obj

        ' Only DBNull is mapped; Nothing and ordinary values pass through unchanged. Example: a
        ' DBNull column read with IntType becomes 0, with DateType it becomes Nothing, and with
        ' the default StrType it becomes an empty string.
        If IsDBNull(obj) Then
            'return a value based on an expected .NET object Type
            If ObjectType = enumObjectType.StrType Then
                objReturnValue = ""
            ElseIf ObjectType = enumObjectType.DecType Then
                ' DecType yields a Double zero, not a Decimal, so callers that need a Decimal must
                ' convert the result.
                objReturnValue = CDbl(0)
            ElseIf ObjectType = enumObjectType.IntType Then
                objReturnValue = CInt(0)
            ElseIf ObjectType = enumObjectType.DblType Then
                objReturnValue = CDbl(0)
            ElseIf ObjectType = enumObjectType.DateType Then
                objReturnValue = Nothing
            ElseIf ObjectType = enumObjectType.BoolType Then
                objReturnValue = False
            End If
        End If

        'return the value of the DBNull
        Return objReturnValue

    End Function

    ''' <summary>
    ''' Optimistic-concurrency check. It returns False and warns when nDate1 holds a real timestamp
    ''' that differs from nDate2, which the message describes as the record having changed in the
    ''' meantime. It returns True otherwise.
    ''' </summary>
    Public Shared Function CheckAEDA(ByVal nDate1 As Date, ByVal nDate2 As Date) As Boolean
        Dim errormsg As String

        On Error GoTo err_handler

        ' An nDate1 equal to the time-only zero value, or not later than the 1900 cut-off, counts
        ' as unset and never blocks the save. Example: a valid nDate1 and an nDate2 one second
        ' later give False.
        If nDate1 <> CDate("00:00:00") And nDate1 > CDate("1900-01-01") And nDate1 <> nDate2 Then
            ' When the process has no interactive desktop, no dialog is shown and the conflict is
            ' only written to the trace.
            If Environment.UserInteractive Then
                errormsg &= "Datensatz wurde zwischenzeitlich geändert!" & vbCrLf
                errormsg &= "Datensatz kann nicht gespeichert werden." & vbCrLf
                MsgBox(errormsg, MsgBoxStyle.Critical, "Fehler bei Update Datensatz")
            Else
                Trace.WriteLine("CheckAEDA " & nDate1 & " " & nDate2)
            End If
            Return False
        End If
        Return True

' Any runtime error during the comparison is reported and then treated as a conflict (False).
err_handler:
        MsgBox(Err.Number & " " & ErrorToString, MsgBoxStyle.Critical, "Fehler in CheckAEDA")
        Return False

    End Function

    ''' <summary>
    ''' DirectoryInfo.Create also creates missing parent folders and does nothing if the folder
    ''' already exists, so True means the folder is there afterwards. Failures are written to the
    ''' trace, not shown to the user.
    ''' </summary>
    Public Shared Function CreateDirectory(ByVal FullPath As String) As Boolean
        Try
            Dim oDirectory As DirectoryInfo = New DirectoryInfo(FullPath)
            oDirectory.Create()
            Return True
        Catch ex As Exception
            Trace.WriteLine("Fehler bei CreateDirectory " & FullPath & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Creates one subfolder below ParentPath and returns False, without logging, on any exception
    ''' raised by the creation. The DirectoryInfo is built outside the Try, so a malformed
    ''' ParentPath raises to the caller.
    ''' </summary>
    Public Shared Function CreateSubDirectory(ByVal ParentPath As String, ByVal NewSubDirectory As String) As Boolean
        Dim oDirectory As DirectoryInfo = New DirectoryInfo(ParentPath)

        Try
            oDirectory.CreateSubdirectory(NewSubDirectory)
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Recursive defaults to True, so the folder is removed with all its contents. A missing folder
    ''' or a locked file inside it returns False.
    ''' </summary>
    Public Shared Function DeleteDirectory(ByVal FullPath As String, Optional ByVal Recursive As Boolean = True) As Boolean
        Dim oDirectory As DirectoryInfo = New DirectoryInfo(FullPath)

        Try
            oDirectory.Delete(Recursive)
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the file at the given path or, if it is not there, at the gFilePath2 variant. True
    ''' means one file was deleted. When neither exists, the function ends without a Return and
    ''' yields False, the same result as an exception.
    ''' </summary>
    Public Shared Function FileDelete(ByVal FileFullPath As String) As Boolean

        Try
            Dim oFile As FileInfo = New FileInfo(FileFullPath)
            If oFile.Exists Then
                oFile.Delete()
                Return True
            End If
            oFile = New FileInfo(FileFullPath.Replace(gFilePath, gFilePath2))
            If oFile.Exists Then
                oFile.Delete()
                Return True
            End If
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' True when the file exists at the given path or at its gFilePath2 variant. Path errors count
    ''' as not found.
    ''' </summary>
    Public Shared Function FileExists(ByVal FileFullPath As String) As Boolean

        Try
            Dim oFile As FileInfo = New FileInfo(FileFullPath)

            If oFile.Exists Then
                Return True
            End If
            oFile = New FileInfo(FileFullPath.Replace(gFilePath, gFilePath2))
            If oFile.Exists Then
                Return True
            End If
            Return False
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Works out which of the two locations actually holds the file. It returns the original path
    ''' if that exists, otherwise the gFilePath2 variant if that exists, otherwise the original path
    ''' unchanged. Example: with the file present only under gFilePath2, the rewritten path is
    ''' returned.
    ''' </summary>
    Public Shared Function xFilePath(ByVal FileFullPath As String) As String

        Try
            Dim oFile As FileInfo = New FileInfo(FileFullPath)

            If oFile.Exists Then
                Return FileFullPath
            End If
            oFile = New FileInfo(FileFullPath.Replace(gFilePath, gFilePath2))
            If oFile.Exists Then
                Return FileFullPath.Replace(gFilePath, gFilePath2)
            End If
            Return FileFullPath
        Catch
            Return FileFullPath
        End Try

    End Function
    ''' <summary>
    ''' Checks only the given path, with no gFilePath2 fallback. Opening with
    ''' OpenShare.LockReadWrite succeeds only when no other handle conflicts, so True means the file
    ''' exists and could be locked exclusively. The lock is released again at once.
    ''' </summary>
    Public Shared Function FileExistsExclusive(ByVal FileFullPath As String) As Boolean

        Try
            Dim oFile As FileInfo = New FileInfo(FileFullPath)

            If oFile.Exists Then
                Dim fileNumber As Int16
                Try
                    ' FreeFile supplies an unused VB file number. It is closed before returning,
                    ' so the number becomes free again.
                    fileNumber = FreeFile()
                    FileOpen(fileNumber, FileFullPath, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                    FileClose(fileNumber)
                    Return True
                Catch
                    Return False
                End Try
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when an exclusive open of an existing file fails. A file that is missing
    ''' at both locations returns False, the same as a free file.
    ''' </summary>
    Public Shared Function IsFileInUse(ByVal fullFilePath As String) As Boolean

        ' function to check whether a file is already open or 
        ' locked by another process before attempting to write, read or delete it
        ' source from https://stackoverflow.com/questions/25878927/how-to-check-if-the-file-exists-or-exist-with-opened-state
        Dim hFile As Integer

        hFile = FreeFile()  ' get a free file handle...

        ' The gFilePath2 variant is tested only when the original path does not exist.
        If IO.File.Exists(fullFilePath) Then
            Try
                Try
                    FileOpen(hFile, fullFilePath, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                Catch
                    Return True ' file is used by another process !!
                End Try
            Finally
                ' Closes the file number whether or not the open succeeded, so the exclusive lock
                ' is gone before the result reaches the caller.
                FileClose(hFile)
            End Try
        ElseIf IO.File.Exists(fullFilePath.Replace(gFilePath, gFilePath2)) Then
            Try
                Try
                    FileOpen(hFile, fullFilePath.Replace(gFilePath, gFilePath2), OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                Catch
                    Return True ' file is used by another process !!
                End Try
            Finally
                FileClose(hFile)
            End Try
        End If

        Return False  ' File free and accessible...
    End Function
    ''' <summary>
    ''' Loads an HTML signature file, inserts the salutation Anrede and makes relative image sources
    ''' absolute to the file's folder. If the literal placeholder Anrede is present, it is replaced.
    ''' Otherwise the salutation and two &lt;br&gt; are inserted before the first closing phrase
    ''' found, searching the phrases in the order shown. On any error a message is shown and
    ''' whatever s held so far is returned.
    ''' </summary>
    Public Shared Function SigFileRead(ByVal FileFullPath As String, ByVal Anrede As String) As String

        On Error GoTo err_handler

        Dim s As String
        Dim s1 As String
        Dim n As Integer


        Dim st As StreamReader
        ' The file is read with the system ANSI code page (Encoding.Default).
        st = New StreamReader(FileFullPath, System.Text.Encoding.Default)
        s1 = st.ReadToEnd
        st.Close()
        st = Nothing

        ' InStr is 1-based and the search is case-insensitive through LCase. n = 1 means the tag
        ' is already at the start, so only n > 1 cuts off the prefix, and Substring(n - 1) keeps
        ' the tag itself.
        n = InStr(LCase(s1), "<html>")
        If n > 1 Then
            s = s1.Substring(n - 1)
        Else
            s = s1
        End If

        n = InStr(s, "Anrede")
        If n > 0 Then
            ' Replaces every occurrence, case-sensitively.
            s = s.Replace("Anrede", Anrede)
        Else
            ' IndexOf is 0-based while Mid is 1-based, so Mid(s, 1, n) is exactly the text before
            ' the phrase and Mid(s, n + 1) starts at the phrase. Example: with the phrase at index
            ' 20, the salutation and line breaks go between the 20th and 21st characters. A phrase
            ' at index 0 is not used, because n must be above 0.
            n = s.ToUpper.IndexOf("MIT FREUNDLICHEN")
            If n > 0 Then
                s = Mid(s, 1, n) & Anrede & "<br><br>" & Mid(s, n + 1)
            Else
                n = s.ToUpper.IndexOf("MIT BESONDEREN GR")
                If n > 0 Then
                    s = Mid(s, 1, n) & Anrede & "<br><br>" & Mid(s, n + 1)
                Else
                    n = s.ToUpper.IndexOf("MIT BESTEN GR")
                    If n > 0 Then
                        s = Mid(s, 1, n) & Anrede & "<br><br>" & Mid(s, n + 1)
                    Else
                        ' Last fallback: the first 'MIT ' in upper case anywhere in the text,
                        ' which can also be the end of a longer word.
                        n = s.ToUpper.IndexOf("MIT ")
                        If n > 0 Then
                            s = Mid(s, 1, n) & Anrede & "<br><br>" & Mid(s, n + 1)
                        End If
                    End If
                End If
            End If
        End If

        ' Images mit vollem Pfad versorgen
        n = s.IndexOf("src=")
        ' Each src= not followed by cid: gets the signature's folder, up to and including the last
        ' backslash, inserted before its value. Example: in '<img src="a.png">', src= is at index
        ' 5, and Mid(s, 10, 1) is the quote. The first 10 characters, then the folder, then
        ' 'a.png">' are joined. The loop stops entirely at the first cid: source, and a src= at
        ' index 0 is never processed.
        Do While n > 0
            If Mid(s, n + 6, 4) <> "cid:" Then
                If Mid(s, n + 5, 1) = Chr(34) Then
                    s = Mid(s, 1, n + 5) & Mid(FileFullPath, 1, FileFullPath.LastIndexOf("\") + 1) & Mid(s, n + 6)
                Else
                    s = Mid(s, 1, n + 4) & Mid(FileFullPath, 1, FileFullPath.LastIndexOf("\") + 1) & Mid(s, n + 5)
                End If
                ' Searching from n + 1 moves past the attribute just handled.
                n = s.IndexOf("src=", n + 1)
            Else
                Exit Do
            End If
        Loop
        Trace.WriteLine(s)
        Return s

err_handler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FileRead")
        Return s

    End Function

    ''' <summary>
    ''' Uses the same loading and image-path rewriting as SigFileRead, but the signature replaces
    ''' every #Signatur# placeholder in nHTMLbody instead of receiving a salutation. If FileExists
    ''' finds the signature at neither location, the body is returned unchanged. A body without the
    ''' placeholder is returned with only its image paths rewritten.
    ''' </summary>
    Public Shared Function SigFileInsert(ByVal nHTMLbody As String, ByVal FileFullPath As String) As String

        On Error GoTo err_handler

        If Not syFunktionen.FileExists(FileFullPath) Then
            Return nHTMLbody
        End If

        Dim s As String
        Dim s1 As String
        Dim n As Integer


        Dim st As StreamReader
        st = New StreamReader(FileFullPath, System.Text.Encoding.Default)
        s1 = st.ReadToEnd
        st.Close()
        st = Nothing

        n = InStr(LCase(s1), "<html>")
        If n > 1 Then
            s = s1.Substring(n - 1)
        Else
            s = s1
        End If

        ' Insert-Holder in Body
        n = InStr(nHTMLbody, "#Signatur#")
        ' InStr returns 0 when the placeholder is absent. Replace substitutes every occurrence.
        If n > 0 Then
            s = nHTMLbody.Replace("#Signatur#", s)
        Else
            s = nHTMLbody
        End If

        ' Images mit vollem Pfad versorgen
        n = s.IndexOf("src=")
        ' Rewrites src attributes across the whole merged body, not only those from the signature,
        ' and always uses the signature file's folder.
        Do While n > 0
            If Mid(s, n + 6, 4) <> "cid:" Then
                If Mid(s, n + 5, 1) = Chr(34) Then
                    s = Mid(s, 1, n + 5) & Mid(FileFullPath, 1, FileFullPath.LastIndexOf("\") + 1) & Mid(s, n + 6)
                Else
                    s = Mid(s, 1, n + 4) & Mid(FileFullPath, 1, FileFullPath.LastIndexOf("\") + 1) & Mid(s, n + 5)
                End If
                n = s.IndexOf("src=", n + 1)
            Else
                Exit Do
            End If
        Loop
        Trace.WriteLine(s)
        Return s

err_handler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SigFileInsert")
        Return s

    End Function

    ''' <summary>
    ''' The DirectoryInfo constructor raises for malformed paths; a missing folder simply yields
    ''' False.
    ''' </summary>
    Public Shared Function FolderExists(ByVal FolderPath As String) As Boolean

        Dim oFolder As DirectoryInfo = New DirectoryInfo(FolderPath)
        Return oFolder.Exists

    End Function

    ''' <summary>
    ''' Tests for an Office application by opening its ProgID key under HKEY_CLASSES_ROOT, which
    ''' exists when that COM class is registered. Unknown enum values keep the Word ProgID. The key
    ''' is closed if it was opened. The result is a Boolean returned as Object, because no return
    ''' type is declared.
    ''' </summary>
    Public Shared Function isInstalled(ByVal App As MSApplications)
        Dim Pr As String = "Word.Application"
        Select Case App
            Case MSApplications.ACCESS
                Pr = "Access.Application"

            Case MSApplications.EXCEL
                Pr = "Excel.Application"

            Case MSApplications.WORD
                Pr = "Word.Application"
        End Select

        ' Open the desired sub-key
        Dim subKey As RegistryKey = Registry.ClassesRoot
        subKey = subKey.OpenSubKey(Pr)

        ' Read the "Default" value.
        Dim found As Boolean = Not (subKey Is Nothing)
        If found Then
            subKey.Close()
        End If
        Return found
    End Function

    ''' <summary>
    ''' Starts the program with the given arguments and blocks the calling thread until it exits.
    ''' Called on the UI thread, the window does not respond during that time. Start failures, such
    ''' as a missing executable, are shown with the full exception text.
    ''' </summary>
    Public Shared Sub ShellandWait(ByVal ProcessPath As String, Optional ByVal Arguments As String = "")

        ' Launch program and wait for it to finish


        Try

            ' Launch program
            Dim proc As Process
            proc = New Process()
            proc.StartInfo.FileName = ProcessPath
            proc.StartInfo.Arguments = Arguments
            proc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            proc.Start()


            ' Wait for process to finish
            proc.WaitForExit()


            ' CLEAN UP
            proc.Close()


        Catch ex As Exception
            MsgBox("Funktion konnte nicht ausgeführt werden: " & ProcessPath & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Starts the program and returns at once. Close only frees this Process object's resources and
    ''' does not end the started program.
    ''' </summary>
    Public Shared Sub ShellandNoWait(ByVal ProcessPath As String, ByVal Arguments As String)

        ' Launch program and do not wait for it to finish

        Try


            ' Launch program
            Dim proc As Process
            proc = New Process()
            proc.StartInfo.FileName = ProcessPath
            proc.StartInfo.Arguments = Arguments
            proc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            proc.Start()


            ' CLEAN UP
            proc.Close()


        Catch ex As Exception
            MsgBox("Could not start process " & ProcessPath, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Returns the primary screen's pixel size as text, for example '1920 X 1080'. Other monitors
    ''' are ignored.
    ''' </summary>
    Public Shared Function ScreenResolution() As String

        Dim resWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim resHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        Dim mycomputer As String
        Dim logondomain As String

        mycomputer = Environment.UserDomainName
        logondomain = Environment.CurrentDirectory

        Dim allScreensWidth As Integer = Screen.PrimaryScreen.Bounds.Width

        Return resWidth & " X " & resHeight

    End Function

    ''' <summary>
    ''' Hands a mailto: URI to the shell, so the default mail client opens a new message. The prefix
    ''' is added only when it is missing, checked case-insensitively. Example: address A, subject S
    ''' and body B give mailto:A?subject=S&amp;body=B; without a subject, the body follows '?'.
    ''' Subject and body are inserted as given. Returns False only when Process.Start throws.
    ''' </summary>
    Public Shared Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "") As Boolean

        OpenEmail = True
        Dim mailto As String
        mailto = EmailAddress

        If LCase(Left(mailto, 7)) <> "mailto:" Then
            mailto = "mailto:" & mailto
        End If
        If Subject <> "" Then
            mailto = mailto & "?subject=" & Subject
        End If
        If Body <> "" Then
            mailto = mailto & IIf(Subject = "", "?", "&")
            mailto = mailto & "body=" & Body

        End If

        Try
            System.Diagnostics.Process.Start(mailto)
        Catch
            OpenEmail = False
        End Try

    End Function

    ''' <summary>
    ''' Returns the message text of the newest entry in the event log whose display name equals
    ''' LogName. Entries are ordered oldest first, so index Count - 1 is the most recent. If no log
    ''' matches, the function ends without a Return and yields Nothing.
    ''' </summary>
    Public Shared Function LastLogEntry(Optional ByVal LogName As String = "Application") As String

        Dim ev As System.Diagnostics.EventLogEntry
        Dim elog As System.Diagnostics.EventLog
        Dim logs() As EventLog

        'Get a list of all event logs
        logs = System.Diagnostics.EventLog.GetEventLogs()

        'Loop through the list of logs until the requested log is found.

        For Each elog In logs
            If elog.LogDisplayName = LogName Then
                Exit For
            End If
        Next elog
        ' A For Each that runs to the end without Exit For leaves elog holding the last log
        ' enumerated, so the name has to be checked again here.
        If Not elog Is Nothing AndAlso elog.LogDisplayName = LogName Then
            Return elog.Entries.Item(elog.Entries.Count - 1).Message
        End If
    End Function

    ''' <summary>
    ''' Writes Entry to LogName under the source AppName and registers that source on first use.
    ''' Registering a source needs administrative rights. Any failure, including that one, returns
    ''' False instead of raising.
    ''' </summary>
    Public Shared Function WriteToEventLog(ByVal Entry As String, _
       Optional ByVal AppName As String = "VB.NET Application", _
       Optional ByVal EventType As EventLogEntryType = EventLogEntryType.Information, _
       Optional ByVal LogName As String = "Application") As Boolean


        Dim objEventLog As New EventLog()

        Try
            'Register the App as an Event Source
            If Not EventLog.SourceExists(AppName) Then

                EventLog.CreateEventSource(AppName, LogName)
            End If


            objEventLog.Source = AppName


            'WriteEntry is overloaded; this is one
            'of 10 ways to write the entry.
            objEventLog.WriteEntry(Entry, EventType)


            Return True
        Catch Ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Chooses the docking-layout file to load. The per-user copy under gUserApplPath wins over the
    ''' shared one in gPath\config, and an empty string means neither exists. FileExists also
    ''' accepts the gFilePath2 variant, but the path returned is always the one built here.
    ''' </summary>
    Public Shared Function DockMgrLayoutExists(ByVal File As String) As String
        Dim FileGCON As String
        Dim FileUserAppl As String

        FileGCON = gPath & "\config\" & File & ".dockmgr"
        FileUserAppl = gUserApplPath & "\" & File & ".dockmgr"

        If syFunktionen.FileExists(FileUserAppl) Then
            Return FileUserAppl
        End If
        If syFunktionen.FileExists(FileGCON) Then
            Return FileGCON
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Moves the global popup position left or up so that a 640 x 520 window fits on the primary
    ''' screen. Example: a screen width of 1920 and gMousePosX of 1500 give 1500 + 640 = 2140 &gt;
    ''' 1920, so X becomes 1280. Positions are never moved right or down.
    ''' </summary>
    Public Shared Sub CalcWindowPos()
        If gMousePosX + 640 > Screen.PrimaryScreen.Bounds.Size.Width Then
            gMousePosX = Screen.PrimaryScreen.Bounds.Size.Width - 640
        End If
        If gMousePosY + 520 > Screen.PrimaryScreen.Bounds.Size.Height Then
            gMousePosY = Screen.PrimaryScreen.Bounds.Size.Height - 520
        End If
    End Sub
    ''' <summary>
    ''' Same clamping for a window of nW x nH, keeping 40 extra pixels free at the bottom. Example:
    ''' screen height 1080, nH 600 and gMousePosY 500 give 500 + 600 + 40 = 1140 &gt; 1080, so Y
    ''' becomes 440.
    ''' </summary>
    Public Shared Sub CalcWindowPos(ByVal nH As Long, ByVal nW As Long)
        If gMousePosX + nW > Screen.PrimaryScreen.Bounds.Size.Width Then
            gMousePosX = Screen.PrimaryScreen.Bounds.Size.Width - nW
        End If
        If gMousePosY + nH + 40 > Screen.PrimaryScreen.Bounds.Size.Height Then
            gMousePosY = Screen.PrimaryScreen.Bounds.Size.Height - nH - 40
        End If
    End Sub
    ''' <summary>
    ''' Clamping for a fixed 735 x 788 window. On a screen shorter than 788 pixels, Y becomes
    ''' negative.
    ''' </summary>
    Public Shared Sub CalcWindowPos_DTL(ByVal x As Date)
        If gMousePosX + 735 > Screen.PrimaryScreen.Bounds.Size.Width Then
            gMousePosX = Screen.PrimaryScreen.Bounds.Size.Width - 735
        End If
        If gMousePosY + 788 > Screen.PrimaryScreen.Bounds.Size.Height Then
            gMousePosY = Screen.PrimaryScreen.Bounds.Size.Height - 788
        End If
    End Sub

    ''' <summary>
    ''' Returns the shared table of valid installed printers, sorted by name through its
    ''' DefaultView, and passes the default printer's name back through the ByRef argument. The
    ''' table is filled only while it still has no columns, so later calls return the cached rows
    ''' and printers added afterwards are not listed.
    ''' </summary>
    Public Shared Function GetPrinters(ByRef Defaultprinter As String) As DataTable

        '' Default Printer Test
        '
        Dim settings As New PrinterSettings()
        ' A new PrinterSettings refers to the default printer, so this must run before the loop
        ' below changes PrinterName. Without a valid default printer, Defaultprinter keeps the
        ' caller's value.
        If settings.IsDefaultPrinter Then
            Defaultprinter = settings.PrinterName
        End If
        '
        '' Instalierte Printer zusamenstellen
        '
        Dim sPrintername As String
        If gInstalledPrinters.Columns.Count = 0 Then
            gInstalledPrinters.Columns.Add("Printername", GetType(System.String))
            gInstalledPrinters.DefaultView.Sort = "Printername"
            For Each sPrintername In PrinterSettings.InstalledPrinters
                settings.PrinterName = sPrintername
                ' Printers that are listed but whose settings are not valid are left out.
                If settings.IsValid Then
                    Dim row As DataRow = gInstalledPrinters.NewRow()
                    row("Printername") = sPrintername
                    gInstalledPrinters.Rows.Add(row)
                End If
            Next
        End If

        Return gInstalledPrinters

    End Function
    ''' <summary>
    ''' Lists the TAPI addresses in a new table on each call: first one empty row, then one row per
    ''' address name. TAPI must be initialized before Addresses is read, and it is shut down
    ''' afterwards. The empty row also sorts first in the DefaultView.
    ''' </summary>
    Public Shared Function GetTAPIlines() As DataTable
        Dim tapi As New TAPI3Lib.TAPI
        tapi.Initialize()

        Dim settings As New PrinterSettings()

        Dim sPrintername As String
        Dim gAnlagen As New DataTable()
        gAnlagen.Columns.Add("Tapiline", GetType(System.String))
        gAnlagen.DefaultView.Sort = "Tapiline"
        Dim row As DataRow = gAnlagen.NewRow()
        row("Tapiline") = ""
        gAnlagen.Rows.Add(row)

        Dim addr As TAPI3Lib.ITAddress

        Dim enum1 As TAPI3Lib.ITCollection = tapi.Addresses
        For Each addr In enum1
            row = gAnlagen.NewRow()
            row("Tapiline") = addr.AddressName
            gAnlagen.Rows.Add(row)
        Next

        tapi.Shutdown()
        tapi = Nothing

        Return gAnlagen
    End Function
    ''' <summary>
    ''' Checks whether Outlook is running by attaching to an existing instance; no new instance is
    ''' started. On success, the version string is stored in gOutlookVersion and the local COM
    ''' reference is released, so Outlook can still close normally. With nQuiet set, the not-running
    ''' case returns False without a dialog.
    ''' </summary>
    Public Shared Function CHeckOutlook(Optional nQuiet As Boolean = False) As Boolean
        Dim objOutlook

        Try
            ' GetObject without a path fails when no instance is registered as running. The
            ' exception is swallowed and objOutlook stays Nothing.
            objOutlook = GetObject(, "Outlook.Application")
        Catch
        End Try

        ' If we still don't have a reference to Outlook, it must not be running.
        If objOutlook Is Nothing Then
            If Not nQuiet Then
                MsgBox("Für diese Funktion muss Outlook gestartet sein.", MsgBoxStyle.Critical, "Outlook nicht aktiv")
            End If
            Return False
        Else
            gOutlookVersion = objOutlook.Version

            ' Returns the version number of the active instance of Outlook, for example, 10.0

            ' Outlook needs to be released to prevent this code from prohibiting the application to quit 
            ' and leaving the Outlook process open.

            Try
                Marshal.ReleaseComObject(objOutlook)
            Catch
            End Try

            ' The calling application will need to release this object as well.
        End If
        objOutlook = Nothing

        Return True

    End Function

    Public Shared Function EmailSend(ByVal nControlFlag As String, ByVal nCreateGF As Boolean, ByVal nObject As Object, ByVal nGFnummer As Long, ByVal nProjektnr As Long, ByVal nEinheitennr As String,
                                     ByVal nSubject As String, ByVal nKlasse As String, ByVal nKategorie As String, ByVal nVertraulich As String, ByVal nAnrede As String,
                                     ByVal nFirstTo As String, ByVal nTO As String, ByVal nCC As String, ByVal nBCC As String,
                                     ByVal nAttachment As ArrayList, ByVal nKOP As String, ByVal nForwardMail As String)

        Return Nothing
    End Function


    ''' <summary>
    ''' Merges two HTML documents by copying the inner body of x directly after the opening &lt;body
    ''' ...&gt; tag of y. The content of x then comes first inside y's body, and y's head and styles
    ''' are kept. An empty x returns y and an empty y returns x. If either document has no usable
    ''' body tag, the two strings are simply concatenated. Example:
    ''' '&lt;html&gt;&lt;body&gt;A&lt;/body&gt;&lt;/html&gt;' and
    ''' '&lt;html&gt;&lt;body&gt;B&lt;/body&gt;&lt;/html&gt;' give
    ''' '&lt;html&gt;&lt;body&gt;AB&lt;/body&gt;&lt;/html&gt;'.
    ''' </summary>
    Private Shared Function HtmlMerge(ByVal x As String, ByVal y As String) As String
        Dim z As Long
        Dim z1 As Long
        Dim s As String

        If x = Nothing Or Len(x) = 0 Then
            Return y
        End If
        If y = Nothing Or Len(y) = 0 Then
            Return x
        End If

        Trace.WriteLine("-------------------------------------------------")
        ' The tag search is case-insensitive through ToUpper, and positions are 1-based InStr
        ' results. In the example, z = 7 and the closing '>' is at 12, so Mid(x, 13) starts at
        ' 'A'.
        z = InStr(x.ToUpper, "<BODY")
        If z <= 0 Then
            ' kein BODY-Tag in Mailbody1
            '     kein Error-Exit, da OUTLOOK nicht immer <BODY-Tag erzeugt
            Return x & y
        End If
        z1 = InStr(z, x, ">", CompareMethod.Text)
        If z1 <= 0 Then
            ' Ende von BODY-Tag wird nicht gefunden
            Return x & y
        End If
        s = Mid(x, z1 + 1)
        ' Cuts x's content at the first </body>; in the example this leaves 'A'.
        z = InStr(s.ToUpper, "</BODY>")
        If z <= 0 Then
            ' Ende von BODY-Tag wird nicht gefunden
            Return x & y
        End If
        s = Mid(s, 1, z - 1)
        Trace.WriteLine("Merge-1 : " & s)

        ' Mailbody2
        z = InStr(y.ToUpper, "<BODY")
        If z <= 0 Then
            ' kein BODY-Tag in Mailbody2
            Return x & y
        End If
        z1 = InStr(z, y, ">", CompareMethod.Text)
        Trace.WriteLine("Merge-3 : " & z1)
        If z1 <= 0 Then
            ' Ende von BODY-Tag wird nicht gefunden
            Return x & y
        End If

        Trace.WriteLine("-------------------------------------------------")
        Trace.WriteLine("ERGEBNIS=" & Mid(y, 1, z1) & s & Mid(y, z1 + 1))
        ' Mid(y, 1, z1) ends with the '>' of y's body tag, and Mid(y, z1 + 1) is y's original body
        ' plus the rest of the document.
        Return Mid(y, 1, z1) & s & Mid(y, z1 + 1)

    End Function

    ''' <summary>
    ''' Creates and saves an Outlook task dated nDate with the given subject and body. It returns
    ''' the task's EntryID, which UpdDelTaskItem later uses to find it. If GetObject throws, as it
    ''' does when Outlook is not running, it returns '' without starting Outlook. CreateObject is
    ''' reached only if GetObject returns Nothing without an error. Any other failure shows the
    ''' exception and returns ''.
    ''' </summary>
    Public Shared Function CreateTaskItem(ByVal nId As Long, ByVal nDate As Date,
                                     ByVal nSubject As String, ByVal nBody As String) As String

        Try
            Dim lID As String

            Dim objOutlook1
            Dim objNamespace1
            Dim objTaskItem

            Try
                objOutlook1 = GetObject(, "Outlook.Application")
            Catch ex As Exception
                Return ""
            End Try
            If objOutlook1 Is Nothing Then
                objOutlook1 = CreateObject("Outlook.Application")
            End If

            objNamespace1 = objOutlook1.GetNamespace("MAPI")
            objNamespace1.Logon()

            ' TypeID 3 = TaskItem
            objTaskItem = objOutlook1.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olTaskItem)
            With objTaskItem
                ' With gWVdoppelt set, BillingInformation carries firm|id, a key by which this
                ' task can be found again.
                If gWVdoppelt Then
                    .BillingInformation = gFirma & "|" & nId
                End If
                .Subject = nSubject
                ' Start and due date use only the date part of nDate; the time is dropped.
                .StartDate = nDate.Date
                .DueDate = nDate.Date
                If gWVOutlookReminder Then
                    .ReminderSet = True
                End If
                .Importance = 1
                .UnRead = False
                If gWVOutlookReminder Then
                    ' The date text and the 8:00 AM literal are joined into one string, which the
                    ' late-bound assignment converts to 08:00 on the task date.
                    .ReminderTime = nDate.Date & " " & #8:00:00 AM#
                End If
                .Body = nBody
            End With
            objTaskItem.Save()

            ' EntryID is read after Save, once the item has been stored.
            lID = objTaskItem.EntryID

            objNamespace1.Logoff()

            Try
                Marshal.ReleaseComObject(objTaskItem)
                Marshal.ReleaseComObject(objNamespace1)
                Marshal.ReleaseComObject(objOutlook1)
            Catch ex As Exception
            End Try

            ' Collect followed by WaitForPendingFinalizers lets any remaining runtime wrappers
            ' release their Outlook references before the method returns.
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()

            Return lID

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "CreateTaskItem")
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Changes the Outlook task whose EntryID is rTMN.TMNentryid. Mode A copies the done flag,
    ''' date, subject and text from rTMN and saves. Mode L clears BillingInformation, saves and
    ''' deletes the task. Any other mode, or an EntryID that cannot be found, changes nothing. rTMN
    ''' is late-bound, so it only needs the TMN members used here.
    ''' </summary>
    Public Shared Sub UpdDelTaskItem(ByVal rTMN As Object, ByVal nModus As String)

        Dim objOutlook1
        Dim objNamespace1
        Dim objTaskItem

        Dim o As Object

        Try
            Try
                objOutlook1 = GetObject(, "Outlook.Application")
            Catch ex As Exception
            End Try
            If objOutlook1 Is Nothing Then
                objOutlook1 = CreateObject("Outlook.Application")
            End If

            objNamespace1 = objOutlook1.GetNamespace("MAPI")
            objNamespace1.Logon()

            Try
                o = objNamespace1.GetItemFromID(rTMN.TMNentryid)
            Catch es As Exception
            End Try

            If Not IsNothing(o) Then
                If nModus = "A" Then
                    With o
                        .Complete = rTMN.TMNerledigt
                        ' StartDate is only ever moved earlier, so moving the due date before the
                        ' old start also pulls the start back.
                        If rTMN.TMNdatum < .StartDate Then
                            .Startdate = rTMN.TMNdatum
                        End If
                        .DueDate = rTMN.TMNdatum
                        .Subject = rTMN.TMNsubject
                        .Body = rTMN.TMNtext
                    End With
                    o.Save()
                End If
                If nModus = "L" Then
                    With o
                        ' The key is cleared and saved before Delete, so the deleted copy no
                        ' longer matches a BillingInformation search.
                        .Billinginformation = ""
                        .Save()
                        .Delete()
                    End With
                End If
            End If

            objNamespace1.Logoff()

            Try
                Marshal.ReleaseComObject(o)
                Marshal.ReleaseComObject(objNamespace1)
                Marshal.ReleaseComObject(objOutlook1)
            Catch ex As Exception
            End Try

            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "ChangeTaskItem")
        End Try

    End Sub

    ''' <summary>
    ''' Prepares a new Outlook appointment tagged with firm|nADNR|0 in BillingInformation and
    ''' displays it for the user to complete; nothing is saved here. Returns True unless an
    ''' exception occurs, which is then shown.
    ''' </summary>
    Public Shared Function CreateAppointmentItem(ByVal nADNR As Long, ByVal nSubject As String, ByVal nBody As String) As Boolean

        Dim objOutlook1
        Dim objNamespace1
        Dim objAppointmentItem

        Try
            Try
                objOutlook1 = GetObject(, "Outlook.Application")
            Catch ex As Exception
            End Try
            If objOutlook1 Is Nothing Then
                objOutlook1 = CreateObject("Outlook.Application")
            End If

            objNamespace1 = objOutlook1.GetNamespace("MAPI")
            objNamespace1.Logon()

            objAppointmentItem = objOutlook1.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olAppointmentItem)
            With objAppointmentItem
                .BillingInformation = gFirma & "|" & nADNR & "|0"
                .Subject = nSubject
                .Body = nBody
            End With
            objAppointmentItem.Display()

            objNamespace1.Logoff()

            Try
                Marshal.ReleaseComObject(objAppointmentItem)
                Marshal.ReleaseComObject(objNamespace1)
                Marshal.ReleaseComObject(objOutlook1)
            Catch ex As Exception
            End Try

            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()

            Return True

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "CreateAppointmentItem")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Deletes the calendar item whose BillingInformation equals firm|nGFnummer exactly. Items.Find
    ''' returns one match, so at most one item is deleted per call. No match is silent.
    ''' </summary>
    Public Shared Sub DeleteAppointmentItem(ByVal nGFnummer As Long)

        Dim objOutlook1
        Dim objNamespace1
        Dim objCalendarFolder
        Dim xCalendarItem
        Dim xId As String

        Try
            Try
                objOutlook1 = GetObject(, "Outlook.Application")
            Catch ex As Exception
                '' ignore error
            End Try
            If objOutlook1 Is Nothing Then
                objOutlook1 = CreateObject("Outlook.Application")
            End If

            objNamespace1 = objOutlook1.GetNamespace("MAPI")
            objNamespace1.Logon()

            objCalendarFolder = objNamespace1.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderCalendar)
            xId = gFirma & "|" & nGFnummer

            ' The filter value must be in double quotes, which Chr(34) supplies on both sides.
            xCalendarItem = objCalendarFolder.Items.Find("[BillingInformation] = " & Chr(34) & xId & Chr(34))

            If Not IsNothing(xCalendarItem) Then
                xCalendarItem.Delete()
            End If

            objNamespace1.Logoff()

            Try
                Marshal.ReleaseComObject(xCalendarItem)
                Marshal.ReleaseComObject(objCalendarFolder)
                Marshal.ReleaseComObject(objNamespace1)
                Marshal.ReleaseComObject(objOutlook1)
            Catch ex As Exception
            End Try

            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "DeleteAppointmentItem")
        End Try

    End Sub

    ''' <summary>
    ''' Builds an Access/Jet SQL date literal in month/day/year order with no zero padding,
    ''' independent of the current culture. Example: day 5 of month 3 gives '#3/5/', then the
    ''' four-digit year and '#'.
    ''' </summary>
    Public Shared Function DatumToString(ByVal Datum As Date) As String
        Dim nDate As String
        nDate = "#" & Datum.Month & "/" & Datum.Day & "/" & Datum.Year & "#"
        Return nDate
    End Function


    ''' <summary>
    ''' Reports an OleDbException. Duplicate-key errors are recognised by the German Access index
    ''' message prefix or the PRIMARY KEY violation text; they show a short message and return
    ''' Nothing. For other errors, it lists every OleDbError with native code, SQL state and source,
    ''' plus the stack and the SQL. It then returns 7, or for SQL state 3218 the user's
    ''' Abort/Retry/Ignore choice.
    ''' </summary>
    Public Shared Function ShowDbError(ByVal OleDBex As OleDbException, ByVal nSqlString As String, ByVal nTable As String) As String
        Dim err As String
        Dim errLine As OleDbError

        ' Left(…, 100) must equal the whole German prefix exactly, so other wording or another
        ' language falls through to the general branch.
        If Left(OleDBex.Message, 100) = "Die von Ihnen vorgenommenen Änderungen an der Tabelle konnten nicht vorgenommen werden, da der Index" _
        Or InStr(OleDBex.Message, "Verletzung der PRIMARY KEY-Einschränkung") > 0 Then
            ' non fatal error message -
            Try
                MsgBox("Satz mit diesem Schlüssel ist bereits vorhanden", MsgBoxStyle.Critical, "Fehler bei INSERT in Tabelle " & nTable)
            Catch

            End Try
            Debug.WriteLine("DUPKEY: " & nSqlString)
            Return Nothing
        End If

        For Each errLine In OleDBex.Errors
            err &= errLine.Message & " (" & errLine.NativeError & " | " & errLine.SQLState & " | " & errLine.Source & ")" & vbCrLf
        Next errLine
        err &= vbCrLf & "Programmstack:" & vbCrLf & OleDBex.StackTrace
        err &= vbCrLf & vbCrLf & "SQL-String:" & vbCrLf & nSqlString
        Debug.WriteLine("SQL-Error: " & err)
        Try
            MsgBox(err, MsgBoxStyle.Exclamation, "Datenbankfehler in Tabelle " & nTable)
            ' After the loop, errLine is the last OleDbError, so only that entry's SQL state is
            ' tested. With no entries, errLine is Nothing, the Catch is taken and the function
            ' yields Nothing.
            If errLine.SQLState = "3218" Then
                ' Datei ist gesperrt
                rC2 = MsgBox("Soll der Befehl wiederholt werden ? ", MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Datenbankfehler in Tabelle " & nTable)
                Return rC2
            End If
            Return 7 ' retry
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Case-insensitive test of an error text for the duplicate-key messages: the German index
    ''' prefix, the PRIMARY KEY violation text anywhere in it, or the English duplicate-values
    ''' prefix.
    ''' </summary>
    Public Shared Function DupKeyError(ByVal xErrDesc As String) As Boolean

        If xErrDesc.ToLower.StartsWith("die von ihnen vorgenommenen änderungen an der tabelle konnten nicht vorgenommen werden, da der index") _
               Or xErrDesc.ToLower.Contains("verletzung der primary key-einschränkung") _
               Or xErrDesc.ToLower.StartsWith("the changes you requested to the table were not successful because they would create duplicate values") Then
            ' non fatal error message -
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Builds a storage path relative to gFilePath for a document made from template nVorlageDoc,
    ''' keeping the template's extension. The title is cleaned and prefixed with nDokTyp and the
    ''' 8-digit store id. Example: project 7, type BR, store id 42, title 'Angebot Nr. 5' and
    ''' template x.docx give \Projekt 7\BR.00000042.Angebot_Nr_5.docx. Without a project the path is
    ''' \GF\&lt;current year&gt;\…, and those folders are created on disk.
    ''' </summary>
    Public Shared Function CreateFileName(ByVal nProjektnr As Long, ByVal nGFnummer As Long, ByVal nStoreid As Long, ByVal nDokTyp As String,
                                          ByVal nDocTitel As String, ByVal nVorlageDoc As String) As String

        Dim fi As New FileInfo(nVorlageDoc)

        Dim Pattern() As Char = Path.GetInvalidFileNameChars
        ' Removes every character that GetInvalidFileNameChars reports as forbidden in file names.
        ' Regex.Escape keeps them literal inside the character class.
        Dim regex As Regex = New Regex(String.Format("[{0}]", Regex.Escape(New String(Pattern))))
        nDocTitel = regex.Replace(nDocTitel, "")
        Dim sb As New StringBuilder

        ' Keeps a character only if it is a letter, digit, punctuation or space, and its Asc code
        ' is between 32 and 122 or equals one of the seven listed codes.
        For Each c As Char In nDocTitel.ToCharArray
            If Char.IsLetterOrDigit(c) Or Char.IsPunctuation(c) Or c.ToString = " " Then
                Trace.WriteLine(String.Format("{0} - {1}", c.ToString, Asc(c.ToString)))
                If Asc(c.ToString) >= 32 And Asc(c.ToString) <= 122 _
                    Or Asc(c.ToString) = 196 Or Asc(c.ToString) = 214 Or Asc(c.ToString) = 220 _
                    Or Asc(c.ToString) = 228 Or Asc(c.ToString) = 246 Or Asc(c.ToString) = 252 Or Asc(c.ToString) = 223 Then
                    ' Chr(Asc(c)) passes the kept character through the ANSI code page before it
                    ' is appended.
                    sb.Append(Chr(Asc(c.ToString)))
                End If
            End If
        Next

        nDocTitel = sb.ToString

        Dim nDOCtitelFILENAME As String

        ' Spaces and path separators become underscores, and so do dots, so the title cannot add
        ' an extension. Angle brackets become parentheses. Quotes, apostrophes, question marks and
        ' asterisks are removed.
        nDOCtitelFILENAME = nDocTitel.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "").Replace(Chr(34), "").Replace("?", "")
        nDOCtitelFILENAME = nDOCtitelFILENAME.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_").Replace(".", "_")
        ' Each Replace pass roughly halves a run of underscores, so five passes reduce runs of up
        ' to 32 to one; a run of 33 ends as two.
        nDOCtitelFILENAME = nDOCtitelFILENAME.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(vbTab, "_")
        nDOCtitelFILENAME = nDOCtitelFILENAME.Replace(" _ ", "_").Replace("  ", " ")
        If nDOCtitelFILENAME.EndsWith(".") Then
            nDOCtitelFILENAME = nDOCtitelFILENAME.Substring(0, nDOCtitelFILENAME.Length - 1)
        End If

        If nProjektnr <> 0 Then
            ' Format with '00000000' pads to eight digits, so store id 42 becomes 00000042.
            CreateFileName = "\Projekt " & nProjektnr & "\" & nDokTyp & "." & Format(nStoreid, "00000000") & "." & nDOCtitelFILENAME & fi.Extension
        Else
            ' CreateDirectory creates missing parent folders and leaves existing ones alone. Only
            ' this branch creates folders; the project branch creates none.
            System.IO.Directory.CreateDirectory(gFilePath & "\GF")
            System.IO.Directory.CreateDirectory(gFilePath & "\GF\" & Now.Year.ToString)
            CreateFileName = "\GF\" & Now.Year.ToString & "\" & nDokTyp & "." & Format(nStoreid, "00000000") & "." & nDOCtitelFILENAME & fi.Extension
        End If

    End Function
    ''' <summary>
    ''' Cleans an arbitrary file name with the same character rules as the file-name builders, but
    ''' keeps dots, so an extension survives. Nothing or an empty string returns ''. Example:
    ''' 'Brief: Nr 1?.pdf' loses the forbidden ':' and '?' and becomes 'Brief_Nr_1.pdf'.
    ''' </summary>
    Public Shared Function CleanFileName(ByVal nFilename As String) As String

        If nFilename Is Nothing Or Len(nFilename) = 0 Then
            Return ""
        End If


        Dim Pattern() As Char = Path.GetInvalidFileNameChars
        Dim regex As Regex = New Regex(String.Format("[{0}]", Regex.Escape(New String(Pattern))))
        ' FormC joins base letters and combining marks into single characters, so decomposed input
        ' can pass the character filter below.
        nFilename = regex.Replace(nFilename, "").Normalize(NormalizationForm.FormC)
        Dim sb As New StringBuilder

        For Each c As Char In nFilename.ToCharArray
            If Char.IsLetterOrDigit(c) Or Char.IsPunctuation(c) Or c.ToString = " " Then
                Trace.WriteLine(String.Format("{0} - {1}", c.ToString, Asc(c.ToString)))
                If Asc(c.ToString) >= 32 And Asc(c.ToString) <= 122 _
                    Or Asc(c.ToString) = 196 Or Asc(c.ToString) = 214 Or Asc(c.ToString) = 220 _
                    Or Asc(c.ToString) = 228 Or Asc(c.ToString) = 246 Or Asc(c.ToString) = 252 Or Asc(c.ToString) = 223 Then
                    sb.Append(Chr(Asc(c.ToString)))
                End If
            End If
        Next

        nFilename = sb.ToString

        nFilename = nFilename.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
        nFilename = nFilename.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_").Replace(Chr(34), "")
        nFilename = nFilename.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_")
        nFilename = nFilename.Replace(" _ ", "_").Replace("  ", " ")

        Return nFilename

    End Function
    ''' <summary>
    ''' Cleans nDocTitel with the same rules as CleanFileName, drops one trailing dot, then appends
    ''' '.' and nExtension, which is expected without a leading dot. Example: title 'Liste 3' with
    ''' extension xlsx gives Liste_3.xlsx.
    ''' </summary>
    Public Shared Function CreateFileTemp(ByVal nDocTitel As String, ByVal nExtension As String) As String

        Dim Pattern() As Char = Path.GetInvalidFileNameChars
        Dim regex As Regex = New Regex(String.Format("[{0}]", Regex.Escape(New String(Pattern))))
        nDocTitel = regex.Replace(nDocTitel, "").Normalize(NormalizationForm.FormC)
        Dim sb As New StringBuilder

        For Each c As Char In nDocTitel.ToCharArray
            If Char.IsLetterOrDigit(c) Or Char.IsPunctuation(c) Or c.ToString = " " Then
                Trace.WriteLine(String.Format("{0} - {1}", c.ToString, Asc(c.ToString)))
                If Asc(c.ToString) >= 32 And Asc(c.ToString) <= 122 _
                    Or Asc(c.ToString) = 196 Or Asc(c.ToString) = 214 Or Asc(c.ToString) = 220 _
                    Or Asc(c.ToString) = 228 Or Asc(c.ToString) = 246 Or Asc(c.ToString) = 252 Or Asc(c.ToString) = 223 Then
                    sb.Append(Chr(Asc(c.ToString)))
                End If
            End If
        Next

        nDocTitel = sb.ToString

        Dim nFilename As String

        nFilename = nDocTitel.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "").Replace(Chr(34), "")
        nFilename = nFilename.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
        nFilename = nFilename.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(vbTab, "_")
        nFilename = nFilename.Replace(" _ ", "_").Replace("  ", " ")
        If nFilename.EndsWith(".") Then
            nFilename = nFilename.Substring(0, nFilename.Length - 1)
        End If
        Return nFilename & "." & nExtension

    End Function
    ''' <summary>
    ''' Builds a relative storage path; the title keeps its dots, so any extension must be part of
    ''' nDocTitel. Without a project, nBereich (GF when empty) names both the folder and the file
    ''' prefix under a current-year subfolder. With a project, the file sits directly in the project
    ''' folder. The GF number is added as a second 8-digit field only when it is non-zero. The
    ''' needed folders under gFilePath are created.
    ''' </summary>
    Public Shared Function CreateFileName(ByVal nProjektnr As Long, ByVal nGFnummer As Long, ByVal nStoreid As Long, ByVal nBereich As String, ByVal nDocTitel As String) As String

        Dim Pattern() As Char = Path.GetInvalidFileNameChars
        Dim regex As Regex = New Regex(String.Format("[{0}]", Regex.Escape(New String(Pattern))))
        nDocTitel = regex.Replace(nDocTitel, "").Normalize(NormalizationForm.FormC)
        Dim sb As New StringBuilder

        For Each c As Char In nDocTitel.ToCharArray
            If Char.IsLetterOrDigit(c) Or Char.IsPunctuation(c) Or c.ToString = " " Then
                Trace.WriteLine(String.Format("{0} - {1}", c.ToString, Asc(c.ToString)))
                If Asc(c.ToString) >= 32 And Asc(c.ToString) <= 122 _
                    Or Asc(c.ToString) = 196 Or Asc(c.ToString) = 214 Or Asc(c.ToString) = 220 _
                    Or Asc(c.ToString) = 228 Or Asc(c.ToString) = 246 Or Asc(c.ToString) = 252 Or Asc(c.ToString) = 223 Then
                    sb.Append(Chr(Asc(c.ToString)))
                End If
            End If
        Next

        nDocTitel = sb.ToString

        Dim nFilename As String

        nFilename = nDocTitel.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "").Replace(Chr(34), "")
        nFilename = nFilename.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_").Replace("?", "")
        nFilename = nFilename.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(vbTab, "_")
        nFilename = nFilename.Replace(" _ ", "_").Replace("  ", " ")

        If nFilename.EndsWith(".") Then
            nFilename = nFilename.Substring(0, nFilename.Length - 1)
        End If

        If nProjektnr = 0 Then
            If Len(nBereich) = 0 Then
                nBereich = "GF"
            End If
            System.IO.Directory.CreateDirectory(gFilePath & "\" & nBereich)
            System.IO.Directory.CreateDirectory(gFilePath & "\" & nBereich & "\" & Now.Year.ToString)
            If nGFnummer <> 0 Then
                ' Example: Bereich KV, store id 42, GF number 7 and title 'Vertrag.pdf' give
                ' \KV\<year>\KV.00000042.00000007.Vertrag.pdf.
                CreateFileName = "\" & nBereich & "\" & Now.Year.ToString _
                    & "\" & nBereich & "." & Format(nStoreid, "00000000") & "." & Format(nGFnummer, "00000000") & "." & nFilename
            Else
                CreateFileName = "\" & nBereich & "\" & Now.Year.ToString _
                    & "\" & nBereich & "." & Format(nStoreid, "00000000") & "." & nFilename
            End If
        Else
            System.IO.Directory.CreateDirectory(gFilePath & "\Projekt " & nProjektnr & "\")
            If nGFnummer <> 0 Then
                CreateFileName = "\Projekt " & nProjektnr _
                    & "\" & nBereich & "." & Format(nStoreid, "00000000") & "." & Format(nGFnummer, "00000000") & "." & nFilename
            Else
                CreateFileName = "\Projekt " & nProjektnr _
                    & "\" & nBereich & "." & Format(nStoreid, "00000000") & "." & nFilename
            End If

        End If

    End Function


    ''' <summary>
    ''' Maps a file extension, given without the dot and in any case, to one of the shared icon
    ''' bitmaps. An empty or unknown extension gets gIconDocument.
    ''' </summary>
    Public Shared Function GetFileIcon(ByVal FileExt As String) As System.Drawing.Bitmap

        GetFileIcon = gIconDocument

        If FileExt = "" Then
            Exit Function
        End If

        Select Case FileExt.ToUpper
            Case "DOC", "DOCX"
                GetFileIcon = gIconWord
            Case "XLS", "XLW", "XLSX", "XLWX"
                GetFileIcon = gIconExcel
            Case "PDF"
                GetFileIcon = gIconPdf
            Case "JPG", "JPEG", "GIF", "BMP", "PNG", "TIF", "TIFF"
                GetFileIcon = gIconImg
            Case "MSG", "MSGX", "HTML", "EML"
                GetFileIcon = gIconMsg
        End Select

    End Function
    ''' <summary>
    ''' Maps an application link code to its icon. KV and MV share gIconKV, and MNG and MG share
    ''' gIconMG. Any other code returns Nothing.
    ''' </summary>
    Public Shared Function GetFileIcon2(ByVal AppLink As String) As System.Drawing.Bitmap

        Select Case AppLink.ToUpper
            Case "WV"
                GetFileIcon2 = gIconWV
            Case "KV"
                GetFileIcon2 = gIconKV
            Case "MV"
                GetFileIcon2 = gIconKV
            Case "ER"
                GetFileIcon2 = gIconER
            Case "MNG"
                GetFileIcon2 = gIconMG
            Case "MG"
                GetFileIcon2 = gIconMG
        End Select

        Return GetFileIcon2

    End Function
    ''' <summary>
    ''' Uses the same extension groups as GetFileIcon but returns a number: PDF 0, Excel 1, Word 2,
    ''' images 3, MSG/MSGX 5. Empty or other extensions, including HTML and EML, get 4.
    ''' </summary>
    Public Shared Function GetFileIcon48(ByVal FileExt As String) As Long

        GetFileIcon48 = 4
        If FileExt = "" Then
            Exit Function
        End If

        Select Case FileExt.ToUpper
            Case "DOC", "DOCX"
                GetFileIcon48 = 2
            Case "XLS", "XLW", "XLSX", "XLWX"
                GetFileIcon48 = 1
            Case "PDF"
                GetFileIcon48 = 0
            Case "JPG", "JPEG", "GIF", "BMP", "PNG", "TIF", "TIFF"
                GetFileIcon48 = 3
            Case "MSG", "MSGX"
                GetFileIcon48 = 5
        End Select

    End Function
    ''' <summary>
    ''' Reads the whole file as text. Any error, not only a missing file, returns the marker text
    ''' instead of raising.
    ''' </summary>
    Public Shared Function File2String(ByVal Filename As String) As String
        Try
            Dim str As String = ""
            ' StreamReader detects a byte-order mark and otherwise reads UTF-8. Using closes the
            ' file even when reading fails.
            Using sr As New StreamReader(Filename)
                str = sr.ReadToEnd
            End Using

            Return str
        Catch ex As Exception
            Return "* File not found *"
        End Try


    End Function

    ''' <summary>
    ''' Spells the integer part of Zahl in German words (the default) or in Italian (nSp = IT),
    ''' adding ' nn/100' when the cents are not zero. Digits are taken in groups of three: millions
    ''' (t = 6), thousands (t = 3), then units (t = 0). For each group, Betrag2Wort_Zif appends
    ''' hundreds, tens and units to W, and then the group word follows. An integer part of 0 returns
    ''' Null or zero, and a negative one returns '-', both without cents. Only three groups are
    ''' read, so amounts must stay below one billion.
    ''' </summary>
    Public Shared Function Betrag2Wort(ByVal Zahl As Double, Optional ByVal nSp As String = "DE") As String

        Dim R As Integer
        Dim W As String
        Dim t As Integer
        Dim ZIF As String
        Dim nKom As Decimal

        ' ZIF holds the integer part as a string. Len(ZIF) tells which groups exist, and numeric
        ' comparisons on ZIF convert it back to a number.
        ZIF = Int(Zahl)
        W = ""
        ' nKom keeps the fractional part, for example 0.5 for 12.5, and is rounded to two places
        ' at the end.
        nKom = Zahl - Int(Zahl)

        If nSp <> "IT" Then   ' Deutsch,. Englisch, Schweiz
            If ZIF = 0 Then
                Betrag2Wort = "Null"
                Exit Function
            ElseIf ZIF < 0 Then
                Betrag2Wort = "-"
                Exit Function
            End If
            t = 6
            Do
                If Len(ZIF) > t Then
                    ' R is the current three-digit group. For 1234 and t = 3, Int(1.234) = 1 gives
                    ' R = 1; for t = 0, Right('1234', 3) gives 234.
                    R = Right(Int(ZIF / 10 ^ t), 3)
                    If R > 99 Then
                        ' Hundreds digit first: for R = 234 this appends 'zwei' and 'hundert', and
                        ' R then keeps the last two digits, 34.
                        W = Betrag2Wort_Zif(1, Left(R, 1), W, nSp) & "hundert"
                        R = Right(R, 2)
                    End If
                    If R > 19 Then
                        ' German puts the units before the tens. For 34, 'vier' plus 'und' is
                        ' appended, then 'dreißig', giving 'vierunddreißig'; 1234 ends as
                        ' 'eintausendzweihundertvierunddreißig'.
                        W = Betrag2Wort_Zif(3, Right(R, 1), W, nSp)
                        W = Betrag2Wort_Zif(4, Left(R, 1), W, nSp)
                    End If
                    ' In the units group, a number whose last three digits start with 00, such as
                    ' 1005, gets 'und' before the units: 'eintausendundfünf'.
                    If t = 0 And Right(ZIF, 3) Like "00*" And R > 0 Then
                        W = W & "und"
                    End If
                    If R < 10 Then
                        W = Betrag2Wort_Zif(1, Left(R, 1), W, nSp)
                    End If
                    If R > 9 And R < 20 Then
                        W = Betrag2Wort_Zif(2, Right(R, 1), W, nSp)
                    End If

                    ' A seven-digit number starting with one million uses 'einemillion' instead of
                    ' 'einmillionen'. Replacing W outright works because the million group is
                    ' handled first.
                    If t = 6 And Len(ZIF) = 7 And R = 1 Then
                        W = "einemillion"
                    End If
                    If t = 6 And Right(Int(ZIF / 10 ^ t), 3) > 1 Then
                        W = W & "millionen"
                    End If
                    If t = 3 And Right(Int(ZIF / 10 ^ t), 3) > 0 Then
                        W = W & "tausend"
                    End If
                    ' A final unit of exactly one becomes 'eins', so 101 gives 'einhunderteins'.
                    If t = 0 And R = 1 Then
                        W = W & "s"
                    End If
                End If
                t = t - 3
            Loop Until t < 0
        End If

        ' Italian branch with the same grouping. Here the tens are appended before the units, and
        ' Betrag2Wort_Zif handles the dropped vowels.
        If nSp = "IT" Then
            W = ""
            If ZIF = 0 Then
                Betrag2Wort = "zero"
                Exit Function
            ElseIf ZIF < 0 Then
                Betrag2Wort = "-"
                Exit Function
            End If
            t = 6
            Do
                If Len(ZIF) > t Then
                    R = Right(Int(ZIF / 10 ^ t), 3)
                    If R > 99 Then
                        W = Betrag2Wort_Zif(1, Left(R, 1), W, nSp) & "cento"
                        R = Right(R, 2)
                    End If
                    ' 100 on its own is 'cento', not 'unocento'.
                    If W = "unocento" Then
                        W = "cento"
                    End If
                    If R > 19 Then
                        W = Betrag2Wort_Zif(4, Left(R, 1), W, nSp)
                        ' Example: 21 first appends 'venti'; the unit call then drops the final i
                        ' and adds 'uno', giving 'ventuno'.
                        W = Betrag2Wort_Zif(3, Right(R, 1), W, nSp)
                    End If

                    If R > 9 And R <= 19 Then
                        W = Betrag2Wort_Zif(2, Right(R, 1), W, nSp)
                    End If
                    If R <= 9 Then
                        W = Betrag2Wort_Zif(1, Left(R, 1), W, nSp)
                    End If

                    If t = 6 And Len(ZIF) = 7 And R = 1 Then
                        W = "un milione"
                    End If
                    If t = 6 And Right(Int(ZIF / 10 ^ t), 3) > 1 Then
                        W = W & "milioni"
                    End If
                    ' A lone 'uno' in the thousands group is cleared before 'mille' is added, so
                    ' 1000 is 'mille'; 2000 becomes 'duemila'.
                    If t = 3 And W = "uno" Then W = ""
                    If t = 3 And Right(Int(ZIF / 10 ^ t), 3) = 1 Then
                        W = W & "mille"
                    End If
                    If t = 3 And Right(Int(ZIF / 10 ^ t), 3) > 1 Then
                        W = W & "mila"
                    End If
                End If
                t = t - 3
            Loop Until t < 0
        End If

        ' The rounded fraction, such as 0.5, becomes text with the current decimal separator, is
        ' padded to four characters and cut to the two digits after the separator. So 12.5 gives
        ' 'zwölf 50/100'. A fraction of 0 gives '0000', and no suffix is added.
        If MathRound(nKom, 2).ToString.PadRight(4, "0").Substring(2, 2) <> "00" Then
            Return W & " " & MathRound(nKom, 2).ToString.PadRight(4, "0").Substring(2, 2) & "/100"
        Else
            Return W
        End If

    End Function

    ''' <summary>
    ''' Appends the word for digit R to W according to its position Par: 1 for a units or hundreds
    ''' digit, 2 for teens (R is the units digit of 10–19), 3 for the units inside a two-digit
    ''' number, and 4 for the tens digit. It returns the extended W. German stems 'sech' and 'sieb'
    ''' are completed by position: 'sechs'/'sieben' as units, 'sechzehn'/'siebzehn' and
    ''' 'sechzig'/'siebzig' otherwise.
    ''' </summary>
    Public Shared Function Betrag2Wort_Zif(ByVal Par As Byte, ByVal R As Integer, ByVal W As String, ByVal nSp As String)


        If nSp <> "IT" Then   ' Deutsch,. Englisch, Schweiz

            If R = 1 Then W = W & "ein"
            If R = 2 Then W = W & "zwei"
            If R = 3 Then W = W & "drei"
            If R = 4 Then W = W & "vier"
            If R = 5 Then W = W & "fünf"
            If R = 6 Then W = W & "sech"
            If R = 7 Then W = W & "sieb"
            If R = 8 Then W = W & "acht"
            If R = 9 Then W = W & "neun"

            Select Case Par
                Case 1, 3
                    If R = 6 Then W = W & "s"
                    If R = 7 Then W = W & "en"
                    If Par = 3 And R > 0 Then W = W & "und"

                Case 2
                    W = W & "zehn"
                    ' Teens are built as stem plus 'zehn', then 11 and 12 are replaced.
                    ' 'ein'+'zehn' is 7 characters and 'zwei'+'zehn' is 8; these are cut off
                    ' before 'elf' or 'zwölf' is appended.
                    If R = 1 Then W = Microsoft.VisualBasic.Left(W, Len(W) - 7) & "elf"
                    If R = 2 Then W = Microsoft.VisualBasic.Left(W, Len(W) - 8) & "zwölf"

                Case 4
                    ' Tens: 'zwei' becomes 'zwan' for zwanzig. For 30, the 'zig' just added is
                    ' swapped for 'ßig', giving dreißig.
                    If R = 2 Then W = Left(W, Len(W) - 4) & "zwan"
                    W = W & "zig"
                    If R = 3 Then W = Left(W, Len(W) - 3) & "ßig"
            End Select

        End If

        If nSp = "IT" Then
            Select Case Par
                Case 1
                    ' Before uno or otto, a preceding cento drops its final o, giving centuno and
                    ' centotto.
                    If Len(W) > 2 And W.EndsWith("cento") And (R = 1 Or R = 8) Then
                        W = W.Substring(0, Len(W) - 1)
                    End If
                    If R = 1 Then W = W & "uno"
                    If R = 2 Then W = W & "due"
                    If R = 3 Then W = W & "tre"
                    If R = 4 Then W = W & "quattro"
                    If R = 5 Then W = W & "cinque"
                    If R = 6 Then W = W & "sei"
                    If R = 7 Then W = W & "sette"
                    If R = 8 Then W = W & "otto"
                    If R = 9 Then W = W & "nove"
                Case 2
                    ' Before undici, cento drops its final o, giving centundici.
                    If Len(W) > 2 And W.EndsWith("cento") And R = 1 Then
                        W = W.Substring(0, Len(W) - 1)
                    End If
                    If R = 0 Then W = W & "dieci"
                    If R = 1 Then W = W & "undici"
                    If R = 2 Then W = W & "dodici"
                    If R = 3 Then W = W & "tredici"
                    If R = 4 Then W = W & "quattordici"
                    If R = 5 Then W = W & "quindici"
                    If R = 6 Then W = W & "sedici"
                    If R = 7 Then W = W & "diciassette"
                    If R = 8 Then W = W & "diciotto"
                    If R = 9 Then W = W & "diciannove"
                Case 3
                    ' A units digit of one or eight drops the last letter of the preceding word
                    ' (venti becomes vent), except directly after 'mila'.
                    If Len(W) > 2 And Not W.EndsWith("mila") And (R = 1 Or R = 8) Then
                        W = W.Substring(0, Len(W) - 1)
                    End If
                    ' 'uno' is added only when W is longer than three characters and does not end
                    ' in 'ille' or 'mila'.
                    If R = 1 And Len(W) > 3 And Not (W.EndsWith("ille") Or W.EndsWith("mila")) Then W = W & "uno"
                    If R = 2 Then W = W & "due"
                    If R = 3 Then W = W & "tre"
                    If R = 4 Then W = W & "quattro"
                    If R = 5 Then W = W & "cinque"
                    If R = 6 Then W = W & "sei"
                    If R = 7 Then W = W & "sette"
                    If R = 8 Then W = W & "otto"
                    If R = 9 Then W = W & "nove"
                Case 4
                    ' Before ottanta, cento drops its final o, giving centottanta.
                    If Len(W) > 2 And W.EndsWith("cento") And R = 8 Then
                        W = W.Substring(0, Len(W) - 1)
                    End If
                    If R = 1 Then W = W & "dieci"
                    If R = 2 Then W = W & "venti"
                    If R = 3 Then W = W & "trenta"
                    If R = 4 Then W = W & "quaranta"
                    If R = 5 Then W = W & "cinquanta"
                    If R = 6 Then W = W & "sessanta"
                    If R = 7 Then W = W & "settanta"
                    If R = 8 Then W = W & "ottanta"
                    If R = 9 Then W = W & "novanta"
            End Select

        End If

        Return W
    End Function

    ''' <summary>
    ''' Parses a number written with either decimal separator by turning commas into dots and
    ''' parsing with the invariant culture. Example: '1,5' gives 1.5. Text with both thousands and
    ''' decimal marks, such as '1.234,5', becomes '1.234.5' and fails. Every failure, including
    ''' Nothing, returns 0.
    ''' </summary>
    Public Shared Function ToDouble(xString As String) As Double
        Dim retVal As Double
        Try
            xString = xString.Replace(",", ".")
            retVal = System.Double.Parse(xString, System.Globalization.CultureInfo.InvariantCulture)
        Catch e As Exception
            retVal = 0
        End Try
        Return (retVal)
    End Function
    ''' <summary>
    ''' Rounds halves away from zero instead of using .NET's default banker's rounding: 2.345 gives
    ''' 2.35, and 2.5 with 0 digits gives 3.
    ''' </summary>
    Public Shared Function MathRound(nValue As Decimal, nDigits As Integer) As Decimal
        Dim nRundung As Decimal

        nRundung = Math.Round(nValue, nDigits, MidpointRounding.AwayFromZero)
        Return nRundung

    End Function
    ''' <summary>
    ''' Double overload with the same away-from-zero rule; the result follows the binary value of
    ''' the input.
    ''' </summary>
    Public Shared Function MathRound(nValue As Double, nDigits As Integer) As Double
        Dim nRundung As Double

        nRundung = Math.Round(nValue, nDigits, MidpointRounding.AwayFromZero)
        Return nRundung

    End Function

    ''' <summary>
    ''' True when no character of the input matches All_Numeric_Regex, so '12,5' and an empty string
    ''' give True and '12a' gives False. Signs, spaces and other non-letters are not checked, so
    ''' True does not mean the text will parse as a number.
    ''' </summary>
    Public Shared Function IsNumeric(ByVal inputString As String) As Boolean
        ' Return true if the string contains no letters.
        If (All_Numeric_Regex.IsMatch(inputString)) Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Connects a Word or Excel template copy to the mail-merge data in database gDBT and saves it.
    ''' The path is first resolved with xFilePath. .doc and .docx go to Word, every other extension
    ''' to Excel. In mode NEU, Word documents get updated fields, signature images, header and
    ''' footer files and the distribution text at named bookmarks before the data source is
    ''' attached. A new application instance is started and quit at the end. Start or open failures
    ''' return False, except a Word open failure, which is rethrown.
    ''' </summary>
    Public Shared Function SetDataSource(ByVal TempDoc As String, ByVal nModus As String,
                                         ByVal nUnterschrift As String, ByVal nUnterschriftFür As String, ByVal nI3 As String,
                                         ByVal nKopf As String, ByVal nFuss As String, ByVal nVerteiler As String) As Boolean
        TempDoc = xFilePath(TempDoc)

        If TempDoc.ToLower.EndsWith(".doc") Or TempDoc.ToLower.EndsWith(".docx") Then

            ' Word-Dokument
            ' ==============================================

            Dim appWord
            Try
                appWord = CreateObject("Word.Application")
            Catch ex As Exception
                MsgBox("Word kann nicht gestartet werden" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "SetDataSource - Datenquelle verbinden")
                Return False
            End Try
            ' Short pause after starting Word, before its Documents collection is used.
            Thread.Sleep(300)

            Dim docW


            Try
                ' If opening fails, Word is quit before the exception is rethrown, so no instance
                ' stays running.
                docW = appWord.Documents.Open(TempDoc)
            Catch
                appWord.Quit()
                appWord = Nothing
                Throw
            End Try

            Try
                docW.ActiveWindow.View.Type = 3   ' Druck-Preview
            Catch
            End Try

            If nModus = "NEU" Then

                Try
                    ' Refreshes field results before the bookmarks are filled; errors are ignored.
                    docW.Fields.Update()
                Catch
                End Try

                Try

                    ' Benutzer-Unterschrift einsetzen
                    If nUnterschrift <> "" Then
                        If docW.Bookmarks.Exists("BenutzerUnterschrift") Then
                            Dim oRange As Object
                            ' The bookmark is re-added over its own range and selected, then the
                            ' signature picture is inserted there as an inline shape, not linked
                            ' and saved with the document.
                            oRange = appWord.ActiveDocument.Bookmarks("BenutzerUnterschrift").Range
                            appWord.ActiveDocument.Bookmarks.Add("BenutzerUnterschrift", oRange)
                            appWord.ActiveDocument.Range.Bookmarks.Item("BenutzerUnterschrift").Select()
                            appWord.Selection.InlineShapes.AddPicture(nUnterschrift, False, True)
                        End If
                    End If

                    If nUnterschriftFür <> "" Then
                        If docW.Bookmarks.Exists("BenutzerFürUnterschrift") Then
                            Dim oRange As Object
                            oRange = appWord.ActiveDocument.Bookmarks("BenutzerFürUnterschrift").Range
                            appWord.ActiveDocument.Bookmarks.Add("BenutzerFürUnterschrift", oRange)
                            appWord.ActiveDocument.Range.Bookmarks.Item("BenutzerFürUnterschrift").Select()
                            appWord.Selection.InlineShapes.AddPicture(nUnterschriftFür, False, True)
                        End If
                    End If

                    ' Kopf-, Fußzeilen und Verteilerfeld aufsetzen
                    If nKopf <> "" Then
                        If docW.Bookmarks.Exists("Kopfzeilen") Then
                            Dim oRange As Object
                            oRange = appWord.ActiveDocument.Bookmarks("Kopfzeilen").Range
                            ' InsertFile places the contents of the header or footer file at the
                            ' bookmark range. ConfirmConversions set to False suppresses Word's
                            ' conversion prompt.
                            oRange.InsertFile(nKopf, , False)
                        End If
                    End If
                    If nFuss <> "" Then
                        If docW.Bookmarks.Exists("Fusszeilen") Then
                            Dim oRange As Object
                            oRange = appWord.ActiveDocument.Bookmarks("Fusszeilen").Range
                            oRange.InsertFile(nFuss, , False)
                        End If
                    End If
                    If nVerteiler <> "" Then
                        If docW.Bookmarks.Exists("Verteiler") Then
                            Dim oRange As Object
                            oRange = appWord.ActiveDocument.Bookmarks("Verteiler").Range
                            oRange.Text = nVerteiler
                            ' Setting Range.Text removes the bookmark in Word, so it is added
                            ' again around the new text to keep the place findable.
                            appWord.ActiveDocument.Bookmarks.Add("Verteiler", oRange)
                        End If
                    End If
                Catch es As Exception
                End Try

            End If

            Try
                ' Templates already bound to the MISCHEN query, or calls with nI3 set, are
                ' attached to MISCHEN filtered to the current Windows user, with quotes doubled
                ' for SQL. All others get the whole I3 table. If reading the existing query or
                ' attaching fails, the user-filtered MISCHEN query is tried once more before an
                ' error is shown.
                If Trim(docW.Mailmerge.Datasource.QueryString).StartsWith("SELECT * FROM `MISCHEN`") Or nI3 <> "" Then
                    ' Positional OpenDataSource arguments: file gDBT, conversion prompt off,
                    ' read-only off, link to source on, recent-files off, then the SQL statement,
                    ' an empty second SQL part, exclusive off and subtype 1.
                    docW.MailMerge.OpenDataSource(gDBT, 0, False, False, True, False, , , , , , , "SELECT * FROM `MISCHEN` WHERE [miUSER] = '" & Replace(gWinUser, "'", "''") & "'", "", False, 1)
                Else
                    docW.MailMerge.OpenDataSource(gDBT, 0, False, False, True, False, , , , , , , "SELECT * FROM `I3`", "", False, 1)
                End If
            Catch ex As Exception
                Try

                    docW.MailMerge.OpenDataSource(gDBT, 0, False, False, True, False, , , , , , , "SELECT * FROM `MISCHEN` WHERE [miUSER] = '" & Replace(gWinUser, "'", "''") & "'", "", False, 1)
                Catch ex2 As Exception
                    MsgBox("Fehler beim Verbinden der Datenquelle aufgetreten." & vbNewLine &
                           "Das Vorlagedokument ist nicht für Seriendruck vobereitet." & vbNewLine & vbNewLine &
                           ex.ToString, MsgBoxStyle.Critical, "Seriendruck")
                End Try
            End Try

            ' The template is saved with the data source attached, then the document is closed and
            ' Word is quit.
            docW.Save()
            docW.Close()
            docW = Nothing
            appWord.Quit()
            appWord = Nothing

            Return True

        Else

            ' Excel Dokument mit Datenquelle
            ' ===========================================

            Dim appExc

            Dim wbExc, docExcel

            Try
                appExc = CreateObject("Excel.Application")
                '
            Catch ex As Exception
                MsgBox("Excel kann nicht gestartet werden" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "SetDataSource - Datenquelle verbinden")
                Return False
            End Try

            Try
                appExc.Visible = False
                ' Excel is made visible only for two specific Windows user names; otherwise it
                ' runs unseen.
                If gWinUser = "demo" Or gWinUser = "pelvetor" Then
                    appExc.Visible = True
                End If
                wbExc = appExc.Workbooks.Open(TempDoc)
            Catch ex As Exception
                MsgBox("Fehler beim Laden von Datei " & TempDoc & " !" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "SetDataSource - Datenquelle verbinden")
                appExc.Quit()
                Try
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(appExc)
                Catch
                End Try
                Return False
            End Try

            Try
                ' The workbook must contain a connection with this name. Its OLE DB connection is
                ' pointed at gDBT through provider gMdbProvider with command text MISCHEN, then
                ' refreshed. If the connection is missing, a message is shown but the workbook is
                ' still saved.
                With wbExc.Connections("PelvetorTemp").OLEDBConnection
                    .Connection = "OLEDB;Provider=" & gMdbProvider & ";Mode=16;Jet OLEDB:Database Locking Mode=1;Data Source=" & gDBT & ";"
                    .BackgroundQuery = True
                    .CommandText = "MISCHEN"
                    .SourceDataFile = gDBT
                End With
                wbExc.Connections("PelvetorTemp").Refresh()

            Catch ex As Exception
                MsgBox("Fehler beim Verbinden der Datenquelle aufgetreten." & vbNewLine &
                           "Die Vorlagedatei ist nicht für eine Datenverbindung vobereitet." & vbNewLine & vbNewLine &
                           ex.ToString, MsgBoxStyle.Critical, "Seriendruck Excel")
            End Try
            ' BackgroundQuery lets the refresh run asynchronously, so a short pause and a
            ' finalizer pass come before saving.
            Thread.Sleep(200)
            GC.WaitForPendingFinalizers()

            wbExc.save()
            wbExc.Close()
            docExcel = Nothing
            ' The workbook and application wrappers are released explicitly and a collection is
            ' forced, so the Excel process can end after Quit.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(wbExc)
            appExc.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(appExc)
            GC.Collect()

            Thread.Sleep(100)
            GC.WaitForPendingFinalizers()

            Return True

        End If

    End Function


    ''' <summary>
    ''' Reduces a phone number to digits only: '+' becomes '00', common separators are removed, a
    ''' leading 0043 is replaced by a single 0, and any other non-digit is dropped. Example: '+43
    ''' (1) 234-56' becomes '0043123456' and then '0123456'.
    ''' </summary>
    Public Shared Function GetPhoneNumber(ByVal nNummer As String) As String
        nNummer = nNummer.Replace("+", "00")
        nNummer = nNummer.Replace("/", "")
        nNummer = nNummer.Replace("#", "")
        nNummer = nNummer.Replace("(", "")
        nNummer = nNummer.Replace(")", "")
        nNummer = nNummer.Replace("[", "")
        nNummer = nNummer.Replace("]", "")
        nNummer = nNummer.Replace("-", "")
        nNummer = nNummer.Replace(" ", "")
        If nNummer.StartsWith("0043") Then
            nNummer = "0" & Trim(nNummer.Substring(4))
        End If
        Dim sb As New StringBuilder
        For Each c As Char In nNummer.ToCharArray
            If Char.IsDigit(c) Then
                sb.Append(c)
            End If
        Next
        nNummer = sb.ToString

        Return nNummer
    End Function

    ''' <summary>
    ''' Formats a Decimal for an SQL string. With gDBsql = S, Str always uses a dot and puts a
    ''' leading space before non-negative values (1.5 gives ' 1.5'). Otherwise ToString follows the
    ''' current culture, which gives '1,5' on a German system.
    ''' </summary>
    Public Shared Function StrFld(ByVal xDec As Decimal) As String
        If gDBsql = "S" Then
            Return Str(xDec)
        Else
            Return xDec.ToString
        End If
    End Function

    ''' <summary>
    ''' Allocates the next number for module Code from its counter row in CODE_POS: the stored
    ''' CTPnum1 plus one, written back with user and time. A missing row is created with start value
    ''' 1; for codes starting with R, the start is the two digits after R times 10000, so R05… gives
    ''' 50000. Returns 0 if a command fails. Runtime errors offer Abort, Retry or Ignore.
    ''' </summary>
    Private Shared Function GetNewRecordID(ByVal Code As String) As Long
        ' ****************************************************************************
        ' GetNewRecordID: get next record-id for module <CODE>
        '      kodiert in  Tabelle CODE_POS,   CTPcodename='NUMBERS', CTPindex=<CODE>
        '
        ' <code> ist ein big character für das Modul, in dem die Record-ID's dynamisch vergeben werden
        ' ****************************************************************************
        On Error GoTo err_handler

        Dim rrCMD As OleDbCommand
        Dim rr As OleDbDataReader
        Dim sqlstr As String
        Dim LgNextNr As Long

        ' lesen und lock & updaten des Datensatzes
        rrCMD = New OleDbCommand("SELECT * FROM CODE_POS where CTPcodename = 'NUMBERS' and CTPindex = ?", gCnn)
        ' If(Code, "") sends an empty string when Code is Nothing, so the parameter always has a
        ' value.
        rrCMD.Parameters.AddWithValue("@CTPindex", If(Code, ""))
        rr = rrCMD.ExecuteReader()
        If rr.HasRows Then
            While rr.Read()
                LgNextNr = CheckDBNull(rr("CTPnum1")) + 1
            End While
        Else
            rr.Close()
            LgNextNr = 1
            If Code.StartsWith("R") Then
                LgNextNr = Code.Substring(1, 2) * 10000
            End If
            ' The new row already stores the number being returned; the UPDATE below writes the
            ' same value again.
            sqlstr = "INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPnum1, CTPaeuser, CTPaeda) VALUES (" _
                    & gAZ & "NUMBERS" & gAZ & ", " & gAZ & Code & gAZ & ", " _
                    & gAZ & "S" & gAZ & ", " & gAZ & LgNextNr & gAZ & ", " _
                    & gAZ & Replace(gWinUser, "'", "''") & gAZ & ", " & gAZ & Now() & gAZ & ") "
            rrCMD = New OleDbCommand(sqlstr, gCnn)
            If Not OleCommand(rrCMD, "CODE_POS") Then
                Exit Function
            End If
        End If
        rr.Close()

        ' record-id lesen
        sqlstr = "UPDATE CODE_POS set CTPnum1 = " & LgNextNr _
                & ", CTPaeuser = " & gAZ & Replace(gWinUser, "'", "''") & gAZ _
                & ", CTPaeda = " & gAZ & Now() & gAZ & "  " _
                & "WHERE CTPcodename = 'NUMBERS' and CTPindex = '" & Replace(Code, "'", "''") & "';"
        ' Every allocation stores the number just handed out, so the next call reads it and adds
        ' one.
        rrCMD = New OleDbCommand(sqlstr, gCnn)
        If Not OleCommand(rrCMD, "CODE_POS") Then
            Exit Function
        End If

        Return LgNextNr

err_handler:
        rC = MsgBox(Err.Number & " - " & ErrorToString, MsgBoxStyle.AbortRetryIgnore, "Fehler in GetNewRecordID")
        If rC = CStr(MsgBoxResult.Retry) Then
            ' Resume runs the failing statement again; Resume Next continues with the statement
            ' after it.
            Resume
        End If
        If rC = CStr(MsgBoxResult.Ignore) Then
            Resume Next
        End If
        Return Nothing

    End Function

    ''' <summary>
    ''' Returns nLEN characters starting at the 1-based position nPOS, so ('ABCDEF', 2, 3) gives
    ''' 'BCD'. A start or length beyond the string, or Nothing, returns an empty string.
    ''' </summary>
    Public Shared Function PARstring(ByVal nPAR As String, ByVal nPOS As Long, ByVal nLEN As Long) As String

        Try
            Return nPAR.Substring(nPOS - 1, nLEN)
        Catch ex As Exception
            Return ""
        End Try

    End Function

End Class
