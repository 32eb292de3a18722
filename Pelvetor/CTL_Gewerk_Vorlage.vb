' Hosts a master list and a position list inside a dock manager, and saves the dock layout after
' each dock change or splitter drag. Clicking a master entry reads its key from the event
' arguments and reloads the position list for that key. Both lists are first filled with an empty
' argument the first time a pane is displayed with a Windows user set.
Option Strict Off
Option Explicit On

Imports GUI
Imports VELLENIA

Public Class CTL_Gewerk_Vorlage
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Stays False until a pane is displayed with a user set, so the initial load runs only once.
    ''' </summary>
    Dim Tabdata As Boolean
    Public WithEvents Gewerk_VorlageLSTev As GUI.Gewerk_vorlage_LST_GWKgwvorlage = New GUI.Gewerk_vorlage_LST_GWKgwvorlage

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        AddHandler Gewerk_Vorlage_LST_GWKgwvorlage1.Gewerk_vorlage_LST_GWKgwvorlage_Click, AddressOf Gewerk_Vorlage_LST_GWKgwvorlage_Click

    End Sub

    Public Sub Gewerk_Vorlage_LST_GWKgwvorlage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gewerk_VorlageLSTev.Gewerk_vorlage_LST_GWKgwvorlage_Click

        ' Option Strict Off allows this implicit narrowing; other EventArgs types fail at runtime.
        Dim myArgs As GEWERK_VORLAGE_Args = e
        Dim gewerk_vorlageP As String = myArgs.GEWERK_VORLAGE_Get.GWKgwvorlage
        Gewerk_Vorlage_pos_LST_GWPgwvorlage1.Gewerk_vorlage_pos_LST_GWPgwvorlage_show(gewerk_vorlageP)
    End Sub
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' Each control name gets its own layout file, which both layout handlers overwrite.
        Dim Dateiname As String = gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(Dateiname)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim Dateiname As String = gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(Dateiname)
    End Sub


    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Returns before Tabdata is set, so a later display can still load.
        If gWinUser = "" Then
            Exit Sub
        End If
        If Not Tabdata Then
            Gewerk_Vorlage_LST_GWKgwvorlage1.Gewerk_vorlage_LST_GWKgwvorlage_show("")
            Gewerk_Vorlage_pos_LST_GWPgwvorlage1.Gewerk_vorlage_pos_LST_GWPgwvorlage_show("")
        End If
        Tabdata = True
    End Sub

End Class
