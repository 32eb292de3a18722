''' <summary>
''' Ties together a defect list, a case list and a preview pane inside a dock manager. A click on a
''' defect row reloads the case list for that defect's id and project number. A click in the case
''' list loads the preview for msg, eml and pdf entries, but only when the user setting USOcrm1 is
''' "J". When a pane is displayed, the defect list is reloaded on first display or after mProjektnr
''' changed, which Tabdata and LastProjektnr track. Every dock change or splitter drag saves the
''' layout to a per-user XML file.
''' </summary>
Public Class CTL_Mängel
    Private Tabdata As Boolean
    Private LastProjektnr As Long = -1

    Public WithEvents MNGLSTev As New GUI.Maengel_LST_MNGprojektnr
    Public WithEvents GFALL_LSTev As New GUI.Gfall_LST_GFmngid

    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        ' Connects the designer-placed lists so that defect clicks and list init refresh the case
        ' list, and case list clicks feed the preview.
        AddHandler Maengel_LST_MNGprojektnr1.Maengel_LST_MNGprojektnr_Click, AddressOf Me.Maengel_LST_MNGprojektnr_Click

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        AddHandler Maengel_LST_MNGprojektnr1.Maengel_LST_Init, AddressOf Me.Maengel_LST_Init
        AddHandler Gfall_LST_GFmngid1.Gfall_LST_GFmngid_Click, AddressOf Me.Gfall_LSTev_Activated
    End Sub

    ''' <summary>
    ''' Returns False on success; any exception deletes the stored layout file and returns True so
    ''' the caller can restart.
    ''' </summary>
    Public Function CTL_Mängel_init() As Boolean
        Try

            DockMgr.ControlPanes.Item("PREVIEW").Show()

            ' Users whose USOcrm1 is "N" get no preview pane.
            If GBO.A_BO.gUSO.USOcrm1 = "N" Then
                DockMgr.ControlPanes.Item("PREVIEW").Close()
            End If

            CTL_Mängel_init = False
        Catch ex As Exception
            MsgBox("Hinweis: Die Programmoberfläche wurde erweitert!" & vbNewLine &
                   "Pelvetor wird beendet und neu gestartet.", MsgBoxStyle.Critical, "Programmstart")
            VELLENIA.syFunktionen.FileDelete(VELLENIA.syKonstanten.gUserApplPath & "\CTL_Mängel.dockmgr")
            Return True
        End Try
    End Function

    Public Sub Maengel_LST_MNGprojektnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MNGLSTev.Maengel_LST_MNGprojektnr_Click


        Dim argv As GUI.MAENGEL_Args = e
        Dim id As Long = argv.MAENGEL_Get.MNGid

        Gfall_LST_GFmngid1.Gfall_LST_GFmngid_show(id, argv.MAENGEL_Get.MNGprojektnr)


    End Sub

    Public Sub Maengel_LST_Init(sender As Object, ByVal e As System.EventArgs) Handles MNGLSTev.Maengel_LST_Init

        Gfall_LST_GFmngid1.Gfall_LST_GFmngid_show(-1, 0)


    End Sub

    Public Sub Gfall_LSTev_Activated(sender As Object, ByVal e As System.EventArgs) Handles GFALL_LSTev.Gfall_LST_GFmngid_Activated

        ' Any value other than "J", including an empty string, leaves the preview unchanged.
        If GBO.A_BO.gUSO.USOcrm1 <> "J" Then
            Exit Sub
        End If


        Dim argv As GUI.GFALL_Args = e
        ' For example, "pdf" loads its store id, while "docx" passes -1.
        Select Case argv.GFALL_Get.GFfiletype

            Case "msg", "eml", "pdf"
                GfalL_DTLvorschau1.LoadMsg(argv.GFALL_Get.GFAstoreid)

            Case Else
                GfalL_DTLvorschau1.LoadMsg(-1)

        End Select

    End Sub

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        Dim XML_FILE As String

        ' The path is built from Me.Name, whereas the init error path deletes a file with the
        ' fixed name CTL_Mängel.dockmgr.
        XML_FILE = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(XML_FILE)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim XML_FILE As String

        XML_FILE = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(XML_FILE)
    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed


        ' Without a Windows user name nothing is loaded and the reload state stays unchanged.
        If VELLENIA.syKonstanten.gWinUser = "" Then
            Exit Sub
        End If

        ' For example, the first display reloads, a switch from project 12 to 15 reloads, and a
        ' redisplay while still on 15 does not.
        If (Not Tabdata) Or (LastProjektnr <> VELLENIA.syKonstanten.mProjektnr) Then

            Maengel_LST_MNGprojektnr1.Maengel_LST_MNGprojektnr_show(GBO.PROJEKT.GetF_PJprojektnrMng(VELLENIA.syKonstanten.mProjektnr), "")
            Maengel_LST_MNGprojektnr1.InitLayout()
            Gfall_LST_GFmngid1.Gfall_LST_GFmngid_show(-1, 0)
            Maengel_LST_MNGprojektnr1.Focus()

        End If

        LastProjektnr = VELLENIA.syKonstanten.mProjektnr
        Me.Tabdata = True

    End Sub
End Class
