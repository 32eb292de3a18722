' Watches one TAPI line for incoming calls and gives it a tray icon with a menu. The constructor
' reads a wait value from a config file, initialises TAPI, picks the address whose name matches
' the given extension, and registers for call notifications on it. Success is published in Active
' and in syKonstanten. oTAPI_Event hands each call notification to a new STA thread running
' CallNotificationEvent, which reads the caller number, may record a campaign call, shows a caller
' window and adds a redial entry to the tray menu.
Imports VELLENIA
Imports GBO
Imports TAPI3Lib
Imports System.Threading
Imports System.Xml

Public Class VBTAPI
    Const MediaAudio As Integer = 8
    Const MediaModem As Integer = 16
    Const MediaFax As Integer = 32
    Const MediaVideo As Integer = 32768

    Private WithEvents oTAPI As TAPI3Lib.TAPI
    ''' <summary>
    ''' Stays Nothing unless the constructor matched an address; once matched, it is also stored in
    ''' syKonstanten.gTAPIline and passed to TAPI_Incoming for every call.
    ''' </summary>
    Public oAddress As TAPI3Lib.ITAddress
    Dim RegCookie As Integer
    Public Event VBTAPI_Close As VBTAPI_EventHandler
    Friend WithEvents NotifyIcon As New System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenu1 As ContextMenu = New ContextMenu

    Friend WithEvents mnuEXIT As MenuItem = New MenuItem
    Friend WithEvents mnuCALL As MenuItem = New MenuItem
    Friend WithEvents mnuTRENN As MenuItem = New MenuItem
    Friend WithEvents tbn As New TaskBarNotifier
    ''' <summary>
    ''' True only after call notifications were registered; every failure path in the constructor
    ''' and Closedown set it to False.
    ''' </summary>
    Public Active As Boolean

    ''' <summary>
    ''' Each thread has its own copy of this field. CallNotificationEvent reads it, so it must run
    ''' on the same thread that assigned it, which the lambda in oTAPI_Event ensures.
    ''' </summary>
    <ThreadStatic()> Private Shared CallNotificationObject As ITCallNotificationEvent
    ''' <summary>
    ''' Handle currently shown by the tray icon, kept so SetTrayIcon can free it on the next change;
    ''' it is Zero until the first SetTrayIcon call.
    ''' </summary>
    Private hTrayIcon As IntPtr = IntPtr.Zero
    Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As IntPtr) As Boolean

    Public Sub New(ByVal xNebenstelle As String)

        ' Öffnet 'pelvetor.conf' <CONFIG><TapiWait>0</TapiWait></CONFIG>
        Dim XMLDocument As XmlDocument = New XmlDocument()
        ' Any failure here, such as a missing file, a missing CONFIG/TapiWait element or
        ' non-numeric text, falls to the Catch and sets the delay to 10.
        Try
            XMLDocument.Load(Application.StartupPath & "\" & "pelvetor.conf")
            VELLENIA.syKonstanten.gTapiDelay = CInt(XMLDocument.Item("CONFIG").Item("TapiWait").InnerText)
        Catch ex As Exception
            VELLENIA.syKonstanten.gTapiDelay = 10
        End Try

        mnuEXIT.Index = 0
        mnuEXIT.Text = "Beenden"
        mnuTRENN.Text = ""
        ' This first icon handle is not stored in hTrayIcon, so SetTrayIcon never frees it.
        Me.NotifyIcon.Icon = System.Drawing.Icon.FromHandle(New System.Drawing.Bitmap(Me.GetType, "telephone.ico").GetHicon())
        Me.NotifyIcon.Text = "TorroTor (" & xNebenstelle & ")"
        Me.NotifyIcon.ContextMenu = Me.ContextMenu1
        Try
            Dim m_oTAPI As TAPIClass
            m_oTAPI = New TAPI3Lib.TAPIClass

            ' Initialize must run before Addresses or RegisterCallNotifications are used on the
            ' object.
            m_oTAPI.Initialize()

            oTAPI = m_oTAPI
            m_oTAPI = Nothing

            Trace.WriteLine("TAPI (1): " & xNebenstelle)

            Dim lAvailableMedia As Integer

            Dim oAddressCollection As TAPI3Lib.ITCollection
            oAddressCollection = oTAPI.Addresses

            ' The first pass accepts only an address whose name equals the extension exactly.
            For Each oThisTapiAddress As ITAddress In oAddressCollection

                Trace.WriteLine("TAPI (2): " & oThisTapiAddress.AddressName)

                If oThisTapiAddress.AddressName = xNebenstelle Then
                    Dim oMediaSupport As TAPI3Lib.ITMediaSupport

                    oMediaSupport = CType(oThisTapiAddress, ITMediaSupport)
                    lAvailableMedia = oMediaSupport.MediaTypes
                    oMediaSupport = Nothing

                    oAddress = oThisTapiAddress
                    Exit For
                End If
            Next

            If Not (oAddress Is Nothing) Then Trace.WriteLine("TAPI (3): " & oAddress.AddressName & " | " & lAvailableMedia)

            ' TAPI-Ersatz für OKI 
            ' ALCATEL - xxxx    bei TAPI
            ' OKI : xxxKUERZELxxx           xxx = 3 Stellen Kürzel

            If oAddress Is Nothing And xNebenstelle.StartsWith("ALCATEL - ") Then
                ' Runs only when the exact pass found nothing and the extension starts with the
                ' ten-character prefix tested above. It takes the first address whose first 12
                ' characters equal the extension's, so the two characters after the prefix must
                ' match and the rest may differ.
                For Each oThisTapiAddress As ITAddress In oAddressCollection

                    Trace.WriteLine("TAPI (4): " & oThisTapiAddress.AddressName)

                    If Left(oThisTapiAddress.AddressName, 12) = Left(xNebenstelle, 12) Then
                        Dim oMediaSupport As TAPI3Lib.ITMediaSupport

                        oMediaSupport = CType(oThisTapiAddress, ITMediaSupport)
                        lAvailableMedia = oMediaSupport.MediaTypes
                        oMediaSupport = Nothing

                        oAddress = oThisTapiAddress
                        Exit For
                    End If
                Next
            End If

            If Not (oAddress Is Nothing) Then
                ' Registers as monitor, not owner, for the media types read from the matched
                ' address. The returned cookie is kept in RegCookie.
                RegCookie = oTAPI.RegisterCallNotifications _
                (oAddress, True, False, lAvailableMedia, 1)
                ' oTAPI_Event acts only on TE_CALLNOTIFICATION and returns on every other event.
                oTAPI.EventFilter = 4

                NotifyIcon.Visible = True
                syKonstanten.gTAPIline = oAddress
                syKonstanten.gTAPIactive = True
                Active = True
            Else
                ' On this path the tray icon stays hidden and the syKonstanten TAPI globals are
                ' left untouched.
                MsgBox("FEHLER: Leitung »" & xNebenstelle & "« konnte nicht zugeordnet werden.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Telefonmonitor")
                Me.NotifyIcon.Text = "TorroTor (Fehler)"
                Active = False
                Exit Sub
            End If

            Trace.WriteLine(oAddress.AddressName, "TapiLine")
        Catch ex As Exception
            ' Any exception from TAPI setup ends here with the same outcome as a line that could
            ' not be matched.
            MsgBox("Telefonminitor konnte nicht gestartet werden." & vbNewLine _
                   & vbNewLine & ex.ToString, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Telefonmonitor")
            Me.NotifyIcon.Text = "TorroTor (Fehler)"
            Active = False
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Raised by TAPI. The handler only starts a worker thread and returns, so the modal caller
    ''' window shown later blocks that worker, not this handler.
    ''' </summary>
    Private Sub oTAPI_Event(ByVal TapiEvent As TAPI3Lib.TAPI_EVENT, ByVal pEvent As Object) Handles oTAPI.Event
        Try
            Trace.WriteLine(TapiEvent, "TapieEvent = ")
        Catch
        End Try

        Select Case TapiEvent
            Case TAPI_EVENT.TE_CALLNOTIFICATION

                ' The event is captured in a local so the lambda can assign it to the
                ' thread-static field on the new thread; a value written to that field here would
                ' be invisible there.
                Dim oEvent As ITCallNotificationEvent = CType(pEvent, ITCallNotificationEvent)
                ' Each thread keeps its own event in this field.
                Dim oThread As New Thread(Sub()
                                              CallNotificationObject = oEvent
                                              Me.CallNotificationEvent()
                                          End Sub)

                Try
                    ' The worker shows forms and a modal dialog, which WinForms expects on an STA
                    ' thread. If setting the apartment throws, the failure is only traced and the
                    ' thread still starts.
                    oThread.ApartmentState = ApartmentState.STA
                Catch ex As System.Exception
                    Trace.WriteLine("ApartmentState konnte nicht gesetzt werden" & vbNewLine _
                        & ex.ToString)
                End Try

                oThread.Start()
            Case Else
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Runs once per call on its own worker thread. It traces the call details, picks the caller
    ''' number, filters it, optionally records a campaign entry, shows the caller window and adds
    ''' the call to the tray menu.
    ''' </summary>
    Private Sub CallNotificationEvent()
        Try
            Trace.WriteLine(CallNotificationObject.ToString, "CallNotificationObject = ")
        Catch
        End Try
        Trace.WriteLine(CallNotificationObject.Event, "CallNotificationObject.Event = ")
        Select Case CallNotificationObject.Event

            Case CALL_NOTIFICATION_EVENT.CNE_MONITOR
            Case CALL_NOTIFICATION_EVENT.CNE_OWNER
            Case Else
        End Select
        ' Each info string is read in its own Try because get_CallInfoString can throw when the
        ' provider has no value; a failure skips only that one trace line.
        Try
            Trace.WriteLine(CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CALLEDIDNUMBER),
                " = CallNotificationObject.Call.CallInfoString(CALLINFO_STRING.CIS_CALLEDIDNUMBER)")
        Catch
        End Try
        Try
            Trace.WriteLine(CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CALLEDIDNAME),
                " = CallNotificationObject.Call.CallInfoString(CALLINFO_STRING.CIS_CALLEDIDNAME)")
        Catch
        End Try

        Try
            Trace.WriteLine(CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CALLERIDNUMBER),
                "CallNotificationObject.Call.CallInfoString(CALLINFO_STRING.CIS_CALLERIDNUMBER) = ")
        Catch
        End Try
        Try
            Trace.WriteLine(CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CALLERIDNAME),
                "CallNotificationObject.Call.CallInfoString(CALLINFO_STRING.CIS_CALLERIDNAME) = ")
        Catch
        End Try
        Try
            Trace.WriteLine(CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CALLINGPARTYID),
                "CallNotificationObject.Call.CallInfoString(CALLINFO_STRING.CIS_CALLINGPARTYID) = ")
        Catch
        End Try
        Try
            Trace.WriteLine(CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_DISPLAYABLEADDRESS),
                "CallNotificationObject.Call.CallInfoString(CALLINFO_STRING.CIS_DISPLAYABLEADDRESS) = ")
        Catch
        End Try

        Try
            Trace.WriteLine(CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CONNECTEDIDNAME),
                "CallNotificationObject.Call.CallInfoString(CALLINFO_STRING.CIS_CONNECTEDIDNAME) = ")
        Catch
        End Try

        Try
            Trace.WriteLine(CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CONNECTEDIDNUMBER),
                "CallNotificationObject.Call.CallInfoString(CALLINFO_STRING.CIS_CONNECTEDIDNUMBER) = ")
        Catch
        End Try


        Try
            Trace.WriteLine(CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_REDIRECTINGIDNAME),
                "CallNotificationObject.Call.CallInfoString(CALLINFO_STRING.CIS_REDIRECTINGIDNAME) = ")
        Catch
        End Try

        Try
            Trace.WriteLine(CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_REDIRECTINGIDNUMBER),
                "CallNotificationObject.Call.CallInfoString(CALLINFO_STRING.CIS_REDIRECTINGIDNUMBER) = ")
        Catch
        End Try


        Dim xCallInfoString_Number As String
        Dim xCallInfoString_Name As String
        ' The Do...Loop is a single-pass block: each Exit Do jumps past the rest of the
        ' processing, and the Exit Sub at the end stops a second pass.
        Do
            Try
                ' PARTAP.z2 selects the source: 0 uses the caller ID, 1 the redirecting ID. On an
                ' exception the matching name string is tried instead. Any other z2 value leaves
                ' the number Nothing, which equals "" in VB and exits below.
                If Programmoptionen.PARTAP.z2 = 0 Then xCallInfoString_Number = CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CALLERIDNUMBER)
                If Programmoptionen.PARTAP.z2 = 1 Then xCallInfoString_Number = CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_REDIRECTINGIDNUMBER)
            Catch ex As Exception
                Try
                    If Programmoptionen.PARTAP.z2 = 0 Then xCallInfoString_Number = CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CALLERIDNAME)
                    If Programmoptionen.PARTAP.z2 = 1 Then xCallInfoString_Number = CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_REDIRECTINGIDNAME)
                Catch ex1 As Exception
                End Try
            End Try

            Try
                ' Despite its name, this variable holds the called ID number (the line that was
                ' rung), falling back to the called name. It is used for the log line and the
                ' campaign lookup.
                xCallInfoString_Name = CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CALLEDIDNUMBER)
            Catch ex As Exception
                Try
                    xCallInfoString_Name = CallNotificationObject.Call.get_CallInfoString(CALLINFO_STRING.CIS_CALLEDIDNAME)
                Catch ex1 As Exception
                End Try
            End Try


            Dim xAnrufTelefon As String
            xAnrufTelefon = xCallInfoString_Number

            ' An empty number exits before logging. The later filters run after the log call, so
            ' "***", short values and values starting with "u" or "U" still appear in the log.
            If xAnrufTelefon = "" Then Exit Do

            A_BO.PelvetorLog("<  " & xAnrufTelefon & " --> " & xCallInfoString_Name, "TAPI")

            If xAnrufTelefon = "***" Then Exit Do
            If Len(xAnrufTelefon) < 4 Then Exit Do
            If xAnrufTelefon.ToLower.StartsWith("u") Then Exit Do

            ' All non-digits are removed, e.g. "+49 (30) 12" becomes "493012" and passes, while
            ' "Tel 1-2" becomes "12" and exits at the next length check.
            xAnrufTelefon = System.Text.RegularExpressions.Regex.Replace(xAnrufTelefon, "[^\d]", "")
            If Len(xAnrufTelefon) < 4 Then Exit Do

            Dim zAnrufAufgezeichnet As Boolean
            zAnrufAufgezeichnet = False

            Dim xKPkid As Long

            Dim KAMPR As KAMPR
            KAMPR = New KAMPR

            ' Campaign recording is on only when PARKMP.x1 is "J".
            If Programmoptionen.PARKMP.x1 = "J" Then ' KAMPEn und Anrufe aufzeichnen

                Dim KAMP As KAMP

                Dim KAMPListe As KAMPListe = New KAMPListe
                ' Finds campaigns whose KPtel is LIKE the called number. Single quotes are doubled
                ' so the number stays a string literal.
                KAMPListe.Load_KAMP_Liste("", "WHERE KPtel like '" & Replace(xCallInfoString_Name, "'", "''") & "'")

                If KAMPListe.Count_KAMP > 0 Then
                    zAnrufAufgezeichnet = True


                    Dim xAdrnr As Long
                    xAdrnr = TAPI_Identify(xAnrufTelefon)

                    ' Only the first matching campaign gets the record, even when several match.
                    KAMP = KAMPListe.Get_KAMP(1)
                    xKPkid = KAMP.KPkid
                    KAMPR.KPRkid = KAMP.KPkid
                    ' The new record id comes from A_BO.GetNewRecordID before the row is built and
                    ' inserted.
                    KAMPR.KPRid = A_BO.GetNewRecordID("KPR")
                    KAMPR.KPRtyp = "T"
                    KAMPR.KPRdatum = Now
                    KAMPR.KPRmailtel = xAnrufTelefon
                    KAMPR.KPRadnr = xAdrnr

                    ' TAPI_Identify returns 0 for an unknown caller, so the address lookup and the
                    ' name are skipped and KPRname is not set here.
                    If xAdrnr > 0 Then

                        zAnrufAufgezeichnet = False

                        Dim ADRESSE As ADRESSE
                        ADRESSE = New ADRESSE
                        With ADRESSE.Read_ADRESSE(xAdrnr, False)
                            KAMPR.KPRname = .ADsube & ", " & .ADort
                            ' Substring(0, 49) keeps the first 49 characters of "ADsube, ADort".
                            If KAMPR.KPRname.Length > 49 Then KAMPR.KPRname = KAMPR.KPRname.Substring(0, 49)
                        End With
                    End If

                    ' The record is inserted whether or not the caller's address was identified.
                    KAMPR.Insert_KAMPR(KAMPR)
                    KAMP = Nothing

                End If

            End If


            Dim xFormWindow As FormWindow = New FormWindow
            Dim hFormIcon As IntPtr = IntPtr.Zero
            Dim xTAPI_Incoming As TAPI_Incoming = New TAPI_Incoming
            Trace.WriteLine("Anruffenster gTAPImin = " & VELLENIA.syKonstanten.gTAPImin)

            xFormWindow.Controls.Add(xTAPI_Incoming)
            ' TAPI_show fills CallUnknown and CallKnownName, which choose the branch below.
            xTAPI_Incoming.TAPI_show(Nothing, Nothing, oAddress, xAnrufTelefon)

            If xTAPI_Incoming.CallUnknown Then
                If zAnrufAufgezeichnet Then
                End If
                ' Unknown callers are listed and shown only when gTAPIunknownMsg is True;
                ' otherwise nothing is added to the tray menu.
                If (VELLENIA.syKonstanten.gTAPIunknownMsg) Then
                    AnrufListeAdd("Unbekannt", xAnrufTelefon)

                    ' Fenster eröffnen
                    xFormWindow.ShowInTaskbar = True
                    DirectCast(xFormWindow, Form).Text = Now.ToShortTimeString & " - unbekannt"
                    xFormWindow.StartPosition = FormStartPosition.CenterScreen
                    hFormIcon = syKonstanten.gIconPhone.GetHicon
                    xFormWindow.Icon = System.Drawing.Icon.FromHandle(hFormIcon)

                    ' gTAPImin "N" activates and raises the window, "M" opens it minimised, and
                    ' "K" shows no window at all; any other value just shows it.
                    If VELLENIA.syKonstanten.gTAPImin = "N" Then xFormWindow.Activate()
                    If VELLENIA.syKonstanten.gTAPImin = "N" Then xFormWindow.Focus()
                    If VELLENIA.syKonstanten.gTAPImin = "N" Then xFormWindow.BringToFront()
                    If VELLENIA.syKonstanten.gTAPImin = "M" Then xFormWindow.WindowState = FormWindowState.Minimized

                    ' ShowDialog blocks this worker thread until the user closes the window.
                    If VELLENIA.syKonstanten.gTAPImin <> "K" Then xFormWindow.ShowDialog()
                End If
            Else
                AnrufListeAdd(xTAPI_Incoming.CallKnownName, xAnrufTelefon)

                ' Fenster eröffnen
                xFormWindow.ShowInTaskbar = True
                DirectCast(xFormWindow, Form).Text = Now.ToShortTimeString & " - " & xTAPI_Incoming.CallKnownName
                xFormWindow.StartPosition = FormStartPosition.CenterScreen
                hFormIcon = syKonstanten.gIconPhone.GetHicon
                xFormWindow.Icon = System.Drawing.Icon.FromHandle(hFormIcon)

                If VELLENIA.syKonstanten.gTAPImin = "N" Then xFormWindow.Activate()
                If VELLENIA.syKonstanten.gTAPImin = "N" Then xFormWindow.Focus()
                If VELLENIA.syKonstanten.gTAPImin = "N" Then xFormWindow.BringToFront()
                If VELLENIA.syKonstanten.gTAPImin = "M" Then xFormWindow.WindowState = FormWindowState.Minimized

                If VELLENIA.syKonstanten.gTAPImin <> "K" Then xFormWindow.ShowDialog()
            End If

            ' hFormIcon is still Zero when no window was prepared, and IconFreigeben ignores Zero.
            xFormWindow.Dispose()
            IconFreigeben(hFormIcon)
            Exit Sub
        Loop



    End Sub

    ''' <summary>
    ''' Shuts TAPI down, then raises VBTAPI_Close so the owner can react to the exit entry.
    ''' </summary>
    Private Sub mnuEXIT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEXIT.Click
        Closedown()
        Active = False
        RaiseEvent VBTAPI_Close(sender, e)
    End Sub

    ''' <summary>
    ''' Active and tray visibility are cleared first. If oTAPI is Nothing, the Shutdown call throws
    ''' and is swallowed, and the syKonstanten globals below keep their values.
    ''' </summary>
    Public Sub Closedown()
        Try
            Active = False
            NotifyIcon.Visible = False
            oTAPI.Shutdown()
            oTAPI = Nothing
            syKonstanten.gTAPIline = Nothing
            syKonstanten.gTAPIactive = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the address number of the first CTI entry whose ACIcti matches the number, or 0 when
    ''' none matches or the query throws. With x3 empty, "0043664123" becomes "0664123" and the
    ''' patterns are "0664123%", "066412%", "06641%", "0664%" and "066%". With z1 = 2 only the first
    ''' three are tried, in order, stopping at the first hit.
    ''' </summary>
    Public Function TAPI_Identify(ByVal nNummer As String) As Long
        Dim zNummer1, zNummer2, zNummer3, zNummer4, zNummer5 As String
        Dim xReturnAdrNr As Long
        Dim AD_CIListe As AD_CIListe

        AD_CIListe = New AD_CIListe

        ' The configured prefix from PARTAP.x3 is removed once, only when the number starts with
        ' it.
        If Len(Programmoptionen.PARTAP.x3) > 0 Then ' Vorwahl bei Tapi von Programmoptionen
            If nNummer.StartsWith(Programmoptionen.PARTAP.x3) Then
                nNummer = nNummer.Substring(Len(Programmoptionen.PARTAP.x3))
            End If
        End If

        If nNummer.StartsWith("0043") Then
            nNummer = "0" & Trim(nNummer.Substring(4))
        End If

        zNummer1 = nNummer & "%"
        ' A trimmed pattern is built only when the number is long enough for it; otherwise this
        ' placeholder pattern stays in that slot.
        zNummer2 = "|||%"
        zNummer3 = "|||%"
        zNummer4 = "|||%"
        zNummer5 = "|||%"

        If Len(nNummer) > 1 Then zNummer2 = Mid(nNummer, 1, nNummer.Length - 1) & "%"
        If Len(nNummer) > 2 Then zNummer3 = Mid(nNummer, 1, nNummer.Length - 2) & "%"
        If Len(nNummer) > 3 Then zNummer4 = Mid(nNummer, 1, nNummer.Length - 3) & "%"
        If Len(nNummer) > 4 Then zNummer5 = Mid(nNummer, 1, nNummer.Length - 4) & "%"

        Try
            ' GROUP BY ACIadnr gives one row per address. Each fallback query runs only while the
            ' previous ones returned nothing and z1 allows that step.
            AD_CIListe.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & Replace(zNummer1, "'", "''") & "' GROUP BY ACIadnr")
            If AD_CIListe.Count_AD_CI = 0 And Programmoptionen.PARTAP.z1 >= 1 Then AD_CIListe.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & Replace(zNummer2, "'", "''") & "' GROUP BY ACIadnr")
            If AD_CIListe.Count_AD_CI = 0 And Programmoptionen.PARTAP.z1 >= 2 Then AD_CIListe.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & Replace(zNummer3, "'", "''") & "' GROUP BY ACIadnr")
            If AD_CIListe.Count_AD_CI = 0 And Programmoptionen.PARTAP.z1 >= 3 Then AD_CIListe.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & Replace(zNummer4, "'", "''") & "' GROUP BY ACIadnr")
            If AD_CIListe.Count_AD_CI = 0 And Programmoptionen.PARTAP.z1 >= 4 Then AD_CIListe.Load_AD_CI_ListeTapi("WHERE ACIcti like '" & Replace(zNummer5, "'", "''") & "' GROUP BY ACIadnr")
            If AD_CIListe.Count_AD_CI > 0 Then
                xReturnAdrNr = AD_CIListe.Get_AD_CI(1).ACIadnr
            End If
        Catch
        End Try

        Return xReturnAdrNr

    End Function

    ''' <summary>
    ''' The label format "time - caller [number]" is parsed back by mnuCALL_Click, so the brackets
    ''' must stay. Adding a call also switches the tray icon to the yellow one until the menu is
    ''' next opened.
    ''' </summary>
    Public Sub AnrufListeAdd(ByVal nAnrufer As String, ByVal nNummer As String)
        Me.ContextMenu1.MenuItems.Add(New MenuItem(Now.ToShortTimeString & " - " & nAnrufer & " [" & nNummer & "]", AddressOf Me.mnuCALL_Click))
        SetTrayIcon("telephone_yellow.ico")
    End Sub

    ''' <summary>
    ''' Called from call worker threads through AnrufListeAdd and from the UI thread through the
    ''' Popup handler, hence the lock. The old handle is freed only after the tray shows the new
    ''' icon, and handles from GetHicon must be freed explicitly.
    ''' </summary>
    Private Sub SetTrayIcon(ByVal xIconName As String)
        SyncLock Me
            Dim hOldIcon As IntPtr = hTrayIcon
            Using oBitmap As New System.Drawing.Bitmap(Me.GetType, xIconName)
                hTrayIcon = oBitmap.GetHicon()
            End Using
            Me.NotifyIcon.Icon = System.Drawing.Icon.FromHandle(hTrayIcon)
            IconFreigeben(hOldIcon)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Frees a handle from GetHicon. Where user32 has no DestroyIcon (Mono), the handle stays.
    ''' </summary>
    Private Sub IconFreigeben(ByVal hIcon As IntPtr)
        If hIcon = IntPtr.Zero Then Exit Sub
        Try
            DestroyIcon(hIcon)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The blank item and the exit item are appended on each opening, so they sit below all call
    ''' entries. Opening the menu also resets the tray icon to the plain one.
    ''' </summary>
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        Me.ContextMenu1.MenuItems.Add(mnuTRENN)
        Me.ContextMenu1.MenuItems.Add(mnuEXIT)
        SetTrayIcon("telephone.ico")
    End Sub

    ''' <summary>
    ''' Removing both fixed items again keeps later call entries above them and stops the items from
    ''' being added twice on the next opening.
    ''' </summary>
    Private Sub ContextMenu1_Collapse(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Collapse
        Me.ContextMenu1.MenuItems.Remove(mnuTRENN)
        Me.ContextMenu1.MenuItems.Remove(mnuEXIT)
    End Sub
    ''' <summary>
    ''' Splits the label at the brackets. "09:15 - Unbekannt [06641234]" has "[" at position 19 and
    ''' "]" at 28, so zNummer gets "09:15 - Unbekannt " and zName gets Substring(19, 8) =
    ''' "06641234", the number that is dialled.
    ''' </summary>
    Private Sub mnuCALL_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim zNummer As String
        Dim zName As String
        Dim zBez As String = sender.text
        zNummer = zBez.Substring(0, InStr(zBez, "[") - 1)
        zName = zBez.Substring(InStr(zBez, "[") + 1 - 1, InStr(zBez, "]") - InStr(zBez, "[") - 1)

        With tbn
            .SetBackgroundBitmap(New System.Drawing.Bitmap(Me.GetType, "skin.bmp"), Color.FromArgb(255, 0, 255))

            .SetCloseBitmap(New System.Drawing.Bitmap(Me.GetType, "close.bmp"), Color.FromArgb(255, 0, 255), _
                  New Point(127, 8))

            .TitleRectangle = New Rectangle(50, 13, 70, 25)

            .TextRectangle = New Rectangle(8, 30, 133, 68)

            .CloseButtonClickEnabled = True
            .TitleClickEnabled = False
            .TextClickEnabled = False
            .DrawTextFocusRect = False


            .KeepVisibleOnMouseOver = True

            .ReShowOnMouseOver = True

            ' zNummer holds the label text and zName the number, so the balloon shows the label
            ' followed by the number in parentheses.
            .Show("Anruf", zNummer & " (" & zName & ") wird angerufen ...", Integer.Parse(300), Integer.Parse(8000), Integer.Parse(300))

        End With

        ' When PARTAP.x5 is "J", PARTAP.x2 is passed as the first argument of the dial call and
        ' also logged. The ">" marks outgoing calls, matching the "<" used for incoming ones.
        If Programmoptionen.PARTAP.x5 = "J" Then
            A_BO.PelvetorLog(">  " & Programmoptionen.PARTAP.x2 & " " & zName, "TAPI")
            Systemfunktionen.TAPI3_wählen(Programmoptionen.PARTAP.x2, zName)
        Else
            A_BO.PelvetorLog(">  " & zName, "TAPI")
            Systemfunktionen.TAPI3_wählen("", zName)
        End If

    End Sub
End Class
