' Declares the fields of Main2010, a Form subclass: an Infragistics toolbars manager with four
' dock areas, a status bar, one WithEvents field per CTL_ user control, three Windows Forms
' timers, two threads, a mutex and a set of Boolean flags. No methods appear here, so these fields
' are the state that the form's code shares. Every field holds its type's default until it is
' assigned.
#Region " Imports "

Imports GUI
Imports GBO
Imports Pelvetor.GCON.Funktionen
Imports Pelvetor.GCON.MySQL
Imports System.Threading
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.AppStyling
Imports Pelvetor.GCON.TAPI
Imports Pelvetor.GBO.Tool_Box

#End Region

Partial Public Class Main2010
	Inherits Form

#Region " Declares "

	''' <summary>
	''' As a field, the mutex reference stays reachable for as long as the form instance does.
	''' </summary>
	Dim objMutex As System.Threading.Mutex
	Dim mLastItem As StateButtonTool
	Dim mStartTab As RibbonTab
	Dim cTAPI As GUI.VBTAPI
	Private ForcePgmEnd As Boolean
	Private ForcePgmEndSameUser As Boolean
	''' <summary>
	''' This is a String, unlike the Boolean flags beside it, so it starts as Nothing rather than
	''' False, and any check on it must allow for Nothing.
	''' </summary>
	Private FlagRefresh As String
	Private FlagNoSave As Boolean

	''' <summary>
	''' WithEvents lets the class bind this manager's events through Handles clauses, and Friend
	''' exposes the field to the whole assembly.
	''' </summary>
	Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
	Friend WithEvents Main2010_Fill_Panel As Infragistics.Win.Misc.UltraPanel
	''' <summary>
	''' There is one dock area for each edge of the form, and the toolbars manager places docked
	''' toolbars into these four areas.
	''' </summary>
	Friend WithEvents _Main2010_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _Main2010_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _Main2010_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _Main2010_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

	''' <summary>
	''' These are ten Boolean flags, and each one stays False until some code sets it.
	''' </summary>
	Private OLsynchALLE As Boolean
	Private TabdataPST As Boolean
	Private TabdataPJD As Boolean
	Private TabdataBG As Boolean
	Private TabdataUSR As Boolean
	Private TabdataVGF As Boolean
	Private TabdataELB As Boolean
	Private TabdataWWW As Boolean
	Private TabdataMVZ As Boolean
	Private TabdataELO As Boolean


	''' <summary>
	''' Each CTL_ field below is also WithEvents, so its control's events can use Handles clauses,
	''' and each field is Nothing until an instance is assigned.
	''' </summary>
	Friend WithEvents BackGroundPicture As BackGroundPicture
	Friend WithEvents UltraStatusBar As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
	Friend WithEvents CTL_Adressen As CTL_Adressen
	Friend WithEvents CTL_Firmen As CTL_Firmen
	Friend WithEvents CTL_Gruppen As CTL_Gruppen
	Friend WithEvents CTL_Benutzer As CTL_Benutzer
	Friend WithEvents CTL_Immoportale As CTL_Immoportale
	Friend WithEvents CTL_Codetabelle As CTL_Codetabelle
	Friend WithEvents CTL_Banken As CTL_Banken
	Friend WithEvents CTL_Orte As CTL_Orte
	Friend WithEvents CTL_Wiedervorlage As CTL_Wiedervorlage
	Friend WithEvents CTL_Geschäftsfälle As CTL_Geschäftsfälle
	Friend WithEvents CTL_Dokumente As CTL_Dokumente
	Friend WithEvents CTL_Projekte As CTL_Projekte
	Friend WithEvents CTL_Mängel As CTL_Mängel
	Friend WithEvents CTL_Kampagnen As CTL_Kampagnen
	Friend WithEvents CTL_Haftbriefe As CTL_Haftbriefe
	Friend WithEvents CTL_Kaufverträge_GU As CTL_Kaufverträge_GU
	Friend WithEvents CTL_Kaufverträge As CTL_Kaufverträge
	Friend WithEvents CTL_Mietverträge As CTL_Mietverträge
	Friend WithEvents CTL_Mieteingang As CTL_Mieteingang
	Friend WithEvents CTL_Projekte_VM As CTL_Projekte_VM
	Friend WithEvents CTL_Ausgangsrechnungen As CTL_Ausgangsrechnungen
	Friend WithEvents CTL_Eingangsrechnungen As CTL_Eingangsrechnungen
	Friend WithEvents CTL_Projekte_KM As CTL_Projekte_KM
	Friend WithEvents CTL_Werkverträge As CTL_Werkverträge
	Friend WithEvents CTL_Gewerk_Vorlage As CTL_Gewerk_Vorlage
	Friend WithEvents CTL_Währungen As CTL_Währungen
	Friend WithEvents CTL_Einbehalte As CTL_Einbehalte
	Friend WithEvents CTL_Geschäftsfall_V As CTL_Geschäftsfall_V
	Friend WithEvents CTL_Zahlplan As CTL_Zahlplan
	Friend WithEvents CTL_FIBUdetail As CTL_FIBU_Detail
	Friend WithEvents CTL_eBanking As CTL_eBanking
	Friend WithEvents CTL_Projekte_MV As CTL_Projekte_MV
	Friend WithEvents CTL_ER_BUCH As CTL_ER_BUCH
	Friend WithEvents CTL_Logdatei As CTL_Logdatei
	Friend WithEvents CTL_Zahlungen As CTL_Zahlungen
	Friend WithEvents UltraRibbonCustomizationProvider1 As Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.UltraRibbonCustomizationProvider
	Friend WithEvents AppStylistRuntime1 As Infragistics.Win.AppStyling.Runtime.AppStylistRuntime

	Private tSplash As System.Threading.Thread
#End Region

#Region " Windows Form Designer Generated Code "

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Windows Forms timers raise Tick on the UI thread, so their handlers may touch controls
	''' directly, but a long-running handler blocks the window while it runs.
	''' </summary>
	Friend WithEvents SynchWiedervorlagen As System.Windows.Forms.Timer
	Friend WithEvents LogoutTimer As System.Windows.Forms.Timer
	Friend WithEvents SynchOutlook As System.Windows.Forms.Timer
#End Region

#Region " Declares "
	''' <summary>
	''' Code running on a separate Thread must not touch controls directly and needs Invoke or
	''' BeginInvoke to reach them.
	''' </summary>
	Private thAsync As Thread
	''' <summary>
	''' As a Date field, this value is Date.MinValue until it is assigned.
	''' </summary>
	Private SynchOutlookRegularRun As Date
	Private SynchOutlookFolder As String
#End Region
End Class
