''' <summary>
''' A user control that lets the user pick recipients for a mail or distribution list and hands each
''' chosen address to its host through the e_Adresse_SEL_ADsube_Click event. Addresses arrive from
''' three sources: the embedded address and group pickers, whose clicks are re-raised; the "Suchen"
''' tab's search dialog; and cmdSelect_Click, which reads project addresses or TOP_STATUS rows
''' through a WHERE clause built from the filter fields. The bulk paths all go through
''' AdresseToEvent, which reads the address, counts it, adds project and contract data and raises
''' the event with Nothing as sender. The host must call eMailversand_Verteiler_show first, because
''' it stores the project number and fills the combos that cmdSelect_Click reads. Global flags in
''' syKonstanten (gEventFlag, gCmdRC, gVtlSelect) tell this control and its host whether a pick
''' should close the parent container.
''' </summary>
Public Class eMailversand_Verteiler
    Dim gSec As String                                   '   Sicherheitsfreigaben des Angemeldeten Users (Admin)

    Private mRec As GBO.GFALL_VTL                                 ' Adress_BOGL - Adresse, Daten werden durch BO-Klasse gefüllt


    ''' <summary>
    ''' Project number handed to eMailversand_Verteiler_show; it only presets TxtXXXProjektnr, and
    ''' later logic reads the field, not this variable.
    ''' </summary>
    Private lProjektnr As Long
    Private lCaller As String
    ''' <summary>
    ''' Counts the addresses AdresseToEvent accepts; cmdSelect_Click resets it before each run and
    ''' reports it in the closing message box.
    ''' </summary>
    Private lAdressCount As Long
    ''' <summary>
    ''' Becomes True once the "Projektadressen" tab is entered with customer option 18 set and a
    ''' group whose name contains VIP exists; nothing in this control sets it back, and it enables
    ''' the VIP combo and the VIP row filter.
    ''' </summary>
    Private xVIP As Boolean = False
    ''' <summary>
    ''' Contract numbers already emitted for status "4" during the current cmdSelect_Click run, so
    ''' each contract yields only one buyer address; cleared at the start of each run.
    ''' </summary>
    Dim wVerträge As New SortedList

    ''' <summary>
    ''' The form passed as sender to eMailversand_Verteiler_show.
    ''' </summary>
    Private lParentForm As Form

    Public Sub New()


        ' Dieser Aufruf ist für Designer erforderlich.
        InitializeComponent()

        ' Clicks in the embedded pickers are routed to the same handlers that the Handles clauses
        ' bind to AdresseSELev and GruppeSELev, so both sources re-raise to the host in the same
        ' way.
        AddHandler Adresse_SEL_ADsubeE.Adresse_SEL_ADsube_Click, AddressOf Adresse_SEL_ADsube_Click

        AddHandler Gruppe_SEL_GRPbezeichnungE.Gruppe_SEL_GRPbezeichnung_Click, AddressOf Gruppe_SEL_GRPbezeichnung_Click

    End Sub

    ''' <summary>
    ''' Separate picker instances; the Handles clauses on Adresse_SEL_ADsube_Click and
    ''' Gruppe_SEL_GRPbezeichnung_Click bind to these objects, not to the embedded controls.
    ''' </summary>
    Public WithEvents AdresseSELev As New GUI.Adresse_SEL_ADsube
    Public WithEvents GruppeSELev As New GUI.Gruppe_SEL_GRPbezeichnung


    ''' <summary>
    ''' Raised once for each emitted address; a Nothing sender marks bulk output from
    ''' AdresseToEvent, while a picker click carries the picker's sender and the copy-only state.
    ''' </summary>
    Public Event e_Adresse_SEL_ADsube_Click As Adresse_SEL_ADsube_EventHandler
    Public Event e_Gruppe_SEL_GRPbezeichnung_Click As Gruppe_SEL_GRPbezeichnung_EventHandler

    ''' <summary>
    ''' Raised after each bulk pass of cmdSelect_Click so the host can redraw its list once, not
    ''' once per address.
    ''' </summary>
    Public Event e_RefreshVerteiler As eMailversand_Verteiler_EventHandler

#Region "Initialize"

    ''' <summary>
    ''' Entry point the host calls before showing the control: it keeps the inputs, fills the
    ''' project-address combo and loads code tables and defaults. Errors inside the Try block are
    ''' shown in a message box rather than passed up, so the control can stay only partly filled.
    ''' </summary>
    Public Sub eMailversand_Verteiler_show(sender As Object, e As EventArgs, nProjektnr As Long, nCaller As String)
        lProjektnr = nProjektnr  ' Übergabeparameter in Klassenglobale Variable stellen
        lParentForm = sender  ' Aufrufer des Dialogs für ggf. Close Kommandos

        lCaller = nCaller

        '   Füllen Projektadressen-Combo
        Me.txtXXXPJAselect.Items.Clear()
        ' "Alle" is always the first entry; the others appear only when their program option text
        ' is non-empty, so the combo holds one to four entries whose data values "Alle", "1", "2"
        ' and "3" are what cmdSelect_Click tests.
        Me.txtXXXPJAselect.Items.Add("Alle", "Alle")
        If Len(GBO.Programmoptionen.PARPJA.x1) > 0 Then
            Me.txtXXXPJAselect.Items.Add("1", GBO.Programmoptionen.PARPJA.x1)
        End If
        If Len(GBO.Programmoptionen.PARPJA.x2) > 0 Then
            Me.txtXXXPJAselect.Items.Add("2", GBO.Programmoptionen.PARPJA.x2)
        End If
        If Len(GBO.Programmoptionen.PARPJA.x3) > 0 Then
            Me.txtXXXPJAselect.Items.Add("3", GBO.Programmoptionen.PARPJA.x3)
        End If

        Try

            eMailversand_Verteiler_colors() ' Felder und Labels einfärben

            Me.lblHeader.Text = "Empfänger auswählen"

            ' Both pickers are prepared with empty filters, so they start unfiltered.
            Me.Adresse_SEL_ADsubeE.Adresse_SEL_ADsube_show("", "")               ' Vorbereiten Adressliste
            Me.Gruppe_SEL_GRPbezeichnungE.Gruppe_SEL_GRPbezeichnung_show("")

            Me.txtXXXbereich.DataSource = GBO.A_BO.LadeCodetabelle("BEREICH", "A") ' Codeliste Bereich
            ' "0" is the value cmdSelect_Click treats as "no area filter".
            Me.txtXXXbereich.Text = "0"

            ' Projektadressen 
            Me.TxtXXXProjektnr.Text = lProjektnr
            Me.txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(CLng(Me.TxtXXXProjektnr.Value))

            Me.TxtXXXvkstatus.DataSource = GBO.A_BO.LadeCodetabelle_VKSTATUS_Verteiler
            Me.txtXXXvkstatusEH.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS_ART", "A")
            ' The first owner-history entry is preselected; cmdSelect_Click adds the TSTvkstatusEH
            ' condition only when its data value is not "0".
            Me.txtXXXvkstatusEH.SelectedIndex = 0

            Me.txtXXXzustaendig.Text = ""
            ' Voreinstellung chkKOPIEONLY
            ' für email nicht sichtbar und nicht genutzt 
            If nCaller = "EMAIL" Then
                Me.lblKOPIEONLY.Visible = False
                Me.chkKOPIEONLY.Visible = False
            Else
                ' Voreinstellung chkKOPIEONLY
                If GBO.Programmoptionen.PARSY8.x3 = "J" Then
                    Me.chkKOPIEONLY.CheckedValue = True
                End If
            End If
            ' Baulos stays disabled until a project number is set through the lookup or by leaving
            ' the project field, both of which reload its list.
            Me.txtXXXbaulos.Enabled = False
            Me.txtXXXbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled

            ' "J" starts the date filter on the update column TSTaeda; cmdSelect_Click uses
            ' TSTerda for "E" and an "older than" test for "N".
            Me.txtXXXnichtDAT.Text = "J"

            Me.lblXXXsteuertyp.Visible = False
            Me.txtXXXsteuertyp.Visible = False
            ' A single space makes the later test txtXXXsteuertyp.Text > "0" false, because a
            ' space sorts before "0", so no tax-type condition is added.
            Me.txtXXXsteuertyp.Text = " "

            ' Clearing both birthday fields turns the birthday filter off until a start date is
            ' entered.
            Me.txtXXXgebVON.Value = Nothing
            Me.txtXXXgebBIS.Value = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in eMailversand_show")

        End Try


    End Sub
    Private Sub eMailversand_Verteiler_colors()
        '   Grundfarben HEADER & BOTTOM
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
#End Region

    ''' <summary>
    ''' Two modes. With a project and a project-address selection it emits the project's addresses;
    ''' otherwise it builds a WHERE clause over TOP_STATUS rows, filters each row in memory and
    ''' emits it through AdresseToEvent. gEventFlag is "P" for the whole run and reset to empty
    ''' afterwards, and the single-pick handler only closes the parent while it is empty.
    ''' </summary>
    Private Sub cmdSelect_Click(sender As System.Object, e As System.EventArgs) Handles cmdSelect.Click


        Dim BO_Projekt As New GBO.PROJEKT
        Dim PJ_AD As New GBO.PROJEKT_ADListe
        Dim PJAdresse As New GBO.PROJEKT_AD
        Dim cTop_Status_Liste As New GBO.TOP_STATUSListe
        Dim cTop_status As New GBO.TOP_STATUS

        Dim i As Long
        Dim wWhere As String
        Dim wErstkontaktVON, wErstkontaktBIS As String

        Dim wDSGVOcheck As MsgBoxResult

        ' Projektverteiler listenweise lesen schreiben
        ' EventHandler, der die Adressen einzeln übergibt

        wVerträge.Clear()

        ' Any selection in the project-address combo, "Alle" included, needs a project, because
        ' that mode reads addresses per project.
        If Me.TxtXXXProjektnr.Text = 0 And Me.txtXXXPJAselect.SelectedIndex >= 0 Then
            MsgBox("Bei Auswahl Projektadressen muss ein Projekt ausgewählt werden", MsgBoxStyle.OkOnly, "Verteiler auswählen")
            Exit Sub
        End If

        lAdressCount = 0
        Me.Cursor = Cursors.WaitCursor
        VELLENIA.syKonstanten.gEventFlag = "P"

        ' Geburtsdatum Einschränkung
        '   beide Felder gefüllt wenn eins
        '   beide gleich wenn von gefüllt und bis Null
        If Me.txtXXXgebVON.Value > #1/1/1901# Then
            If Me.txtXXXgebBIS.Value < Me.txtXXXgebVON.Value Then
                Me.txtXXXgebBIS.Value = Nothing
            End If
            If Me.txtXXXgebBIS.Value = Nothing Then
                Me.txtXXXgebBIS.Value = Me.txtXXXgebVON.Value
            End If
        Else
            Me.txtXXXgebBIS.Value = Nothing
        End If


        ' Project-address mode; everything in the Else branch is the sales-status search.
        If Me.TxtXXXProjektnr.Text > 0 And Me.txtXXXPJAselect.SelectedIndex >= 0 Then

            BO_Projekt = BO_Projekt.Read_PROJEKT(Me.TxtXXXProjektnr.Value)

            ' For "Alle" the project's fixed role addresses are also emitted; roles that are not
            ' set hold 0, and AdresseToEvent ignores 0.
            If Me.txtXXXPJAselect.SelectedItem.DataValue = "Alle" Then ' Kennung Alle gezogene Maus spezial

                AdresseToEvent(BO_Projekt.PJadbauleiter, nErstkontakt:=#1/1/1900#)
                AdresseToEvent(BO_Projekt.PJadenergie, nErstkontakt:=#1/1/1900#)
                AdresseToEvent(BO_Projekt.PJadfinbank, nErstkontakt:=#1/1/1900#)
                AdresseToEvent(BO_Projekt.PJadgas, nErstkontakt:=#1/1/1900#)
                AdresseToEvent(BO_Projekt.PJadhausverwaltung, nErstkontakt:=#1/1/1900#)
                AdresseToEvent(BO_Projekt.PJadtreuhaender, nErstkontakt:=#1/1/1900#)
                AdresseToEvent(BO_Projekt.PJadversicherung, nErstkontakt:=#1/1/1900#)
            End If

            ' All project-address rows of the project are loaded; the list is read from index 1 to
            ' its count.
            PJ_AD.Load_PROJEKT_AD_Liste("", "WHERE PJAprojektnr = " & Me.TxtXXXProjektnr.Value, Nothing, "A")

            For i = 1 To PJ_AD.Count_PROJEKT_AD
                PJAdresse = PJ_AD.Get_PROJEKT_AD(i)
                ' The flags are compared with -1, the value of True, so "1", "2" and "3" each keep
                ' only the rows whose matching flag is set; "Alle" keeps every row.
                If (Me.txtXXXPJAselect.SelectedItem.DataValue = "Alle") _
                    Or (Me.txtXXXPJAselect.SelectedItem.DataValue = "1" And PJAdresse.PJAkzmail = -1) _
                    Or (Me.txtXXXPJAselect.SelectedItem.DataValue = "2" And PJAdresse.PJAkzvtl2 = -1) _
                    Or (Me.txtXXXPJAselect.SelectedItem.DataValue = "3" And PJAdresse.PJAkzvtl3 = -1) Then
                    ' The distribution number wins over the row's own address: with PJAadnr2 = 0
                    ' the PJAadnr address is sent, otherwise only PJAadnr2.
                    If PJAdresse.PJAadnr2 <> 0 Then ' Verteilenummer vorhanden ? 
                        AdresseToEvent(PJAdresse.PJAadnr2, nErstkontakt:=#1/1/1900#)
                    End If
                    If PJAdresse.PJAadnr2 = 0 Then ' keine Verteilenummer 
                        AdresseToEvent(PJAdresse.PJAadnr, nErstkontakt:=#1/1/1900#)
                    End If
                End If 'Kontakt
            Next
            ' Host refresh after the project addresses; this mode has no privacy prompt and no
            ' status data, so AdresseToEvent attaches no project context.
            RaiseEvent e_RefreshVerteiler(sender, e)

        Else

            ' Fills the end date step by step: an empty or too-early end takes the start date, and
            ' if that is empty too, a far-future end date is used, so a search with no dates
            ' covers everything up to that date.
            If Me.txtXXXerdaBIS.Value Is Nothing Or Me.txtXXXerdaBIS.Value < #1/1/1901# Then
                Me.txtXXXerdaBIS.Value = Me.txtXXXerdaVON.Value
            End If
            If Me.txtXXXerdaBIS.Value Is Nothing Or Me.txtXXXerdaBIS.Value < #1/1/1901# Then
                Me.txtXXXerdaBIS.Value = #12/31/2050#
            End If

            If VELLENIA.syKonstanten.gDBsql = "S" Then
                ' SQL Server: the end day is extended to 23:59:59 so records from that whole day
                ' match, e.g. 31.12.2050 00:00 becomes 31.12.2050 23:59:59. The result is written
                ' back into txtXXXerdaBIS; the next click starts again from its date.
                Me.txtXXXerdaBIS.Value = Me.txtXXXerdaBIS.DateTime.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
                wErstkontaktVON = "'" & Me.txtXXXerdaVON.DateTime.ToShortDateString & "'"
                wErstkontaktBIS = "'" & Me.txtXXXerdaBIS.DateTime.ToString & "'"     ' Datum ÄNDERN anstatt "Juni" taucht "Jun" auf
            Else
                ' Other databases get date literals in # delimiters, formatted with invariant
                ' month/day/year order so the SQL does not depend on the UI culture; 3 June
                ' becomes #06/03/ followed by the year and a closing #.
                wErstkontaktVON = Me.txtXXXerdaVON.DateTime.ToString("#MM/dd/yyyy#", System.Globalization.DateTimeFormatInfo.InvariantInfo)
                wErstkontaktBIS = Me.txtXXXerdaBIS.DateTime.ToString("#MM/dd/yyyy#", System.Globalization.DateTimeFormatInfo.InvariantInfo)
            End If

            ' Date mode: "J" filters TSTaeda, "E" filters TSTerda, both as a from/to range; "N"
            ' (Else branch) selects rows older than the start date.
            If Me.txtXXXnichtDAT.SelectedItem.DataValue <> "N" Then '                           ' erstellt oder aktualisiert
                ' No sales status chosen: only the date range applies.
                If Me.TxtXXXvkstatus.SelectedIndex < 0 Then
                    '                               ' NOCHT alle Status
                    If Me.txtXXXnichtDAT.SelectedItem.DataValue = "J" Then '                                  'aktualisiert
                        wWhere = "WHERE (TSTaeda >= " & wErstkontaktVON & " AND TSTaeda <= " & wErstkontaktBIS & ")"
                    End If
                    If Me.txtXXXnichtDAT.SelectedItem.DataValue = "E" Then '                              'neu erefasst
                        wWhere = "WHERE (TSTerda >= " & wErstkontaktVON & " AND TSTerda <= " & wErstkontaktBIS & ")"
                    End If
                Else ' Datum unterschrieben
                    ' The three contract statuses "4", "4*" and "4+" all query status '4' filtered
                    ' by the contract signing date KVKunterschrift; the tax type is added only
                    ' when its text sorts above "0".
                    If Me.TxtXXXvkstatus.SelectedItem.DataValue = "4" Or Me.TxtXXXvkstatus.SelectedItem.DataValue = "4*" Or Me.TxtXXXvkstatus.SelectedItem.DataValue = "4+" Then  ' Kaufvertrag Unterschrift
                        wWhere = "WHERE TSTvkstatus = '4'" &
                            " AND (KVKunterschrift >= " & wErstkontaktVON & " AND KVKunterschrift <= " & wErstkontaktBIS & ")"
                        If Me.txtXXXsteuertyp.Text > "0" Then
                            wWhere = wWhere & " AND KVKsteuertyp = " & Me.txtXXXsteuertyp.SelectedItem.DataValue
                        End If
                    Else
                        ' Any other status is matched exactly, with single quotes doubled so the
                        ' value stays one SQL string.
                        wWhere = "WHERE TSTvkstatus = " & Chr(39) & Replace(CStr(Me.TxtXXXvkstatus.Value), "'", "''") & Chr(39) & " " &
                            "AND (TSTaeda >= " & wErstkontaktVON & " AND TSTaeda <= " & wErstkontaktBIS & ")"
                    End If
                End If ' Verkaufsstatus gefüllt
            Else '  suche älter als Datum
                If Me.TxtXXXvkstatus.SelectedIndex < 0 Then
                    wWhere = "WHERE TSTaeda < " & wErstkontaktVON
                Else
                    ' Even in "older than" mode the contract statuses use the signing-date range
                    ' from start to end, not the older-than test.
                    If Me.TxtXXXvkstatus.SelectedItem.DataValue = "4" Or Me.TxtXXXvkstatus.SelectedItem.DataValue = "4*" Or Me.TxtXXXvkstatus.SelectedItem.DataValue = "4+" Then  ' Kaufvertrag Unterschrift
                        wWhere = "WHERE TSTvkstatus = '4'" &
                            " AND (KVKunterschrift >= " & wErstkontaktVON & " AND KVKunterschrift <= " & wErstkontaktBIS & ")"
                        If Me.txtXXXsteuertyp.Text > "0" Then
                            wWhere = wWhere & " AND KVKsteuertyp = " & Me.txtXXXsteuertyp.SelectedItem.DataValue
                        End If
                    Else
                        wWhere = "WHERE TSTvkstatus = " & Chr(39) & Replace(CStr(Me.TxtXXXvkstatus.Value), "'", "''") & Chr(39) & " " &
                            "AND TSTaeda < " & wErstkontaktVON
                    End If
                End If
            End If

            ' Further conditions are appended with AND to the clause built above; Baulos is only
            ' considered when a project is set, matching the rule that keeps the Baulos combo
            ' disabled without one.
            If Me.TxtXXXProjektnr.Value <> 0 Then
                wWhere = wWhere & " AND TSTprojektnr = " & Me.TxtXXXProjektnr.Value
                If Not Me.txtXXXbaulos.SelectedItem Is Nothing Then
                    wWhere = wWhere & " AND TOPbaulos = '" & Replace(Convert.ToString(txtXXXbaulos.SelectedItem.DataValue), "'", "''") & "'"
                End If
            End If
            If Me.TxtXXXEinheitennr.Value <> "" Then
                wWhere = wWhere & " AND TSTeinheitennr = '" & Replace(CStr(Me.TxtXXXEinheitennr.Value), "'", "''") & "'"
            End If
            '`````````````````````````` Bereich
            If Not Me.txtXXXbereich.SelectedItem Is Nothing Then
                ' "0" in the area combo means all areas.
                If Me.txtXXXbereich.SelectedItem.DataValue <> "0" Then
                    wWhere = wWhere & " AND PJbereich = '" & Replace(Convert.ToString(Me.txtXXXbereich.SelectedItem.DataValue), "'", "''") & "'"
                End If
            End If
            '`````````````````````````` EigentümerHistory  1=ja, 0=nein
            If Not Me.txtXXXvkstatusEH.SelectedItem Is Nothing Then
                ' "0" means no owner-history filter; any other data value is matched as text.
                If Me.txtXXXvkstatusEH.SelectedItem.DataValue <> "0" Then
                    wWhere = wWhere & " AND TSTvkstatusEH = '" & Replace(Convert.ToString(Me.txtXXXvkstatusEH.SelectedItem.DataValue), "'", "''") & "'"
                End If
            End If

            ' One query loads all matching status rows; the filters below need address data, so
            ' they run row by row in memory.
            cTop_Status_Liste.Load_TOP_STATUS_Liste("", wWhere, Nothing) '                                 Kaufvertraege

            Dim cADRESSE As New GBO.ADRESSE
            Dim xct As Date
            Dim xx As Object
            For i = 1 To cTop_Status_Liste.Count_TOP_STATUS
                cTop_status = cTop_Status_Liste.Get_TOP_STATUS(i)
                '                                                               zuständig check                    
                If Me.txtXXXzustaendig.Text <> "" Then
                    If Me.txtXXXzustaendig.Text <> cTop_status._ADzustaendig Then
                        Continue For
                    End If
                End If

                ' Birthday filter: rows whose birth date is before the cutoff count as having none
                ' and are dropped. Otherwise the birthday is moved to the current year (someone
                ' born on 10 March of any year becomes 10 March of this year) and must fall inside
                ' the window; DateAdd turns 29 February into 28 February in non-leap years.
                If (Me.txtXXXgebVON.Value <> Nothing And Me.txtXXXgebBIS.Value <> Nothing) Then '       Geburtsdatum Abklärung
                    If cTop_status._ADgebdatum < #1/1/1901# Then
                        Continue For
                    Else
                        xct = cTop_status._ADgebdatum
                        xct = DateAdd(DateInterval.Year, Now.Year - xct.Year, xct)
                        If xct < Me.txtXXXgebVON.DateTime Or xct > Me.txtXXXgebBIS.DateTime Then
                            Continue For
                        End If
                    End If
                End If

                ' VIP filter, active only after VIP detection and with a selection: "0" keeps all,
                ' "J" keeps rows with a non-empty _VIP, "N" keeps rows with an empty one.
                If xVIP And (Not Me.txtXXXvip.SelectedItem Is Nothing) Then '       IF-Bedingung prüfen 
                    xx = Me.txtXXXvip.SelectedItem.DataValue
                    Select Case xx
                        Case "0" '       VIP alle
                        Case "J" '       VIP JA
                            If cTop_status._VIP = "" Then Continue For
                        Case "N" '       VIP Nein
                            If cTop_status._VIP <> "" Then Continue For
                    End Select
                End If

                '   Datenschutz oder andere Probleme mit Adresse  ?
                If cTop_status._ADnomail = 0 Then
                    Dim wEinheiten As String
                    ' The first contact starts at the default date and takes the row's TSTerstdat
                    ' when it is set.
                    Dim wErstkontakt As Date = #1/1/1900#
                    wEinheiten = cTop_status.TSTeinheitennr
                    '   Inhabershistory
                    If cTop_status.TSTerstdat > #1/1/1900# Then
                        wErstkontakt = cTop_status.TSTerstdat
                    End If
                    '   Verkaufsstatus Kauf+ EH als Status 4  
                    If Me.TxtXXXvkstatus.Value <> "4" And Me.TxtXXXvkstatus.Value <> "4+" Then
                        '   Einheitensublist als Inhaber   
                        Dim cTop_StatusSub_Liste As New GBO.TOP_STATUSListe
                        cTop_StatusSub_Liste.Load_TOP_STATUS_Liste("", "WHERE TSTadnr = " & cTop_status.TSTadnr &
                                     " AND TSTprojektnr = " & cTop_status.TSTprojektnr &
                                     " AND TSTeinheitennr <> '" & Replace(Convert.ToString(cTop_status.TSTeinheitennr), "'", "''") & "'", Nothing)
                        Dim wAnzahlEinheiten, i2 As Long
                        If cTop_StatusSub_Liste.Count_TOP_STATUS > 0 Then
                            wAnzahlEinheiten = cTop_StatusSub_Liste.Count_TOP_STATUS
                            For i2 = 1 To wAnzahlEinheiten
                                If cTop_StatusSub_Liste.Get_TOP_STATUS(i2).TSTerstdat < wErstkontakt _
                                    And cTop_StatusSub_Liste.Get_TOP_STATUS(i2).TSTerstdat > #1/1/1900# Then
                                    wErstkontakt = cTop_StatusSub_Liste.Get_TOP_STATUS(i2).TSTerstdat
                                End If
                                If Len(wEinheiten) + Len(cTop_StatusSub_Liste.Get_TOP_STATUS(i2).TSTeinheitennr) < 24 Then
                                    If Len(wEinheiten) > 0 Then
                                        wEinheiten = wEinheiten & "," & cTop_StatusSub_Liste.Get_TOP_STATUS(i2).TSTeinheitennr
                                    Else
                                        wEinheiten = cTop_StatusSub_Liste.Get_TOP_STATUS(i2).TSTeinheitennr
                                    End If
                                Else
                                    Exit For
                                End If
                            Next
                        End If
                    End If '```````````````````````     Ende Erstellung Inhabershistory


                    '   DATENSCHUTZ CHEKC here
                    If wDSGVOcheck <> MsgBoxResult.Yes Then wDSGVOcheck = GBO.A_BO.ADdsgvo_Check(cTop_status.TSTadnr, True)
                    If wDSGVOcheck = MsgBoxResult.Cancel Then
                        Exit For
                    End If
                    If wDSGVOcheck <> MsgBoxResult.No Then

                        ' Passing the status makes AdresseToEvent attach project, unit list and
                        ' first contact, and for "4"/"4+" the contract data.
                        AdresseToEvent(cTop_status.TSTadnr, cTop_status.TSTprojektnr, wEinheiten, Me.TxtXXXvkstatus.Value, wErstkontakt, True)
                    End If
                End If
            Next


            RaiseEvent e_RefreshVerteiler(sender, e)
        End If ' Kaufvertragadressen

        VELLENIA.syKonstanten.gEventFlag = ""
        Me.Cursor = Cursors.Default

        ' The count includes every address AdresseToEvent accepted in either mode.
        If lAdressCount > 0 Then
            MsgBox(lAdressCount & " Datensätze wurden verarbeitet", MsgBoxStyle.Information, "Verteiler auswählen")
        Else
            MsgBox("Es wurden keine Adressen ausgewählt", MsgBoxStyle.Information, "Verteiler auswählen")
        End If

    End Sub

#Region "Cmd Exit and F4"
    ''' <summary>
    ''' Signals "exit" to the host and disposes the parent container, which also disposes this
    ''' control.
    ''' </summary>
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        MyBase.Parent.Dispose()
    End Sub
    ''' <summary>
    ''' F4 opens the lookup of the focused field. The key is then passed on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' F4 opens the lookup of whichever of the three fields has focus, calling its button
        ' handler with placeholder arguments.
        If keyData = Keys.F4 Then '```````````````````````````````````````````````````````Suchen bei aktueller Fokussteuerung
            If Me.TxtXXXProjektnr.Focused = True Then
                TxtXXXProjektnr_EditorButtonClick("", Nothing)
            End If
            If Me.TxtXXXEinheitennr.Focused = True Then
                TxtXXXEinheitennr_EditorButtonClick("", Nothing)
            End If
            If Me.txtXXXzustaendig.Focused = True Then '```````````````````````````````` Zuständig - Benutzer 
                txtXXXustaendig_EditorButtonClick("", Nothing)
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

    ''' <summary>
    ''' The lookup dialog does its work while the object is constructed, and the result is read
    ''' straight afterwards; an empty ErgPJname means nothing was picked and the fields stay as they
    ''' are.
    ''' </summary>
    Private Sub TxtXXXProjektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtXXXProjektnr.EditorButtonClick
        'Suchbutton -> Wenn OK Projektname anzeigen
        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y

        Dim SELpjname As New GUI.Projekt_SEL_PJname_show
        If Len(SELpjname.ErgPJname) <> 0 Then
            Me.TxtXXXProjektnr.Text = SELpjname.ErgPJprojektnr ' Projektnummernfeld füllen
            Me.txtPJNAME.Text = SELpjname.ErgPJname
        End If

        ' Baulos follows the project number: disabled for 0, otherwise enabled and reloaded with
        ' that project's Baulos list.
        If Me.TxtXXXProjektnr.Value = 0 Then
            Me.txtXXXbaulos.Enabled = False
            Me.txtXXXbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
        Else
            Me.txtXXXbaulos.Enabled = True
            Me.txtXXXbaulos.Appearance = Nothing
            Me.txtXXXbaulos.DataSource = GBO.A_BO.LadeBaulose_alle(Me.TxtXXXProjektnr.Value, False)
        End If

    End Sub

    Private Sub TxtXXXEinheitennr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtXXXEinheitennr.EditorButtonClick
        ' A unit can only be looked up within a project, so without one focus goes back to the
        ' project field.
        If Me.TxtXXXProjektnr.Text = 0 Then
            Me.TxtXXXProjektnr.Focus()
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.OkOnly, "Einheit auswählen")
            Exit Sub
        End If

        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
        Dim SELtopex As New GUI.Top_SEL_TOPprojektnr_show(Me.TxtXXXProjektnr.Text, "", "")

        ' An empty result leaves the unit field as it was.
        If Len(SELtopex.ErgTOPeinheitennr) = 0 Then
            '                          das muss so sein zur Steuerung 
        Else
            Me.TxtXXXEinheitennr.Text = SELtopex.ErgTOPeinheitennr
        End If
    End Sub
    Private Sub txtXXXustaendig_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtXXXzustaendig.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
        Dim rc As New Benutzer_SEL_USRname_show("")
        ' An empty user name means the lookup was cancelled, so the field keeps its value.
        If Len(rc.ErgUSRbenutzer) = 0 Then '                                                                 Suche abgebrochen (cancel)
            Exit Sub
        End If
        Me.txtXXXzustaendig.Text = rc.ErgUSRbenutzer

    End Sub

#Region "Selection Combos before Last"
    ''' <summary>
    ''' Selecting all text lets a typed value replace the old one at once.
    ''' </summary>
    Private Sub TxtXXXProjektnr_GotFocus(sender As Object, e As System.EventArgs) Handles TxtXXXProjektnr.GotFocus
        Me.TxtXXXProjektnr.SelectAll()
    End Sub

    Private Sub TxtXXXEinheitennr_GotFocus(sender As Object, e As System.EventArgs) Handles TxtXXXEinheitennr.GotFocus
        Me.TxtXXXEinheitennr.SelectAll()

    End Sub

    ''' <summary>
    ''' Repeats the lookup's follow-up for typed numbers: it reloads the project name and enables or
    ''' disables Baulos the same way.
    ''' </summary>
    Private Sub TxtXXXProjektnr_Leave(sender As Object, e As System.EventArgs) Handles TxtXXXProjektnr.Leave
        Me.txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(CLng(Me.TxtXXXProjektnr.Value))

        If Me.TxtXXXProjektnr.Value = 0 Then
            Me.txtXXXbaulos.Enabled = False
            Me.txtXXXbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
        Else
            Me.txtXXXbaulos.Enabled = True
            Me.txtXXXbaulos.Appearance = Nothing
            Me.txtXXXbaulos.DataSource = GBO.A_BO.LadeBaulose_alle(Me.TxtXXXProjektnr.Value, False)
        End If
    End Sub

#End Region
    '```````````````````````````````````````````````````````````Abholung der einzelnen Selektierung bei Verteiler
    Public Sub Adresse_SEL_ADsube_Click(sender As Object, ByVal e As System.EventArgs) Handles AdresseSELev.Adresse_SEL_ADsube_Click

        Dim cADRESSE As New GBO.ADRESSE
        Dim pADRESSE_Args As ADRESSE_Args
        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y

        pADRESSE_Args = e
        cADRESSE = pADRESSE_Args.ADRESSE_Get()


        If cADRESSE.ADnomail = 0 Then

            ' The privacy check runs in its non-prompting form here, and its return value is not
            ' used.
            GBO.A_BO.ADdsgvo_Check(cADRESSE, False)

            ' With a sender the copy-only check box state is copied to the address; with Nothing
            ' the address keeps its own value.
            If sender Is Nothing Then
            Else
                cADRESSE._Kopieeintrag = Me.chkKOPIEONLY.CheckState
            End If

            cADRESSE._KopieErzeugen = True
            pADRESSE_Args = New ADRESSE_Args(cADRESSE)
            RaiseEvent e_Adresse_SEL_ADsube_Click(sender, pADRESSE_Args)
            If (VELLENIA.syKonstanten.gVtlSelect) And (VELLENIA.syKonstanten.gEventFlag = "") Then
                VELLENIA.syKonstanten.gCmdRC = "exit"
                MyBase.Parent.Dispose()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Forwards the group pick to the host unchanged, showing the wait cursor while the host
    ''' handles it.
    ''' </summary>
    Public Sub Gruppe_SEL_GRPbezeichnung_Click(sender As Object, ByVal e As System.EventArgs) Handles GruppeSELev.Gruppe_SEL_GRPbezeichnung_Click
        Me.Cursor = Cursors.WaitCursor
        RaiseEvent e_Gruppe_SEL_GRPbezeichnung_Click(sender, e)
        Me.Cursor = Cursors.Default
    End Sub

#Region "Tap changing handling "

    ''' <summary>
    ''' Choosing "Suchen" opens the search dialog at once: a Nothing result keeps the old tab
    ''' active; otherwise each found row's "Nr." goes through the same per-row privacy check as
    ''' cmdSelect_Click and into AdresseToEvent, and then the parent is closed.
    ''' </summary>
    Private Sub TabControl_ActiveTabChanging(ByVal sender As Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TabControl.ActiveTabChanging


        If e.Tab.Text = "Suchen" Then
            With New GUI.Adresse_SUCHEN_show("GF")
                If .ErgListe Is Nothing Then
                    e.Cancel = True
                    Exit Sub
                Else
                    ' EventToAdresse 
                    ' Hier wird jede gefundene Adresse einzeln zurückgegeben
                    Dim wDSGVOcheck As MsgBoxResult
                    Dim i As Long
                    For i = 0 To .ErgListe.Rows.Count - 1


                        If wDSGVOcheck <> MsgBoxResult.Yes Then wDSGVOcheck = GBO.A_BO.ADdsgvo_Check(.ErgListe.Rows(i).Item("Nr."), True)
                        If wDSGVOcheck = MsgBoxResult.Cancel Then
                            Exit For
                        End If
                        If wDSGVOcheck <> MsgBoxResult.No Then
                            AdresseToEvent(.ErgListe.Rows(i).Item("Nr."), nDSGVOok:=True)
                        End If
                    Next
                    VELLENIA.syKonstanten.gCmdRC = "exit"
                    MyBase.Parent.Dispose()
                End If

            End With
        End If
        ' VIP detection runs each time the project-address tab is activated with customer option
        ' 18 set; one matching group is enough, so the query asks for TOP 1.
        If e.Tab.Text = "Projektadressen" And VELLENIA.syKonstanten.gCustOpt18 = "J" Then
            '   Check if VIP-Funktion verfügbar 
            Dim cGruppeliste As New GBO.GRUPPEListe
            cGruppeliste.Load_GRUPPE_Liste("TOP 1", "WHERE GRPgruppe like '%VIP%'")
            If cGruppeliste.Count_GRUPPE > 0 Then
                xVIP = True
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' In "older than" mode only the start date is used, so the end date and its label are hidden.
    ''' </summary>
    Private Sub txtXXXnichtDAT_ValueChanged(sender As Object, e As System.EventArgs) Handles txtXXXnichtDAT.ValueChanged
        '   Ändern Feldern einblenden
        If Me.txtXXXnichtDAT.SelectedItem.DataValue = "N" Then
            Me.lblXXXerdaBIS.Visible = False
            Me.txtXXXerdaBIS.Visible = False
        Else
            Me.lblXXXerdaBIS.Visible = True
            Me.txtXXXerdaBIS.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Adjusts the filter fields to the sales status: no selection hides tax type and VIP. "4"
    ''' forces date mode "J" and shows only its label; any status starting with "4" shows the tax
    ''' type preset to "0" and hides VIP; other statuses hide the tax type and, when VIP is enabled,
    ''' show the VIP combo set to "0" (all).
    ''' </summary>
    Private Sub TxtXXXvkstatus_ValueChanged(sender As Object, e As System.EventArgs) Handles TxtXXXvkstatus.ValueChanged

        If Me.TxtXXXvkstatus.SelectedItem Is Nothing Then
            Me.lblXXXsteuertyp.Visible = False
            Me.txtXXXsteuertyp.Visible = False
            Me.lblXXXvip.Visible = False
            Me.txtXXXvip.Visible = False
        Else

            If Me.TxtXXXvkstatus.SelectedItem.DataValue = "4" Then
                Me.lblXXXnichtDAT.Visible = True
                Me.txtXXXnichtDAT.Visible = False
                Me.txtXXXnichtDAT.Text = "J"
            Else
                Me.lblXXXnichtDAT.Visible = False
                Me.txtXXXnichtDAT.Visible = True
            End If


            If Me.TxtXXXvkstatus.SelectedItem.DataValue.ToString.StartsWith("4") Then
                Me.lblXXXsteuertyp.Visible = True
                Me.txtXXXsteuertyp.Visible = True
                Me.txtXXXsteuertyp.Text = "0"
                Me.lblXXXvip.Visible = False
                Me.txtXXXvip.Visible = False
            Else
                Me.lblXXXsteuertyp.Visible = False
                Me.txtXXXsteuertyp.Visible = False
                Me.txtXXXsteuertyp.Text = " "
                If xVIP Then
                    Me.lblXXXvip.Visible = True
                    Me.txtXXXvip.Visible = True
                    Me.txtXXXvip.Value = "0"
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirrors the start date into an empty end date so a single entered date already forms a
    ''' one-day window.
    ''' </summary>
    Private Sub txtXXXgebVON_ValueChanged(sender As Object, e As System.EventArgs) Handles txtXXXgebVON.ValueChanged
        If Me.txtXXXgebBIS.Value = Nothing Then
            Me.txtXXXgebBIS.Value = Me.txtXXXgebVON.Value
        End If
    End Sub

    ''' <summary>
    ''' Emits one address to the host. A number of 0 or an address that cannot be read is ignored
    ''' (the latter is traced), and ADnomail = -1 drops it. With a status, project context is
    ''' attached and, for "4"/"4+", contract data is added. The event is raised with a Nothing
    ''' sender so the host can tell bulk output from single picks.
    ''' </summary>
    Private Sub AdresseToEvent(nADNR As Long, Optional nProjektnr As Long = 0, Optional nEinheitennr As String = "", Optional nStatus As String = "", Optional nErstkontakt As Date = #1/1/1900#, Optional nDSGVOok As Boolean = False)
        Dim cAdresse As New GBO.ADRESSE


        If nADNR = 0 Then Exit Sub

        cAdresse = cAdresse.Read_ADRESSE(nADNR, False)
        If cAdresse Is Nothing Then
            Trace.WriteLine("Adress2Event: Adresse " & CStr(nADNR) & " nicht gefunden...")
            Exit Sub
        End If

        If cAdresse.ADnomail = -1 Then

            Exit Sub
        End If

        ' Callers that already passed the privacy check mark the address with "J".
        If nDSGVOok Then cAdresse.ADdsgvo = "J"

        ' Counted before the contract checks below, so a status "4" address dropped there is still
        ' included in lAdressCount.
        lAdressCount = lAdressCount + 1
        cAdresse._KopieErzeugen = True

        '   Projekt als Kontaktgrund hinzufügen 
        If nStatus <> "" Then
            cAdresse._Projektnr = nProjektnr
            cAdresse._Einheitennr = nEinheitennr
            cAdresse._Erstkontakt = nErstkontakt
            cAdresse._KopieErzeugen = False
        End If
        ' The first contract found for the project and unit is used; "4*" gets project context but
        ' no contract data.
        If nStatus = "4" Or nStatus = "4+" Then
            '   Controll Kaufvertrag."
            Dim cKaufvertragTopListe As New GBO.KVERTRAG_TOPListe
            cKaufvertragTopListe.Load_KVERTRAG_TOP_Liste("", "WHERE KVTprojektnr = " & nProjektnr & " AND KVTeinheitennr = '" & Replace(Convert.ToString(nEinheitennr), "'", "''") & "'", False)
            If cKaufvertragTopListe.Count_KVERTRAG_TOP > 0 Then
                Dim cKaufvertragTop As New GBO.KVERTRAG_TOP
                cKaufvertragTop = cKaufvertragTopListe.Get_KVERTRAG_TOP(1)

                ' For "4" only the contract's main buyer _KVKadnr is emitted, once per contract:
                ' with two owners of a unit under one contract, the owner matching _KVKadnr is
                ' added and recorded, and the other one is dropped. "4+" skips this check.
                If nStatus = "4" Then
                    If wVerträge.Contains(cKaufvertragTop.KVTvertragsnr) Then
                        Exit Sub
                    Else
                        If cAdresse.ADadnr = cKaufvertragTop._KVKadnr Then
                            wVerträge.Add(cKaufvertragTop.KVTvertragsnr, Nothing)
                        Else
                            Exit Sub
                        End If
                    End If
                End If

                cAdresse._Kvertrag = cKaufvertragTop.KVTvertragsnr
                cAdresse._KVKadnr3 = cKaufvertragTop._KVKadnr3
                ' _Kaeufer is 1 for "4" and 2 for "4+".
                If nStatus = "4" Then
                    cAdresse._Kaeufer = 1
                End If
                If nStatus = "4+" Then
                    cAdresse._Kaeufer = 2
                End If
            End If
        End If
        Dim pADRESSE_Args As New ADRESSE_Args(cAdresse)
        ' A Nothing sender marks bulk output: the single-pick handler's copy-only and parent-close
        ' logic is not involved on this path.
        RaiseEvent e_Adresse_SEL_ADsube_Click(Nothing, pADRESSE_Args)
    End Sub

End Class
