' Builds and runs the program's main window. Its Load handler performs the whole startup in a
' fixed order: German strings for the Infragistics toolbar, grid and filter dialogs, window
' geometry from the registry, a one-instance-per-session check, the licence loop, styling,
' database connections, sign-on, and setup of the four list controls on the tab control. Settings
' come from an XML config file in the startup folder, read by small Get functions that each return
' a default when the file, element or value cannot be read. Results pass between steps through
' shared syKonstanten fields, so later steps rely on earlier ones: GetMischPfad may set gDBT
' before the temp database is rebuilt, and sign-on sets gWinUser before GetWWWpfad appends it.
' mExit_Click is the one shutdown path used by Load, sign-on and the Closing event, and a static
' flag makes it run only once.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Xml
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinStatusBar
Imports Microsoft.Win32
Imports Vintasoft.Imaging

Public Class MainTH
    ''' <summary>
    ''' Telephony object created in Load only when TAPI is not external and the signed-on user has a
    ''' non-empty TAPI line. Otherwise it stays Nothing, which is why the status bar handler and
    ''' mExit_Click wrap every use of it in Try.
    ''' </summary>
    Private cTAPI As GUI.VBTAPI
    ''' <summary>
    ''' Together with ProjektBG, decides whether the letters list must be reloaded. It is reloaded
    ''' when no data has been loaded yet or when the current project number differs from the one
    ''' last loaded.
    ''' </summary>
    Private TabdataBG As Boolean
    ''' <summary>
    ''' Project number of the last letters-list load. The start value of -1, together with TabdataBG
    ''' being False, forces the first load.
    ''' </summary>
    Private ProjektBG As Long = -1

    ''' <summary>
    ''' Registers the imaging, PDF reader, PDF writer, JBIG2 and JPEG2000 licences on the shared
    ''' imaging settings. This happens before InitializeComponent, so registration is complete
    ''' before any control on the form is created.
    ''' </summary>
    Public Sub New()

        ImagingGlobalSettings.RegisterImaging("Licensed User", "user@licensee.example",
            "YOUR_VINTASOFT_IMAGING_LICENSE_KEY")
        ImagingGlobalSettings.RegisterPdfReader("YOUR_VINTASOFT_PDF_READER_LICENSE_KEY")
        ImagingGlobalSettings.RegisterPdfWriter("YOUR_VINTASOFT_PDF_WRITER_LICENSE_KEY")
        ImagingGlobalSettings.RegisterJbig2("YOUR_VINTASOFT_JBIG2_LICENSE_KEY")
        ImagingGlobalSettings.RegisterJpeg2000("YOUR_VINTASOFT_JPEG2000_LICENSE_KEY")

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs the complete startup. Fatal conditions end either through End, which stops at once
    ''' without mExit_Click, or through mExit_Click followed by Return. Any exception not caught by
    ''' an inner Try reaches the outer Catch, which shows the full exception text and shuts down.
    ''' </summary>
    Private Sub MainTH_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Set before anything else, so every later startup step that reads the shared flag already
        ' sees True.
        syKonstanten.gTHpgm = True

        ' Gridmenü übersetzen Kundenspezifisch
        Dim mResc As Infragistics.Shared.ResourceCustomizer
        ' The customizer replaces the library's built-in texts globally for the whole process.
        ' Setting them here, before any toolbar or grid is shown, means every ribbon menu and
        ' quick-access menu appears in German.
        mResc = Infragistics.Win.UltraWinToolbars.Resources.Customizer
        mResc.SetCustomizedString("QuickAccessToolbarBelowRibbonCustomize", "Unter dem Menüband anzeigen")
        mResc.SetCustomizedString("QuickAccessToolbarBelowRibbon", "Symbolleiste für den Schnellzugriff unter dem Menüband anzeigen")
        mResc.SetCustomizedString("QuickAccessToolbarAboveRibbonCustomize", "Über dem Menüband anzeigen")
        mResc.SetCustomizedString("QuickAccessToolbarAboveRibbon", "Symbolleiste für den Schnellzugriff dem Menüband anzeigen")
        mResc.SetCustomizedString("AddToQuickAccessToolbar", "Zu Symbolleiste für den Schnellzugriff hinzufügen")
        mResc.SetCustomizedString("RemoveFromQuickAccessToolbar", "Aus Symbolleiste für den Schnellzugriff entfernen")
        mResc.SetCustomizedString("CustomizeQAT", "Symbolleiste für den Schnellzugriff anpassen")
        mResc.SetCustomizedString("QatQuickCustomizeHeader", "Symbolleiste für den Schnellzugriff anpassen")
        mResc.SetCustomizedString("QatQuickCustomizeToolTip", "Symbolleiste für den Schnellzugriff anpassen")
        mResc.SetCustomizedString("QatQuickCustomizeToolTipBumped", "Weitere Befehle...")
        mResc.SetCustomizedString("MinimizeRibbon", "Me&nüband minimieren")
        mResc.SetCustomizedString("MoreCommands", "Weitere Befehle...")

        ' The same variable is reused for the grid library's customizer. These keys cover the
        ' filter drop-down entries and the custom filter dialog.
        mResc = Infragistics.Win.UltraWinGrid.Resources.Customizer
        mResc.SetCustomizedString("RowFilterDropDownAllItem", "(Alle)")
        mResc.SetCustomizedString("RowFilterDropDownBlanksItem", "(Leer)")
        mResc.SetCustomizedString("RowFilterDropDownNonBlanksItem", "(Nicht Leer)")
        mResc.SetCustomizedString("RowFilterDropDownCustomItem", "(Eigener Filter)")

        mResc.SetCustomizedString("FilterDialogTitle", "Filter anpassen")
        mResc.SetCustomizedString("FilterDialogOkButtonNoFiltersText", "OK")
        mResc.SetCustomizedString("FilterDialogCancelButtonText", "Abbrechen")
        ' The {0} placeholder must stay in the text, because the library fills the "alle"/"eine"
        ' combo box into that position.
        mResc.SetCustomizedString("FilterDialogApplyLabelText", "Anwenden auf {0} der folgenden Bedingungen:")
        mResc.SetCustomizedString("FilterDialogAllComboItem", "alle")
        mResc.SetCustomizedString("FilterDialogAnyComboItem", "eine")
        mResc.SetCustomizedString("FilterDialogConditionAddButtonText", "Neu")
        mResc.SetCustomizedString("FilterDialogConditionDeleteButtonText", "Löschen")

        ' Text operators shown in the row filter drop-down.
        mResc.SetCustomizedString("RowFilterDropDown_Operator_Contains", "enthält")
        mResc.SetCustomizedString("RowFilterDropDown_Operator_DoesNotContain", "enthält nicht")
        mResc.SetCustomizedString("RowFilterDropDown_Operator_StartsWith", "beginnt mit")
        mResc.SetCustomizedString("RowFilterDropDown_Operator_DoesNotStartWith", "beginnt nicht mit")
        mResc.SetCustomizedString("RowFilterDropDown_Operator_EndsWith", "endet mit")
        mResc.SetCustomizedString("RowFilterDropDown_Operator_DoesNotEndWith", "endet nicht mit")

        mResc.SetCustomizedString("RowFilterDropDownGreaterThan", "größer")
        mResc.SetCustomizedString("RowFilterDropDownGreaterThanOrEqualTo", "größer oder gleich")
        mResc.SetCustomizedString("RowFilterDropDownLessThan", "kleiner")
        mResc.SetCustomizedString("RowFilterDropDownLessThanOrEqualTo", "kleiner oder gleich")
        mResc.SetCustomizedString("RowFilterDropDownEquals", "gleich")
        mResc.SetCustomizedString("RowFilterDropDownNotEquals", "nicht gleich")

        ' Month and relative-period operands for date filters. Only the year-to-date entry keeps
        ' English text.
        mResc.SetCustomizedString("SpecialFilterOperand_April", "April")
        mResc.SetCustomizedString("SpecialFilterOperand_August", "August")
        mResc.SetCustomizedString("SpecialFilterOperand_December", "Dezember")
        mResc.SetCustomizedString("SpecialFilterOperand_February", "Februar")
        mResc.SetCustomizedString("SpecialFilterOperand_January", "Januar")
        mResc.SetCustomizedString("SpecialFilterOperand_July", "Juli")
        mResc.SetCustomizedString("SpecialFilterOperand_June", "Juni")
        mResc.SetCustomizedString("SpecialFilterOperand_LastMonth", "letzter Monat")
        mResc.SetCustomizedString("SpecialFilterOperand_LastQuarter", "letztes Quartal")
        mResc.SetCustomizedString("SpecialFilterOperand_LastWeek", "letzte Woche")
        mResc.SetCustomizedString("SpecialFilterOperand_LastYear", "letztes Jahr")
        mResc.SetCustomizedString("SpecialFilterOperand_March", "März")
        mResc.SetCustomizedString("SpecialFilterOperand_May", "Mai")
        mResc.SetCustomizedString("SpecialFilterOperand_NextMonth", "nächster Monat")
        mResc.SetCustomizedString("SpecialFilterOperand_NextQuarter", "nächstes Quartal")
        mResc.SetCustomizedString("SpecialFilterOperand_NextWeek", "nächste Woche")
        mResc.SetCustomizedString("SpecialFilterOperand_NextYear", "nächstes Jahr")
        mResc.SetCustomizedString("SpecialFilterOperand_November", "November")
        mResc.SetCustomizedString("SpecialFilterOperand_October", "Oktober")
        mResc.SetCustomizedString("SpecialFilterOperand_Quarter1", "1. Quartal")
        mResc.SetCustomizedString("SpecialFilterOperand_Quarter2", "2. Quartal")
        mResc.SetCustomizedString("SpecialFilterOperand_Quarter3", "3. Quartal")
        mResc.SetCustomizedString("SpecialFilterOperand_Quarter4", "4. Quartal")
        mResc.SetCustomizedString("SpecialFilterOperand_September", "September")
        mResc.SetCustomizedString("SpecialFilterOperand_ThisMonth", "akt. Monat")
        mResc.SetCustomizedString("SpecialFilterOperand_ThisQuarter", "akt. Quartal")
        mResc.SetCustomizedString("SpecialFilterOperand_ThisWeek", "akt. Woche")
        mResc.SetCustomizedString("SpecialFilterOperand_ThisYear", "akt. Jahr")
        mResc.SetCustomizedString("SpecialFilterOperand_Today", "Heute")
        mResc.SetCustomizedString("SpecialFilterOperand_Tomorrow", "Morgen")
        mResc.SetCustomizedString("SpecialFilterOperand_Yesterday", "Gestern")
        mResc.SetCustomizedString("SpecialFilterOperand_YearToDate", "Year to date")

        ' The third customizer covers the filter UI provider's menus and the modify dialog. All
        ' four filter-menu headers get the same word "Filter".
        mResc = Infragistics.Win.SupportDialogs.Resources.Customizer
        mResc.SetCustomizedString("FilterUIProvider_CancelButton", "Abbrechen")
        mResc.SetCustomizedString("FilterUIProvider_OKButton", "OK")

        mResc.SetCustomizedString("FilterUIProvider_Menu_ClearFilter", "Filter löschen")
        mResc.SetCustomizedString("FilterUIProvider_Menu_CustomFilters", "Filter")
        mResc.SetCustomizedString("FilterUIProvider_Menu_DateFilters", "Filter")
        mResc.SetCustomizedString("FilterUIProvider_Menu_TextFilters", "Filter")
        mResc.SetCustomizedString("FilterUIProvider_Menu_NumberFilters", "Filter")


        mResc.SetCustomizedString("ModifyDialog_DefaultableBoolean_False", "Nein")
        mResc.SetCustomizedString("ModifyDialog_DefaultableBoolean_True", "Ja")

        mResc.SetCustomizedString("UltraGridFilterUIProvider_AllDatesInPeriod_Menu", "innerhalb Periode")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_BeforeOperand", "vor dem ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_AfterOperand", "nach dem ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_BeginsWithOperand", "beginnt mit ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_BetweenOperand", "zwischen ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_ContainsOperand", "enthält ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_CustomFilter", "eigener Filter ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_DoesNotContainOperand", "enthält nicht ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_DoesNotEqualOperand", "nicht gleich ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_EndsWithOperand", "endet mit ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_EqualsOperand", "gleich ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_GreaterThanOperand", "größer als ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_GreaterThanOrEqualToOperand", "größer oder gleich ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_LessThanOperand", "kleiner als ...")
        mResc.SetCustomizedString("UltraGridFilterUIProvider_LessThanOrEqualToOperand", "kleiner oder gleich ...")

        ' Stores the horizontal DPI of the form's screen as an integer, for example 96 at 100%
        ' scaling or 144 at 150%. The Graphics object is disposed right after reading it.
        Using mGraphics As Graphics = Me.CreateGraphics()
            syKonstanten.gDPI = CType(mGraphics.DpiX, Integer)
        End Using

        Try
            ' GetSetting reads from the per-user VB settings area, with the given defaults when a
            ' key is missing. A stored value that cannot be converted to Integer throws, and the
            ' Catch below then resets everything to 1024x800 at 1,1, maximized.
            Dim mHeight As Integer = GetSetting("Pelvetor", "MainTH", "Size.Height", 800)
            Dim mWidth As Integer = GetSetting("Pelvetor", "MainTH", "Size.Width", 1024)
            Dim mLeft As Integer = GetSetting("Pelvetor", "MainTH", "Location.X", 1)
            Dim mTop As Integer = GetSetting("Pelvetor", "MainTH", "Location.Y", 1)

            ' Sizes below the minimum are treated as broken and replaced. For example, a saved
            ' height of 250 becomes 800 and a width of 400 becomes 1024; a height of exactly 300
            ' is kept.
            If mHeight < 300 Then mHeight = 800
            If mWidth < 500 Then mWidth = 1024

            ' Positions down to -4 are accepted, which matches the -4 floor mExit_Click writes.
            ' Anything further off-screen, for example -1200, is reset to 1.
            If mLeft < -4 Then mLeft = 1
            If mTop < -4 Then mTop = 1

            Height = mHeight
            Width = mWidth
            Left = mLeft
            Top = mTop

            ' The state is stored as the integer value of FormWindowState, with 2 (Maximized) as
            ' the default. A saved Minimized is turned into Maximized so the window never starts
            ' minimized.
            Me.WindowState = GetSetting("Pelvetor", "MainTH", "WindowState", 2)
            If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Maximized

        Catch ex As Exception
            Height = 800
            Width = 1024

            Left = 1
            Top = 1

            WindowState = FormWindowState.Maximized
        End Try

        Try
            ' The logo is copied into a new Bitmap inside the Using block. The file-backed image
            ' is therefore disposed and its file released, while the copy stays on the picture
            ' box.
            If FileExists(syKonstanten.gPath & "\PelvetorStartLogoTH.jpg") Then
                Using mLogo As Image = Image.FromFile(syKonstanten.gPath & "\PelvetorStartLogoTH.jpg")
                    Backgroundpicture.Image = New Bitmap(mLogo)
                End Using
            End If
            ' The background picture covers the still-hidden tab control for the rest of startup.
            ' It is hidden again right after sign-on.
            Backgroundpicture.BringToFront()

            Dim i As Integer = 0

            ' Counts processes with the same name in the same Windows session, including this one,
            ' so a count above 1 means another copy is already running there. Example: two users
            ' on one terminal server each run a copy in different sessions; each count is 1 and
            ' both start.
            Dim mProcesses() As Process = Process.GetProcesses()
            Dim currProcess As Process = Process.GetCurrentProcess()

            Trace.WriteLine("1: " & currProcess.SessionId & "|" & currProcess.ProcessName)

            For Each prc As Process In mProcesses
                Try
                Trace.WriteLine("2: " & prc.SessionId & "|" & prc.ProcessName)

                ' And (not AndAlso) evaluates both sides. Reading SessionId of a process that has
                ' exited raises InvalidOperationException, which the per-process Catch skips.
                If prc.ProcessName = currProcess.ProcessName And
           prc.SessionId = currProcess.SessionId Then
                    i += 1
                End If
                Catch ex As InvalidOperationException
                    ' ended since GetProcesses: not counted
                End Try
            Next

            ' End stops the process at once. No connection is open yet and no settings need saving
            ' at this point.
            If i > 1 Then
                MessageBox.Show("Pelvetor ist bereits aktiv", "Programmstart", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
            End If

            '   Lizenzcheck    ****************************************************************************************
            '   (1)	Lizenzserver lokalisieren
            Dim mPgmPath As String = GetPgmPath()

            ' An empty or missing PgmPath in the config falls back to the folder the executable
            ' runs from.
            If Len(mPgmPath) = 0 Then
                mPgmPath = My.Application.Info.DirectoryPath.ToString
            End If

            Trace.WriteLine("Programmpfad (original) = " & mPgmPath)
            ' The path is passed through GetUNCPath. The StartsWith test below then decides, on
            ' that result, whether the licence server is a remote host or this machine.
            mPgmPath = VELLENIA.Systemfunktionen.GetUNCPath(mPgmPath)
            Trace.WriteLine("Programmpfad (UNC) = " & mPgmPath)

            If mPgmPath.StartsWith("\\") Then
                ' Splitting a UNC path on "\" gives "", "", server, share and so on. Example:
                ' "\\srv1\pelvetor\pgm" gives "srv1". A local path makes this machine the licence
                ' server.
                syKonstanten.gLicServer = mPgmPath.Split(New Char() {"\"c})(2)
            Else
                syKonstanten.gLicServer = Environment.MachineName
            End If

            Trace.WriteLine("Servername = " & syKonstanten.gLicServer)

            ' Read before any database is opened. The value chooses below whether the main
            ' database connection is made at all.
            syKonstanten.gMainDbType = GetMainDB()

            syKonstanten.gSQLprovider = GetSqlProvider()
            syKonstanten.gMdbProvider = GetMdbProvider()

            ' Reset to False before the licence form, InitApp and sign-on run. Unless one of those
            ' changes it, the TAPI object is created later and shut down in mExit_Click.
            syKonstanten.gTAPIextern = False

            '   (2)	LizenzDatei   lesen
            '       Datum prüfen    / abgelaufen =  aktiv setzen / max. User prüfen
            Dim frmLic As New GUI.Lizenzschlüssel("*Server")
            frmLic.LizenzServer_Read()

            Do
                If frmLic.LicRC = "00" Then
                    Exit Do
                End If

                ' Example: a demo licence with 25 days left passes here without a message. With 7
                ' days it shows the notice below and then leaves through the final Else.
                If frmLic.LicRC = "03" And frmLic.LicDaysleft > 10 Then
                    Exit Do
                End If

                If frmLic.LicRC = "03" Then
                    If frmLic.LicDaysleft > 0 Then
                        MessageBox.Show("Hinweis: Die Demo-Lizenz läuft in " & frmLic.LicDaysleft & " Tagen ab.", "Lizenzprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Hinweis: Die Demo-Lizenz ist abgelaufen !", "Lizenzprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End
                    End If
                End If

                ' Answering No ends the program. A dialog that leaves gCmdRC as "exit" also ends
                ' it; otherwise the loop evaluates LicRC again.
                If frmLic.LicRC = "01" Or frmLic.LicRC = "04" Then
                    If MessageBox.Show("Der Lizenzschlüssel für den Server ist ungültig." & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                                          "Wollen Sie jetzt einen Lizenzschlüssel eingeben?", "Lizenzprüfung",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                        '       Nein  -> END
                        End
                    End If
                    frmLic.ShowDialog()
                    If syKonstanten.gCmdRC = "exit" Then
                        End
                    End If
                ElseIf frmLic.LicRC = "02" Then
                    If MessageBox.Show("Die Demolizenz ist abgelaufen." & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                                       "Wollen Sie jetzt einen Lizenzschlüssel eingeben?", "Lizenzprüfung",
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                        '       Nein  -> END
                        End
                    End If
                    frmLic.ShowDialog()
                    If syKonstanten.gCmdRC = "exit" Then
                        End
                    End If
                Else
                    Exit Do
                End If
            Loop

            Trace.WriteLine("LadeLayout - PgmPath = " & mPgmPath)
            Trace.WriteLine("LadeLayout - quserapplpath = " & syKonstanten.gUserApplPath)

            ' The style library is first loaded from the per-user application folder. If that
            ' fails, the copy in the startup folder is copied there and loaded from the startup
            ' folder. Both fallback steps swallow their errors, so startup goes on even without
            ' styling.
            Try
                Infragistics.Win.AppStyling.StyleManager.Load(syKonstanten.gUserApplPath & "\Pelvetor.isl")
            Catch ex As Exception
                Try
                    FileCopy(Application.StartupPath & "\Pelvetor.isl", syKonstanten.gUserApplPath & "\Pelvetor.isl")
                Catch
                End Try

                Try
                    Infragistics.Win.AppStyling.StyleManager.Load(Application.StartupPath & "\Pelvetor.isl")
                Catch
                End Try

            End Try
            ' Icons are loaded into shared syKonstanten fields before any list control that might
            ' use them is prepared. A missing embedded resource throws and ends startup through
            ' the outer Catch.
            LoadIcons()

            ' Only the "XML" main database type skips this connection. Any other value, including
            ' the "ACC" default and an empty element, opens it and retries until the connection
            ' state is Open.
            If syKonstanten.gMainDbType <> "XML" Then
                Trace.WriteLine("Verbindung zu PelvetorMain aufbauen")
                Dim mDbM As New dbConnectionM

                mDbM.Connect(gDBM, 1)
                ' Cancel shuts the program down, since the tab control is still hidden and only the
                ' background picture would remain.
                Do While gCnnM.State <> ConnectionState.Open
                    If MessageBox.Show("Datenbank »PelvetorMain.mdb« konnte nicht geöffnet werden" & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                      "ConnectionString:" & gCnnM.ConnectionString.Replace("Password=YOUR_DB_PASSWORD", ""),
                      "Datenbankfehler",
                       MessageBoxButtons.RetryCancel,
                       MessageBoxIcon.Warning) <> DialogResult.Retry Then
                        mExit_Click(False)
                        Return
                    End If
                    ' Each retry reconnects with the same path and mode 1, then tests the state
                    ' again.
                    mDbM.Connect(gDBM, 1)
                Loop
            End If
            Trace.WriteLine("Directories erstellen")

            '  Directories für Temporäre Dateien und Data lokalisieren / erstellen
            Dim gdirinfo As DirectoryInfo
            ' Creates the per-user application folder and its temp subfolder, then the shared
            ' program data folder, when they are missing. The temp folder is also requested
            ' unconditionally afterwards, so it exists even when the parent folder was already
            ' there.
            gdirinfo = New DirectoryInfo(syKonstanten.gUserApplPath)
            If gdirinfo Is Nothing Then
                Trace.WriteLine("Fehler bei GetDirectotyInfo für " & syKonstanten.gUserApplPath)
            Else
                If Not gdirinfo.Exists Then
                    CreateDirectory(syKonstanten.gUserApplPath)
                    CreateDirectory(syKonstanten.gUserApplPath & "\temp")
                End If
            End If
            CreateDirectory(syKonstanten.gUserApplPath & "\temp")

            gdirinfo = New DirectoryInfo(syKonstanten.gProgramDataPath)
            If gdirinfo Is Nothing Then
                Trace.WriteLine("Fehler bei GetDirectotyInfo für " & syKonstanten.gProgramDataPath)
            Else
                If Not gdirinfo.Exists Then
                    CreateDirectory(syKonstanten.gProgramDataPath)
                End If
            End If

            '   Verzeichnis für Mischdokumente erstellen
            syKonstanten.gMischPath = GetMischPfad()
            ' After creating the merge folder its existence is checked again. A failure only shows
            ' a warning, and startup continues.
            Trace.WriteLine("gMischPath=" & syKonstanten.gMischPath)
            CreateDirectory(syKonstanten.gMischPath)
            gdirinfo = New DirectoryInfo(syKonstanten.gMischPath)
            If Not gdirinfo.Exists Then
                MessageBox.Show("Datenverzeichnis für Arbeitsdatei (" & syKonstanten.gMischPath & ") " & Chr(13) & Chr(10) &
                          "konnte nicht automatisch erstellt werden." & Chr(13) & Chr(10) &
                          "Bitte Administrator verständigen.",
                          "Verzeichnisfehler",
                          MessageBoxButtons.OK,
                          MessageBoxIcon.Warning)
            End If

            ' Layout laden
            syKonstanten.rC = DockMgrLayoutExists("Pelvetor")
            If Len(syKonstanten.rC) > 0 Then

            End If

            ' ReadConfigFile runs only for a demo licence, so a demo switches on every module flag
            ' it sets.
            InitApp()
            If syKonstanten.gLicDemo Then
                ReadConfigFile()
            End If

            ' Receives the UNC-converted program path, which is also where the add-in's PathDB
            ' entries point.
            Update_OutlookAddIn(mPgmPath)

            ' Sign-on may set gCmdRC to "exit", for example when a document folder is missing. The
            ' tab control is shown before that check, and mExit_Click then shuts down.
            Pelvetor_SignOn()
            TabControl.Visible = True
            Backgroundpicture.Visible = False
            If gCmdRC = "exit" Then
                mExit_Click(False)
                Return
            End If

            Trace.WriteLine("gDBT=" & syKonstanten.gDBT)
            ' The temp database is rebuilt from the PelvetorTemp.mdb template on every start. gDBT
            ' may already point into the MergePath folder set by GetMischPfad. A failed copy is
            ' reported by the connection check below.
            FileDelete(syKonstanten.gDBT)
            Try
                FileCopy(syKonstanten.gPath & "\PelvetorTemp.mdb", syKonstanten.gDBT)
            Catch ex As Exception
            End Try

            ' The temp database is opened in mode "A". On failure the message is shown and Load
            ' returns before code tables, user data and the list controls are set up; the program
            ' does not shut down here.
            Dim mDbT As New dbConnectionT
            mDbT.Connect(syKonstanten.gDBT, "A")
            If gCnnT.State <> ConnectionState.Open Then
                MessageBox.Show("Datenbank »PelvetorTemp.mdb« konnte nicht geöffnet werden" & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                        "ConnectionString:" & gCnnT.ConnectionString,
                        "Datenbankfehler",
                         MessageBoxButtons.RetryCancel,
                         MessageBoxIcon.Warning)
                Return
            End If

            ' These run only after PelvetorMain, where used, and the temp database are open.
            A_BO.InitCodetabelle("")
            A_BO.InitWährungsKurse()
            GBO.Parameter.Standardwerte_initialisieren()
            VELLENIA.syKonstanten.gWWWpath = GetWWWpfad()
            VELLENIA.syKonstanten.gOffice2019 = GetOffice2019()

            '----------------------------------------------------------
            VELLENIA.syKonstanten.gGebDatfmt = "dd.MM.yyyy"
            '----------------------------------------------------------

            A_BO.InitAppUser("")

            '-----------------------------------------------------------------------
            '   Berechtigung für Wordinterop setzen Office2016
            Try
                ' CreateSubKey opens the key, or creates it when missing, under the current user
                ' for Word 15.0 and then 16.0. It sets SQLSecurityCheck to the integer 0. Each
                ' version has its own Try, so a failure on one does not skip the other.
                Using regKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Office\15.0\Word\Options")
                    regKey.SetValue("SQLSecurityCheck", 0)
                End Using
            Catch
            End Try

            Try
                Using regKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Office\16.0\Word\Options")
                    regKey.SetValue("SQLSecurityCheck", 0)
                End Using
            Catch
            End Try

            '-----------------------------------------------------------------------

            Dim cUsr As New BENUTZER
            Dim cPrj As New PROJEKT

            ' The status bar shows the name of the Windows user's record. The user's stored
            ' project number decides which project is restored.
            cUsr = cUsr.Read_BENUTZER(syKonstanten.gWinUser, False)
            UltraStatusBar.Panels.Item("User").Text = cUsr.USRname

            ' 0 means no project. A stored number whose project can no longer be read is also
            ' reset to 0. Example: stored 17 with no project 17 gives mProjektnr 0 and an empty
            ' panel.
            If cUsr.USRprojektnr = 0 Then

                syKonstanten.mProjektnr = 0
                UltraStatusBar.Panels.Item("Projekt").Text = ""
            Else
                syKonstanten.mProjektnr = cUsr.USRprojektnr
                cPrj = cPrj.Read_PROJEKT(syKonstanten.mProjektnr)
                If cPrj IsNot Nothing Then
                    UltraStatusBar.Panels.Item("Projekt").Text = "Letztes Projekt: " & cPrj.PJprojektnr & " | " & cPrj.PJname
                Else
                    syKonstanten.mProjektnr = 0
                    UltraStatusBar.Panels.Item("Projekt").Text = ""
                End If
            End If

            ' gStatusBar keeps the project panel itself, so other code can change the project text
            ' shown here.
            syKonstanten.gProjektnr = syKonstanten.mProjektnr
            syKonstanten.gStatusBar = UltraStatusBar.Panels.Item("Projekt")

            ' If reading the user's TAPI line throws, userTapiLine stays Nothing. In a VB string
            ' comparison Nothing equals "", so no TAPI object is created in that case either.
            If Not syKonstanten.gTAPIextern Then
                Dim userTapiLine As String
                Try
                    userTapiLine = A_BO.gUSR.USRtapiline
                Catch ex As Exception
                End Try

                If userTapiLine <> "" Then
                    cTAPI = New GUI.VBTAPI(userTapiLine)
                End If
            End If

            ' Layout laden
            syKonstanten.rC = DockMgrLayoutExists("CtL_Kaufverträge_th")
            ' A saved layout is loaded first. The dock settings below are applied after it, so a
            ' saved layout cannot turn closing or floating of panes back on.
            If Len(syKonstanten.rC) > 0 Then
                CtL_Kaufverträge_th.DockMgr.LoadFromXML(syKonstanten.rC)
            End If

            ' The numeric casts select the drag-window style and the pane double-click action by
            ' their enum values.
            CtL_Kaufverträge_th.DockMgr.DragWindowStyle = CType(3, Infragistics.Win.UltraWinDock.DragWindowStyle)
            CtL_Kaufverträge_th.DockMgr.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
            CtL_Kaufverträge_th.DockMgr.DefaultPaneSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
            CtL_Kaufverträge_th.DockMgr.DefaultPaneSettings.DoubleClickAction = CType(1, Infragistics.Win.UltraWinDock.PaneDoubleClickAction)
            ' Focus goes to the contract-number field of the contracts list.
            CtL_Kaufverträge_th.Kvertrag_LST_KVKvertragsnr1.Focus()

            ' Layout laden
            syKonstanten.rC = DockMgrLayoutExists("CtL_Ausgangsrechnungen_th")
            If Len(syKonstanten.rC) > 0 Then
                CtL_Ausgangsrechnungen_th.DockMgr.LoadFromXML(syKonstanten.rC)
            End If

            CtL_Ausgangsrechnungen_th.DockMgr.DragWindowStyle = CType(3, Infragistics.Win.UltraWinDock.DragWindowStyle)
            CtL_Ausgangsrechnungen_th.DockMgr.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
            CtL_Ausgangsrechnungen_th.DockMgr.DefaultPaneSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
            CtL_Ausgangsrechnungen_th.DockMgr.DefaultPaneSettings.DoubleClickAction = CType(1, Infragistics.Win.UltraWinDock.PaneDoubleClickAction)
            ' The FIBU pane is closed on every start, after the saved layout is applied, so it
            ' never opens from a saved layout.
            CtL_Ausgangsrechnungen_th.DockMgr.ControlPanes("FIBU").Close()
            CtL_Ausgangsrechnungen_th.Ar_LST_ARKarechnungsnr1.Focus()

            ' Layout laden
            syKonstanten.rC = DockMgrLayoutExists("CtL_Haftbriefe_th")
            If Len(syKonstanten.rC) > 0 Then
                CtL_Haftbriefe_th.DockMgr.LoadFromXML(syKonstanten.rC)
            End If

            CtL_Haftbriefe_th.DockMgr.DragWindowStyle = CType(3, Infragistics.Win.UltraWinDock.DragWindowStyle)
            CtL_Haftbriefe_th.DockMgr.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
            CtL_Haftbriefe_th.DockMgr.DefaultPaneSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
            CtL_Haftbriefe_th.DockMgr.DefaultPaneSettings.DoubleClickAction = CType(1, Infragistics.Win.UltraWinDock.PaneDoubleClickAction)

            ' On this first pass TabdataBG is still False, so the letters list is always filled
            ' with the current project. The stored project number and the flag then record what
            ' was loaded.
            If Not TabdataBG Or ProjektBG <> syKonstanten.mProjektnr Then CtL_Haftbriefe_th.Haftbriefe_LST.Haftbriefe_LST_show(syKonstanten.mProjektnr, "1", "", DateTime.MinValue)

            ProjektBG = syKonstanten.mProjektnr
            TabdataBG = True
            CtL_Haftbriefe_th.Haftbriefe_LST.Focus()


            ' Layout laden
            syKonstanten.rC = DockMgrLayoutExists("ctl_geschäftsfälle_th")
            If Len(syKonstanten.rC) > 0 Then
                CtL_Geschäftsfälle_th.DockMgr.LoadFromXML(syKonstanten.rC)
            End If

            CtL_Geschäftsfälle_th.DockMgr.DragWindowStyle = CType(3, Infragistics.Win.UltraWinDock.DragWindowStyle)
            CtL_Geschäftsfälle_th.DockMgr.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
            CtL_Geschäftsfälle_th.DockMgr.DefaultPaneSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
            CtL_Geschäftsfälle_th.DockMgr.DefaultPaneSettings.DoubleClickAction = CType(1, Infragistics.Win.UltraWinDock.PaneDoubleClickAction)
            CtL_Geschäftsfälle_th.Gfall_LST_GFgfnummer1.Focus()

            Try
                Dim xmlSetup As XmlDocument
                xmlSetup = New XmlDocument()

                Try
                    xmlSetup.Load(Application.StartupPath & "\pelvetor.conf")

                    syKonstanten.gTHdir = xmlSetup("CONFIG")("TfrPathTh").InnerText
                    syKonstanten.gTHmail = xmlSetup("CONFIG")("EmailTh").InnerText

                Catch ex As Exception
                    syKonstanten.gTHdir = ""
                    syKonstanten.gTHmail = ""
                End Try
                syKonstanten.gTHdir = syKonstanten.gTHdir.Replace("%username%", Environment.GetEnvironmentVariable("USERNAME"))
                Trace.WriteLine("TH_ExportDir=" + syKonstanten.gTHdir)
                CreateDirectory(syKonstanten.gTHdir)

            Catch ex As Exception
                syKonstanten.gTHdir = ""
            End Try

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Programmstart")
            mExit_Click(False)
        End Try
    End Sub

    ''' <summary>
    ''' Closing also reaches mExit_Click. Its static flag makes sure the second call, raised by
    ''' Application.Exit, does nothing.
    ''' </summary>
    Private Sub MainTH_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        mExit_Click(False)

    End Sub
    ''' <summary>
    ''' Shows the sign-on form for the Windows user, starting with company 1. Its result properties
    ''' set company, user, document template and filing paths and layout style, and the window title
    ''' shows the company name. One pass normally ends at Exit Do; only the retry branches repeat.
    ''' Missing folders or a full layout reset set gCmdRC to "exit" for Load to act on.
    ''' </summary>
    Private Sub Pelvetor_SignOn()
        Dim i As Long = 0


        ' Get_gPassword returns a Boolean, which is stored in gPassword before the sign-on form is
        ' created.
        syKonstanten.gPassword = Get_gPassword()
        syKonstanten.gFirma = 1

        Do
            i += 1

            ' The form does its work while it is being constructed. Its results are read straight
            ' from the Erg properties afterwards.
            Dim frmSignOn = New GUI.Firma_SignOn_show(syKonstanten.gWinUser, syKonstanten.gFirma)
            If gCmdRC = "exit" Then
                Return
            End If

            syKonstanten.gFirma = frmSignOn.ErgFirma
            syKonstanten.gWinUser = frmSignOn.ErgUser
            syKonstanten.gDokPath = frmSignOn.ErgPathDokVorl
            syKonstanten.gFilePath = frmSignOn.ErgPathDokAbl
            syKonstanten.gLayoutStyle = frmSignOn.ErgStyle
            Me.Text = "ZalraLia - [ " & frmSignOn.ErgFirmenname & " ]"
            ' Both paths empty is treated as a failed sign-on. The first pass (i = 1) retries
            ' silently after 100 ms. From the second pass on, the user decides: Yes retries, No
            ' sets "exit" and the loop ends at Exit Do.
            If syKonstanten.gDokPath = "" And syKonstanten.gFilePath = "" Then
                If i < 2 Then
                    Thread.Sleep(100)
                    Continue Do
                Else
                    If MessageBox.Show("Fehler in Verarbeitung der Anmeldemaskse" & Chr(13) & Chr(10) & "Erneut versuchen?", "Anmeldemaske", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        Continue Do
                    Else
                        syKonstanten.gCmdRC = "exit"
                    End If
                End If
            Else
                ' The logout timer starts only after a sign-on that returned at least one path.
                LogoutTimer.Start()

                ' Each missing folder shows its own warning. Either one sets "exit", and Load then
                ' shuts down after sign-on returns.
                If Not FolderExists(syKonstanten.gDokPath) Then
                    syKonstanten.rC = MessageBox.Show("Verzeichnis für Dokumentvorlagen nicht gefunden" & Chr(13) & Chr(10) & syKonstanten.gDokPath, "Verzeichnisfehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    syKonstanten.gCmdRC = "exit"
                End If

                If Not FolderExists(syKonstanten.gFilePath) Then
                    syKonstanten.rC = MessageBox.Show("Verzeichnis für Dokumentablage nicht gefunden" & Chr(13) & Chr(10) & syKonstanten.gFilePath, "Verzeichnisfehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    syKonstanten.gCmdRC = "exit"
                End If

                ' "0000" requests a full reset. All .layout, .toolbar and .dockmgr files in the
                ' user folder are deleted, the user's reset value is cleared, and the program
                ' restarts.
                If frmSignOn.ErgLayoutReset = "0000" Then
                    ' true -> alle Layout's löschen / Benutzerspezifischen Reset aktivieren

                    MsgBox("Durch neue Funktionen im letzten Programmupdate werden ALLE " & Chr(13) & Chr(10) &
                   "persönlichen Anpassungen der Benutzeroberfläche zurückgesetzt." & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                   "Das Programm wird beendet und muss neu gestartet werden.",
                   vbInformation,
                   "HINWEIS")

                    Dim files() As String
                    files = Directory.GetFiles(VELLENIA.syKonstanten.gUserApplPath, "*.layout")
                    For Each filepath In files
                        File.Delete(filepath)
                    Next

                    files = Directory.GetFiles(VELLENIA.syKonstanten.gUserApplPath, "*.toolbar")
                    For Each filepath In files
                        File.Delete(filepath)
                    Next
                    files = Directory.GetFiles(VELLENIA.syKonstanten.gUserApplPath, "*.dockmgr")
                    For Each filepath In files
                        File.Delete(filepath)
                    Next

                    Try
                        Dim xUsr As New GBO.BENUTZER

                        xUsr.USRbenutzer = VELLENIA.syKonstanten.gWinUser
                        xUsr.USRreset = ""

                        xUsr.Update_BENUTZER_reset(xUsr)

                    Catch ex As Exception
                    End Try

                    ' mExit_Click(True) starts a new process and calls Application.Exit. "exit"
                    ' and Return make Load's own check call mExit_Click again, which the static
                    ' flag turns into no-op.
                    mExit_Click(True)
                    syKonstanten.gCmdRC = "exit"
                    Return

                ElseIf frmSignOn.ErgLayoutReset > "0000" Then
                    ' Layout filebased !
                    ' bei neuer Version: gleiches Verzeichnis != Update aufgespielt

                    Dim mDb As New dbConnectionTemplate
                    ' The template database holds the update list. If it does not open, Exit Do
                    ' leaves sign-on without applying updates and without setting "exit", so
                    ' startup continues.
                    mDb.Connect(VELLENIA.syKonstanten.gDBtemplate)
                    If gCnnTemplate.State <> ConnectionState.Open Then
                        MessageBox.Show("Datenbank " & VELLENIA.syKonstanten.gDBtemplate & " kann nicht geöffnet werden" & Chr(13) & Chr(10) &
                                    Chr(13) & Chr(10) & "ConnectionString:" & gCnnTemplate.ConnectionString,
                                    "FIRMA SignOn",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Warning)
                        Exit Do
                    End If

                    ' The user's reset value is cleared before the update list is read, so the
                    ' same updates are not offered again at the next sign-on.
                    Try
                        Dim xUsr As New GBO.BENUTZER

                        xUsr.USRbenutzer = VELLENIA.syKonstanten.gWinUser
                        xUsr.USRreset = ""
                        xUsr.Update_BENUTZER_reset(xUsr)
                    Catch ex As Exception
                    End Try

                    Dim mPgmUpdateL As New PGMUPDATEListe
                    ' Selects layout updates newer than the version from the sign-on form. Single
                    ' quotes are doubled so the value stays one SQL string literal.
                    mPgmUpdateL.Load_PGMUPDATE_Liste_NEU("WHERE UPDart = 'L' AND UPDversion > '" & frmSignOn.ErgLayoutReset.Replace("'", "''") & "'")

                    If mPgmUpdateL.Count_PGMUPDATE > 0 Then
                        Dim mDelFiles As String = ""
                        Dim mRestart As Boolean = False
                        Dim i1 As Long
                        ' List items are fetched by 1-based index, up to Count_PGMUPDATE.
                        For i1 = 1 To mPgmUpdateL.Count_PGMUPDATE
                            Dim mTmpOBJ As New PGMUPDATE
                            mTmpOBJ = mPgmUpdateL.Get_PGMUPDATE(i1)

                            ' Only "D" (delete) actions are handled. Files that do not exist are
                            ' skipped and do not appear in the notice.
                            If mTmpOBJ.UPDaction = "D" Then
                                Try
                                    Dim mFInfo As New FileInfo(syKonstanten.gUserApplPath & "\" & mTmpOBJ.UPDfile)
                                    If mFInfo.Exists Then
                                        mDelFiles &= mTmpOBJ.UPDfile & vbNewLine
                                        mFInfo.Delete()
                                        ' Deleting pelvetor2.layout requires a restart. Other
                                        ' deleted files only produce the notice.
                                        If mTmpOBJ.UPDfile.ToLower = "pelvetor2.layout" Then mRestart = True
                                    End If

                                Catch ex As Exception
                                End Try
                            End If

                        Next

                        ' The notice lists every deleted file, one per line. Every branch
                        ' disconnects the template database before sign-on finishes.
                        If Len(mDelFiles) <> 0 Then
                            MessageBox.Show("Folgende Einstellungen wurden wegen neuer Funktionen" & Chr(13) & Chr(10) &
                                            "im letzten Programmupdate gelöscht:" & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                                            mDelFiles,
                                            "Hinweis",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Information)
                            mDb.DisConnect()
                            If mRestart Then mExit_Click(True)
                        Else
                            mDb.DisConnect()
                        End If

                    Else
                        mDb.DisConnect()

                    End If
                Else
                    ' default

                End If
            End If

            ' Ends the loop after one complete pass. Only the Continue Do branches above repeat
            ' sign-on.
            Exit Do

        Loop

    End Sub
    ''' <summary>
    ''' Returns True only when the MandatoryPassword element text is exactly "True". A missing file
    ''' or element makes the indexer return Nothing, and the resulting exception returns False, the
    ''' same as for any other text.
    ''' </summary>
    Private Function Get_gPassword() As Boolean

        Try
            Dim xmlSetup As XmlDocument
            xmlSetup = New XmlDocument()

            Dim mKorrekt As Boolean = False
            Try
                xmlSetup.Load(Application.StartupPath & "\pelvetor.conf")

                If xmlSetup("CONFIG")("MandatoryPassword").InnerText = "True" Then mKorrekt = True

                Return mKorrekt

            Catch ex As Exception

                Return False

            End Try

        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Shuts the program down in this order: stop the logout timer; save the current project to the
    ''' user record while the main connection is open; write the log-out entry; close the three
    ''' connections; shut down TAPI; save window geometry; prune old temp files; restart if
    ''' requested; exit. Each step has its own Try, so one failure does not skip the rest.
    ''' </summary>
    Private Sub mExit_Click(ByVal nRestart As Boolean)
        ' Application.Exit raises MainTH_Closing, which calls this again; that second call ends here.
        Static bBeendet As Boolean
        If bBeendet Then Exit Sub
        bBeendet = True
        Try
            LogoutTimer.Stop()
        Catch ex As Exception
        End Try

        Try
            ' Uses the user record as it is now and changes only the project number, so the next
            ' start restores the project that was open when the program closed.
            If gCnn.State = ConnectionState.Open Then
                Dim cUsr As New BENUTZER

                cUsr = cUsr.Read_BENUTZER(gWinUser, False)
                cUsr.USRlogindata = Nothing     '   nicht nötig, da in UpdateLogin vorgegebener Wert !
                cUsr.USRprojektnr = syKonstanten.mProjektnr
                cUsr.Update_BENUTZER_login(cUsr)
            End If
        Catch ex As Exception
        End Try

        Try
            A_BO.PelvetorLog("Log-Out |  " & syKonstanten.gFirma1, "")
        Catch ex As Exception
        End Try

        '   Datenbanken zufriedenstellend schließen
        Try
            gCnn.Close()
        Catch ex As Exception
        End Try

        Try
            gCnnT.Close()
        Catch ex As Exception
        End Try

        Try
            gCnnM.Close()
        Catch ex As Exception
        End Try
        ' cTAPI may be Nothing, for example when the user has no TAPI line; the resulting
        ' exception is swallowed.
        If Not syKonstanten.gTAPIextern Then
            Try
                cTAPI.Closedown()
                cTAPI = Nothing
            Catch ex As Exception
            End Try
        End If
        '   WindowState und Fenstergröße und Position (neu) abspeichern
        Try
            ' Size and position are saved only in the Normal state, so closing while maximized
            ' keeps the last normal-window geometry. Values are limited the same way Load checks
            ' them: a height of 250 is saved as 800, and a Left of -10 as -4, which Load then
            ' accepts unchanged.
            If MyBase.WindowState = FormWindowState.Normal Then
                If Me.Height > 300 Then
                    SaveSetting("Pelvetor", "MainTH", "Size.Height", Me.Height)
                Else
                    SaveSetting("Pelvetor", "MainTH", "Size.Height", 800)
                End If
                If Me.Width > 500 Then
                    SaveSetting("Pelvetor", "MainTH", "Size.Width", Me.Width)
                Else
                    SaveSetting("Pelvetor", "MainTH", "Size.Width", 1024)
                End If

                If Left > -4 Then
                    SaveSetting("Pelvetor", "MainTH", "Location.X", Left)
                Else
                    SaveSetting("Pelvetor", "MainTH", "Location.X", -4)
                End If
                If Top > -4 Then
                    SaveSetting("Pelvetor", "MainTH", "Location.Y", Top)
                Else
                    SaveSetting("Pelvetor", "MainTH", "Location.Y", -4)
                End If
            End If

            ' A minimized state is never saved. Maximized is stored as 2 and Normal as 0.
            If MyBase.WindowState <> FormWindowState.Minimized Then
                SaveSetting("Pelvetor", "MainTH", "WindowState", CType(Me.WindowState, Integer))
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try

        '   Temporäre Dateien aus dem Mischverzeichnis löschen
        Try
            Dim fi As String
            ' Deletes files in the user's temp folder whose creation date is more than one day
            ' before today. Example: a file created two days ago gives DateDiff 2 and is deleted;
            ' one created yesterday gives 1 and is kept.
            Dim u As String() = Directory.GetFiles(VELLENIA.syKonstanten.gUserApplPath & "\temp", "*.*")
            For Each fi In u
                If DateDiff(DateInterval.Day, File.GetCreationTime(fi), DateTime.Today) > 1 Then
                    File.Delete(fi)
                End If
            Next
        Catch ex As Exception
            Trace.WriteLine("Fehler beim Löschen Temp-Verzeichnis:" & Chr(13) & Chr(10) & ex.ToString)
        End Try

        ' The new process is started before Application.Exit, so the restarted copy runs while
        ' this one is still closing.
        If nRestart Then
            System.Diagnostics.Process.Start(Application.ExecutablePath())
        End If

        Application.Exit()
    End Sub

    ''' <summary>
    ''' Loads embedded resources from this form's assembly into shared icon fields; each name is
    ''' looked up relative to the form type's namespace. The 48- and 16-pixel image lists are filled
    ''' in the same order (PDF, Excel, Word, image, document, message), so an index means the same
    ''' file type in both. Example: index 2 is the Word icon in each list.
    ''' </summary>
    Public Function LoadIcons()

        Dim mTyp As Type = Me.GetType()

        ' Two pairs of fields share one image: the contract icon is used for KV and WV, and the
        ' red form icon for AR and ER.
        syKonstanten.gIconKV = New Bitmap(mTyp, "contract.png")
        syKonstanten.gIconAR = New Bitmap(mTyp, "form_red.png")
        syKonstanten.gIconER = New Bitmap(mTyp, "form_red.png")
        syKonstanten.gIconERbc = New Bitmap(mTyp, "form_yellow_barcode.png")
        syKonstanten.gIconZF = New Bitmap(mTyp, "form_green.png")
        syKonstanten.gIconWV = New Bitmap(mTyp, "contract.png")

        syKonstanten.gIconNT = New Bitmap(mTyp, "copy.png")
        syKonstanten.gIconMG = New Bitmap(mTyp, "flash.png")
        syKonstanten.gIconPdf = New Bitmap(mTyp, "icon_pdf.png")
        syKonstanten.gIconExcel = New Bitmap(mTyp, "icon_excel.png")
        syKonstanten.gIconWord = New Bitmap(mTyp, "icon_word.png")
        syKonstanten.gIconImg = New Bitmap(mTyp, "icon_img.png")
        syKonstanten.gIconDocument = New Bitmap(mTyp, "document.png")
        syKonstanten.gIconMsg = New Bitmap(mTyp, "icon_msg.png")
        syKonstanten.gIconPhone = New Bitmap(mTyp, "telephone.ico")
        syKonstanten.gIconPin = New Bitmap(mTyp, "icon_pin.png")
        syKonstanten.gIconAtt = New Bitmap(mTyp, "icon_att.png")

        syKonstanten.gIcon48.ImageSize = New Size(48, 48)
        syKonstanten.gIcon48.Images.Add(New Bitmap(mTyp, "icon_pdf48.png"))
        syKonstanten.gIcon48.Images.Add(New Bitmap(mTyp, "icon_excel48.png"))
        syKonstanten.gIcon48.Images.Add(New Bitmap(mTyp, "icon_word48.png"))
        syKonstanten.gIcon48.Images.Add(New Bitmap(mTyp, "icon_img48.png"))
        syKonstanten.gIcon48.Images.Add(New Bitmap(mTyp, "icon_document48.png"))
        syKonstanten.gIcon48.Images.Add(New Bitmap(mTyp, "icon_msg48.png"))

        syKonstanten.gIcon16.ImageSize = New Size(16, 16)
        syKonstanten.gIcon16.Images.Add(New Bitmap(mTyp, "icon_pdf.png"))
        syKonstanten.gIcon16.Images.Add(New Bitmap(mTyp, "icon_excel.png"))
        syKonstanten.gIcon16.Images.Add(New Bitmap(mTyp, "icon_word.png"))
        syKonstanten.gIcon16.Images.Add(New Bitmap(mTyp, "icon_img.png"))
        syKonstanten.gIcon16.Images.Add(New Bitmap(mTyp, "icon_document.png"))
        syKonstanten.gIcon16.Images.Add(New Bitmap(mTyp, "icon_msg.png"))


    End Function
    ''' <summary>
    ''' A non-empty MergePath sets gDBT to the temp database file inside that folder and returns the
    ''' folder. Example: "D:\Merge" makes gDBT that folder plus the temp database name. An empty
    ''' element or any read error returns the current gMischPath unchanged and leaves gDBT as it
    ''' was.
    ''' </summary>
    Private Function GetMischPfad() As String
        Dim mMischpfad As String
        Try
            Dim xmlSetup As XmlDocument
            xmlSetup = New XmlDocument()

            Try
                xmlSetup.Load(Application.StartupPath & "\pelvetor.conf")

                mMischpfad = xmlSetup("CONFIG")("MergePath").InnerText

                If Len(mMischpfad) > 0 Then
                    syKonstanten.gDBT = mMischpfad & "\PelvetorTemp.mdb"
                    Return mMischpfad
                Else
                    Return syKonstanten.gMischPath
                End If

            Catch ex As Exception

                Return syKonstanten.gMischPath
            End Try

        Catch ex As Exception
            Return syKonstanten.gMischPath
        End Try

    End Function
    ''' <summary>
    ''' Returns the configured PgmPath, or "" when the file, the element or its text is missing.
    ''' Load then falls back to the executable's folder.
    ''' </summary>
    Private Function GetPgmPath() As String
        Dim mPgmpath As String
        Try
            Dim xmlSetup As XmlDocument
            xmlSetup = New XmlDocument()

            Try
                xmlSetup.Load(Application.StartupPath & "\pelvetor.conf")

                mPgmpath = xmlSetup("CONFIG")("PgmPath").InnerText

                If Len(mPgmpath) > 0 Then

                    Return mPgmpath

                Else

                    Return ""

                End If

            Catch ex As Exception

                Return ""

            End Try

        Catch ex As Exception

            Return ""

        End Try

    End Function
    ''' <summary>
    ''' A missing file or element returns "SQLOLEDB.1". An element that exists but is empty returns
    ''' "" and not the default.
    ''' </summary>
    Private Function GetSqlProvider() As String
        Dim mSqlProvider As String

        Try
            Dim xmlSetup As XmlDocument
            xmlSetup = New XmlDocument()

            Try
                xmlSetup.Load(Application.StartupPath & "\pelvetor.conf")

                mSqlProvider = xmlSetup("CONFIG")("SqlProvider").InnerText

                Return mSqlProvider

            Catch ex As Exception

                Return "SQLOLEDB.1"

            End Try

        Catch ex As Exception

            Return "SQLOLEDB.1"

        End Try

    End Function
    ''' <summary>
    ''' Same pattern as the SQL provider: the Jet 4.0 provider name for a missing file or element,
    ''' and the text as it stands, even an empty one, when the element exists.
    ''' </summary>
    Private Function GetMdbProvider() As String
        Dim mMdbProvider As String

        Try
            Dim xmlSetup As XmlDocument
            xmlSetup = New XmlDocument()

            Try
                xmlSetup.Load(Application.StartupPath & "\pelvetor.conf")

                mMdbProvider = xmlSetup("CONFIG")("MdbProvider").InnerText

                Return mMdbProvider

            Catch ex As Exception

                Return "Microsoft.Jet.OLEDB.4.0"

            End Try

        Catch ex As Exception

            Return "Microsoft.Jet.OLEDB.4.0"

        End Try

    End Function
    ''' <summary>
    ''' A missing file or element gives "ACC". "XML" skips the PelvetorMain connection in
    ''' MainTH_Load.
    ''' </summary>
    Private Function GetMainDB() As String
        ' An element that exists but is empty returns "", which Load treats like any other value
        ' that is not "XML".
        Dim mMainDB As String

        Try
            Dim xmlSetup As XmlDocument
            xmlSetup = New XmlDocument()

            Try
                xmlSetup.Load(Application.StartupPath & "\pelvetor.conf")

                mMainDB = xmlSetup("CONFIG")("MainDB").InnerText

                Return mMainDB

            Catch ex As Exception

                Return "ACC"

            End Try

        Catch ex As Exception

            Return "ACC"

        End Try

    End Function
    ''' <summary>
    ''' Turns on the five module flags unconditionally. Load calls it only for a demo licence.
    ''' </summary>
    Private Sub ReadConfigFile()
        syKonstanten.gPgmVM = True
        syKonstanten.gPgmKM = True
        syKonstanten.gPgmGU = True
        syKonstanten.gPgmOL = True
        syKonstanten.gPgmEF = True

    End Sub
    ''' <summary>
    ''' Keeps the Outlook add-in pointed at this installation and updates its DLL. It writes
    ''' Main.cfg once, when it is missing, and writes PathDB to the add-in's registry key. It then
    ''' finds the add-in folder and compares the installed DLL with the copy in the update folder. A
    ''' newer update copy can lead to Outlook being closed and mUpdateOL_Click being called.
    ''' </summary>
    Private Sub Update_OutlookAddIn(ByVal nPgmPath As String)

        ' With an empty path nothing is written and no update check is made.
        If Len(nPgmPath) = 0 Then
            Trace.WriteLine("Pelvetor-OL-Update: Programmpfad ist leer")
            Exit Sub
        End If


        ' An existing Main.cfg is never rewritten, even when the program path has changed since it
        ' was created.
        If Not FileExists(syKonstanten.gProgramDataPath & "\Main.cfg") Then

            Dim xmlWriter As Xml.XmlTextWriter = Nothing
            xmlWriter = New Xml.XmlTextWriter(syKonstanten.gProgramDataPath & "\Main.cfg", System.Text.Encoding.UTF8)

            xmlWriter.Formatting = Xml.Formatting.Indented

            'Beginn des Dokumentes
            xmlWriter.WriteStartDocument(True)

            If nPgmPath.EndsWith(".exe") Then
                ' Twelve characters is the length of "\Pelvetor.exe", so a path ending in that name
                ' is cut back to its folder. Example: "\\srv1\pelvetor\Pelvetor.exe" becomes
                ' "\\srv1\pelvetor".
                xmlWriter.WriteElementString("PathDB", nPgmPath.Substring(0, nPgmPath.Length - 12))
            Else
                xmlWriter.WriteElementString("PathDB", nPgmPath)
            End If

            xmlWriter.WriteEndDocument()

            xmlWriter.Close()

        End If

        Dim regKey As RegistryKey

        Try

            ' OpenSubKey returns Nothing when the key does not exist. SetValue then throws, the
            ' empty Catch skips the write, and Finally closes the key only when it was opened.
            regKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", True)

            If nPgmPath.EndsWith(".exe") Then
                regKey.SetValue("PathDB", nPgmPath.Substring(0, nPgmPath.Length - 12))
            Else
                ' Only this branch trims the path; the ".exe" branch writes the shortened path as
                ' it is.
                regKey.SetValue("PathDB", Trim(nPgmPath))
            End If

        Catch ex As Exception

        Finally
            If regKey IsNot Nothing Then regKey.Close()
        End Try

        'GET gPathAddIn -> wird in MUST zuerst auf UserDir-Path geändert !
        If FileExists(syKonstanten.gProgramDataPath & "\AddIn.cfg") Then

            Dim xmlSetup As XmlDocument
            xmlSetup = New XmlDocument()

            Try
                xmlSetup.Load(syKonstanten.gProgramDataPath & "\AddIn.cfg")

                ' The path is read from the PathPGM root element of AddIn.cfg, replacing any
                ' earlier value of gPathAddIn.
                syKonstanten.gPathAddIn = xmlSetup("PathPGM").InnerText

                ' A path inside that user-profile folder, compared in lower case, is discarded, so
                ' the registry value is tried instead.
                If syKonstanten.gPathAddIn.ToLower.StartsWith("c:\users\pelvetor") Then
                    syKonstanten.gPathAddIn = ""
                End If

            Catch ex As Exception

            End Try

        End If

        ' When the registry value is also unavailable, the default folder under Program Files is
        ' used. The method then returns without comparing DLL versions.
        If syKonstanten.gPathAddIn = "" Then
            Try
                regKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor\OutlookAddIn", False)
                syKonstanten.gPathAddIn = regKey.GetValue("PathPGM").ToString
            Catch ex As Exception
                syKonstanten.gPathAddIn = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Pelvetor\"
                Exit Sub
            Finally
                If regKey IsNot Nothing Then regKey.Close()
            End Try
        End If

        ' The file name is appended with no separator, so gPathAddIn must end in a backslash, as
        ' the Program Files default does.
        Dim mFilepath_aktuell As String = syKonstanten.gPathAddIn & "Pelvetor OutlookAddIn.dll"
        Dim mFileinfo_aktuell As FileInfo
        If File.Exists(mFilepath_aktuell) Then
            mFileinfo_aktuell = New FileInfo(mFilepath_aktuell)
        End If

        Dim mFilepath_update As String = syKonstanten.gPath & "\OutlookAddinUpdate\Pelvetor OutlookAddIn.dll"
        Dim mFileinfo_update As FileInfo
        If File.Exists(mFilepath_update) Then
            mFileinfo_update = New FileInfo(mFilepath_update)
        End If

        ' Both copies must exist. The update is offered only when the update folder's copy has a
        ' later UTC write time; the message shows both times as local times.
        If File.Exists(mFilepath_update) And
            File.Exists(mFilepath_aktuell) Then

            If mFileinfo_update.LastWriteTimeUtc > mFileinfo_aktuell.LastWriteTimeUtc Then
                syKonstanten.rC = MsgBox("Eine neue Version von Pelvetor-OutlookAddIn ist verfügbar." & vbNewLine & vbNewLine &
                    vbTab & "Lokal:" & vbTab & mFileinfo_aktuell.LastWriteTime.ToString("G") & vbNewLine &
                    vbTab & "Server:" & vbTab & mFileinfo_update.LastWriteTime.ToString("G") & vbNewLine & vbNewLine &
                    "Das Programm wird auf den lokalen Rechner übertragen." & vbNewLine &
                    "Dazu muss Outlook beendet werden.",
                    MsgBoxStyle.OkCancel Or MsgBoxStyle.Question,
                    "Programmupdate")

                ' Cancel leaves the installed DLL and Outlook untouched.
                If syKonstanten.rC = MsgBoxResult.Cancel Then Exit Sub

                Dim objOL
                Try
                    ' GetObject with no path returns a running Outlook instance and throws when
                    ' none is running. Outlook is closed only if one was found.
                    objOL = GetObject(, "Outlook.Application")
                Catch
                End Try
                If objOL IsNot Nothing Then
                    Try
                        ' taskkill forcibly ends Outlook.exe and its child processes. Waiting with
                        ' a timeout of -1 blocks until taskkill exits, before the COM reference is
                        ' released and mUpdateOL_Click runs.
                        Shell("taskkill /F /IM Outlook.exe /T", AppWinStyle.Hide, True, -1)

                        System.Runtime.InteropServices.Marshal.ReleaseComObject(objOL)
                        System.GC.Collect()
                    Catch ex As Exception
                    End Try
                End If

                Call mUpdateOL_Click()

            End If
        End If


    End Sub
    Private Function GetWWWpfad() As String
        Dim mWWWpfad As String

        Try
            Dim xmlSetup As XmlDocument
            xmlSetup = New XmlDocument()

            Try
                xmlSetup.Load(Application.StartupPath & "\pelvetor.conf")

                mWWWpfad = xmlSetup("CONFIG")("wwwPath").InnerText

                If Len(mWWWpfad) > 0 Then

                    Return mWWWpfad & gWinUser

                Else

                    Return syKonstanten.gTempPath

                End If

            Catch ex As Exception

                Return syKonstanten.gTempPath

            End Try

        Catch ex As Exception

            Return syKonstanten.gTempPath

        End Try

    End Function
    ''' <summary>
    ''' Returns False only when MultipleDragDrop is exactly "False". Any other text, a missing
    ''' element or a missing file returns True.
    ''' </summary>
    Private Function GetOffice2019() As Boolean

        Try
            Dim xmlSetup As XmlDocument
            xmlSetup = New XmlDocument()

            Dim mKorrekt As Boolean = True
            Try
                xmlSetup.Load(Application.StartupPath & "\pelvetor.conf")

                If xmlSetup("CONFIG")("MultipleDragDrop").InnerText = "False" Then mKorrekt = False

                Return mKorrekt

            Catch ex As Exception

                Return True

            End Try

        Catch ex As Exception
            Return True
        End Try

    End Function

    ''' <summary>
    ''' A click on the User panel opens the signed-on user's details in a modal window. cTAPI.Active
    ''' throws when no TAPI object exists, and the Catch then opens the details with telephony off.
    ''' An "ok" result reloads the code table, the parameters and the app user in the same order as
    ''' at startup, so changed user data takes effect at once.
    ''' </summary>
    Private Sub UltraStatusBar_ButtonClick(sender As Object, e As PanelEventArgs) Handles UltraStatusBar.ButtonClick

        If e.Panel.Key = "User" Then

            Dim mBenutzer As New BENUTZER
            mBenutzer = mBenutzer.Read_BENUTZER(gWinUser, False)
            Dim args As New GUI.BENUTZER_Args(mBenutzer)
            Dim frm As New GUI.FormWindow
            Dim dtl As New GUI.BENUTZER_DTL

            Cursor = System.Windows.Forms.Cursors.WaitCursor

            Try
                dtl.BENUTZER_DTL_show("MAIN", args, cTAPI.Active)
            Catch ex As Exception
                dtl.BENUTZER_DTL_show("MAIN", args, False)
            End Try

            frm.Controls.Add(dtl)
            frm.Text = "   Ändern"

            Cursor = System.Windows.Forms.Cursors.Default

            frm.ShowDialog()
            ' The window is disposed right after the modal dialog closes. The result is then read
            ' from the shared gCmdRC, not from ShowDialog.
            frm.Dispose()
            If gCmdRC = "ok" Then
                A_BO.InitCodetabelle("")
                Parameter.Standardwerte_initialisieren()
                A_BO.InitAppUser("")
            End If
        End If
    End Sub
End Class
