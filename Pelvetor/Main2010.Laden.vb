' Prepares the main window when it loads. It sets German texts for the Infragistics ribbon, grid
' and filter dialogs, restores the saved window geometry and ribbon layout, and limits how many
' copies run in one Windows session. It then checks the license, loads the style library, opens
' the main and temporary databases, creates working folders, signs the user on and shows the user
' and last project in the status bar. Most steps store their results in shared g-prefixed globals
' that later steps read, so the order of the steps matters. On Disposed, when FlagNoSave is set,
' it deletes saved user settings files and the folders below the local application path.
Imports System.Configuration
Imports OleDb
Imports System.IO
Imports System.Threading
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class Main2010
    Inherits System.Windows.Forms.Form
#Region "VB-Designer Code"

#End Region

#Region "Programmteil"
    ''' <summary>
    ''' Runs only when FlagNoSave is True. It first deletes every file named user.config at any
    ''' depth below gLocalApplPath, then removes each top-level subdirectory with its contents.
    ''' Other files lying directly in gLocalApplPath remain. The first error stops all remaining
    ''' deletions and is only written to Trace.
    ''' </summary>
    Private Sub Main2010_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If FlagNoSave Then
            Try
                Dim files() As String = Directory.GetFiles(gLocalApplPath, "user.config", SearchOption.AllDirectories)
                Dim dirs() As String
                For Each dir As String In files
                    File.Delete(dir)
                Next dir

                dirs = Directory.GetDirectories(gLocalApplPath, "*.*", SearchOption.TopDirectoryOnly)
                For Each dir As String In dirs
                    ' The True argument deletes the subdirectory recursively. If a file is in use,
                    ' this throws, and the Catch below then skips the remaining directories.
                    Directory.Delete(dir, True)
                Next dir
            Catch ex As System.Exception
                Trace.WriteLine("Programmende: Daten löschen:" & ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: localized texts, window geometry, ribbon layout and start
    ''' logo, instance limit, license, styles, databases, folders, sign-on, data and status bar.
    ''' Fatal cases either call End, which stops the process at once, or go through mExit_Click.
    ''' Some failures instead leave this method early with Return, which skips the rest of the
    ''' initialization.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Sprache der Toolbar
        With Infragistics.Win.UltraWinToolbars.Resources.Customizer
            .SetCustomizedString("QuickAccessToolbarBelowRibbonCustomize", "Unter dem Menüband anzeigen")
            .SetCustomizedString("QuickAccessToolbarBelowRibbon", "Symbolleiste für den Schnellzugriff unter dem Menüband anzeigen")
            .SetCustomizedString("QuickAccessToolbarAboveRibbonCustomize", "Über dem Menüband anzeigen")
            .SetCustomizedString("QuickAccessToolbarAboveRibbon", "Symbolleiste für den Schnellzugriff dem Menüband anzeigen")
            .SetCustomizedString("AddToQuickAccessToolbar", "Zu Symbolleiste für den Schnellzugriff hinzufügen")
            .SetCustomizedString("RemoveFromQuickAccessToolbar", "Aus Symbolleiste für den Schnellzugriff entfernen")
            .SetCustomizedString("CustomizeQAT", "Symbolleiste für den Schnellzugriff anpassen")
            .SetCustomizedString("QatQuickCustomizeHeader", "Symbolleiste für den Schnellzugriff anpassen")
            .SetCustomizedString("QatQuickCustomizeToolTip", "Symbolleiste für den Schnellzugriff anpassen")
            .SetCustomizedString("QatQuickCustomizeToolTipBumped", "Weitere Befehle...")
            .SetCustomizedString("MinimizeRibbon", "Me&nüband minimieren")
            .SetCustomizedString("MoreCommands", "Weitere Befehle...")
        End With
        With Infragistics.Win.UltraWinGrid.Resources.Customizer
            .SetCustomizedString("RowFilterDropDownAllItem", "(Alle)")
            .SetCustomizedString("RowFilterDropDownBlanksItem", "(Leer)")
            .SetCustomizedString("RowFilterDropDownNonBlanksItem", "(Nicht Leer)")
            .SetCustomizedString("RowFilterDropDownCustomItem", "(Eigener Filter)")
            .SetCustomizedString("FilterDialogTitle", "Filter anpassen")
            .SetCustomizedString("FilterDialogOkButtonNoFiltersText", "OK")
            .SetCustomizedString("FilterDialogCancelButtonText", "Abbrechen")
            .SetCustomizedString("FilterDialogApplyLabelText", "Anwenden auf {0} der folgenden Bedingungen:")
            .SetCustomizedString("FilterDialogAllComboItem", "alle")
            .SetCustomizedString("FilterDialogAnyComboItem", "eine")
            .SetCustomizedString("FilterDialogConditionAddButtonText", "Neu")
            .SetCustomizedString("FilterDialogConditionDeleteButtonText", "Löschen")
            .SetCustomizedString("RowFilterDropDown_Operator_Contains", "enthält")
            .SetCustomizedString("RowFilterDropDown_Operator_DoesNotContain", "enthält nicht")
            .SetCustomizedString("RowFilterDropDown_Operator_StartsWith", "beginnt mit")
            .SetCustomizedString("RowFilterDropDown_Operator_DoesNotStartWith", "beginnt nicht mit")
            .SetCustomizedString("RowFilterDropDown_Operator_EndsWith", "endet mit")
            .SetCustomizedString("RowFilterDropDown_Operator_DoesNotEndWith", "endet nicht mit")
            .SetCustomizedString("RowFilterDropDownGreaterThan", "größer")
            .SetCustomizedString("RowFilterDropDownGreaterThanOrEqualTo", "größer oder gleich")
            .SetCustomizedString("RowFilterDropDownLessThan", "kleiner")
            .SetCustomizedString("RowFilterDropDownLessThanOrEqualTo", "kleiner oder gleich")
            .SetCustomizedString("RowFilterDropDownEquals", "gleich")
            .SetCustomizedString("RowFilterDropDownNotEquals", "nicht gleich")
            .SetCustomizedString("SpecialFilterOperand_April", "April")
            .SetCustomizedString("SpecialFilterOperand_August", "August")
            .SetCustomizedString("SpecialFilterOperand_December", "Dezember")
            .SetCustomizedString("SpecialFilterOperand_February", "Februar")
            .SetCustomizedString("SpecialFilterOperand_January", "Januar")
            .SetCustomizedString("SpecialFilterOperand_July", "Juli")
            .SetCustomizedString("SpecialFilterOperand_June", "Juni")
            .SetCustomizedString("SpecialFilterOperand_LastMonth", "letzter Monat")
            .SetCustomizedString("SpecialFilterOperand_LastQuarter", "letztes Quartal")
            .SetCustomizedString("SpecialFilterOperand_LastWeek", "letzte Woche")
            .SetCustomizedString("SpecialFilterOperand_LastYear", "letztes Jahr")
            .SetCustomizedString("SpecialFilterOperand_March", "März")
            .SetCustomizedString("SpecialFilterOperand_May", "Mai")
            .SetCustomizedString("SpecialFilterOperand_NextMonth", "nächster Monat")
            .SetCustomizedString("SpecialFilterOperand_NextQuarter", "nächstes Quartal")
            .SetCustomizedString("SpecialFilterOperand_NextWeek", "nächste Woche")
            .SetCustomizedString("SpecialFilterOperand_NextYear", "nächstes Jahr")
            .SetCustomizedString("SpecialFilterOperand_November", "November")
            .SetCustomizedString("SpecialFilterOperand_October", "Oktober")
            .SetCustomizedString("SpecialFilterOperand_Quarter1", "1. Quartal")
            .SetCustomizedString("SpecialFilterOperand_Quarter2", "2. Quartal")
            .SetCustomizedString("SpecialFilterOperand_Quarter3", "3. Quartal")
            .SetCustomizedString("SpecialFilterOperand_Quarter4", "4. Quartal")
            .SetCustomizedString("SpecialFilterOperand_September", "September")
            .SetCustomizedString("SpecialFilterOperand_ThisMonth", "akt. Monat")
            .SetCustomizedString("SpecialFilterOperand_ThisQuarter", "akt. Quartal")
            .SetCustomizedString("SpecialFilterOperand_ThisWeek", "akt. Woche")
            .SetCustomizedString("SpecialFilterOperand_ThisYear", "akt. Jahr")
            .SetCustomizedString("SpecialFilterOperand_Today", "Heute")
            .SetCustomizedString("SpecialFilterOperand_Tomorrow", "Morgen")
            .SetCustomizedString("SpecialFilterOperand_Yesterday", "Gestern")
            .SetCustomizedString("SpecialFilterOperand_YearToDate", "Year to date")
        End With

        With Infragistics.Win.SupportDialogs.Resources.Customizer
            .SetCustomizedString("FilterUIProvider_CancelButton", "Abbrechen")
            .SetCustomizedString("FilterUIProvider_OKButton", "OK")
            .SetCustomizedString("FilterUIProvider_Menu_ClearFilter", "Filter löschen")
            .SetCustomizedString("FilterUIProvider_Menu_CustomFilters", "Filter")
            .SetCustomizedString("FilterUIProvider_Menu_DateFilters", "Filter")
            .SetCustomizedString("FilterUIProvider_Menu_TextFilters", "Filter")
            .SetCustomizedString("FilterUIProvider_Menu_NumberFilters", "Filter")
            .SetCustomizedString("ModifyDialog_DefaultableBoolean_False", "Nein")
            .SetCustomizedString("ModifyDialog_DefaultableBoolean_True", "Ja")
            .SetCustomizedString("UltraGridFilterUIProvider_AllDatesInPeriod_Menu", "innerhalb Periode")

            .SetCustomizedString("UltraGridFilterUIProvider_BeforeOperand", "vor dem ...")
            .SetCustomizedString("UltraGridFilterUIProvider_AfterOperand", "nach dem ...")
            .SetCustomizedString("UltraGridFilterUIProvider_BeginsWithOperand", "beginnt mit ...")
            .SetCustomizedString("UltraGridFilterUIProvider_BetweenOperand", "zwischen ...")
            .SetCustomizedString("UltraGridFilterUIProvider_ContainsOperand", "enthält ...")
            .SetCustomizedString("UltraGridFilterUIProvider_CustomFilter", "eigener Filter ...")
            .SetCustomizedString("UltraGridFilterUIProvider_DoesNotContainOperand", "enthält nicht ...")
            .SetCustomizedString("UltraGridFilterUIProvider_DoesNotEqualOperand", "nicht gleich ...")
            .SetCustomizedString("UltraGridFilterUIProvider_EndsWithOperand", "endet mit ...")
            .SetCustomizedString("UltraGridFilterUIProvider_EqualsOperand", "gleich ...")
            .SetCustomizedString("UltraGridFilterUIProvider_GreaterThanOperand", "größer als ...")
            .SetCustomizedString("UltraGridFilterUIProvider_GreaterThanOrEqualToOperand", "größer oder gleich ...")
            .SetCustomizedString("UltraGridFilterUIProvider_LessThanOperand", "kleiner als ...")
            .SetCustomizedString("UltraGridFilterUIProvider_LessThanOrEqualToOperand", "kleiner oder gleich ...")
        End With


        ' gDPI holds the horizontal DPI of this form's screen, for example 96 at 100% scaling or
        ' 144 at 150%. The Using block releases the Graphics object right after the value is read.
        Using g = Me.CreateGraphics()
            gDPI = g.DpiX
        End Using

        'Fensterposition einlesen - sonst 1,1,800,1024
        Try
            ' GetSetting reads the per-user VB settings area under "Pelvetor\Main". A stored value
            ' that does not convert to Integer throws, and the Catch below then applies the
            ' defaults.
            Dim iHeight As Integer = GetSetting("Pelvetor", "Main", "Size.Height", 800)
            Dim iWidth As Integer = GetSetting("Pelvetor", "Main", "Size.Width", 1024)
            Dim iLeft As Integer = GetSetting("Pelvetor", "Main", "Location.X", 1)
            Dim iTop As Integer = GetSetting("Pelvetor", "Main", "Location.Y", 1)

            ' Stored values that are too small fall back to the defaults. For example, a Width of
            ' 400 becomes 1024 and a Height of 250 becomes 800. A Left of -3 is kept, while -10
            ' becomes 1.
            If iHeight < 300 Then iHeight = 800
            If iWidth < 500 Then iWidth = 1024
            If iLeft < -4 Then iLeft = 1
            If iTop < -4 Then iTop = 1
            Me.Height = iHeight
            Me.Width = iWidth
            Me.Left = iLeft
            Me.Top = iTop

            ' WindowState is read back as an integer. A saved Minimized state is never restored;
            ' the window opens maximized instead.
            Me.WindowState = GetSetting("Pelvetor", "Main", "WindowState", FormWindowState.Maximized)
            If Me.WindowState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Maximized
            End If

        Catch ex As Exception
            ' Any failure while reading or applying the saved values gives the fixed default: 1024
            ' by 800 at position 1,1, maximized.
            Me.Height = 800
            Me.Width = 1024
            Me.Left = 1
            Me.Top = 1
            Me.WindowState = FormWindowState.Maximized
        End Try

        Try
            ' Loads the saved ribbon and toolbar layout of this user. If the file is missing or
            ' cannot be read, the error is ignored and the designer layout stays in place. The tab
            ' with key "Start" is then selected.
            UltraToolbarsManager1.LoadFromXml(gUserApplPath & "\Pelvetor2.layout")
        Catch ex As Exception
        End Try
        mStartTab = UltraToolbarsManager1.Ribbon.Tabs("Start")
        UltraToolbarsManager1.Ribbon.SelectedTab = mStartTab

        Try
            ' If both a .jpg and a .png logo exist, the .png is loaded second and replaces the
            ' .jpg. Copying the image into a new Bitmap and disposing the loaded one releases the
            ' lock that Bitmap.FromFile keeps on the file.
            If FileExists(gPath & "\PelvetorStartLogo.jpg") Then
                Using img = Bitmap.FromFile(gPath & "\PelvetorStartLogo.jpg")
                    BackGroundPicture.Picture.Image = New Bitmap(img)
                End Using
            End If
            If FileExists(gPath & "\PelvetorStartLogo.png") Then
                Using img = Bitmap.FromFile(gPath & "\PelvetorStartLogo.png")
                    BackGroundPicture.Picture.Image = New Bitmap(img)
                End Using
            End If
            BackGroundPicture.BringToFront()
            ' Counts the processes that have this program's name in the current Windows session,
            ' including this process, so anzRC is at least 1. For example, if Get_MaxInstances
            ' returns 1, a second start counts 2, and 2 > 1 ends it.
            Dim anzRC As Integer = 0
            Dim aRC As Process() = Process.GetProcesses()
            Dim currRC As Process = Process.GetCurrentProcess()
            Trace.WriteLine("1: " & currRC.SessionId & "|" & currRC.ProcessName)
            For Each p In aRC
                Try
                Trace.WriteLine("2: " & p.SessionId & "|" & p.ProcessName)
                If p.ProcessName = currRC.ProcessName And p.SessionId = currRC.SessionId Then
                    anzRC += 1
                End If
                Catch ex As InvalidOperationException
                    ' ended since GetProcesses: not counted
                End Try
            Next

            If anzRC > Get_MaxInstances() Then
                MessageBox.Show("Pelvetor ist bereits aktiv", "Programmstart", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End
            End If

            Dim sPgmPath As String
            ' If GetPgmPath returns an empty string, the folder of the executable is used.
            ' Converting the path to UNC form turns a mapped drive letter into its server path, so
            ' the server name can be taken from it below.
            sPgmPath = GetPgmPath()
            If Len(sPgmPath) = 0 Then sPgmPath = My.Application.Info.DirectoryPath.ToString
            Trace.WriteLine("Programmpfad (original) = " & sPgmPath)
            sPgmPath = Systemfunktionen.GetUNCPath(sPgmPath)
            Trace.WriteLine("Programmpfad (UNC) = " & sPgmPath)
            If sPgmPath.StartsWith("\\") Then
                ' Example: "\\srv01\apps\Pelvetor" splits into "", "", "srv01", ..., so index 2 is
                ' the host. A local path uses this machine's name instead.
                gLicServer = sPgmPath.Split("\")(2)
            Else
                gLicServer = Environment.MachineName
            End If
            Trace.WriteLine("Servername = " & gLicServer)
            ' These configuration values go into globals. gMainDbType decides below whether the
            ' main database is connected at all; "XML" skips it.
            gMainDbType = GetMainDB()
            gSQLprovider = GetSqlProvider()
            gMdbProvider = GetMdbProvider()
            gTAPIextern = GetTAPIextern()
            gELO = GetELOflag()
            'License
            Dim myLicObj As GUI.Lizenzschlüssel
            ' Checks the license by its return code. "00" passes silently. "03" passes, shows a
            ' notice when 1 to 10 days are left, and ends the program when 0 or fewer are left;
            ' for example, 7 gives a notice and 11 gives none. "01", "04" and "02" always end the
            ' program. Any other code falls through with no action.
            myLicObj = New GUI.Lizenzschlüssel("*Server")
            myLicObj.LizenzServer_Read()
            Select Case myLicObj.LicRC
                Case "00" 'OK
                Case "03" 'Demo gültig
                    If myLicObj.LicDaysleft <= 10 Then
                        If myLicObj.LicDaysleft > 0 Then
                            MessageBox.Show("Hinweis: Die Demo-Lizenz läuft in " & myLicObj.LicDaysleft & " Tagen ab.", "Lizenzprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Hinweis: Die Demo-Lizenz ist abgelaufen !", "Lizenzprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End
                        End If
                    End If
                Case "01", "04" 'Lizenzdatei unlesbar + Server unterschiedich
                    MessageBox.Show("Der Lizenzschlüssel für den Server ist ungültig.", "Lizenzprüfung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End
                Case "02" 'Demo abgelaufen
                    MessageBox.Show("Hinweis: Die Demo-Lizenz ist abgelaufen !", "Lizenzprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End
            End Select

            'LayoutDaten von Server holen
            Trace.WriteLine("LadeLayout - PgmPath = " & sPgmPath)
            Trace.WriteLine("LadeLayout - quserapplpath = " & gUserApplPath)
            ' Tries the user's copy of the style library first. If that fails, it copies the file
            ' from the startup folder into the user path, so the first attempt can find it on a
            ' later start, and then loads the startup copy directly. If both fail, the errors are
            ' ignored and default styling is used.
            Try
                Infragistics.Win.AppStyling.StyleManager.Load(gUserApplPath & "\Pelvetor.isl")
            Catch ex As Exception
                Try
                    FileCopy(Application.StartupPath & "\Pelvetor.isl", gUserApplPath & "\Pelvetor.isl")
                Catch exx As Exception
                End Try
                Try
                    Infragistics.Win.AppStyling.StyleManager.Load(Application.StartupPath & "\Pelvetor.isl")
                Catch exxx As Exception
                End Try
            End Try

            LoadIcons()

            If gMainDbType <> "XML" Then
                'Connect to PelvetorMain.mdb
                Trace.WriteLine("Verbindung zu PelvetorMain aufbauen")
                Dim cM As New dbConnectionM
                ' The loop below checks the shared connection gCnnM, not a return value from
                ' Connect, so the connection's state decides whether the program continues.
                cM.Connect(gDBM, 1)

                Do While gCnnM.State <> ConnectionState.Open
                    ' The password placeholder is removed from the connection string before it is
                    ' shown. Retry connects again; Cancel closes the program through mExit_Click.
                    If MessageBox.Show("Datenbank »PelvetorMain.mdb« konnte nicht geöffnet werden" & vbCrLf & vbCrLf & "ConnectionString:" & gCnnM.ConnectionString.Replace("Password=<Kennwort>", ""), "Datenbankfehler", MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning) <> DialogResult.Retry Then
                        mExit_Click(Nothing)
                        Return
                    End If
                    cM.Connect(gDBM, 1)
                Loop

                ' Applies only when the license server equals this fixed host name. With more than
                ' 2 companies in FIRMAListe, it shows a warning and leaves Main_Load.
                If gLicServer = "lizenzserver.example" Then
                    Dim myFirmaListe As New FIRMAListe
                    myFirmaListe.Load_FIRMA_Liste("", "")
                    If myFirmaListe.Count_FIRMA > 2 Then
                        MessageBox.Show("Maximale Anzahl Mandanten überschritten", "Lizenzfehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End If
                End If
            End If


            'Directories erstellen
            Dim dirInfo As DirectoryInfo
            Trace.WriteLine("Directories erstellen")
            ' When gUserApplPath does not exist yet, it is created together with its temp
            ' subfolder. The temp folder is created again in any case, so it exists even when the
            ' user path was already there.
            dirInfo = New DirectoryInfo(gUserApplPath)

            If dirInfo Is Nothing Then
                Trace.WriteLine("Fehler bei GetDirectotyInfo für " & gUserApplPath)
            Else
                If Not dirInfo.Exists Then
                    CreateDirectory(gUserApplPath)
                    CreateDirectory(gUserApplPath & "\temp")
                End If
            End If
            CreateDirectory(gUserApplPath & "\temp")
            Trace.WriteLine("gUserApplPath = " & gUserApplPath)
            Trace.WriteLine("gProgramDataPath = " & gProgramDataPath)

            ' The ProgramData folder is created only if it is missing.
            dirInfo = New DirectoryInfo(gProgramDataPath)

            If dirInfo Is Nothing Then
                Trace.WriteLine("Fehler bei GetDirectotyInfo für " & gProgramDataPath)
            Else
                If Not dirInfo.Exists Then
                    CreateDirectory(gProgramDataPath)
                End If
            End If


            ' The work-file folder is created and then checked. If it still does not exist, the
            ' user sees a message, but startup continues.
            gMischPath = GetMischPfad()
            Trace.WriteLine("gMischPath=" & gMischPath)
            CreateDirectory(gMischPath)

            dirInfo = New DirectoryInfo(gMischPath)
            If Not dirInfo.Exists Then
                MessageBox.Show("Datenverzeichnis für Arbeitsdatei (" & gMischPath & ") " & vbCrLf & "konnte nicht automatisch erstellt werden." & vbCrLf & "Bitte Administrator verständigen.", "Verzeichnisfehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            'DockingManagerLayout laden da erst jetzt die Systemumgebung klar wird
            rC = DockMgrLayoutExists("Pelvetor")
            If Len(rC) > 0 Then
            End If

            ' The configuration file is read only for a demo license.
            InitApp()

            If gLicDemo Then
                Call ReadConfigFile()
            End If
            Try
                ' Stops the splash screen thread. Any exception here, for example when the thread
                ' has already finished, is ignored.
                tSplash.Abort()
            Catch exTSplash As Exception

            End Try


            ' Receives the program path in UNC form that was worked out above.
            Update_OutlookAddIn(sPgmPath)
            Pelvetor_SignOn()

            ' Pelvetor_SignOn signals cancellation through gCmdRC = "exit", which closes the
            ' program through the normal exit path.
            If gCmdRC = "exit" Then
                mExit_Click(Nothing)
                Return
            End If

#Region "Lizenzstuff"
            'Wenn die Lizenz von Server kommt: Demobenutzer rausschmeissen

            If gLicServer = "lizenzserver.example" And gWinUser <> "pelvetor" Then
                ' Loads the company list that BauartHackTest uses for the user limit check below.
                Dim FL As New FIRMAListe
                FL.Load_FIRMA_Liste("", "")

                ' The user "pelvetor" is exempt. For everyone else, a BauartHackTest result above
                ' LicClients ends the program.
                If BauartHackTest(FL) > myLicObj.LicClients Then
                    MsgBox("Anzahl lizenzierte Benutzer überschritten.", MsgBoxStyle.OkOnly, "Lizenzprüfung")
                    mExit_Click(Nothing)
                    Return
                End If
            End If
#End Region 'Lizenzstuff

            'Offline-Datenbank CC-Temp kopieren 
            Trace.WriteLine("gDBT=" & gDBT)
            ' Deletes the temporary database and copies a fresh PelvetorTemp.mdb from gPath to
            ' gDBT, so each start begins from the template. If the copy fails, the error is
            ' ignored; the open check below then decides whether startup continues.
            FileDelete(gDBT)
            Try
                FileCopy(gPath & "\PelvetorTemp.mdb", gDBT)
            Catch ex As Exception

            End Try


            Dim cT As New dbConnectionT
            cT.Connect(gDBT, "A")

            ' If the temporary database is not open, a message is shown and Main_Load returns
            ' without loading any data.
            If gCnnT.State <> ConnectionState.Open Then
                MessageBox.Show("Datenbank »PelvetorTemp.mdb« konnte nicht geöffnet werden" & vbCrLf & vbCrLf & "ConnectionString:" & gCnnT.ConnectionString, "Datenbankfehler", MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning)
                Return
            End If

            'Daten laden
            InitCodetabelle("")
            InitWährungsKurse()
            Standardwerte_initialisieren()
            gWWWpath = GetWWWpfad()
            gOffice2019 = GetOffice2019()
            gFilePath2 = GetgFilePath2()
            InitAppUser("")
            Refresh_Hauptmenü()

            If gWVOutlook Then SynchWiedervorlagen.Enabled = True

            ' USOols3 is compared as a string and multiplied as a number. "00" disables the timer.
            ' "15" gives 15 × 60000 = 900000 ms, that is 15 minutes. A single "9" also passes,
            ' because "9" > "00" and "9" < "90", and gives 9 minutes.
            If gUSO.USOols3 > "00" And gUSO.USOols3 < "90" Then
                SynchOutlook.Interval = CInt(gUSO.USOols3 * 60000.0)
                SynchOutlook.Enabled = True
            Else
                SynchOutlook.Enabled = False
            End If

            'Wegen Pfadproblemen Trustcenter setting f Word setzen
            Try
                ' Sets SQLSecurityCheck to 0 under the Word options key, first for Office 15.0 and
                ' then for 16.0. Each write has its own Try, so a failure for one version does not
                ' skip the other. CreateSubKey creates the key if it is missing.
                Using regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Office\15.0\Word\Options")
                    regKey.SetValue("SQLSecurityCheck", 0)
                End Using
            Catch
            End Try
            Try
                Using regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Office\16.0\Word\Options")
                    regKey.SetValue("SQLSecurityCheck", 0)
                End Using
            Catch
            End Try
            ' Reads the BENUTZER record for the Windows user and puts its name into the "User"
            ' panel of the status bar.
            Dim tBNu As New BENUTZER
            Dim tPJ As New PROJEKT
            tBNu = tBNu.Read_BENUTZER(gWinUser, False)

            UltraStatusBar.Panels("User").Text = tBNu.USRname

            ' A project number of 0, or a project that can no longer be read, leaves the "Projekt"
            ' panel empty and mProjektnr at 0. Otherwise the panel shows the project number and
            ' name.
            If tBNu.USRprojektnr = 0 Then
                mProjektnr = 0
                UltraStatusBar.Panels("Projekt").Text = ""
            Else
                mProjektnr = tBNu.USRprojektnr
                tPJ = tPJ.Read_PROJEKT(mProjektnr)
                If tPJ IsNot Nothing Then
                    UltraStatusBar.Panels("Projekt").Text = "Letztes Projekt: " & tPJ.PJprojektnr & " | " & tPJ.PJname
                Else
                    mProjektnr = 0
                    UltraStatusBar.Panels("Projekt").Text = ""
                End If
            End If
            ' gProjektnr copies the starting project number. gStatusBar keeps a reference to the
            ' "Projekt" panel so it is shared through a global.
            gProjektnr = mProjektnr
            gStatusBar = UltraStatusBar.Panels("Projekt")

            ' Without external TAPI, a VBTAPI object is created for the user's configured TAPI
            ' line when one is set. With external TAPI, the separate telephone monitor is started
            ' from the program path. gTAPIactive is set only if that start succeeds; a failure is
            ' ignored.
            If Not gTAPIextern Then
                Dim stapiT As String
                Try
                    stapiT = gUSR.USRtapiline

                Catch exT As Exception

                End Try
                If stapiT <> "" Then
                    cTAPI = New GUI.VBTAPI(stapiT)
                End If
            Else
                Try
                    Process.Start(sPgmPath & "\Pelvetor Telefonmonitor.exe")
                    gTAPIactive = True
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception
            ' Any exception not handled above shows its full text and closes the program through
            ' the normal exit path.
            MsgBox(ex.ToString(), MsgBoxStyle.Critical, "Programmstart")
            mExit_Click(Nothing)
        End Try

    End Sub


#End Region

End Class
