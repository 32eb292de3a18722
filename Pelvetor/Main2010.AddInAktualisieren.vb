' Keeps the Outlook add-in in step with the main program and runs two timer-driven Outlook
' synchronisations. Update_OutlookAddIn records the program path in Main.cfg and the registry,
' finds the installed add-in folder, and, if the server copy of the DLL is newer, asks the user,
' ends Outlook and calls mUpdateOL_Click. SynchWiedervorlagen_Tick reads the current user's
' WIEDERVORLAGE_SYNCH queue rows, passes each to A_BO.Wiedervorlage_Outlook and deletes the row.
' SynchOutlook_Tick starts SynchOutlook_run on one background thread held in thAsync, pausing its
' timer while it does so.
Option Strict Off
Option Explicit On 

Imports System.Windows.Forms
Imports System.Xml
Imports System.IO
Imports Microsoft.Win32
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO

Partial Public Class Main2010
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When nPgmPath ends in ".exe" its last 12 characters are cut off, so "D:\App\Pelvetor.exe"
    ''' becomes "D:\App\"; any other value is stored as given.
    ''' </summary>
    Private Sub Update_OutlookAddIn(nPgmPath As String)
        If Len(nPgmPath) = 0 Then
            Trace.WriteLine("Pelvetor-OL-Update: Programmpfad ist leer")
            Exit Sub
        End If

        ' Main.cfg is written only when it is missing, so an existing file keeps its old PathDB,
        ' while the registry value below is rewritten on every call.
        If Not syFunktionen.FileExists(gProgramDataPath + "\Main.cfg") Then
            Dim xmtr As XmlTextWriter = Nothing
            xmtr = New XmlTextWriter(gProgramDataPath + "\Main.cfg", System.Text.Encoding.UTF8)

            With xmtr
                .Formatting = Formatting.Indented
                .WriteStartDocument(True)

                If nPgmPath.EndsWith(".exe") Then
                    .WriteElementString("PathDB", nPgmPath.Substring(0, nPgmPath.Length - 12))
                Else
                    .WriteElementString("PathDB", nPgmPath)
                End If

                .WriteEndDocument()
                .Close()
            End With
        End If

        Try
            ' If the key does not exist, OpenSubKey returns Nothing, SetValue throws, and the
            ' empty Catch skips the registry write without any message.
            Using path = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", True)

            'legt die neue variable an
            If nPgmPath.EndsWith(".exe") Then
                path.SetValue("PathDB", nPgmPath.Substring(0, nPgmPath.Length - 12))
            Else
                path.SetValue("PathDB", Trim(nPgmPath))
            End If
            End Using

        Catch ex As Exception

        End Try

        If syFunktionen.FileExists(gProgramDataPath + "\AddIn.cfg") Then
            Dim mdom As XmlDocument = New XmlDocument
            Try
                mdom.Load(gProgramDataPath + "\AddIn.cfg")
                gPathAddIn = mdom.Item("PathPGM").InnerText
                If gPathAddIn.ToLower.StartsWith("c:\users\") Then
                    gPathAddIn = ""
                End If
            Catch ex As Exception

            End Try
        End If

        ' If the registry key or PathPGM value is missing, the default Program Files folder is
        ' stored and the method returns without checking for an update on this call.
        If gPathAddIn = "" Then
            Try
                Using path = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
                gPathAddIn = path.GetValue("PathPGM").ToString
                End Using
            Catch ex As Exception
                gPathAddIn = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Pelvetor\"
                Exit Sub
            End Try
        End If

        ' gPathAddIn must end with a backslash because the file name is appended directly.
        Dim sLocalFile As String = gPathAddIn + "Pelvetor OutlookAddIn.dll"
        Dim fiLocal As System.IO.FileInfo
        If File.Exists(sLocalFile) Then
            fiLocal = New System.IO.FileInfo(sLocalFile)
        End If

        Dim sServerFile As String = gPath + "\OutlookAddinUpdate\Pelvetor OutlookAddIn.dll"
        Dim fiServer As System.IO.FileInfo
        If File.Exists(sServerFile) Then
            fiServer = New System.IO.FileInfo(sServerFile)
        End If

        ' Both FileInfo objects are set only when both files exist. Only a strictly newer
        ' last-write time on the server triggers the update; equal or older files do nothing.
        If File.Exists(sServerFile) And File.Exists(sLocalFile) Then
            If fiServer.LastWriteTimeUtc > fiLocal.LastWriteTimeUtc Then
                rC = MsgBox("Eine neue Version von Pelvetor-OutlookAddIn ist verfügbar." & vbCrLf & vbCrLf _
                   & vbTab & "Lokal:" & vbTab & fiLocal.LastWriteTime.ToString("G") & vbCrLf _
                   & vbTab & "Server:" & vbTab & fiServer.LastWriteTime.ToString("G") & vbCrLf & vbCrLf _
                   & "Das Programm wird auf den lokalen Rechner übertragen." & vbCrLf _
                   & "Dazu muss Outlook beendet werden.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Programmupdate")
                If rC = vbCancel Then
                    Exit Sub
                End If

                ' GetObject with an empty path attaches to a running Outlook and throws when none
                ' runs, leaving objO as Nothing.
                Dim objO As Object = Nothing
                Try
                    objO = GetObject(, "Outlook.Application")
                Catch
                End Try

                If Not objO Is Nothing Then
                    Try
                        ' The last argument makes Shell wait for taskkill to finish, so Outlook
                        ' has ended before the COM reference is released and mUpdateOL_Click runs.
                        Shell("taskkill /F /IM Outlook.exe /T", AppWinStyle.Hide, True)
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(objO)
                        System.GC.Collect()
                    Catch ex As Exception
                    End Try
                End If

                mUpdateOL_Click()
            End If
        End If
    End Sub

#Region "Wiedervorlagen"
    ''' <summary>
    ''' Created on first use and reused for later notifications.
    ''' </summary>
    Private WithEvents tbn As GUI.TaskBarNotifier

    Private Sub SynchWiedervorlagen_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SynchWiedervorlagen.Tick

        Dim myAufgabeSynch As New WIEDERVORLAGE_SYNCH

        Dim i As Long, j As Long, k As Long = 0

        Dim mySynchList As WIEDERVORLAGE_SYNCHListe

        ' Or evaluates both sides, so CHeckOutlook(True) is called even when gWVOutlook is False.
        If Not gWVOutlook Or Not CHeckOutlook(True) Then Exit Sub

        If gCnn.State = ConnectionState.Open And gCnn.State <> ConnectionState.Executing Then
            Try
                ' Every tick that gets this far resets the interval to 600000 ms, ten minutes.
                SynchWiedervorlagen.Interval = 10 * 60000
                mySynchList = New WIEDERVORLAGE_SYNCHListe
                ' Doubling apostrophes keeps gWinUser valid inside the SQL string literal. Action
                ' '1' rows are handled first and create new Outlook items with "N".
                mySynchList.Load_WIEDERVORLAGE_SYNCH_Liste("", "WHERE TMSbenutzer = '" & Replace(gWinUser, "'", "''") & "' AND TMSaktion ='1'", False)
                For j = 1 To mySynchList.Count_WIEDERVORLAGE_SYNCH
                    myAufgabeSynch = mySynchList.Get_WIEDERVORLAGE_SYNCH(j)

                    Dim myWVL As New WIEDERVORLAGE
                    myWVL = myWVL.Read_WIEDERVORLAGE(mySynchList.Get_WIEDERVORLAGE_SYNCH(j).TMSid)

                    ' A queue row whose record no longer exists is deleted. A row whose Outlook
                    ' call returns False is kept for the next tick and not counted in k.
                    If Not myWVL Is Nothing Then
                        If A_BO.Wiedervorlage_Outlook(myWVL, "N") Then
                            myAufgabeSynch.Delete_WIEDERVORLAGE_SYNCH(myAufgabeSynch)
                            Trace.WriteLine("Aufgabe erstellt für:" & myAufgabeSynch.TMSbenutzer & " von: " & myAufgabeSynch.TMSbenutzervon)
                            k += 1
                        End If
                    Else
                        myAufgabeSynch.Delete_WIEDERVORLAGE_SYNCH(myAufgabeSynch)
                    End If
                Next
                ' k counts only rows that were created successfully, so the popup appears only
                ' when at least one item was added.
                If k > 0 Then

                    If tbn Is Nothing Then tbn = New GUI.TaskBarNotifier

                    With tbn

                        ' Magenta, RGB 255,0,255, is the colour drawn transparent in both bitmaps.
                        .SetBackgroundBitmap(New Bitmap(Me.GetType, "skin.bmp"), Color.FromArgb(255, 0, 255))
                        .SetCloseBitmap(New Bitmap(Me.GetType, "close.bmp"), Color.FromArgb(255, 0, 255), New Point(127, 8))
                        .TitleRectangle = New Rectangle(50, 13, 70, 25)
                        .TextRectangle = New Rectangle(8, 30, 133, 68)
                        .CloseButtonClickEnabled = True
                        .TitleClickEnabled = False
                        .TextClickEnabled = False
                        .DrawTextFocusRect = False
                        .KeepVisibleOnMouseOver = True
                        .ReShowOnMouseOver = True
                        If k = 1 Then
                            .Show("", k & " neue Wiedervorlage", Integer.Parse(300), Integer.Parse(8000), Integer.Parse(300))
                        Else
                            .Show("", k & " neue Wiedervorlagen", Integer.Parse(300), Integer.Parse(8000), Integer.Parse(300))
                        End If
                    End With
                End If

                ' The same list object is reloaded with the remaining actions. "2" updates the
                ' item with "A"; any other value removes it with "L".
                mySynchList.Load_WIEDERVORLAGE_SYNCH_Liste("", "WHERE TMSbenutzer = '" & Replace(gWinUser, "'", "''") & "' AND TMSaktion <> '1'", False)
                For j = 1 To mySynchList.Count_WIEDERVORLAGE_SYNCH
                    myAufgabeSynch = mySynchList.Get_WIEDERVORLAGE_SYNCH(j)

                    Dim myWVL As New WIEDERVORLAGE
                    If myAufgabeSynch.TMSaktion = "2" Then
                        myWVL = myWVL.Read_WIEDERVORLAGE(mySynchList.Get_WIEDERVORLAGE_SYNCH(j).TMSid)
                        If Not myWVL Is Nothing Then
                            A_BO.Wiedervorlage_Outlook(myWVL, "A")
                            Trace.WriteLine("Aufgabe geändert für:" & myAufgabeSynch.TMSbenutzer & " von: " & myAufgabeSynch.TMSbenutzervon)
                        End If
                    Else
                        ' der Termin muss im Outlook gelöscht werden
                        myWVL.TMNentryid = myAufgabeSynch.TMSentryid
                        A_BO.Wiedervorlage_Outlook(myWVL, "L")
                        Trace.WriteLine("Aufgabe gelöscht für:" & myAufgabeSynch.TMSbenutzer & " von: " & myAufgabeSynch.TMSbenutzervon)
                    End If

                    ' Unlike the first loop, the row is deleted whatever the Outlook call
                    ' returned.
                    myAufgabeSynch.Delete_WIEDERVORLAGE_SYNCH(myAufgabeSynch)
                Next
            Catch ex As Exception
                ' An exception stops the remaining rows, which stay queued for the next tick.
                MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SynchWiedervorlagen")
            End Try
        End If
    End Sub
#End Region

#Region "SynchOutlook"

    Private Sub SynchOutlook_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SynchOutlook.Tick

        Trace.WriteLine("SynchOutlook_Tick " & SynchOutlook.Interval / 1000 & " Sekunden - " & Now.ToLongTimeString)

        Try
            Dim objO As Object
            ' Checks only that Outlook is running; the reference is dropped straight away.
            objO = GetObject(, "Outlook.Application")
            objO = Nothing
        Catch
            Trace.WriteLine("Synch-Thread nicht gestartet - Outlook ist nicht aktiv")
            Exit Sub
        End Try

        ' Prevents a second synchronisation thread while the previous one is still running.
        If Not thAsync Is Nothing Then
            If thAsync.IsAlive Then
                Trace.WriteLine("Synch läuft noch ... " & Now.ToLongTimeString)
                Exit Sub
            End If
        End If

        Trace.WriteLine("SynchOutlook_Stop ..." & Now.ToLongTimeString)
        ' The timer stays stopped while the thread starts. It restarts only when sender is not
        ' Nothing, so a direct call with Nothing leaves it stopped.
        SynchOutlook.Stop()

        Try
            ' As a background thread it does not keep the process alive on exit, and below-normal
            ' priority keeps it from slowing the UI.
            thAsync = New System.Threading.Thread(AddressOf SynchOutlook_run)
            thAsync.IsBackground = True
            thAsync.Priority = Threading.ThreadPriority.BelowNormal

            Trace.WriteLine("Neuen Thread starten ..." & Now.ToLongTimeString)
            thAsync.Start()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei Outlook-Synchronisation")
            ' If the thread cannot start, the timer is restarted so the next tick tries again.
            SynchOutlook.Start()
            Exit Sub
        End Try

        If Not sender Is Nothing Then Trace.WriteLine("SynchOutlook_Start ..." & Now.ToLongTimeString)

        If Not sender Is Nothing Then SynchOutlook.Start()

    End Sub

#End Region

End Class
