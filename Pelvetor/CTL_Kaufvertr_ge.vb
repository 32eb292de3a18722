' Shows a contract list and keeps three dependent lists in step with the contract the user picks.
' A contract click stores its number in xVertragsnr and reloads the Ar, payment and Gfall lists
' for it. A click in the payment or Ar list reloads the other list for that stored number and
' refreshes the contract view. Displaying a dock pane reloads everything only on first display or
' after the project number changes. Dock layout changes are saved per user as XML.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Public Class CTL_Kaufverträge
	Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Kvertrag_LST_KVKvertragsnr1.Kvertrag_LST_KVKvertragsnr_Click, AddressOf Kvertrag_LST_KVKvertragsnr_Click
        ' The AddHandler calls wire the designer-placed lists, while the Handles clauses wire the
        ' separate WithEvents fields below, so each handler can be raised from either source.
        AddHandler Kvertrag_LST_KVKvertragsnr1.Kvertrag_LST_Init, AddressOf Kvertrag_LST_Init
        AddHandler Zahlung_LST_ZLGvertragsnr1.Zahlung_LST_ZLGvertragsnr_Click, AddressOf Zahlung_LST_ZLGvertragsnr_Click
        AddHandler Ar_LST_ARKvertragsnr1.Ar_LST_ARKvertragsnr_Click, AddressOf Ar_LST_ARKvertragsnr_Click

    End Sub

    Public WithEvents KvertragLSTev As New GUI.Kvertrag_LST_KVKvertragsnr
    Public WithEvents ZahlungLSTev As New GUI.Zahlung_LST_ZLGvertragsnr
    Public WithEvents ArLSTev As New GUI.Ar_LST_ARKvertragsnr
    Public WithEvents Gfall_vtlLSTev As New GUI.Gfall_LST_GFmvertragsnr

    ''' <summary>
    ''' Contract number last clicked in the contract list; it is reset to 0 whenever the lists are
    ''' reloaded for a project.
    ''' </summary>
    Dim xVertragsnr As Long
    Dim Tabdata As Boolean
    ''' <summary>
    ''' Starts at -1 so that the first pane display always counts as a project change.
    ''' </summary>
    Dim LastProjektnr As Int64 = -1

    ''' <summary>
    ''' Returns True only when the "GF" pane lookup throws; it then deletes the saved layout file so
    ''' the next start falls back to the designer layout.
    ''' </summary>
    Public Function CTL_Kaufverträge_init() As Boolean
        Try
            DockMgr.ControlPanes.Item("GF").Show()
            If gGFcontrol = "0" Or gGFcontrol = "2" Then
                DockMgr.ControlPanes.Item("GF").Close()
            End If
        Catch ex As Exception
            MsgBox("Hinweis: Die Programmoberfläche wurde geändert!" & vbCrLf & _
            "Pelvetor wird beendet und neu gestartet.", MsgBoxStyle.Critical, "Programmstart")
            FileDelete(gUserApplPath & "\" & "CTL_Kaufverträge.dockmgr")
            Return True
        End Try


    End Function
    Sub Kvertrag_LST_KVKvertragsnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KvertragLSTev.Kvertrag_LST_KVKvertragsnr_Click
        Dim h As GUI.KVERTRAG_Args = e
        Dim Kvertragsnr As Int64 = h.KVERTRAG_Get.KVKvertragsnr
        Dim projektnr As Int64 = h.KVERTRAG_Get.KVKprojektnr
        Dim adnr As Int64 = h.KVERTRAG_Get.KVKadnr
        Dim Vadnr As Int64 = h.KVERTRAG_Get.KVKadnr2
        xVertragsnr = Kvertragsnr
        Ar_LST_ARKvertragsnr1.Ar_LST_ARKvertragsnr_show(Kvertragsnr, "K")
        Zahlung_LST_ZLGvertragsnr1.Zahlung_LST_ZLGvertragsnr_show(Kvertragsnr)
        ' The start date is now shifted by gParGFseitMonate months, e.g. a value of -6 gives six
        ' months before now.
        Gfall_vtl_LST_GFVadnr7.Gfall_vtl_LST_GFVadnr_show("H", adnr, projektnr, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", "", Vadnr)
    End Sub

    ''' <summary>
    ''' Passes 0 as the contract number but leaves xVertragsnr unchanged.
    ''' </summary>
    Sub Kvertrag_LST_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles KvertragLSTev.Kvertrag_LST_Init

        Ar_LST_ARKvertragsnr1.Ar_LST_ARKvertragsnr_show(0, "K")
        Zahlung_LST_ZLGvertragsnr1.Zahlung_LST_ZLGvertragsnr_show(0)

    End Sub
    Sub Zahlung_LST_ZLGvertragsnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZahlungLSTev.Zahlung_LST_ZLGvertragsnr_Click
        Dim h As GUI.ZAHLUNG_Args = e
        ' The event arguments are not read; a click before any contract is chosen uses 0.
        Dim Vertragsnr As Int64 = xVertragsnr
        Ar_LST_ARKvertragsnr1.Ar_LST_ARKvertragsnr_show(Vertragsnr, "K")
        Kvertrag_LST_KVKvertragsnr1.Update_KVERTRAG_in_View()

    End Sub
    Sub Ar_LST_ARKvertragsnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArLSTev.Ar_LST_ARKvertragsnr_Click
        Dim h As GUI.AR_Args = e
        Dim Vertragsnr As Int64 = xVertragsnr
        Zahlung_LST_ZLGvertragsnr1.Zahlung_LST_ZLGvertragsnr_show(Vertragsnr)
        Kvertrag_LST_KVKvertragsnr1.Update_KVERTRAG_in_View()
    End Sub


    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' The file name comes from Name, so it matches the file deleted in the init function only
        ' while Name is "CTL_Kaufverträge".
        Dim f As String = gUserApplPath & "\" & Name & ".dockmgr"
        DockMgr.SaveAsXML(f)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim f As String = gUserApplPath & "\" & Name & ".dockmgr"
        DockMgr.SaveAsXML(f)

    End Sub


    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Nothing runs, Tabdata included, while no Windows user is set.
        If gWinUser = "" Then Exit Sub
        ' E.g. LastProjektnr 5 and mProjektnr 7 forces a full reload, even when Tabdata is already
        ' True.
        If Not Tabdata Or LastProjektnr <> mProjektnr Then
            Kvertrag_LST_KVKvertragsnr1.Kvertrag_LST_KVKvertragsnr_show(mProjektnr)
            Kvertrag_LST_KVKvertragsnr1.InitLayout()
            xVertragsnr = 0
            Ar_LST_ARKvertragsnr1.Ar_LST_ARKvertragsnr_show(0, "K")
            Zahlung_LST_ZLGvertragsnr1.Zahlung_LST_ZLGvertragsnr_show(0)
            Gfall_vtl_LST_GFVadnr7.Gfall_vtl_LST_GFVadnr_show("H", 0, 0, #1/1/1900#, "", "", 0)
        End If
        LastProjektnr = mProjektnr
        Tabdata = True
    End Sub
End Class
