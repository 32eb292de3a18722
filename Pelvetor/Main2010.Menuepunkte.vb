' Main form menu, status-bar, sign-on and shutdown handlers, all coordinated through shared
' settings in syKonstanten, where dialogs report their result in gCmdRC and handlers read it after
' ShowDialog returns. Sign-on loops until the company selection yields document paths, then
' applies pending layout resets from the update table, which may delete user layout files and
' restart the program. Every exit path ends in mExit_Click, which saves layout and window
' geometry, releases the user's login record, closes connections and timers, and optionally
' relaunches the executable. FlagNoSave is set before a restart so that deleted layout files are
' not written back on exit.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports VELLENIA
Imports GBO
Imports GUI
Imports System.Threading
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Main2010
    Inherits System.Windows.Forms.Form

#Region "Menü"

    ''' <summary>
    ''' GetObject with no path attaches to an already running Outlook instance and throws when none
    ''' exists; the empty Catch leaves ObjOL as Nothing, which the next check turns into the "start
    ''' Outlook" message.
    ''' </summary>
    Private Sub mSynchOL_Click()
        Dim ObjOL
        Try
            ObjOL = GetObject(, "Outlook.Application")
        Catch
        End Try

        If ObjOL Is Nothing Then
            MsgBox("Für diese Funktion muss Outlook gestartet werden.", MsgBoxStyle.OkOnly, "Synchronisation")
        Else
            Dim FwO As New FormWindow
            Dim bT602 As New BENUTZER_OLsynch
            bT602.BENUTZER_OLsynch_show(Nothing, Nothing, syKonstanten.gWinUser)
            FwO.Controls.Add(bT602)
            FwO.Text = "   Adressen mit Outlook synchronisieren"
            FwO.ShowDialog()
            FwO.Dispose()
            ' gCmdRC holds the result the dialog left behind; on "ok" one synchronization pass
            ' runs at once instead of waiting for the timer.
            If syKonstanten.gCmdRC = "ok" Then
                SynchOutlook_Tick(Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both sync timers are stopped before the settings dialog opens so no sync runs against
    ''' half-edited user settings; they are restarted at the end from the possibly changed values,
    ''' whether or not the dialog was confirmed.
    ''' </summary>
    Private Sub mEinstellungen_Click()

        Try
            SynchWiedervorlagen.Enabled = False
        Catch ex As Exception

        End Try
        Try
            SynchOutlook.Enabled = False
        Catch ex As Exception

        End Try

        Dim oSQL As New BENUTZER
        oSQL = oSQL.Read_BENUTZER(syKonstanten.gWinUser, False)
        Dim aMsg As New BENUTZER_Args(oSQL)
        Dim FwO As New FormWindow
        Dim bT601 As New BENUTZER_DTL
        Me.Cursor = Cursors.WaitCursor
        ' The detail control is told whether the phone monitor object exists and reports itself
        ' active; without an object it gets False.
        If Not cTAPI Is Nothing Then
            bT601.BENUTZER_DTL_show("MAIN", aMsg, cTAPI.Active)
        Else
            bT601.BENUTZER_DTL_show("MAIN", aMsg, False)
        End If
        FwO.Controls.Add(bT601)
        FwO.Text = "   Ändern"
        Me.Cursor = Cursors.Default
        FwO.ShowDialog()
        FwO.Dispose()

        ' After a confirmed change, the code table, parameter defaults and application user are
        ' reloaded so the rest of the program sees the new settings.
        If syKonstanten.gCmdRC = "ok" Then
            A_BO.InitCodetabelle("")
            GBO.Parameter.Standardwerte_initialisieren()
            A_BO.InitAppUser("")
        End If

        ' Timer für Synchronisationen wieder starten
        If gWVOutlook = True Then
            SynchWiedervorlagen.Enabled = True
        End If
        ' With two-digit values, "01" to "89" pass the range test and "00" or "90" and above leave
        ' the timer off; "15" gives 15 * 60000 = 900000 ms, so the setting is read as minutes.
        If A_BO.gUSO.USOols3 > "00" And A_BO.gUSO.USOols3 < "90" Then
            SynchOutlook.Interval = A_BO.gUSO.USOols3 * 60000
            SynchOutlook.Enabled = True
        End If

    End Sub

    Private Sub mResetExplorer_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        syKonstanten.rC = MessageBox.Show("HINWEIS: Diese Funktion löscht benutzerspezifische Anpassungen am Hauptmenü" & vbCrLf _
                                           & vbCrLf _
                                           & "Das Programm wird beendet und muss neu gestartet werden.", _
                                           "Hinweis", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        ' Cancel leaves everything unchanged.
        If syKonstanten.rC = DialogResult.OK Then
            ' Only Pelvetor.explorer is deleted. FlagNoSave stops exit from saving the layout, and
            ' the program restarts.
            Dim Datei As String() = System.IO.Directory.GetFiles(syKonstanten.gUserApplPath, "Pelvetor.explorer")
            ' FlagNoSave is set inside the loop, so it is only set when the file was actually
            ' found; the restart happens either way.
            For Each i As String In Datei
                System.IO.File.Delete(i)
                FlagNoSave = True
            Next
            mExit_Click(True)
        End If

    End Sub

    ''' <summary>
    ''' A running monitor is only replaced after the user confirms; Closedown is followed by a short
    ''' pause, and any exception in this first block is swallowed so the start logic below still
    ''' runs.
    ''' </summary>
    Private Sub mTAPIstart_Click()

        Try
            If Not cTAPI Is Nothing Then
                If cTAPI.Active Then
                    If (MsgBox("Telefonmonitor ist bereits aktiv." + vbCrLf + _
                               "Beenden und neu starten ? ", MsgBoxStyle.OkCancel, "Telefonmonitor neu starten")) = MsgBoxResult.Ok Then
                        cTAPI.Closedown()
                        Thread.Sleep(100)
                    Else
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

        Dim tapiline As String
        ' A new instance is built only from a non-empty line setting; an existing object is
        ' replaced only when it no longer reports itself active, otherwise the "already active"
        ' message appears.
        If cTAPI Is Nothing Then
            Try
                tapiline = A_BO.gUSR.USRtapiline
            Catch ex As Exception
            End Try
            If tapiline <> "" Then
                cTAPI = New VBTAPI(tapiline)
            Else
                MsgBox("Keine Nebenstelle für CTI angegeben", MsgBoxStyle.OkOnly, "Telefonmonitor")
            End If
        Else
            If Not cTAPI.Active Then
                tapiline = A_BO.gUSR.USRtapiline
                If tapiline <> "" Then
                    cTAPI = New VBTAPI(tapiline)
                Else
                    MsgBox("Keine Nebenstelle für CTI angegeben", MsgBoxStyle.OkOnly, "Telefonmonitor")
                End If
            Else
                MsgBox("Telefonmonitor ist bereits aktiv.", MsgBoxStyle.OkOnly, "Telefonmonitor starten")
            End If
        End If

    End Sub

    Private Sub mRechner_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Shell("calc.exe", vbMinimizedFocus)
    End Sub

    ''' <summary>
    ''' Builds one message box text from the license record, user names, configured paths and
    ''' special folders.
    ''' </summary>
    Private Sub mSysInfo_Click()
        Dim fLic As New Lizenzschlüssel("*Server")
        fLic.LizenzServer_Read()

        Dim sMsg As String
        ' The third part of the product version is read as a count of days added to the fixed base
        ' date in the code, so a third part of 100 shows the date 100 days after that base.
        sMsg = "Version (x64):" & vbTab & Application.ProductVersion.Split(".")(2) & " (" & DateAdd(DateInterval.Day, CDbl(Application.ProductVersion.Split(".")(2)), #1/1/2000#).ToShortDateString & ")" & vbCrLf
        sMsg = sMsg & vbCrLf
        ' Both compared values mean no real expiry date is set (the OLE zero date and the Date
        ' default); then remaining days are shown only when positive, otherwise only the server
        ' name.
        If fLic.LicExpiry = #12/30/1899# Or fLic.LicExpiry = #1/1/0001# Then
            If fLic.LicDaysleft > 0 Then
                sMsg = sMsg & "Lizenz:" & vbTab & vbTab & "Server=" & fLic.LicServername & " | noch " & fLic.LicDaysleft & " Tage gültig" & vbCrLf
            Else
                sMsg = sMsg & "Lizenz:" & vbTab & vbTab & "Server=" & fLic.LicServername & vbCrLf
            End If
        Else
            sMsg = sMsg & "Lizenz:" & vbTab & vbTab & "Server=" & fLic.LicServername & " | gültig=" & Format(fLic.LicExpiry, "d") & vbCrLf
        End If
        sMsg = sMsg & vbCrLf
        sMsg = sMsg & "Benutzer:" & vbTab & "Lokal=" & Environment.UserName & " | Pelvetor=" & gWinUser & vbCrLf
        sMsg = sMsg & "Server/Computer:" & vbTab & gLicServer & " | " & Environment.MachineName & vbCrLf
        sMsg = sMsg & vbCrLf
        sMsg = sMsg & "Programm:" & vbTab & gPath & vbCrLf
        sMsg = sMsg & "Datenbank:" & vbTab & gDB & vbCrLf
        sMsg = sMsg & "Vorlagen:" & vbTab & vbTab & gDokPath & vbCrLf
        sMsg = sMsg & "Ablage:" & vbTab & vbTab & gFilePath & vbCrLf
        sMsg = sMsg & vbCrLf
        sMsg = sMsg & "ApplicationData:" & vbTab & vbTab & Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & vbCrLf
        sMsg = sMsg & "CommonApplicationData:" & vbTab & Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & vbCrLf
        sMsg = sMsg & "CommonProgramFiles:" & vbTab & Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles) & vbCrLf
        sMsg = sMsg & "LocalApplicationData:" & vbTab & Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & vbCrLf

        MsgBox(sMsg, MsgBoxStyle.Information, "Programm-Informationen")

    End Sub


#End Region

#Region "Toolbar & Statusbar"

    ''' <summary>
    ''' Records the mouse position in shared state before the selection runs, then stores the chosen
    ''' project number in the user record and in gProjektnr; mProjektnr is also written back to the
    ''' user record on exit.
    ''' </summary>
    Private Sub mProjekt_select()
        Dim oSQL As New BENUTZER
        syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim cProjektAuswahl As New Projekt_SEL_PJname_show
        syKonstanten.mProjektnr = cProjektAuswahl.ErgPJprojektnr
        oSQL = oSQL.Read_BENUTZER(syKonstanten.gWinUser, False)
        oSQL.USRprojektnr = syKonstanten.mProjektnr
        oSQL.Update_BENUTZER(oSQL)
        Me.BackGroundPicture.BringToFront()
        syKonstanten.gProjektnr = syKonstanten.mProjektnr
        If syKonstanten.gProjektnr = 0 Then
        Else
        End If
    End Sub

    Private Sub UltraStatusBar_ButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinStatusBar.PanelEventArgs) Handles UltraStatusBar.ButtonClick
        ' Only the panel with key "Projekt" reacts to clicks.
        Select Case e.Panel.Key
            Case "Projekt"
                mProjekt_select()
        End Select
    End Sub

#End Region

#Region "Sign-On"

    Private Sub Pelvetor_SignOn()
        Dim iC As Long = 0

        syKonstanten.gPassword = Get_gPassword()
        syKonstanten.gFirma = 1


        ' The loop repeats only through Continue Do; every other path reaches the Exit Do at the
        ' end after one pass.
        Do

            ' iC counts passes, so only the first pass retries silently after empty paths; later
            ' passes ask the user.
            iC = iC + 1

            ' App starten, keine Firma in USERTABELLE
            ' zeige Tabelle mit zugänglichen Firmen
            Dim cFS As New Firma_SignOn_show(syKonstanten.gWinUser, syKonstanten.gFirma)
            ' A cancelled selection sets gCmdRC to "exit" and sign-on stops without touching the
            ' shared settings.
            If syKonstanten.gCmdRC = "exit" Then
                Exit Sub
            End If

            syKonstanten.gFirma = cFS.ErgFirma
            syKonstanten.gWinUser = cFS.ErgUser
            syKonstanten.gDokPath = cFS.ErgPathDokVorl
            syKonstanten.gFilePath = cFS.ErgPathDokAbl
            syKonstanten.gLayoutStyle = cFS.ErgStyle

            Me.Text = "Pelvetor - [ " + cFS.ErgFirmenname + " ]"

            ' Both paths empty is treated as a failed sign-on; answering No sets gCmdRC to "exit"
            ' and falls through to the final Exit Do.
            If syKonstanten.gDokPath = "" And syKonstanten.gFilePath = "" Then
                If iC < 2 Then
                    Thread.Sleep(100)
                    Continue Do
                Else
                    If (MessageBox.Show("Fehler in Verarbeitung der Anmeldemaskse" + vbCrLf + _
                                        "Erneut versuchen?", "Anmeldemaske", _
                                         MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) _
                    ) = DialogResult.Yes Then
                        Continue Do
                    Else
                        syKonstanten.gCmdRC = "exit"
                    End If
                End If
            Else

                ' Start LogOut-Checker
                LogoutTimer.Start()

                ' Check, ob alle Verzeichnisse vorhanden sind
                If Not syFunktionen.FolderExists(syKonstanten.gDokPath) Then
                    syKonstanten.rC = MessageBox.Show("Verzeichnis für Dokumentvorlagen nicht gefunden" & vbCrLf _
                                                    & syKonstanten.gDokPath _
                                                    , "Verzeichnisfehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    syKonstanten.gCmdRC = "exit"
                End If
                If Not syFunktionen.FolderExists(syKonstanten.gFilePath) Then
                    syKonstanten.rC = MessageBox.Show("Verzeichnis für Dokumentablage nicht gefunden" & vbCrLf _
                                                    & syKonstanten.gFilePath _
                                                    , "Verzeichnisfehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    syKonstanten.gCmdRC = "exit"
                End If

                ' Handelt es sich um ein Programmupdate, dass eine Anpassung der Toolbars etc erfordert?
                ' (Eigenschaft LayoutReset vom USER verneinen)
                If cFS.ErgLayoutReset = "0000" Then
                    MsgBox("Durch neue Funktionen im letzten Programmupdate werden ALLE " & vbCrLf _
                           & "persönlichen Anpassungen der Benutzeroberfläche zurückgesetzt." & vbCrLf _
                           & vbCrLf _
                           & "Das Programm wird beendet und muss neu gestartet werden.", MsgBoxStyle.Information, "HINWEIS")
                    ' Alle Layout-Dateien aus USER_APPL löschen
                    Dim Datei As String() = System.IO.Directory.GetFiles(syKonstanten.gUserApplPath, "*.layout")
                    For Each i As String In Datei
                        System.IO.File.Delete(i)
                    Next
                    Datei = System.IO.Directory.GetFiles(syKonstanten.gUserApplPath, "*.toolbar")
                    For Each i As String In Datei
                        System.IO.File.Delete(i)
                    Next
                    Datei = System.IO.Directory.GetFiles(syKonstanten.gUserApplPath, "*.dockmgr")
                    For Each i As String In Datei
                        System.IO.File.Delete(i)
                    Next
                    Try
                        Dim upB As New GBO.BENUTZER
                        upB.USRbenutzer = syKonstanten.gWinUser
                        upB.USRreset = ""
                        upB.Update_BENUTZER_reset(upB)
                    Catch ex As Exception
                    End Try
                    FlagNoSave = True
                    mExit_Click(True)
                End If

                ' Handelt es sich um einen Programm-Update, der zu Veränderungen an den Menüs führt?
                If cFS.ErgLayoutReset > "0000" Then
                    Dim cnTemplate As New dbConnectionTemplate
                    cnTemplate.Connect(syKonstanten.gDBtemplate)
                    ' The open check reads the shared gCnnTemplate connection; if it is closed the
                    ' message is shown and the loop is left.
                    If Not syKonstanten.gCnnTemplate.State = ConnectionState.Open Then
                        MessageBox.Show("Datenbank " & syKonstanten.gDBtemplate & " kann nicht geöffnet werden" & vbCrLf _
                                        & vbCrLf _
                                        & "ConnectionString:" & syKonstanten.gCnnTemplate.ConnectionString, _
                                        "FIRMA SignOn", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Do
                    End If
                    Try
                        Dim upB As New GBO.BENUTZER
                        upB.USRbenutzer = syKonstanten.gWinUser
                        upB.USRreset = ""
                        upB.Update_BENUTZER_reset(upB)
                    Catch ex As Exception
                    End Try
                    Dim cP As New PGMUPDATEListe
                    ' Single quotes are doubled so the stored version can sit inside the SQL
                    ' string literal; only rows of kind 'L' newer than the user's stored version
                    ' are loaded.
                    cP.Load_PGMUPDATE_Liste_NEU("WHERE UPDart = 'L' AND UPDversion > '" & cFS.ErgLayoutReset.Replace("'", "''") & "'")
                    If cP.Count_PGMUPDATE > 0 Then
                        Dim eM As String = ""
                        Dim FlagLayoutPelvetor2_layout As Boolean
                        ' Rows are fetched by 1-based index up to Count_PGMUPDATE.
                        For cP_i As Long = 1 To cP.Count_PGMUPDATE
                            Dim cP_r As New PGMUPDATE
                            cP_r = cP.Get_PGMUPDATE(cP_i)
                            ' Only "D" actions are applied; a file that does not exist is skipped,
                            ' and a failed delete is ignored.
                            If cP_r.UPDaction = "D" Then
                                Try
                                    Dim fI As New System.IO.FileInfo(syKonstanten.gUserApplPath & "\" & cP_r.UPDfile)
                                    If fI.Exists Then
                                        eM = eM & cP_r.UPDfile & vbCrLf
                                        fI.Delete()
                                        ' Pelvetor2.layout is the file mExit_Click writes the
                                        ' toolbar layout to, so deleting it requires a restart
                                        ' with FlagNoSave set, otherwise exit would write the old
                                        ' layout back.
                                        If cP_r.UPDfile.ToLower = "pelvetor2.layout" Then FlagLayoutPelvetor2_layout = True
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        Next
                        ' A non-empty list of deleted names counts as True and is shown to the
                        ' user; each branch disconnects the template database.
                        If Len(eM) Then
                            MessageBox.Show("Folgende Einstellungen wurden wegen neuer Funktionen" & vbCrLf _
                                            & "im letzten Programmupdate gelöscht:" & vbCrLf _
                                            & vbCrLf _
                                            & eM, "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            cnTemplate.DisConnect()
                            If FlagLayoutPelvetor2_layout Then
                                FlagNoSave = True
                                mExit_Click(True)
                            Else
                            End If
                        Else
                            cnTemplate.DisConnect()
                        End If
                    Else
                        cnTemplate.DisConnect()
                    End If
                Else
                End If
            End If

            Exit Do

        Loop

    End Sub

#End Region

#Region "Programm-Verwaltung"

    ''' <summary>
    ''' Sets all five program flags to True; nothing is read from a file.
    ''' </summary>
    Private Sub ReadConfigFile()
        syKonstanten.gPgmVM = True
        syKonstanten.gPgmKM = True
        syKonstanten.gPgmGU = True
        syKonstanten.gPgmOL = True
        syKonstanten.gPgmEF = True
    End Sub

#End Region

#Region "Programm beenden"

    ''' <summary>
    ''' Shutdown order matters: the layout is saved while the toolbars still exist, the user record
    ''' is updated before the connections are closed, and Application.Exit comes last after the
    ''' optional relaunch.
    ''' </summary>
    Private Sub mExit_Click(ByVal nRestart As Boolean)
        ' Application.Exit raises Main_Closing, which calls this again; that second call ends here.
        Static bBeendet As Boolean
        If bBeendet Then Exit Sub
        bBeendet = True

        If Not thAsync Is Nothing Then
            If thAsync.IsAlive Then
            End If
        End If

        ' Layout speichern
        Try
            ' FlagNoSave is set by the reset paths so a just-deleted layout file is not recreated
            ' here.
            If Not FlagNoSave Then
                Me.UltraToolbarsManager1.SaveAsXml(syKonstanten.gUserApplPath & "\Pelvetor2.layout", True)
            End If
        Catch ex As Exception
        End Try

        Try
            SynchWiedervorlagen.Enabled = False
        Catch ex As Exception

        End Try
        Try
            SynchOutlook.Enabled = False
        Catch ex As Exception

        End Try
        Try
            LogoutTimer.Stop()
        Catch ex As Exception

        End Try

        Try
            ' The login data is cleared and the current project number kept only while the main
            ' connection is open and ForcePgmEndSameUser is not set; all errors are ignored so
            ' shutdown continues.
            If gCnn.State = ConnectionState.Open And Not ForcePgmEndSameUser Then
                Dim USR As New BENUTZER
                USR = USR.Read_BENUTZER(gWinUser, False)
                USR.USRlogindata = Nothing
                USR.USRprojektnr = syKonstanten.mProjektnr
                USR.Update_BENUTZER_login(USR)
            End If
        Catch ex As Exception
        End Try

        Try
            A_BO.PelvetorLog("Log-Out |  " + syKonstanten.gFirma1, "")
        Catch ex As Exception
        End Try

        ' Datenbankverbindungen schließen
        Try
            syKonstanten.gCnn.Close()
        Catch ex As Exception
        End Try
        Try
            syKonstanten.gCnnT.Close()
        Catch ex As Exception
        End Try
        Try
            syKonstanten.gCnnM.Close()
        Catch ex As Exception
        End Try

        ' With gTAPIextern set the phone monitor object is left running; otherwise it is closed
        ' and released.
        If Not syKonstanten.gTAPIextern Then
            If Not cTAPI Is Nothing Then
                Try
                    cTAPI.Closedown()
                    cTAPI = Nothing
                Catch ex As Exception
                End Try
            End If
        End If

        Try
            ' Size and position are stored only in normal window state; too small values fall back
            ' to defaults, so height 250 is saved as 800 and width 400 as 1024, and positions left
            ' of or above -4 are saved as -4.
            If Me.WindowState = FormWindowState.Normal Then
                If Me.Height > 300 Then
                    SaveSetting("Pelvetor", "Main", "Size.Height", Me.Height)
                Else
                    SaveSetting("Pelvetor", "Main", "Size.Height", 800)
                End If
                If Me.Width > 500 Then
                    SaveSetting("Pelvetor", "Main", "Size.Width", Me.Width)
                Else
                    SaveSetting("Pelvetor", "Main", "Size.Width", 1024)
                End If
                If Me.Location.X > -4 Then
                    SaveSetting("Pelvetor", "Main", "Location.X", Me.Location.X)
                Else
                    SaveSetting("Pelvetor", "Main", "Location.X", -4)
                End If
                If Me.Location.Y > -4 Then
                    SaveSetting("Pelvetor", "Main", "Location.Y", Me.Location.Y)
                Else
                    SaveSetting("Pelvetor", "Main", "Location.Y", -4)
                End If
            End If
            ' The window state is saved unless minimized, so a maximized window reopens maximized
            ' while its last normal size is kept.
            If Me.WindowState <> FormWindowState.Minimized Then
                SaveSetting("Pelvetor", "Main", "WindowState", Me.WindowState)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try


        Try
            Dim tempFiles As String() = System.IO.Directory.GetFiles(syKonstanten.gUserApplPath & "\temp", "*.*")
            For Each tF As String In tempFiles
                ' DateDiff counts day boundaries: a file created yesterday gives 1 and stays, one
                ' created two days ago gives 2 and is deleted.
                If DateDiff(DateInterval.Day, System.IO.File.GetCreationTime(tF), Date.Today) > 1 Then
                    System.IO.File.Delete(tF)
                End If
            Next
        Catch ex As Exception
            Trace.WriteLine("Fehler beim Löschen Temp-Verzeichnis:" & vbCrLf & ex.ToString)
        End Try

        Try
            ' Deletes the Preview folder with all contents; a missing folder throws and is
            ' ignored.
            IO.Directory.Delete(gTempPath & "\Preview", True)
        Catch ex As Exception
        End Try

        ' The new process is started before Application.Exit, so it runs while this instance is
        ' still shutting down.
        If nRestart Then
            Process.Start(Application.ExecutablePath)
        End If

        Application.Exit()

    End Sub

#End Region

#Region "UltraExplorBar"

    Private Sub UltraExplorerBar1_GroupClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs)

        ' Only the group with key "EXIT" is handled, ending the program without restart.
        Select Case e.Group.Key
            Case "EXIT"
                mExit_Click(False)

        End Select
    End Sub

#End Region

#Region "Timer"

#End Region

    ''' <summary>
    ''' Closing the window routes through mExit_Click; when shutdown already ran, the static flag
    ''' there makes this call return at once.
    ''' </summary>
    Private Sub Main_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        mExit_Click(False)
    End Sub

End Class
