' Hosts an address workspace in a dock manager, where picking an address fills the linked lists
' for business cases, linked addresses, status entries and group membership. The constructor wires
' the designer-placed list controls' events to the handlers, and the same handlers are also bound
' through Handles to the WithEvents fields. CTL_Adressen_init shows or closes panes according to
' option values and, on any layout failure, deletes the saved layout file. Every later dock change
' or splitter drag saves the layout to that file again. The first displayed pane triggers a
' one-time empty load of every list.
Imports GBO
Imports GBO.A_BO
Imports VELLENIA

Public Class CTL_Adressen

#Region " Declarations"
    ''' <summary>
    ''' Number of the address most recently clicked in either address list.
    ''' </summary>
    Private xAdnr As Long
    ''' <summary>
    ''' These WithEvents instances are separate objects from the designer controls, so their Handles
    ''' clauses fire only for events raised by these instances.
    ''' </summary>
    Public WithEvents AdresseLSTev As GUI.Adresse_LST_ADsube = New GUI.Adresse_LST_ADsube    'Top Event
    Public WithEvents AdresseLST2ev As GUI.Adresse_LST_ADfadnr = New GUI.Adresse_LST_ADfadnr    'Top Event
    Public WithEvents Top_statusLSTev As GUI.Top_status_LST_TSTadnr = New GUI.Top_status_LST_TSTadnr    'Top Event
    Public WithEvents Gfall_vtl_LSTev As GUI.Gfall_vtl_LST_GFVadnr = New GUI.Gfall_vtl_LST_GFVadnr    'Top Event
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        AddHandler Adresse_LST_ADsube1.Adresse_LST_ADsube_Click, New GUI.Adresse_LST_ADsube_EventHandler(AddressOf Adresse_LST_ADsube_Click)
        ' The init event clears the dependent lists; see Adresse_LST_Init.
        AddHandler Adresse_LST_ADsube1.Adresse_LST_Init, New GUI.Adresse_LST_ADsube_EventHandler(AddressOf Adresse_LST_Init)

        AddHandler Adresse_LST_ADfadnr1.Adresse_LST_ADfadnr_Click, New GUI.Adresse_LST_ADfadnr_EventHandler(AddressOf Adresse_LST_ADfadnr_Click)

        AddHandler Top_status_LST_TSTadnr1.Top_status_LST_TSTadnr_Click, New GUI.Top_status_LST_TSTadnr_EventHandler(AddressOf Top_status_LST_TSTadnr_Click)

        AddHandler Gfall_vtl_LST_GFVadnr1.Gfall_vtl_LST_GFVadnr_Activated, New GUI.Gfall_vtl_LST_GFVadnr_EventHandler(AddressOf Gfall_vtl_LSTev_Activated)


    End Sub

#Region " Declarations"
    ''' <summary>
    ''' Stays False until the first PaneDisplayed event, so the initial empty load runs once per
    ''' instance.
    ''' </summary>
    Private Tabdata As Boolean
    ''' <summary>
    ''' Returns True only when a pane lookup failed and the saved layout was deleted; a normal run
    ''' reaches the end and returns the default False.
    ''' </summary>
    Public Function CTL_Adressen_init() As Boolean
        ' Initialisieren des Dock-Managers

        Try
            ' Sichtbar schalten der erforderlichen Pane
            DockMgr.ControlPanes.Item("GRP").Show()
            ' Wenn der Bediener das Recht GRUPPEN hat, dann die Pane offen lassen aber Umrahmung rausnehmen
            If Programmoptionen.PARSY6.x3 <> "J" And Programmoptionen.PARSY6.x3 <> "A" Then
                ' With x3 = "D" the group pane closes while the document pane stays open; only "A"
                ' keeps both.
                DockMgr.ControlPanes.Item("GRP").Close()
            End If

            DockMgr.ControlPanes.Item("DOK").Show()
            ' Wenn der Bediener das Recht DOKUMENTE hat, dann die Pane offen lassen aber Umrahmung rausnehmen
            If Programmoptionen.PARSY6.x3 <> "D" And Programmoptionen.PARSY6.x3 <> "A" Then
                DockMgr.ControlPanes.Item("DOK").Close()
            End If
        Catch e As Exception
            MsgBox("Hinweis: Die Programmoberfläche wurde geändert!" & vbCrLf & "Pelvetor wird beendet und neu gestartet.", MsgBoxStyle.Critical, "Programmstart")
            ' Removing the stored layout means the next start builds the panes from the designer
            ' defaults.
            FileDelete(gUserApplPath & "\CTL_Adressen.dockmgr")
            Return True
        End Try

        Try
            'Preview im Dokument Tab
            DockMgr.ControlPanes.Item("PREVIEW").Show()
            ' Only "N" closes the preview; any other value leaves the pane open, though previews
            ' load only for "J".
            If gUSO.USOcrm1 = "N" Then
                DockMgr.ControlPanes.Item("PREVIEW").Close()
            End If
        Catch e As Exception
            MsgBox("Hinweis: Die Programmoberfläche wurde erweitert!" & vbCrLf & "Pelvetor wird beendet und neu gestartet.", MsgBoxStyle.Critical, "Programmstart")
            ' The preview pane also touches the business-case layout, so both saved files are
            ' discarded.
            FileDelete(gUserApplPath & "\CTL_Geschäftsfälle.dockmgr")
            FileDelete(gUserApplPath & "\CTL_Adressen.dockmgr")
            Return True
        End Try
        'Reihenfolge laden
        Try
            DockMgr.ControlPanes.Item("ADR1").IsSelectedTab = True
        Catch e As Exception
            MsgBox("Hinweis: Die Programmoberfläche wurde geändert!" & vbCrLf & "Pelvetor wird beendet und neu gestartet.", MsgBoxStyle.Critical, "Programmstart")
            FileDelete(gUserApplPath & "\CTL_Adressen.dockmgr")
            Return True
        End Try


    End Function

    Public Sub Adresse_LST_ADsube_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdresseLSTev.Adresse_LST_ADsube_Click
        Dim mArgs As GUI.ADRESSE_Args = e
        ' The address number drives every dependent list below.
        Dim lAdnr As Long = mArgs.ADRESSE_Get.ADadnr
        xAdnr = lAdnr
        ' The date is shifted by gParGFseitMonate months from now, so a value of -6 gives a date
        ' six months earlier.
        Gfall_vtl_LST_GFVadnr1.Gfall_vtl_LST_GFVadnr_show("P", lAdnr, 0, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", "", 0)
        Adresse_LST_ADfadnr1.Adresse_LST_ADfadnr_show(lAdnr)
        Top_status_LST_TSTadnr1.Top_status_LST_TSTadnr_show(lAdnr)
        Gruppe_mbr_LST_GRMadnr1.Gruppe_mbr_LST_GRMadnr_show(lAdnr, mArgs.ADRESSE_Get.ADzuskennz)
    End Sub

    ''' <summary>
    ''' Passing 0 and empty strings resets each dependent list to show no address.
    ''' </summary>
    Private Sub Adresse_LST_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdresseLSTev.Adresse_LST_Init
        Gfall_vtl_LST_GFVadnr1.Gfall_vtl_LST_GFVadnr_show("P", 0, 0, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", "", 0)
        Gruppe_mbr_LST_GRMadnr1.Gruppe_mbr_LST_GRMadnr_show(0, "")
        Adresse_LST_ADfadnr1.Adresse_LST_ADfadnr_show(0)
        Top_status_LST_TSTadnr1.Top_status_LST_TSTadnr_show(0)
        Dok_top_LST_DTOprojektnr3.Dok_top_LST_DTOprojektnr_show(0, "")
    End Sub

    ''' <summary>
    ''' Unlike the main list, a click here refreshes only the business-case list.
    ''' </summary>
    Public Sub Adresse_LST_ADfadnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdresseLST2ev.Adresse_LST_ADfadnr_Click
        Trace.WriteLine("CTL_Adressen: Adresse_LST_ADfadnr_Click")
        Dim mArgs As GUI.ADRESSE_Args = e
        Dim lAdnr As Long = mArgs.ADRESSE_Get.ADadnr
        xAdnr = lAdnr
        Gfall_vtl_LST_GFVadnr1.Gfall_vtl_LST_GFVadnr_show("P", lAdnr, 0, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", "", 0)
    End Sub


    Public Sub Top_status_LST_TSTadnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Top_statusLSTev.Top_status_LST_TSTadnr_Click
        Dim mArgs As GUI.TOP_STATUS_Args = e
        ' The documents list is only filled when x3 is "D" or "A", the same values that keep the
        ' DOK pane open.
        If Programmoptionen.PARSY6.x3 <> "D" And Programmoptionen.PARSY6.x3 <> "A" Then
            Exit Sub
        End If
        Dok_top_LST_DTOprojektnr3.Dok_top_LST_DTOprojektnr_show(mArgs.TOP_STATUS_Get().TSTprojektnr, mArgs.TOP_STATUS_Get().TSTeinheitennr)
    End Sub
    Public Sub Gfall_vtl_LSTev_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gfall_vtl_LSTev.Gfall_vtl_LST_GFVadnr_Activated
        If gUSO.USOcrm1 <> "J" Then Exit Sub

        Dim mArgs As GUI.GFALL_VTL_Args = e
        ' Lower-casing makes the type check accept "PDF" as well as "pdf".
        Dim fileTyp As String = mArgs.GFALL_VTL_Get()._GFfiletype.ToLower()
        If fileTyp = "msg" Or fileTyp = "eml" Or fileTyp = "pdf" Then
            GfalL_DTLvorschau1.LoadMsg(mArgs.GFALL_VTL_Get()._GFAstoreid)
        Else
            ' -1 is passed for every other file type, so no stored item id is sent to the preview.
            GfalL_DTLvorschau1.LoadMsg(-1)
        End If

    End Sub
    ''' <summary>
    ''' Shows the business-case list for the clicked entry's GFVgfnummer.
    ''' </summary>
    Private Sub Gfall_vtl_LSTev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gfall_vtl_LSTev.Click
        Dim mArgs As GUI.GFALL_VTL_Args = e
        Dim lGFnr As Long = mArgs.GFALL_VTL_Get().GFVgfnummer
        Gfall_vtl_LST_GFVadnr1.Gfall_vtl_LST_GFVadnr_show("P", lGFnr, 0, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", "", 0) 'Geschäftsfälle anzeigen
    End Sub
#End Region

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' The path is built from the control's Name, in the same folder and with the same
        ' extension as the files deleted during init.
        Dim path As String = gUserApplPath & "\" & Name & ".dockmgr"
        DockMgr.SaveAsXML(path)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim path As String = gUserApplPath & "\" & Name & ".dockmgr"
        DockMgr.SaveAsXML(path)
    End Sub


    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Without a logged-in user nothing is loaded, and Tabdata stays False so the first load
        ' waits for a later display.
        If gWinUser = "" Then Exit Sub 'Benutzer nicht angemeldet
        If Tabdata = False Then
            Adresse_LST_ADsube1.Adresse_LST_ADsube_show("", "", "")
            Gfall_vtl_LST_GFVadnr1.Gfall_vtl_LST_GFVadnr_show("P", 0, 0, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", "", 0)
            Gruppe_mbr_LST_GRMadnr1.Gruppe_mbr_LST_GRMadnr_show(0, "")
            Adresse_LST_ADfadnr1.Adresse_LST_ADfadnr_show(0)
            Top_status_LST_TSTadnr1.Top_status_LST_TSTadnr_show(0)
            Dok_top_LST_DTOprojektnr3.Dok_top_LST_DTOprojektnr_show(0, "")
        End If
        Tabdata = True
        ' A pending search text from gADsube is applied once and then cleared, so later pane
        ' displays do not repeat it.
        If gADsube <> "" Then
            Adresse_LST_ADsube1.Adresse_LST_ADsube_show(gADsube, "", "")
            gADsube = ""
        End If
        If e.Pane.Key = "ADR1" Then
        End If
    End Sub
End Class
