Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win

Imports System.Math
Public Class CTL_Projekte_KM
    Inherits System.Windows.Forms.UserControl
#Region "EventProvider"

    ''' <summary>
    ''' These instances never join Controls. The Handles clauses bind to them, while the visible
    ''' lists get their handlers through AddHandler in New.
    ''' </summary>
    Public WithEvents GewerkLSTev As New GUI.Gewerke_LST_GEWprojektnr
    Public WithEvents WvertragLSTev As New GUI.Wvertrag_LST_WVgewerknr
    Public WithEvents ErLSTev As New GUI.Er_LST_ERwvnr
#End Region

    ''' <summary>
    ''' Initialisiert eine neue Instanz der <see cref="CTL_Projekte_KM"/>-Klasse.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        ' This must follow InitializeComponent, because the list controls do not exist before it.
        AddHandler Gewerke_LST_GEWprojektnr1.Gewerke_LST_GEWprojektnr_Click, AddressOf Gewerke_LST_GEWprojektnr_Click
        AddHandler Gewerke_LST_GEWprojektnr1.Gewerke_LST_GEWprojektnr_Titel, AddressOf Gewerke_LST_GEWprojektnr_Titel
        AddHandler Gewerke_LST_GEWprojektnr1.Gewerke_LST_Init, AddressOf Gewerke_LST_Init

        AddHandler Wvertrag_LST_WVgewerknr1.Wvertrag_LST_GewerkUpdate, AddressOf Wvertrag_LST_GewerkUpdate
        AddHandler Wvertrag_LST_WVgewerknr1.Wvertrag_LST_WVgewerknr_Click, AddressOf Wvertrag_LST_WVgewerknr_Click

        AddHandler Er_LST_ERwvnr1.ER_LST_GewerkUpdate, AddressOf ER_LST_GewerkUpdate

    End Sub

#Region " EventHandler "

    ''' <summary>
    ''' Stellt den EventHandler für den Gewerke_LST_GEWprojektnr_Titel-Event dar. 
    ''' </summary>
    ''' <param name="sender">Die Instanz, die das Ereignis übermittelt.</param>
    ''' <param name="e">Ein <see cref="GUI.WCODE_Args"/>, das die übermittelten Daten des Ereignisses enthält.</param>
    Private Sub Gewerke_LST_GEWprojektnr_Titel(ByVal sender As Object,
                                               ByVal e As EventArgs) _
        Handles GewerkLSTev.Gewerke_LST_GEWprojektnr_Titel

        Dim WCODE_Args As GUI.WCODE_Args = CType(e, GUI.WCODE_Args)
        ' The pane text keeps the prefix "Gewerke", which the display check relies on. An argument
        ' of any other EventArgs type fails this cast.
        DockMgr.ControlPanes(Gewerke_LST_GEWprojektnr1).Text = "Gewerke in " + WCODE_Args.WCODE_Get.WCDwcode
    End Sub

    ''' <summary>
    ''' Stellt den EventHandler für den Gewerke_LST_GEWprojektnr_Click-Event dar.
    ''' </summary>
    ''' <param name="sender">Die Instanz, die das Ereignis übermittelt.</param>
    ''' <param name="e">Ein <see cref="GUI.GEWERKE_Args"/>, das die übermittelten Daten des Ereignisses enthält.</param>
    Private Sub Gewerke_LST_GEWprojektnr_Click(ByVal sender As Object,
                                               ByVal e As EventArgs) _
        Handles GewerkLSTev.Gewerke_LST_GEWprojektnr_Click

        Dim aGewerke As GUI.GEWERKE_Args
        Dim Projektnr As Long
        Dim Baulos As String
        Dim Gruppe As String
        Dim Gewerk As String


        ' This cast fails if the event carries anything other than GEWERKE_Args.
        aGewerke = CType(e, GUI.GEWERKE_Args)
        Projektnr = aGewerke.GEWERKE_Get.GEWprojektnr
        Baulos = aGewerke.GEWERKE_Get.GEWbaulos
        Gruppe = aGewerke.GEWERKE_Get.GEWgewgruppe
        Gewerk = aGewerke.GEWERKE_Get.GEWgewerknr

        Wvertrag_LST_WVgewerknr1.Wvertrag_LST_WVgewerknr_show(Projektnr, Baulos, Gruppe, Gewerk)
    End Sub

    ''' <summary>
    ''' Stellt den EventHandler für den Gewerke_LST_Init-Event dar.
    ''' </summary>
    ''' <param name="sender">Die Instanz, die das Ereignis übermittelt.</param>
    ''' <param name="e">Die übermittelten Daten des Ereignisses.</param>
    Private Sub Gewerke_LST_Init(ByVal sender As Object,
                                 ByVal e As System.EventArgs) _
        Handles GewerkLSTev.Gewerke_LST_Init

        ' Empty strings and contract 0 show the project without a chosen trade or contract.
        Wvertrag_LST_WVgewerknr1.Wvertrag_LST_WVgewerknr_show(syKonstanten.mProjektnr, "", "", "")
        Wvertrag_LST_WVgewerknr1.InitLayout()
        Er_LST_ERwvnr1.Er_LST_ERwvnr_show(syKonstanten.mProjektnr, "", "", "", 0)
        Er_LST_ERwvnr1.InitLayout()

    End Sub

    ''' <summary>
    ''' Stellt den EventHandler für den Wvertrag_LST_WVgewerknr_Click-Event dar.
    ''' </summary>
    ''' <param name="sender">Die Instanz, die das Ereignis übermittelt.</param>
    ''' <param name="e">Ein <see cref="GUI.WVERTRAG_Args"/>, das die übermittelten Daten des Ereignisses enthält.</param>
    Public Sub Wvertrag_LST_WVgewerknr_Click(ByVal sender As Object,
                                             ByVal e As EventArgs) _
        Handles WvertragLSTev.Wvertrag_LST_WVgewerknr_Click

        Dim aWvertrag As GUI.WVERTRAG_Args
        Dim Projektnr As Long
        Dim Baulos As String
        Dim Gruppe As String
        Dim Gewerk As String
        Dim Werkvertragsnr As Long

        aWvertrag = CType(e, GUI.WVERTRAG_Args)
        Projektnr = aWvertrag.WVERTRAG_Get.WVprojektnr
        Baulos = aWvertrag.WVERTRAG_Get.WVbaulos
        Gruppe = aWvertrag.WVERTRAG_Get.WVgewgruppe
        Gewerk = aWvertrag.WVERTRAG_Get.WVgewerknr
        Werkvertragsnr = aWvertrag.WVERTRAG_Get.WVwvnr
        ' Contract number 0 stands for invoices without a work contract, and it is passed on
        ' unchanged to the invoice list.
        If Werkvertragsnr = 0 Then
            DockMgr.ControlPanes(Er_LST_ERwvnr1).Text = "Eingangsrechnungen OHNE Werkvertrag"
        Else
            DockMgr.ControlPanes(Er_LST_ERwvnr1).Text = "Eingangsrechnungen zu Werkvertrag " + CStr(Werkvertragsnr)
        End If

        Er_LST_ERwvnr1.Er_LST_ERwvnr_show(Projektnr, Baulos, Gruppe, Gewerk, Werkvertragsnr)
        Er_LST_ERwvnr1.InitLayout()

    End Sub

    ''' <summary>
    ''' Stellt den EventHandler für das Event Wvertrag_LST_GewerkUpdate dar.
    ''' </summary>
    ''' <param name="sender">Die Instanz, die das Ereignis übermittelt.</param>
    ''' <param name="e">Die übermittelten Daten des Ereignisses.</param>
    Public Sub Wvertrag_LST_GewerkUpdate(ByVal sender As Object,
                                         ByVal e As System.EventArgs) _
        Handles WvertragLSTev.Wvertrag_LST_GewerkUpdate

        'Aktualisiere das Gewerk-LST mit den bei Stunden angebuchten Positionen.
        Gewerke_LST_GEWprojektnr1.Update_GEWERKE_in_View(e)

    End Sub

    ''' <summary>
    ''' Stellt den EventHandler für das Event ER_LST_GewerkUpdate dar.
    ''' </summary>
    ''' <param name="sender">Die Instanz, die das Ereignis übermittelt.</param>
    ''' <param name="e">Die übermittelten Daten des Ereignisses.</param>
    Public Sub ER_LST_GewerkUpdate(ByVal sender As Object,
                                   ByVal e As EventArgs) _
        Handles ErLSTev.ER_LST_GewerkUpdate

        'Aktualisiere das Gewerk-LST mit den bei Stunden angebuchten Positionen.
        Gewerke_LST_GEWprojektnr1.Update_GEWERKE_in_View(e)

    End Sub

    ''' <summary>
    ''' Stellt den EventHandler für das AfterDockChange-Event dar.
    ''' </summary>
    ''' <param name="sender">Die Instanz, die das Ereignis übermittelt.</param>
    ''' <param name="e">Die übermittelten Daten des Ereignisses.</param>
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object,
                                        ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) _
        Handles DockMgr.AfterDockChange
        'Speicher das Layout..
        Dim aPath As String = syKonstanten.gUserApplPath + "\" + Me.Name + ".dockmgr"
        ' Every docking change overwrites the file. With the designer name "CTL_Projekte_KM" the
        ' file is gUserApplPath\CTL_Projekte_KM.dockmgr.
        DockMgr.SaveAsXML(aPath)

    End Sub

    ''' <summary>
    ''' Stellt den EventHandler für das AfterSplitterDrag-Event dar.
    ''' </summary>
    ''' <param name="sender">Die Instanz, die das Ereignis übermittelt.</param>
    ''' <param name="e">Die übermittelten Daten des Ereignisses.</param>
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object,
                                          ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) _
        Handles DockMgr.AfterSplitterDrag
        'Speicher das Layout..
        Dim aPath As String = syKonstanten.gUserApplPath + "\" + Me.Name + ".dockmgr"
        ' Uses the same file as AfterDockChange, so splitter moves and docking changes overwrite
        ' one shared layout.
        DockMgr.SaveAsXML(aPath)

    End Sub

    Private Tabdata As Boolean
    ''' <summary>
    ''' Starts at -1, so any other project number counts as changed.
    ''' </summary>
    Private LastProjektnr As Long = -1
    '<remarks>Wird beim ersten Laden des Tabs ausgeführt.</remarks>
    Private Sub DockMgr_PaneDisplayed(sender As Object, e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' While gWinUser is empty, nothing loads and neither flag is updated, so loading is
        ' retried on a later display.
        If syKonstanten.gWinUser = "" Then Exit Sub

        ' The pane text is checked by prefix because the title handler renames it to "Gewerke in
        ' …". A caption that no longer starts with "Gewerke" would stop all loading. The three
        ' lists reload on the first display and again whenever the project number differs from the
        ' one at the last display.
        If ((Not Tabdata) Or (LastProjektnr <> syKonstanten.mProjektnr)) And e.Pane.Text.StartsWith("Gewerke") Then
            ' Init runs before the layout and the show call, and the contract and invoice lists
            ' are reset to the unfiltered project view.
            Gewerke_LST_GEWprojektnr1.Gewerke_LST_GEWprojektnr_init(syKonstanten.mProjektnr)
            Gewerke_LST_GEWprojektnr1.UltraGrid1_InitializeLayout(Nothing, Nothing)
            Gewerke_LST_GEWprojektnr1.Gewerke_LST_GEWprojektnr_show(syKonstanten.mProjektnr)

            Wvertrag_LST_WVgewerknr1.Wvertrag_LST_WVgewerknr_show(syKonstanten.mProjektnr, "", "", "")
            Wvertrag_LST_WVgewerknr1.InitLayout()
            Er_LST_ERwvnr1.Er_LST_ERwvnr_show(syKonstanten.mProjektnr, "", "", "", 0)
            Er_LST_ERwvnr1.InitLayout()

            ' These values are recorded only when the trade pane has loaded the lists.
            LastProjektnr = syKonstanten.mProjektnr
            Tabdata = True
        End If


    End Sub


#End Region
End Class
