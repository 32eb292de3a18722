''' <summary>
''' A user control that ties a code list to a second list: clicking an entry in the first passes
''' that entry's CTKcodename to the second list's show method. After every dock change or splitter
''' drag, the dock layout is saved as XML in the user application path. The first time a pane is
''' displayed while a Windows user name is set, both lists are filled once with an empty argument,
''' and the Tabdata flag stops this from happening again.
''' </summary>
Public Class CTL_Codetabelle
    Inherits System.Windows.Forms.UserControl
    Public WithEvents CodeLSTev As New GUI.Code_LST_CTKcodename
    ''' <summary>
    ''' Set once both lists have been filled, so later PaneDisplayed events skip reloading them.
    ''' </summary>
    Dim Tabdata As Boolean

    Public Sub New()

        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Routes clicks from the designer-created list to the handler below, since the Handles
        ' clause there covers only CodeLSTev.
        AddHandler Code_LST_CTKcodename1.Code_LST_CTKcodename_Click, AddressOf Code_LST_CTKcodename_Click

    End Sub

    Public Sub Code_LST_CTKcodename_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CodeLSTev.Code_LST_CTKcodename_Click


        Dim strCodename As String
        Dim CodeArgs As GUI.CODE_Args
        ' CType throws InvalidCastException if the event passes anything other than CODE_Args.
        CodeArgs = CType(e, GUI.CODE_Args)
        strCodename = CodeArgs.CODE_Get.CTKcodename
        Me.Code_pos_LST_CTPcodename1.Code_pos_LST_CTPcodename_show(strCodename)

    End Sub

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange

        ' The file name comes from the control's Name, so a control named CTL_Codetabelle writes
        ' CTL_Codetabelle.dockmgr and each instance keeps its own layout.
        Dim strFilename As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(strFilename)

    End Sub


    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        'Speicherort der XML Datei festlegen und speichern
        Dim strFilename As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(strFilename)
    End Sub


    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed

        ' With no user name nothing loads and Tabdata stays False, so a later display tries again.
        If VELLENIA.syKonstanten.gWinUser = "" Then
            Exit Sub
        Else
            If Tabdata = False Then
                Me.Code_LST_CTKcodename1.Code_LST_CTKcodename_show("")

                Me.Code_pos_LST_CTPcodename1.Code_pos_LST_CTPcodename_show("")
            End If

            Tabdata = True
        End If

    End Sub
End Class
