' Coordinates an invoice list, a payment list and a FIBU list inside docked panes. Selecting an
' invoice shows its payments and refreshes the invoice view, and selecting a payment refreshes the
' invoice view too. Each pane loads its data when first displayed and reloads only after the
' global project number changes, tracked per pane. Every dock change or splitter drag writes the
' dock layout as XML to a per-user file named after the control.
Partial Public Class CTL_Ausgangsrechnungen

#Region " Eigenschaften "
#Region "ArLSTev"
    Public WithEvents ArLSTev As New GUI.Ar_LST_ARKarechnungsnr
#End Region
#Region "ZahlungLSTev"
    Public WithEvents ZahlungLSTev As New GUI.Zahlung_LST_ZLGarechnungsnr
#End Region
#End Region

    ''' <summary>
    ''' The flags stay False and the project numbers -1 until the matching pane is first displayed,
    ''' so that first display always loads.
    ''' </summary>
    Private TabdataAR As Boolean
    Private TabdataFIBU As Boolean
    Private LastProjektnr As Long = -1
    Private LastProjektnrFIBU As Long = -1

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()


        'Initialisierungen nach dem Aufruf InitializeComponent() hinzufügen
        AddHandler Ar_LST_ARKarechnungsnr1.Ar_LST_ARKarechnungsnr_Click, AddressOf Ar_LST_ARKarechnungsnr_Click
        AddHandler Ar_LST_ARKarechnungsnr1.Ar_LST_Init, AddressOf Ar_LST_Init
        AddHandler Zahlung_LST_ZLGarechnungsnr1.Zahlung_LST_ZLGarechnungsnr_Click, AddressOf ZAHLUNG_LST_ZLGarechnungsnr_Click

    End Sub

#Region " EventHandler "
#Region "Ar_LST_ARKarechnungsnr_Click"
    ''' <summary>
    ''' Serves clicks both from the designer list wired in New and from the ArLSTev field; e must be
    ''' a GUI.AR_Args, or the conversion throws.
    ''' </summary>
    Public Sub Ar_LST_ARKarechnungsnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArLSTev.Ar_LST_ARKarechnungsnr_Click
        Dim PARRECH As GUI.AR_Args = e
        Dim AR As GBO.AR = PARRECH.AR_Get
        Zahlung_LST_ZLGarechnungsnr1.Zahlung_LST_ZLGarechnungsnr_show(AR.ARKarechnungsnr)
        Ar_LST_ARKarechnungsnr1.Update_AR_in_View()
    End Sub
#End Region
#Region "Ar_LST_Init"
    Public Sub Ar_LST_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArLSTev.Ar_LST_Init
        Zahlung_LST_ZLGarechnungsnr1.Zahlung_LST_ZLGarechnungsnr_show(0)
    End Sub
#End Region
#Region "ZAHLUNG_LST_ZLGarechnungsnr_Click"
    ''' <summary>
    ''' A payment click only refreshes the invoice view, keeping the invoice rows in step with the
    ''' payment list.
    ''' </summary>
    Public Sub ZAHLUNG_LST_ZLGarechnungsnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZahlungLSTev.Zahlung_LST_ZLGarechnungsnr_Click
        Dim PZAHLUNG As GUI.ZAHLUNG_Args = e
        Dim ZAHLUNG As GBO.ZAHLUNG = PZAHLUNG.ZAHLUNG_Get
        Ar_LST_ARKarechnungsnr1.Update_AR_in_View()
    End Sub
#End Region

#Region "DockMgr"
    Private Sub DockMgr_AfterDockChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' after a docking operation save our layout
        Dim layoutFilename As String
        ' For a control named CTL_Ausgangsrechnungen this gives
        ' gUserApplPath\CTL_Ausgangsrechnungen.dockmgr; AfterSplitterDrag writes the same file, so
        ' the latest change wins.
        layoutFilename = VELLENIA.syKonstanten.gUserApplPath & "\" & "" & Me.Name & "" & ".dockmgr"
        DockMgr.SaveAsXML(layoutFilename)
    End Sub
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim layoutFilename As String
        layoutFilename = VELLENIA.syKonstanten.gUserApplPath & "\" & "" & Me.Name & "" & ".dockmgr"
        DockMgr.SaveAsXML(layoutFilename)
    End Sub
    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Without a Windows user, no pane loads and no flag changes, so a later display still
        ' loads.
        If VELLENIA.syKonstanten.gWinUser = "" Then Exit Sub

        Select Case e.Pane.Key
            Case "AR"
                ' Reload only when this pane has not loaded yet or the project has changed. The
                ' FIBU pane keeps its own project number in LastProjektnrFIBU.
                If TabdataAR = False Or LastProjektnr <> VELLENIA.syKonstanten.mProjektnr Then
                    Ar_LST_ARKarechnungsnr1.Ar_LST_ARKarechnungsnr_show(VELLENIA.syKonstanten.mProjektnr, Date.MinValue)
                    ' Resets the payment list to number 0, as Ar_LST_Init does, so it stops
                    ' showing payments for an invoice from the previous load.
                    Zahlung_LST_ZLGarechnungsnr1.Zahlung_LST_ZLGarechnungsnr_show(0)
                End If
                ' Recorded even when no reload happened, since the next display compares against
                ' it.
                LastProjektnr = VELLENIA.syKonstanten.mProjektnr
                TabdataAR = True
            Case "FIBU"
                ' With both panes loaded for project 5, switching to 7 makes each pane reload on
                ' its own next display.
                If TabdataFIBU = False Or LastProjektnrFIBU <> VELLENIA.syKonstanten.mProjektnr Then AR_LST_FIBU1.AR_LST_FIBU_show(VELLENIA.syKonstanten.mProjektnr, VELLENIA.syKonstanten.gWinUser)
                LastProjektnrFIBU = VELLENIA.syKonstanten.mProjektnr
                TabdataFIBU = True
        End Select
    End Sub

#End Region

#End Region

End Class
