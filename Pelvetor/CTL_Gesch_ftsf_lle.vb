''' <summary>
''' User control that lists business cases, shows the selected case's distribution list and, for
''' mail and PDF entries, a preview pane. The list control's events drive the detail views: a click
''' fills the distribution list, and activation loads the preview. The dock layout is saved to a
''' per-user .dockmgr file after every dock change or splitter drag. CTL_Geschäftsfälle_init should
''' run before use, because it removes saved layouts that lack the PREVIEW pane.
''' </summary>
Public Class CTL_Geschäftsfälle

    ''' <summary>
    ''' The Handles clauses below bind to this separate instance; the designer list
    ''' Gfall_LST_GFgfnummer1 is wired by AddHandler in the constructor.
    ''' </summary>
    Public WithEvents GFALLLSTev As New GUI.Gfall_LST_GFgfnummer

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Init
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        AddHandler Gfall_LST_GFgfnummer1.Gfall_LST_GFgfnummer_Click, AddressOf Gfall_LST_GFgfnummer_Click
        AddHandler Gfall_LST_GFgfnummer1.Gfall_LST_GFgfnummer_Activated, AddressOf Gfall_LST_GFgfnummer_Activated

    End Sub

    Public Function CTL_Geschäftsfälle_init() As Boolean
        Try
            ' Showing by key throws if the restored layout has no PREVIEW pane, which sends
            ' control to the Catch block.
            DockMgr.ControlPanes("PREVIEW").Show()
            If GBO.A_BO.gUSO.USOcrm1 = "N" Then DockMgr.ControlPanes("PREVIEW").Close()
        Catch ex As Exception
            MsgBox("Hinweis: Die Programmoberfläche wurde erweitert!" & vbNewLine _
                   & "Pelvetor wird beendet und neu gestartet.", MsgBoxStyle.Critical, "Programmstart")

            'Dockmanage Patch !!!
            VELLENIA.syFunktionen.FileDelete(VELLENIA.syKonstanten.gUserApplPath & "\" & "CTL_Geschäftsfälle.dockmgr")
            VELLENIA.syFunktionen.FileDelete(VELLENIA.syKonstanten.gUserApplPath & "\" & "CTL_Adressen.dockmgr")

            ' True is returned only from this path, the one the message announces as a restart,
            ' after the stale layouts are deleted.
            Return True
        End Try
        Return False
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Vorschau
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Gfall_LST_GFgfnummer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GFALLLSTev.Gfall_LST_GFgfnummer_Click
        Dim myGFALLArgs As GUI.GFALL_Args = e

        ' The event args must be a GFALL_Args, or the cast above fails; the second show argument
        ' is always 0 here.
        Dim mygfnummer As Long = myGFALLArgs.GFALL_Get.GFgfnummer
        Gfall_vtl_LST_GFVgfnummer1.Gfall_vtl_LST_GFVgfnummer_show(mygfnummer, 0)
    End Sub

    Public Sub Gfall_LST_GFgfnummer_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GFALLLSTev.Gfall_LST_GFgfnummer_Activated
        If GBO.A_BO.gUSO.USOcrm1 = "J" Then
            Dim myGFALLArgs As GUI.GFALL_Args = e
            Dim myFiletype As String = myGFALLArgs.GFALL_Get.GFfiletype.ToLower
            ' The file type is lowercased first, so "PDF" matches too; other types pass -1 to
            ' LoadMsg.
            If myFiletype = "msg" Or myFiletype = "eml" Or myFiletype = "pdf" Then
                GfalL_DTLvorschau1.LoadMsg(myGFALLArgs.GFALL_Get.GFAstoreid)
            Else
                GfalL_DTLvorschau1.LoadMsg(-1)
            End If
        End If

    End Sub

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange

        ' Same file name that init deletes, so a saved layout is discarded when it breaks pane
        ' lookup.
        Dim myUSERdockmgr As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(myUSERdockmgr)

    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag

        Dim myUSERdockmgr As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(myUSERdockmgr)

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Anzeigen Initialisierung
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim Tabdata As Boolean
    ''' <summary>
    ''' Starts at -1 so that the first display always loads, even for project 0.
    ''' </summary>
    Dim LastProjektnr As Long = -1

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed

        If VELLENIA.syKonstanten.gWinUser = "" Then Exit Sub

        ' Reloads only on first display or after a project change, not on every pane switch.
        If Tabdata = False Or LastProjektnr <> VELLENIA.syKonstanten.mProjektnr Then
            If VELLENIA.syKonstanten.mProjektnr = 0 Then
                Gfall_LST_GFgfnummer1.Gfall_LST_GFgfnummer_show(DateAdd(DateInterval.Month, -1, Now), VELLENIA.syKonstanten.mProjektnr, "", "")
            Else
                ' The month offset is added as-is, so a gParGFseitMonate of -3 lists cases from
                ' three months before now.
                Gfall_LST_GFgfnummer1.Gfall_LST_GFgfnummer_show(DateAdd(DateInterval.Month, VELLENIA.syKonstanten.gParGFseitMonate, Now), VELLENIA.syKonstanten.mProjektnr, "", "")
            End If

            ' Showing case 0 clears the distribution list, so no detail from the previous project
            ' remains.
            Gfall_vtl_LST_GFVgfnummer1.Gfall_vtl_LST_GFVgfnummer_show(0, 0)
        End If

        LastProjektnr = VELLENIA.syKonstanten.mProjektnr
        Tabdata = True

    End Sub

End Class
