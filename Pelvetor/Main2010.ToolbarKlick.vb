' Dispatches each click on the main window's ribbon and toolbars to the function bound to the
' clicked tool's key. Shift- and Ctrl-clicks are handled first and run no tool. A plain click
' first makes a clicked state button the only checked one and applies any reload that the previous
' click left pending in FlagRefresh. The key then passes through a chain of Select Case blocks
' whose keys do not overlap, so at most one branch acts. Most branches load a saved dock layout
' into one of the form's CTL_ panels, set the same pane defaults, fill its list and bring it to
' the front; others open modal dialogs, switch the sign-on or end the program. FlagNoSave,
' FlagRefresh, the Tabdata/Projekt flag pairs and syKonstanten.mProjektnr carry state from one
' click to the next, and a closing block refreshes the status-bar project text.
Imports GBO
Imports VELLENIA
Imports GUI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class Main2010
    Inherits Form

    ''' <summary>
    ''' Runs the whole click in one pass: modifier keys, the state-button update, the pending
    ''' reload, then the Select Case chain and finally the status-bar refresh. Any branch that ends
    ''' in Exit Sub also skips that final status-bar refresh.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' FlagNoSave is set just before the program is shut down through mExit_Click. Once it is
        ' set, every later click is dropped here, so no tool can start while the application is
        ' closing.
        If FlagNoSave Then
            Exit Sub
        End If

        ' The modifier keys are read from the keyboard state at the moment of the click, not from
        ' the event arguments. A Shift- or Ctrl-click therefore never reaches the tool's own
        ' action below.
        If (System.Windows.Forms.Control.ModifierKeys And Keys.Shift) = Keys.Shift Then      'Shift >> Flags löschen
            ' Only the Windows user named exactly "pelvetor" may use the Shift path; for anyone
            ' else the click does nothing at all. For that user, the explorer bar's double-click
            ' handler is called directly with empty sender and arguments.
            If syKonstanten.gWinUser <> "pelvetor" Then Exit Sub
            UltraExplorerBar1_DoubleClick(Nothing, Nothing)
        ElseIf (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then     'Control >> LookAndFeel
            ' A Ctrl-click opens the Infragistics runtime styling editor for this form. It is
            ' started with the "LookAndFeel" name, and no tool action runs.
            AppStylistRuntime1.ShowRuntimeApplicationStylingEditor(Me, "LookAndFeel")
        Else
            UltraToolbarsManager1.EventManager.AllEventsEnabled = False     'StateButtonTool-Handling
            ' The type is recognised by its class name as a string, so a state button behaves like
            ' a radio group across all toolbars. Every StateButtonTool is unchecked and only the
            ' clicked one is checked again; mLastItem keeps a reference to it.
            If e.Tool.GetType().Name = "StateButtonTool" Then
                Dim sTit As Object
                ' sTit is declared As Object, so the Checked assignment in the loop below is
                ' resolved by late binding. It only reaches tools whose type name matched.
                For Each sTit In UltraToolbarsManager1.Tools
                    If sTit.GetType().Name = "StateButtonTool" Then sTit.Checked = False 'Alle StateButtons der Toolbars
                Next sTit
                mLastItem = e.Tool
                mLastItem.Checked = True
            End If
            UltraToolbarsManager1.EventManager.AllEventsEnabled = True

            ' EXIT returns right after mExit_Click(False). Because of that, the pending
            ' FlagRefresh reload and the status-bar block never run for it.
            If e.Tool.Key = "EXIT" Then                     '<< Programmende
                mExit_Click(False)
                Exit Sub
            End If

            ' FlagRefresh is set at the end of the "WCD" and "CODE" branches, after their editing
            ' panels are opened. The cached data is reloaded on the next click of any tool.
            ' Example: a click on "CODE" leaves "COD"; the next click, say on "ADR", first reloads
            ' the code table and default values, then clears the flag and opens the address list.
            If FlagRefresh <> "" Then
                If FlagRefresh = "COD" Then      'Refresh Codetabelle
                    A_BO.InitCodetabelle("")    'CodeTabelle aufladen
                    Parameter.Standardwerte_initialisieren()
                End If
                If FlagRefresh = "WCD" Then      'Refresh Währungsleiste
                    A_BO.InitWährungsKurse()
                End If
                FlagRefresh = ""
            End If

            Select Case e.Tool.Key
                ' Logs the current user out of the active company and runs the sign-on again.
                ' Depending on the sign-on result, the code either restores the previous session
                ' (early return) or reloads every cache for the newly chosen sign-on.
                Case "FIRMA"
                    Dim usrdat As New BENUTZER
                    BackGroundPicture.BringToFront()
                    Try
                        ' Each sync timer is stopped in its own Try, so a failure on one timer
                        ' neither blocks the other nor stops the log-out. Both timers can be
                        ' turned on again further down, depending on the user settings.
                        SynchWiedervorlagen.Enabled = False
                    Catch ex As Exception
                    End Try
                    Try
                        SynchOutlook.Enabled = False
                    Catch ex As Exception
                    End Try
                    ' Clears the login data stored in the user record and keeps the current
                    ' project number there before the connection is closed. Any error is
                    ' swallowed, so the log-out continues even when the user record cannot be read
                    ' or written.
                    Try      'Kein LogOut bei Service
                        usrdat = usrdat.Read_BENUTZER(syKonstanten.gWinUser, False)
                        usrdat.USRlogindata = Nothing
                        usrdat.USRprojektnr = syKonstanten.mProjektnr
                        usrdat.Update_BENUTZER_login(usrdat)
                    Catch ex As Exception
                    End Try

                    ' The shared connection gCnn is closed before Pelvetor_SignOn runs. The timer
                    ' is stopped and the log-out is written only after the record update above,
                    ' which still needs the open connection.
                    syKonstanten.gCnn.Close()
                    LogoutTimer.Stop()
                    A_BO.PelvetorLog("Log-Out |  " & syKonstanten.gFirma1, "")
                    Call Pelvetor_SignOn()

                    ' When the sign-on leaves gCmdRC as "exit", this block reopens gCnn, writes
                    ' fresh login data and restarts the timers. It then returns without the cache
                    ' reload and menu rebuild below.
                    If syKonstanten.gCmdRC = "exit" Then
                        syKonstanten.gCnn.Open()
                        ' Only when gDBsql is "S" is SET QUOTED_IDENTIFIER OFF sent on the
                        ' reopened connection. In SQL Server, that setting lets double quotes
                        ' delimit string literals in later statements.
                        If syKonstanten.gDBsql = "S" Then
                            Dim cmd As New OleDb.OleDbCommand("SET QUOTED_IDENTIFIER OFF", syKonstanten.gCnn)
                            syFunktionen.OleCommand(cmd, "master")
                        End If
                        usrdat = usrdat.Read_BENUTZER(syKonstanten.gWinUser, False)
                        ' The login text is built as domain | machine | user, followed by two
                        ' spaces, a bar and two spaces, then the short date | short time of the
                        ' moment of login. The same text is also written to the Pelvetor log as
                        ' "Log-In  |  " plus that value.
                        usrdat.USRlogindata = Environment.UserDomainName &
                                              " | " & Environment.MachineName &
                                              " | " & Environment.UserName &
                                              "  |  " & Now.ToShortDateString & " | " & Now.ToShortTimeString
                        usrdat.Update_BENUTZER_login(usrdat)
                        LogoutTimer.Start()
                        A_BO.PelvetorLog("Log-In  |  " & usrdat.USRlogindata, "")

                        If syKonstanten.gWVOutlook Then SynchWiedervorlagen.Enabled = True
                        ' USOols3 is compared as text, character by character, and must lie
                        ' strictly between "00" and "90". The interval is that number times 60000
                        ' ms. Example: "15" passes and gives 900000 ms (15 minutes). "00", "90"
                        ' and "95" fail and leave the timer off, while "100" passes because '1'
                        ' sorts before '9', giving 100 minutes.
                        If A_BO.gUSO.USOols3 > "00" And A_BO.gUSO.USOols3 < "90" Then
                            SynchOutlook.Interval = CDbl(A_BO.gUSO.USOols3) * 60000
                            SynchOutlook.Enabled = True
                        End If
                        Exit Sub
                    End If

                    ' After a completed sign-on, the caches are rebuilt in this order: code table,
                    ' currency rates, default parameter values, application user, main menu. The
                    ' ribbon then returns to the start tab.
                    A_BO.InitCodetabelle("")    'CodeTabelle aufladen
                    A_BO.InitWährungsKurse()
                    Parameter.Standardwerte_initialisieren()
                    A_BO.InitAppUser("")
                    Refresh_Hauptmenü()
                    UltraToolbarsManager1.Ribbon.SelectedTab = mStartTab

                    ' The sync timers are turned on again only under the same conditions as in the
                    ' restore path above, now using the settings of the newly signed-on user.
                    If syKonstanten.gWVOutlook Then SynchWiedervorlagen.Enabled = True
                    If A_BO.gUSO.USOols3 > "00" And A_BO.gUSO.USOols3 < "90" Then
                        SynchOutlook.Interval = CDbl(A_BO.gUSO.USOols3) * 60000
                        SynchOutlook.Enabled = True
                    End If

                    Dim Prdat As New PROJEKT
                    ' The user record is read again, this time with True as the second argument,
                    ' to set the user name in the status bar and restore the stored project. A
                    ' stored project number of 0 keeps mProjektnr at 0, which the status bar shows
                    ' as "Alle".
                    usrdat = usrdat.Read_BENUTZER(syKonstanten.gWinUser, True)
                    Me.UltraStatusBar.Panels("User").Text = usrdat.USRname
                    If usrdat.USRprojektnr = 0 Then
                        syKonstanten.mProjektnr = 0
                    Else
                        syKonstanten.mProjektnr = usrdat.USRprojektnr
                        Prdat = Prdat.Read_PROJEKT(syKonstanten.mProjektnr)
                    End If
                    ' gProjektnr is set to match mProjektnr. The report dialogs below read
                    ' gProjektnr, while the panel branches use mProjektnr.
                    syKonstanten.gProjektnr = syKonstanten.mProjektnr

                ' After the message, only the file named pelvetor2.layout in gLocalApplPath is
                ' deleted. The program then shuts down with FlagNoSave set, so the user has to
                ' start it again.
                Case "PJSELECT" 'Standardprojekt auswählen
                    MsgBox("Funktion »Standardprojekt auswählen« wurde ersetzt." & vbCrLf & "Programm-Oberfläche muss neu geladen werden.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Pelvetor")
                    For Each sfiles As String In IO.Directory.GetFiles(syKonstanten.gLocalApplPath, "pelvetor2.layout")
                        IO.File.Delete(sfiles)        'Benutzer-Layout löschen
                    Next
                    FlagNoSave = True
                    mExit_Click(True)
                    Exit Sub

                Case "NEWMAIL"
                    ' When CHeckOutlook(False) returns False, the click ends here without opening
                    ' the mail form.
                    If Not syFunktionen.CHeckOutlook(False) Then Exit Sub
                    Dim Mfrm As New FormWindow
                    ' The eMailversand control is prepared before it is hosted in a FormWindow and
                    ' shown modally. The window is disposed as soon as the dialog closes.
                    Dim frmM As New eMailversand
                    Dim alEx As New ArrayList
                    Dim alMG As New ArrayList
                    frmM.eMailversand_show(Me, Nothing, syKonstanten.mProjektnr, alMG, Nothing, alEx, "", "MG:0", "", Nothing, 0, "", Nothing)
                    Mfrm.Controls.Add(frmM)
                    Mfrm.Text = "   Mailversand"
                    Mfrm.BringToFront()
                    Mfrm.ShowDialog()
                    Mfrm.Dispose()
                ' Creates a new business case by first inserting a stub record, which gets a fresh
                ' ID from GetNewRecordID("GF") and the current project number. The stored record
                ' is then read back and handed to the detail form, so the form edits a row that
                ' already exists.
                Case "NEWGF"
                    Dim gfdat As New GFALL
                    Dim gf_ref As New GFALL
                    gf_ref.GFgfnummer = A_BO.GetNewRecordID("GF")
                    gf_ref.GFprojektnr = syKonstanten.mProjektnr
                    gf_ref.Insert_GFALL(gf_ref)
                    ' The new number is kept in a local variable because it is needed again after
                    ' the dialog, either to delete the stub or just for reference.
                    Dim GFgfnummer As Long = gf_ref.GFgfnummer
                    gfdat = gfdat.Read_GFALL(GFgfnummer)
                    Dim tfe As New GFALL_Args(gfdat)
                    Dim neGfall As New FormWindow
                    Dim neGfallDtl As New GFALL_DTL
                    neGfallDtl.GFALL_DTL_show("", tfe, True)
                    neGfall.Controls.Add(neGfallDtl)
                    neGfall.PerformAutoScale()
                    neGfall.Text = "   Neuanlage"
                    neGfall.ShowDialog()
                    neGfall.Dispose()
                    ' When the dialog leaves gCmdRC as "exit", the stub inserted above is deleted
                    ' again with Geschäftsfall_löschen. That way a cancelled new entry leaves no
                    ' empty record behind.
                    If syKonstanten.gCmdRC = "exit" Then   'Neuanlage abbrechen
                        A_BO.Geschäftsfall_löschen(GFgfnummer, 0)
                    End If
                    ' When the detail form leaves a document path in GFdokument, that file is
                    ' opened for viewing. A wait cursor is shown during the opening, and trace
                    ' lines are written before and after.
                    If neGfallDtl.GFdokument <> "" Then        'Geschäftsfall-Dokument anzeigen
                        Me.Cursor = Cursors.WaitCursor
                        Trace.WriteLine(Now.TimeOfDay.ToString & " GFALL: " & neGfallDtl.GFdokument & " wird geladen ...")
                        syFunktionen.P_OpenFile(neGfallDtl.GFdokument, "VIEW")
                        Trace.WriteLine(Now.TimeOfDay.ToString & " GFALL: " & neGfallDtl.GFdokument & " wurde geladen")
                        Me.Cursor = Cursors.Default
                    End If
            End Select

            Select Case e.Tool.Key
                ' Every panel branch follows the same pattern. DockMgrLayoutExists returns the
                ' saved dock layout XML for the panel name, or an empty string when there is none,
                ' and LoadFromXML applies it only when it is not empty. The default pane settings
                ' (docked drag style, closable, floatable, double-click to dock) are then set
                ' after the layout load, followed by focus and BringToFront.
                Case "ADR"     'Adress-Liste
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Adressen")
                    If Len(syKonstanten.rC) > 0 Then CTL_Adressen.DockMgr.LoadFromXML(syKonstanten.rC)
                    ' The panel's init call runs after the layout is loaded. When it returns True,
                    ' the program is shut down with FlagNoSave set instead of showing the panel.
                    If CTL_Adressen.CTL_Adressen_init Then
                        FlagNoSave = True
                        mExit_Click(True)
                        Exit Sub
                    End If
                    CTL_Adressen.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Adressen.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Adressen.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Adressen.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Adressen.Adresse_LST_ADsube1.Focus()
                    CTL_Adressen.BringToFront()
                Case "GFL"     'Geschäftsfall-Liste
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Geschäftsfälle")
                    If Len(syKonstanten.rC) > 0 Then CTL_Geschäftsfälle.DockMgr.LoadFromXML(syKonstanten.rC)
                    If CTL_Geschäftsfälle.CTL_Geschäftsfälle_init Then
                        FlagNoSave = True
                        mExit_Click(True)
                        Exit Sub
                    End If
                    CTL_Geschäftsfälle.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Geschäftsfälle.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Geschäftsfälle.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Geschäftsfälle.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Geschäftsfälle.Gfall_LST_GFgfnummer1.Focus()
                    CTL_Geschäftsfälle.BringToFront()
                Case "WVL"     'Wiedervorlage
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Wiedervorlage")
                    If Len(syKonstanten.rC) > 0 Then CTL_Wiedervorlage.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Wiedervorlage.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Wiedervorlage.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Wiedervorlage.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Wiedervorlage.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Wiedervorlage.Wiedervorlage_LST_TMNbenutzer1.Focus()
                    CTL_Wiedervorlage.BringToFront()

                Case "GRP"     'Gruppe
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Gruppen")
                    If Len(syKonstanten.rC) > 0 Then CTL_Gruppen.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Gruppen.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Gruppen.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Gruppen.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Gruppen.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Gruppen.Gruppe_LST_GRPbezeichnung1.Focus()
                    CTL_Gruppen.BringToFront()
                Case "KAMP"     'Kampagnen
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Kampagnen")
                    If Len(syKonstanten.rC) > 0 Then CTL_Kampagnen.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Kampagnen.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Kampagnen.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Kampagnen.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Kampagnen.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The campaign list is filled on every open with fixed arguments; the
                    ' #1/1/1900# literal is passed as the date argument.
                    CTL_Kampagnen.KAMPR_LST_KPRkid1.KAMPR_LST_KPRkid_show(1, 0, "", False, #1/1/1900#)
                    CTL_Kampagnen.KAMPR_LST_KPRkid1.Focus()
                    CTL_Kampagnen.BringToFront()
                ' Each report button opens the same Listendruck control in a modal FormWindow with
                ' automatic scaling turned off. The buttons differ only in the report key (REPORT1
                ' to REPORT3) and the caption. The current project, address and contract numbers
                ' are passed in from syKonstanten.
                Case "REPA"
                    Dim repWindow As New FormWindow
                    Dim rep1 As New Listendruck
                    repWindow.AutoScaleMode = AutoScaleMode.None
                    rep1.Listendruck_show(Me, Nothing, "REPORT1", syKonstanten.gProjektnr, syKonstanten.gAdressnr, syKonstanten.gKVertragsnr)
                    repWindow.Controls.Add(rep1)
                    repWindow.Text = "   Auswertungen Adressverwaltung"
                    repWindow.ShowDialog()
                    repWindow.Dispose()

                ' The "USR" key opens the same CTL_Benutzer panel as "USER" further down, but does
                ' not fill its list. Only "USER" calls Benutzer_LST_USRbenutzer_show, and it does
                ' so once.
                Case "USR"     'Benutzer
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Benutzer")
                    If Len(syKonstanten.rC) > 0 Then CTL_Benutzer.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Benutzer.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Benutzer.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Benutzer.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Benutzer.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Benutzer.Benutzer_LST_USRbenutzer1.Focus()
                    CTL_Benutzer.BringToFront()
            End Select

            Select Case e.Tool.Key
                Case "PST"            'Projektstamm
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Projekte")
                    If Len(syKonstanten.rC) > 0 Then CTL_Projekte.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Projekte.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Projekte.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Projekte.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Projekte.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The project list is refilled only on the first open or after mProjektnr has
                    ' changed; otherwise the rows already shown are kept. Example: first open with
                    ' project 12 loads the list and stores 12; opening again with 12 skips the
                    ' load; after switching to 15 the list is refilled.
                    If Not TabdataPST Or ProjektPST <> syKonstanten.mProjektnr Then CTL_Projekte.Projekt_LST_PJname1.Projekt_LST_PJname_show("", syKonstanten.mProjektnr)
                    ProjektPST = syKonstanten.mProjektnr
                    TabdataPST = True
                    CTL_Projekte.Projekt_LST_PJname1.Focus()
                    CTL_Projekte.BringToFront()
                ' "EST" and "PJV" open the same CTL_Projekte_VM panel in the same way.
                ' CTL_Projekte_init runs on every open, after the saved layout has been applied.
                Case "EST"           'Projekt Kopfdaten
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Projekte_VM")
                    If Len(syKonstanten.rC) > 0 Then CTL_Projekte_VM.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Projekte_VM.CTL_Projekte_init()
                    CTL_Projekte_VM.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Projekte_VM.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Projekte_VM.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Projekte_VM.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Projekte_VM.Top_LST_TOPprojektnr1.Focus()
                    CTL_Projekte_VM.BringToFront()
                Case "PJD"           'Projekt Dokumente
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Dokumente")
                    If Len(syKonstanten.rC) > 0 Then CTL_Dokumente.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Dokumente.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Dokumente.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Dokumente.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The document folder list is cached the same way as the project list, per
                    ' project number through TabdataPJD and ProjektPJD. The start folder passed in
                    ' comes from PROJEKT.GetF_PJprojektnrDok for the current project.
                    If Not TabdataPJD Or ProjektPJD <> syKonstanten.mProjektnr Then CTL_Dokumente.Dok_pj_LST_DPJprojektnr_FLR1.Dok_pj_LST_DPJprojektnr_FLR_show(PROJEKT.GetF_PJprojektnrDok(syKonstanten.mProjektnr), "", -1, "")
                    ProjektPJD = syKonstanten.mProjektnr
                    TabdataPJD = True
                    CTL_Dokumente.Dok_pj_LST_DPJprojektnr_FLR1.Focus()
                    CTL_Dokumente.BringToFront()
                Case "MNG" 'Projekt Mängel
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Mängel")
                    If Len(syKonstanten.rC) > 0 Then CTL_Mängel.DockMgr.LoadFromXML(syKonstanten.rC)
                    If CTL_Mängel.CTL_Mängel_init Then
                        FlagNoSave = True
                        mExit_Click(True)
                        Exit Sub
                    End If
                    CTL_Mängel.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Mängel.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Mängel.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Mängel.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Mängel.Maengel_LST_MNGprojektnr1.Focus()
                    CTL_Mängel.BringToFront()
                Case "BG" 'Projekt Haftbriefe
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Haftbriefe")
                    If Len(syKonstanten.rC) > 0 Then CTL_Haftbriefe.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Haftbriefe.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Haftbriefe.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Haftbriefe.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Haftbriefe.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The liability-letter list follows the same cache rule, through TabdataBG and
                    ' ProjektBG.
                    If Not TabdataBG Or ProjektBG <> syKonstanten.mProjektnr Then CTL_Haftbriefe.Haftbriefe_LST.Haftbriefe_LST_show(syKonstanten.mProjektnr, "1", "", Nothing)
                    ProjektBG = syKonstanten.mProjektnr
                    TabdataBG = True
                    CTL_Haftbriefe.Haftbriefe_LST.Focus()
                    CTL_Haftbriefe.BringToFront()
                Case "REPP"
                    Dim repWindow As New FormWindow
                    Dim rep1 As New Listendruck
                    repWindow.AutoScaleMode = AutoScaleMode.None
                    rep1.Listendruck_show(Me, Nothing, "REPORT2", syKonstanten.gProjektnr, syKonstanten.gAdressnr, syKonstanten.gKVertragsnr)
                    repWindow.Controls.Add(rep1)
                    repWindow.Text = "   Auswertungen Projektverwaltung"
                    repWindow.ShowDialog()
                    repWindow.Dispose()

            End Select

            Select Case e.Tool.Key
                Case "PJV" 'Projekt Verträge
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Projekte_VM")
                    If Len(syKonstanten.rC) > 0 Then CTL_Projekte_VM.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Projekte_VM.CTL_Projekte_init()
                    CTL_Projekte_VM.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Projekte_VM.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Projekte_VM.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Projekte_VM.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Projekte_VM.Top_LST_TOPprojektnr1.Focus()
                    CTL_Projekte_VM.BringToFront()
                Case "KVT" 'Kaufverträge
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Kaufverträge")
                    If Len(syKonstanten.rC) > 0 Then CTL_Kaufverträge.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Kaufverträge.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Kaufverträge.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Kaufverträge.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Kaufverträge.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Kaufverträge.Kvertrag_LST_KVKvertragsnr1.Focus()
                    CTL_Kaufverträge.BringToFront()
                Case "ARE" 'Ausgangsrechnungen
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Ausgangsrechnungen")
                    If Len(syKonstanten.rC) > 0 Then CTL_Ausgangsrechnungen.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Ausgangsrechnungen.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Ausgangsrechnungen.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Ausgangsrechnungen.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Ausgangsrechnungen.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The FIBU pane is renamed first, so its caption is already set when the
                    ' conditions below keep it open.
                    CTL_Ausgangsrechnungen.DockMgr.ControlPanes("FIBU").Text = "Bearbeitung / Freigabe FIBU"
                    ' The FIBU pane closes unless option x2 or x3 of PARFB1 is "J". It also closes
                    ' when the USRberar right is "0"; a "0" right hides the panes of the
                    ' incoming-invoice case below as well.
                    If (GBO.Programmoptionen.PARFB1.x2 <> "J" And GBO.Programmoptionen.PARFB1.x3 <> "J") Or A_BO.GetSecurity(syKonstanten.gWinUser, "USRberar") = "0" Then
                        CTL_Ausgangsrechnungen.DockMgr.ControlPanes("FIBU").Close()
                    End If
                    CTL_Ausgangsrechnungen.Ar_LST_ARKarechnungsnr1.Focus()
                    CTL_Ausgangsrechnungen.BringToFront()
                ' Both keys open the same payments panel. Its list is refilled with the current
                ' project on every click.
                Case "KTA", "KTB" 'Zahlungseingänge
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Zahlungen")
                    If Len(syKonstanten.rC) > 0 Then CTL_Zahlungen.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Zahlungen.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Zahlungen.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Zahlungen.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Zahlungen.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Zahlungen.Zahlung_KTA_KTAibanCrd.Zahlung_KTA_KTAibanCrd_show(syKonstanten.mProjektnr, Nothing)
                    CTL_Zahlungen.Zahlung_KTA_KTAibanCrd.Focus()
                    CTL_Zahlungen.BringToFront()
                Case "AUF" 'Kaufverträge (Auftrag) GU
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Kaufverträge_GU")
                    If Len(syKonstanten.rC) > 0 Then CTL_Kaufverträge_GU.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Kaufverträge_GU.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Kaufverträge_GU.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Kaufverträge_GU.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Kaufverträge_GU.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Kaufverträge_GU.Kvertrag_LST_GU_KVKvertragsnr1.Focus()
                    CTL_Kaufverträge_GU.BringToFront()
            End Select

            Select Case e.Tool.Key
                ' "PJM" calls CTL_Projekte_init on its own panel, CTL_Projekte_MV, after the
                ' layout load. It does this on every open, just as "EST" and "PJV" do for
                ' CTL_Projekte_VM.
                Case "PJM"             'Projekt Bestand
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Projekte_MV")
                    If Len(syKonstanten.rC) > 0 Then CTL_Projekte_MV.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Projekte_MV.CTL_Projekte_init()
                    CTL_Projekte_MV.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Projekte_MV.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Projekte_MV.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Projekte_MV.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Projekte_MV.Mietverwaltung_Einheiten1.Focus()
                    CTL_Projekte_MV.BringToFront()
                Case "MVT"             'Mietverträge
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Mietverträge")
                    If Len(syKonstanten.rC) > 0 Then CTL_Mietverträge.DockMgr.LoadFromXML(syKonstanten.rC)
                    ' The rental-contract panel is initialised on every open, after its saved
                    ' layout has been applied.
                    CTL_Mietverträge.CTL_Mietverträge_init()
                    CTL_Mietverträge.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Mietverträge.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Mietverträge.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Mietverträge.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Mietverträge.Mvertrag_LST_MVKvertragsnr1.Focus()
                    CTL_Mietverträge.BringToFront()
                Case "MVZ"             'Mieteingang / Mahnungen
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Mieteingang")
                    If Len(syKonstanten.rC) > 0 Then CTL_Mieteingang.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Mieteingang.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Mieteingang.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Mieteingang.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Mieteingang.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The rent-receipt list is cached per project through TabdataMVZ and
                    ' ProjektMVZ. When it is loaded, it starts from the current date.
                    If Not TabdataMVZ Or ProjektMVZ <> syKonstanten.mProjektnr Then CTL_Mieteingang.Mvertrag_VS_LST_MVVmonat.Mvertrag_VS_LST_MVVmonat_show(syKonstanten.mProjektnr, Now, "")
                    ProjektMVZ = syKonstanten.mProjektnr
                    TabdataMVZ = True
                    CTL_Mieteingang.Mvertrag_VS_LST_MVVmonat.Focus()
                    CTL_Mieteingang.BringToFront()
                Case "MIX"             'Freie Vergabe von Mietpositionen
                    ' This branch only creates an instance of VPV_LST_VPVguid_show; nothing else
                    ' is called on it here.
                    Dim MShow As New VPV_LST_VPVguid_show
                Case "REPM"
                    Dim repWindow As New FormWindow
                    Dim rep1 As New Listendruck
                    repWindow.AutoScaleMode = AutoScaleMode.None
                    rep1.Listendruck_show(Me, Nothing, "REPORT3", syKonstanten.gProjektnr, syKonstanten.gAdressnr, syKonstanten.gKVertragsnr)
                    repWindow.Controls.Add(rep1)
                    repWindow.Text = "   Auswertungen Mietverwaltung"
                    repWindow.ShowDialog()
                    repWindow.Dispose()
            End Select

            Select Case e.Tool.Key
                Case "PJK"              'Projekt Kaution
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Projekte_KM")
                    If Len(syKonstanten.rC) > 0 Then CTL_Projekte_KM.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Projekte_KM.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Projekte_KM.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Projekte_KM.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Projekte_KM.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Projekte_KM.Gewerke_LST_GEWprojektnr1.Focus()
                    CTL_Projekte_KM.BringToFront()
                Case "WVT"              'Werkverträge
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Werkverträge")
                    If Len(syKonstanten.rC) > 0 Then CTL_Werkverträge.DockMgr.LoadFromXML(syKonstanten.rC)
                    ' Here a True result from the init leads to the same shutdown with FlagNoSave
                    ' as the address, business-case and defect panels.
                    If CTL_Werkverträge.CTL_Werkverträge_init Then      'Kein Mandant gewählt
                        FlagNoSave = True
                        mExit_Click(True)
                        Exit Sub
                    End If
                    CTL_Werkverträge.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Werkverträge.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Werkverträge.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Werkverträge.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Werkverträge.Wvertrag_LST_WVprojektnr1.Focus()
                    CTL_Werkverträge.BringToFront()
                Case "ERE"              'Eingangsrechnungen
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Eingangsrechnungen")
                    If Len(syKonstanten.rC) > 0 Then CTL_Eingangsrechnungen.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Eingangsrechnungen.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Eingangsrechnungen.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Eingangsrechnungen.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Eingangsrechnungen.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' Pane visibility in the incoming-invoice panel depends on option PARKM6.x4.
                    ' "N" closes PRUF and FIBU. "J" always closes PRUF and keeps FIBU only when the
                    ' user has the right USRberERfrei. "2" keeps each pane only when the user has
                    ' its own right (USRberERctl, USRberERfrei), as its list (Er_LST_FIBU) loads
                    ' only then. Any other value leaves both panes as the loaded layout has them.
                    Select Case GBO.Programmoptionen.PARKM6.x4
                        Case "N"
                            CTL_Eingangsrechnungen.DockMgr.ControlPanes("PRUF").Close()
                            CTL_Eingangsrechnungen.DockMgr.ControlPanes("FIBU").Close()
                        Case "J"
                            If A_BO.GetSecurity(syKonstanten.gWinUser, "USRberERfrei") <> "0" Then
                            Else
                                CTL_Eingangsrechnungen.DockMgr.ControlPanes("FIBU").Close()
                            End If
                            CTL_Eingangsrechnungen.DockMgr.ControlPanes("PRUF").Close()
                        Case "2"
                            If A_BO.GetSecurity(syKonstanten.gWinUser, "USRberERctl") <> "0" Then
                            Else
                                CTL_Eingangsrechnungen.DockMgr.ControlPanes("PRUF").Close()
                            End If
                            If A_BO.GetSecurity(syKonstanten.gWinUser, "USRberERfrei") <> "0" Then
                            Else
                                CTL_Eingangsrechnungen.DockMgr.ControlPanes("FIBU").Close()
                            End If
                    End Select
                    ' ZAVIS stays open only when option PARKM6.x5 is "J" and the user has the
                    ' USRberer right. Every other option value closes it.
                    Select Case GBO.Programmoptionen.PARKM6.x5
                        Case "J"
                            If A_BO.GetSecurity(syKonstanten.gWinUser, "USRberer") <> "0" Then
                            Else
                                CTL_Eingangsrechnungen.DockMgr.ControlPanes("ZAVIS").Close()
                            End If
                        Case Else
                            CTL_Eingangsrechnungen.DockMgr.ControlPanes("ZAVIS").Close()
                    End Select
                    ' Focus goes to the invoice-date list after the pane closing above, whichever
                    ' panes remain.
                    CTL_Eingangsrechnungen.Er_LST_ERdatum1.Focus()
                    CTL_Eingangsrechnungen.BringToFront()
            End Select

            Select Case e.Tool.Key
                Case "ERBview"  'Ansicht Eingangsrechnungs-Buch
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_ER_BUCH")
                    If Len(syKonstanten.rC) > 0 Then CTL_ER_BUCH.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_ER_BUCH.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_ER_BUCH.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_ER_BUCH.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_ER_BUCH.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' gELO chooses which of the two panes stays. Without it, the ER pane is
                    ' refilled on every open with entries from two months back. Example: a click
                    ' on 15 March passes 15 January.
                    If syKonstanten.gELO = False Then         'ER-Buch
                        CTL_ER_BUCH.DockMgr.ControlPanes("ELO").Close()
                        CTL_ER_BUCH.ER_BUCH_LST_ERBstandort1.ER_BUCH_LST_ERBstandort_show("", "AO", Now.AddMonths(-2))
                        CTL_ER_BUCH.ER_BUCH_LST_ERBstandort1.Focus()
                    Else                                     'ELO
                        CTL_ER_BUCH.DockMgr.ControlPanes("ER").Close()
                        ' In ELO mode the ER pane is closed and the ELO list is loaded only once
                        ' per session (TabdataELO). It starts 14 days before the moment of that
                        ' first load and uses the current Windows user.
                        If Not TabdataELO Then
                            CTL_ER_BUCH.ER_ELO_LST_ELOdatum1.ER_ELO_LST_ELOdatum_show(syKonstanten.gWinUser, "0", Now.AddDays(-14))
                            TabdataELO = True
                        End If
                        CTL_ER_BUCH.ER_ELO_LST_ELOdatum1.Focus()
                    End If
                    CTL_ER_BUCH.BringToFront()

                Case "ERBlog"  'Logdatei Eingangsrechnungs-Buch

                Case "ERBdruck"
                    ' The barcode form is opened modelessly with Show, so this handler does not
                    ' wait for it or dispose it.
                    Dim repWindow As New ER_BUCH_Barcode
                    repWindow.Show()

            End Select

            Select Case e.Tool.Key
                Case "VVZ"  'Wertsicherung Zusammenfassung ausgeben
                    Dim welcherPfad As String = syKonstanten.gDokPath
                    Dim winv As String = Systemfunktionen.GetWinDir
                    ' The document path gDokPath is wrapped in gAZ on both sides and opened with
                    ' the "VIEW" mode of P_OpenFile.
                    syFunktionen.P_OpenFile(syKonstanten.gAZ & welcherPfad & syKonstanten.gAZ, "VIEW")
                Case "VGF"  'Geschäftsfall-Vorlage
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Geschäftsfall_V")
                    If Len(syKonstanten.rC) > 0 Then CTL_Geschäftsfall_V.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Geschäftsfall_V.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Geschäftsfall_V.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Geschäftsfall_V.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Geschäftsfall_V.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The template list is loaded only on the first open (TabdataVGF); later opens
                    ' show the rows already there.
                    If Not TabdataVGF Then CTL_Geschäftsfall_V.Gfall_vorlage_LST_GVLgfvorlagenr1.Gfall_vorlage_LST_GVLgfvorlagenr_show(0)
                    TabdataVGF = True
                    CTL_Geschäftsfall_V.Gfall_vorlage_LST_GVLgfvorlagenr1.Focus()
                    CTL_Geschäftsfall_V.BringToFront()
                Case "VZP"  'Zahlungsplan-Vorlage
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Zahlplan")
                    If Len(syKonstanten.rC) > 0 Then CTL_Zahlplan.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Zahlplan.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Zahlplan.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Zahlplan.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Zahlplan.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Zahlplan.Zahlplan_LST_ZPKzpname1.Focus()
                    CTL_Zahlplan.BringToFront()
                Case "VGW"  'Gewerke-Vorlage
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Gewerk_Vorlage")
                    If Len(syKonstanten.rC) > 0 Then CTL_Gewerk_Vorlage.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Gewerk_Vorlage.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Gewerk_Vorlage.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Gewerk_Vorlage.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Gewerk_Vorlage.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Gewerk_Vorlage.Gewerk_Vorlage_LST_GWKgwvorlage1.Focus()
                    CTL_Gewerk_Vorlage.BringToFront()
                Case "VEB"  'Einbehalte
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Einbehalte")
                    If Len(syKonstanten.rC) > 0 Then CTL_Einbehalte.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Einbehalte.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Einbehalte.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Einbehalte.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Einbehalte.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Einbehalte.Einbehalte_LST_EAKeavorlagenr1.Focus()
                    CTL_Einbehalte.BringToFront()
                Case "WCD"     'Währungen
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Währungen")
                    If Len(syKonstanten.rC) > 0 Then CTL_Währungen.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Währungen.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Währungen.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Währungen.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Währungen.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The currency list is refilled on every open. FlagRefresh is then set, so
                    ' that the next toolbar click reloads the exchange rates (see the FlagRefresh
                    ' block above).
                    CTL_Währungen.Wcode_LST_WCDwcode1.Wcode_LST_WCDwcode_show("")
                    CTL_Währungen.BringToFront()
                    FlagRefresh = "WCD"             'Statuszeile aktualisieren
            End Select

            Select Case e.Tool.Key
                Case "OPTION"     'Einstellungen
                    mEinstellungen_Click()
                Case "OLSYNCH"     'OutlookSynchronisation
                    mSynchOL_Click()
                Case "TAPISTART"
                    mTAPIstart_Click()
                Case "SUPPORT"     'PelvetorSupport starten
                    ' Starts PelvetorSupport.exe from the program folder gPath with the "Open"
                    ' verb. The last argument, 1, is the Win32 show-normal window state.
                    syKonstanten.shellexecute(syKonstanten.GetDesktopWindow, "Open", "PelvetorSupport.exe", "", syKonstanten.gPath, 1)
                ' Sends a support mail with the Outlook add-in log attached. The HTML body names
                ' the company and the user, and lists each file in the add-in folder with its last
                ' write date and time.
                Case "LOGPC"     'Protokolldatei senden
                    Dim sRC As String
                    Dim htmlBody As String
                    Dim sAttach As New ArrayList
                    Dim fiInfo As New IO.FileInfo(syKonstanten.gUserApplPath & "\" & "Pelvetor OutlookAddIn.log")
                    ' When gPathAddIn is empty or the log file is missing from gUserApplPath, a
                    ' message is shown and nothing is sent.
                    If syKonstanten.gPathAddIn = "" Or fiInfo.Exists = False Then
                        MsgBox("Pelvetor OutlookAddIn ist nicht installiert.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Log-Datei senden")
                        Exit Sub
                    End If
                    For Each sfile As String In IO.Directory.GetFiles(syKonstanten.gPathAddIn, "*.*")
                        fiInfo = New IO.FileInfo(sfile)
                        ' sRC starts as Nothing, which VB string concatenation treats as empty, so
                        ' the first entry simply begins with "<br>".
                        sRC &= "<br>" & fiInfo.LastWriteTime.ToShortDateString & "   " & fiInfo.LastWriteTime.ToShortTimeString & "   " & sfile
                    Next
                    htmlBody = "<HTML><BODY><FONT face=Verdana size=2>" &
                        "<p style=" & Chr(34) & "margin-bottom:0pt; margin-top:0pt" & Chr(34) & ">" & syKonstanten.gFirma1 & "<br>" & A_BO.gUSR.USRname & " (" & syKonstanten.gWinUser & ")" &
                        "<br><br>" & sRC & "<br></p>" &
                        "</FONT></BODY></HTML>"
                    sAttach.Add(syKonstanten.gUserApplPath & "\" & "Pelvetor OutlookAddIn.log")
                    ' The single attachment is the add-in log path added just above; the remaining
                    ' arguments are passed as fixed values.
                    syFunktionen.SendEmail(0, 0, 0, 0, "support@vendor.example", "", "", "Pelvetor Support-Mail", htmlBody, sAttach, "MG:0", "", "0", False, "", "0", "", "", "", "", Nothing)
                Case "RESETLAYOUT"  'Layout zurücksetzen
                    ' Resetting the layout takes two questions. Cancel on the first one ends the
                    ' click with nothing changed. The second, Yes/No, question has No as its
                    ' default button.
                    syKonstanten.rC = System.Windows.Forms.MessageBox.Show("ACHTUNG: Diese Funktion löscht benutzerspezische" & vbCrLf &
                                                                           "Änderungen an der Programm-Oberfläche." & vbCrLf & vbCrLf &
                                                                           "Die Anpassungen müssen erneut vorgenommen werden." & vbCrLf & vbCrLf &
                                                                           "Das Programm wird beendet und muss neu gestartet werden.",
                                                                           "Hinweis",
                                                                           System.Windows.Forms.MessageBoxButtons.OKCancel,
                                                                           MessageBoxIcon.Question,
                                                                           MessageBoxDefaultButton.Button1)
                    If syKonstanten.rC = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                    Dim sAuswahl As String = System.Windows.Forms.MessageBox.Show("Sollen ALLE Einstellungen zurückgesetzt werden?",
                                                                           "Benutzeroberfläche zurücksetzen",
                                                                           System.Windows.Forms.MessageBoxButtons.YesNo,
                                                                           MessageBoxIcon.Question,
                                                                           MessageBoxDefaultButton.Button2)
                    ' The dialog result is stored in a String and mapped to a mode code: No gives
                    ' "0" and Yes gives "2".
                    If sAuswahl = Windows.Forms.DialogResult.No Then
                        sAuswahl = "0"
                    Else
                        sAuswahl = "2"
                    End If
                    ' Mode "0" deletes nothing itself. After a second OK it opens the user
                    ' application folder for viewing and ends the program with mExit_Click(False)
                    ' while FlagNoSave is set.
                    If sAuswahl = "0" Then       'Programm-Oberfläche neu laden
                        If MsgBox("Bitte Pelvetor nach Löschen der Einstellungen neu starten.",
                                  MsgBoxStyle.OkCancel + MsgBoxStyle.Information,
                                  "Benutzeroberfläche zurücksetzen") = MsgBoxResult.Cancel Then
                            Exit Sub
                        End If
                        syFunktionen.P_OpenFile(syKonstanten.gAZ & syKonstanten.gUserApplPath & syKonstanten.gAZ, "VIEW")
                        FlagNoSave = True
                        mExit_Click(False)
                        Exit Sub
                    End If

                    If sAuswahl = "1" Then       'Programm-Oberfläche neu laden
                        For Each sfiles As String In IO.Directory.GetFiles(syKonstanten.gUserApplPath, "pelvetor2.layout") 'LAYOUT
                            IO.File.Delete(sfiles)        'Benutzer-Layout löschen
                        Next
                        For Each sfiles As String In IO.Directory.GetFiles(syKonstanten.gUserApplPath, "*.dockmgr") 'LAYOUT
                            IO.File.Delete(sfiles)        'Benutzer-Tabelle löschen
                        Next
                    End If

                    ' Mode "2" removes all per-user settings: the VB registry settings, every
                    ' user.config file below gLocalApplPath, and the .layout, .toolbar and
                    ' .dockmgr files in gUserApplPath.
                    If sAuswahl = "2" Then                                        'Alles
                        Try
                            ' This is the registry key used by GetSetting and SaveSetting for
                            ' "Pelvetor", which includes the log window sizes saved below. A
                            ' missing key throws, and that is ignored.
                            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\VB and VBA Program Settings\Pelvetor")
                        Catch ex As Exception
                        End Try
                        Try
                            ' The user.config files are searched through all subfolders. Any error
                            ' during that search or deletion is ignored, so the layout files below
                            ' are still deleted.
                            For Each sfiles As String In IO.Directory.GetFiles(syKonstanten.gLocalApplPath, "user.config", IO.SearchOption.AllDirectories)
                                IO.File.Delete(sfiles)
                            Next
                        Catch ex As Exception
                        End Try
                        For Each sfiles As String In IO.Directory.GetFiles(syKonstanten.gUserApplPath, "*.layout") 'LAYOUT
                            IO.File.Delete(sfiles)        'Benutzer-Layout löschen
                        Next
                        For Each sfiles As String In IO.Directory.GetFiles(syKonstanten.gUserApplPath, "*.toolbar") 'TOOLBARS
                            IO.File.Delete(sfiles)        'Benutzer-Layout löschen
                        Next
                        For Each sfiles As String In IO.Directory.GetFiles(syKonstanten.gUserApplPath, "*.dockmgr") 'DOCKMGR
                            IO.File.Delete(sfiles)        'Benutzer-Tabelle löschen
                        Next
                    End If

                    ' Every reset path that gets this far ends the program with FlagNoSave set, so
                    ' the deleted settings are only missing at the next start.
                    FlagNoSave = True
                    mExit_Click(True)
                    Exit Sub

                Case "ADDINREFRESH"
                    mUpdateOL_Click()
            End Select

            Select Case e.Tool.Key
                Case "PGMOPT"     'Programm-Optionen
                    ' The program options form may only be opened when the USRbersystem right is
                    ' exactly "2". Any other value shows a message instead.
                    If A_BO.GetSecurity(syKonstanten.gWinUser, "USRbersystem") = "2" Then
                        Dim f9 As New Programmoptionen_show()
                    Else
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Programmoptionen")
                        Exit Sub
                    End If
                Case "USER"     'Benutzer
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Benutzer")
                    If Len(syKonstanten.rC) > 0 Then CTL_Benutzer.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Benutzer.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Benutzer.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Benutzer.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Benutzer.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The user list is loaded only on the first "USER" click of the session
                    ' (TabdataUSR).
                    If Not TabdataUSR Then CTL_Benutzer.Benutzer_LST_USRbenutzer1.Benutzer_LST_USRbenutzer_show("")
                    TabdataUSR = True
                    CTL_Benutzer.Benutzer_LST_USRbenutzer1.Focus()
                    CTL_Benutzer.BringToFront()
                Case "CODE"     'Code-Tabelle
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Codetabelle")
                    If Len(syKonstanten.rC) > 0 Then CTL_Codetabelle.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Codetabelle.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Codetabelle.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Codetabelle.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Codetabelle.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Codetabelle.Code_LST_CTKcodename1.Focus()
                    CTL_Codetabelle.BringToFront()
                    ' Setting FlagRefresh to "COD" makes the next toolbar click reload the code
                    ' table and the default values before it does anything else.
                    FlagRefresh = "COD"             'Statuszeile aktualisieren
                Case "FELDER"    'Zusatzfelder
                    Dim sef1 As New Fldref_LST_FLDnr_show
                    ' The extra-field cache is reloaded right after the Fldref_LST_FLDnr_show
                    ' instance has been created.
                    A_BO.InitZusatzfelder()
                Case "ORDNER"        'Ordnerstruktur
                    Dim sfod As New OrdnerTree_show
                Case "BNK"
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Banken")
                    If Len(syKonstanten.rC) > 0 Then CTL_Banken.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Banken.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Banken.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Banken.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Banken.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The bank, place and company lists are each refilled on every open, with an
                    ' empty filter or 0 as the argument.
                    CTL_Banken.Bank_LST_BLZname11.Bank_LST_BLZname1_show("")
                    CTL_Banken.BringToFront()
                Case "ORT"       'Orte
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Orte")
                    If Len(syKonstanten.rC) > 0 Then CTL_Orte.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Orte.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Orte.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Orte.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Orte.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Orte.Ort_LST_ORTort1.Ort_LST_ORTort_show("")
                    CTL_Orte.BringToFront()
                Case "FIR"       'Firmen
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Firmen")
                    If Len(syKonstanten.rC) > 0 Then CTL_Firmen.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Firmen.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Firmen.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Firmen.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Firmen.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_Firmen.Firma_LST_FIRRid1.Firma_LST_FIRRid_show(0)
                    CTL_Firmen.BringToFront()
                Case "ACTUSER"   'Aktuelle Benutzer
                    ' The mouse position is stored in the shared gMousePosX and gMousePosY before
                    ' the dialog opens; the log windows below do the same.
                    syKonstanten.gMousePosX = MousePosition.X
                    syKonstanten.gMousePosY = MousePosition.Y

                    Dim BenFrm As New FormWindow
                    Dim ben_akt As New Benutzer_LST_Aktive
                    ben_akt.Benutzer_LST_Aktive_show("")
                    BenFrm.Controls.Add(ben_akt)
                    BenFrm.Text = "   Aktive Benutzer anzeigen"
                    BenFrm.ShowDialog()
                    BenFrm.Dispose()

                Case "REORG"     'Reorganisation
                    BackGroundPicture.BringToFront()
                    Dim f8 As New Reorganisation
                    f8.ShowDialog()
                    f8.Dispose()
                Case "SQL"     'SQLdb-Manager
                    Dim f20 As New SQLconsole
                    f20.ShowDialog()
                    f20.Dispose()
                Case "LICKEY"     'Lizenzen
                    BackGroundPicture.BringToFront()
                    ' The licence-key dialog is created with the argument "*Server".
                    Dim f27 As New Lizenzschlüssel("*Server")
                    f27.ShowDialog()
                    f27.Dispose()
                Case "PGMLOG"    'Logdatei
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Logdatei")
                    If Len(syKonstanten.rC) > 0 Then CTL_Logdatei.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Logdatei.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Logdatei.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Logdatei.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Logdatei.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The program log is opened with today's date (Now.Date, time part cut off).
                    CTL_Logdatei.Logdatei_anzeigen1.Logdatei_anzeigen_show("", Now.Date, Nothing)
                    CTL_Logdatei.BringToFront()
            End Select

            Select Case e.Tool.Key
                Case "WWW"     'Internet-Synchronisierung
                    BackGroundPicture.BringToFront()
                    Dim f28 As New Internet_Schnittstelle
                    f28.ShowDialog()
                    f28.Dispose()
                Case "IP-EXPORT"
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_Immoportale")
                    If Len(syKonstanten.rC) > 0 Then CTL_Immoportale.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_Immoportale.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_Immoportale.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_Immoportale.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_Immoportale.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The portal data is loaded only on the first open (TabdataWWW), in three
                    ' steps: portals, then units, then the portal selection is cleared.
                    If Not TabdataWWW Then
                        CTL_Immoportale.Immo_Portale1.Portale_show()
                        CTL_Immoportale.Immo_Portale1.Einheiten_show()
                        CTL_Immoportale.Immo_Portale1.Portale_deselect()
                    End If
                    TabdataWWW = True
                    CTL_Immoportale.Immo_Portale1.Focus()
                    CTL_Immoportale.BringToFront()
                Case "IP-LOG"     'Protokolldatei
                    Dim LogWindow As New FormWindow
                    Dim log1 As New Abfrage_MELLATRA_Journal
                    ' The window size is read from the registry section "Logdatei", which the
                    ' FIBULOG branch shares, so a size changed in one log window is used by the
                    ' other. Heights under 384 fall back to 768 and widths under 512 fall back to
                    ' 1024. A value that is not a number throws in CType and also yields 768 by
                    ' 1024.
                    Dim hInt, wInt As Integer
                    Try
                        hInt = CType(GetSetting("Pelvetor", "Logdatei", "Size.Height", CType(768, String)), Integer)
                        wInt = CType(GetSetting("Pelvetor", "Logdatei", "Size.Width", CType(1024, String)), Integer)
                        If hInt < 384 Then hInt = 768
                        If wInt < 512 Then wInt = 1024
                    Catch ex As Exception
                        hInt = 768 : wInt = 1024
                    End Try
                    syKonstanten.gMousePosX = MousePosition.X
                    syKonstanten.gMousePosY = MousePosition.Y
                    LogWindow.AutoScaleMode = AutoScaleMode.Dpi
                    LogWindow.FormBorderStyle = FormBorderStyle.Sizable
                    LogWindow.Controls.Add(log1)
                    ' The journal control is filled with the "PORTALE" log up to the current time
                    ' and then made to fill the window.
                    log1.Logdatei_anzeigen_show("PORTALE", Now, Nothing)
                    log1.Dock = DockStyle.Fill
                    LogWindow.Height = hInt
                    LogWindow.Width = wInt
                    LogWindow.StartPosition = FormStartPosition.CenterScreen
                    LogWindow.Text = "  Protokolldatei anzeigen"
                    LogWindow.ShowDialog()
                    ' The size left after the user resized the window is written back for the next
                    ' time. A failure here is reported in a message box instead of being ignored.
                    Try
                        SaveSetting("Pelvetor", "Logdatei", "Size.Height", CType(LogWindow.Height, String))
                        SaveSetting("Pelvetor", "Logdatei", "Size.Width", CType(LogWindow.Width, String))
                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
                    End Try
                    LogWindow.Dispose()
            End Select

            Select Case e.Tool.Key
                Case "ELBA"      'Elektronische Bank-Schnittstelle
                    ' ELBA, FIBUBATCH and FIBUDETAIL all require the USRberelba right and stop
                    ' with a message when ChkUSRber denies it.
                    If Not A_BO.ChkUSRber(syKonstanten.gWinUser, "USRberelba") Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Electronic Banking")
                        Exit Sub
                    End If
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_eBanking")
                    If Len(syKonstanten.rC) > 0 Then CTL_eBanking.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_eBanking.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_eBanking.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_eBanking.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_eBanking.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    ' The banking list is loaded only once (TabdataELB). The date argument is 14
                    ' days after the time of the first click.
                    If Not TabdataELB Then CTL_eBanking.Er_LST_ELBA1.Er_LST_ELBA_show(0, "O", Nothing, DateAdd(DateInterval.Day, +14, Now))
                    TabdataELB = True
                    CTL_eBanking.Er_LST_ELBA1.Focus()
                    CTL_eBanking.BringToFront()

                Case "FIBUBATCH"     'FIBU Stapelübergabe
                    If Not A_BO.ChkUSRber(syKonstanten.gWinUser, "USRberelba") Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Stapelübergabe")
                        Exit Sub
                    End If
                    Dim sef1 As New FIBU_Stapel
                    sef1.ShowDialog()
                    sef1.Dispose()
                    ' After the batch dialog closes, the FIBU detail panel is refilled so that it
                    ' shows the state after the transfer.
                    CTL_FIBUdetail.FIBU_Detail1.FIBU_Detail_show(0, "1")
                Case "FIBULOG"     'FIBU Logdatei ELBA
                    ' This branch matches IP-LOG except that it shows the "FIBU" log. It reads and
                    ' writes the same saved window size.
                    Dim LogWindow As New FormWindow
                    Dim log1 As New Abfrage_MELLATRA_Journal
                    Dim hInt, wInt As Integer
                    Try
                        hInt = CType(GetSetting("Pelvetor", "Logdatei", "Size.Height", CType(768, String)), Integer)
                        wInt = CType(GetSetting("Pelvetor", "Logdatei", "Size.Width", CType(1024, String)), Integer)
                        If hInt < 384 Then hInt = 768
                        If wInt < 512 Then wInt = 1024
                    Catch ex As Exception
                        hInt = 768 : wInt = 1024
                    End Try
                    syKonstanten.gMousePosX = MousePosition.X
                    syKonstanten.gMousePosY = MousePosition.Y
                    LogWindow.AutoScaleMode = AutoScaleMode.Dpi
                    LogWindow.FormBorderStyle = FormBorderStyle.Sizable
                    LogWindow.Controls.Add(log1)
                    log1.Logdatei_anzeigen_show("FIBU", Now, Nothing)
                    log1.Dock = DockStyle.Fill
                    LogWindow.Height = hInt
                    LogWindow.Width = wInt
                    LogWindow.StartPosition = FormStartPosition.CenterScreen
                    LogWindow.Text = "  Protokolldatei anzeigen"
                    LogWindow.ShowDialog()
                    Try
                        SaveSetting("Pelvetor", "Logdatei", "Size.Height", CType(LogWindow.Height, String))
                        SaveSetting("Pelvetor", "Logdatei", "Size.Width", CType(LogWindow.Width, String))
                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
                    End Try
                    LogWindow.Dispose()
                Case "FIBUDETAIL"     'FIBU Detail-Ansicht (DockContainer für Bearbeitung)
                    If Not A_BO.ChkUSRber(syKonstanten.gWinUser, "USRberelba") Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Stapelübergabe")
                        Exit Sub
                    End If
                    syKonstanten.rC = syFunktionen.DockMgrLayoutExists("CTL_FIBUdetail")
                    If Len(syKonstanten.rC) > 0 Then CTL_FIBUdetail.DockMgr.LoadFromXML(syKonstanten.rC)
                    CTL_FIBUdetail.DockMgr.DragWindowStyle = DragWindowStyle.Docked
                    CTL_FIBUdetail.DockMgr.DefaultPaneSettings.AllowClose = DefaultableBoolean.True
                    CTL_FIBUdetail.DockMgr.DefaultPaneSettings.AllowFloating = DefaultableBoolean.True
                    CTL_FIBUdetail.DockMgr.DefaultPaneSettings.DoubleClickAction = PaneDoubleClickAction.Dock
                    CTL_FIBUdetail.FIBU_Detail1.FIBU_Detail_show(0, "1")
                    CTL_FIBUdetail.FIBU_Detail1.Focus()
                    CTL_FIBUdetail.BringToFront()

            End Select

            Select Case e.Tool.Key
                Case "System"  'Systeminformationen
                    mSysInfo_Click()
                Case "Dokumentation"
                    ' The documentation folder is the "Dokumentation" folder below gPath; it is
                    ' wrapped in gAZ and opened for viewing.
                    Dim welcherPfad As String = syKonstanten.gPath & "\Dokumentation"
                    Dim winv As String = Systemfunktionen.GetWinDir
                    syFunktionen.P_OpenFile(syKonstanten.gAZ & welcherPfad & syKonstanten.gAZ, "VIEW")
            End Select

            ' The project text in the status bar is rewritten only when mProjektnr differs from
            ' the number shown last time (StatusBarProjektnr). Errors are swallowed; if one occurs
            ' before StatusBarProjektnr is updated, the refresh is tried again on the next click.
            Try
                ' Example: mProjektnr 12 and StatusBarProjektnr 0 leads to a read of project 12,
                ' the text "Aktuelles Projekt: 12 | " plus its name, and StatusBarProjektnr set to
                ' 12. If project 12 no longer exists, mProjektnr falls back to 0 and the text
                ' shows "0 | Alle".
                If syKonstanten.mProjektnr <> syKonstanten.StatusBarProjektnr Then
                    If syKonstanten.mProjektnr <> 0 Then
                        Dim PjExist As New PROJEKT
                        PjExist = PjExist.Read_PROJEKT(syKonstanten.mProjektnr)
                        If PjExist IsNot Nothing Then
                            UltraStatusBar.Panels("Projekt").Text = "Aktuelles Projekt: " & PjExist.PJprojektnr & " | " & PjExist.PJname
                        Else
                            syKonstanten.mProjektnr = 0             'Projekt wurde gelöscht
                            UltraStatusBar.Panels("Projekt").Text = "Aktuelles Projekt: 0 | Alle "
                        End If
                    Else
                        UltraStatusBar.Panels("Projekt").Text = "Aktuelles Projekt: 0 | Alle "
                    End If

                    ' This is stored after a possible reset to 0 above, so a missing project is
                    ' not looked up again on every click.
                    syKonstanten.StatusBarProjektnr = syKonstanten.mProjektnr
                End If
            Catch ex As Exception
            End Try
        End If

    End Sub

End Class
