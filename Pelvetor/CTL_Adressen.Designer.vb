Partial Class CTL_Adressen
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents WindowDockingArea5 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents Dok_top_LST_DTOprojektnr3 As GUI.Dok_top_LST_DTOprojektnr
    Friend WithEvents DockableWindow9 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents GfalL_DTLvorschau1 As GUI.GFALL_DTLvorschau
    Friend WithEvents WindowDockingArea4 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow10 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _CTL_AdressenUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_AdressenUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_AdressenUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_AdressenUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_AdressenAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents Adresse_LST_ADsube1 As GUI.Adresse_LST_ADsube
    Friend WithEvents Adresse_LST_ADfadnr1 As GUI.Adresse_LST_ADfadnr
    Friend WithEvents Gfall_vtl_LST_GFVadnr1 As GUI.Gfall_vtl_LST_GFVadnr
    Friend WithEvents Top_status_LST_TSTadnr1 As GUI.Top_status_LST_TSTadnr
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow5 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow6 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow7 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea3 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow8 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Gruppe_mbr_LST_GRMadnr1 As GUI.Gruppe_mbr_LST_GRMadnr
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("683cdb84-3713-453e-af92-bab540f184f0"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("1f725599-2dd1-434b-a9bc-41bcdf750092"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("683cdb84-3713-453e-af92-bab540f184f0"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Adressen))
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("8f3bff0e-c382-4edd-b692-ebc0eaa051be"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("683cdb84-3713-453e-af92-bab540f184f0"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockableControlPane6 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("fa0d029c-9c8c-45d8-b3ad-5838e6f2c1db"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("683cdb84-3713-453e-af92-bab540f184f0"), 0)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockableControlPane7 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("56ef0c38-701c-470e-95aa-72b58d622f70"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("683cdb84-3713-453e-af92-bab540f184f0"), -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockAreaPane3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("4a3c4817-63bd-484d-8e30-892cdc30f12e"))
        Dim DockableControlPane5 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("c4204096-1168-4bbc-96cc-5d8183bdc275"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("4a3c4817-63bd-484d-8e30-892cdc30f12e"), -1)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockableControlPane8 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("0a901569-303b-41a2-b1e2-aa801ae92a78"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("4a3c4817-63bd-484d-8e30-892cdc30f12e"), -1)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockAreaPane4 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("4f12eb46-856b-4538-9e73-b874d3c46416"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("3778b80a-4fee-4797-9ca6-607d397a6de6"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("4f12eb46-856b-4538-9e73-b874d3c46416"), -1)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Gfall_vtl_LST_GFVadnr1 = New GUI.Gfall_vtl_LST_GFVadnr
        Me.Top_status_LST_TSTadnr1 = New GUI.Top_status_LST_TSTadnr
        Me.Gruppe_mbr_LST_GRMadnr1 = New GUI.Gruppe_mbr_LST_GRMadnr
        Me.Dok_top_LST_DTOprojektnr3 = New GUI.Dok_top_LST_DTOprojektnr
        Me.Adresse_LST_ADsube1 = New GUI.Adresse_LST_ADsube
        Me.Adresse_LST_ADfadnr1 = New GUI.Adresse_LST_ADfadnr
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_AdressenUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_AdressenUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_AdressenUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_AdressenUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_AdressenAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow6 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow5 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow7 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow8 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea5 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow9 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.GfalL_DTLvorschau1 = New GUI.GFALL_DTLvorschau
        Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow10 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow6.SuspendLayout()
        Me.DockableWindow5.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        Me.WindowDockingArea5.SuspendLayout()
        Me.DockableWindow9.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.WindowDockingArea4.SuspendLayout()
        Me.DockableWindow10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gfall_vtl_LST_GFVadnr1
        '
        Me.Gfall_vtl_LST_GFVadnr1.AllowDrop = True
        Me.Gfall_vtl_LST_GFVadnr1.AutoScroll = True
        Me.Gfall_vtl_LST_GFVadnr1.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVadnr1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gfall_vtl_LST_GFVadnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVadnr1.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_vtl_LST_GFVadnr1.Name = "Gfall_vtl_LST_GFVadnr1"
        Me.Gfall_vtl_LST_GFVadnr1.Size = New System.Drawing.Size(68, 582)
        Me.Gfall_vtl_LST_GFVadnr1.TabIndex = 10
        '
        'Top_status_LST_TSTadnr1
        '
        Me.Top_status_LST_TSTadnr1.AutoScroll = True
        Me.Top_status_LST_TSTadnr1.BackColor = System.Drawing.Color.White
        Me.Top_status_LST_TSTadnr1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Top_status_LST_TSTadnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Top_status_LST_TSTadnr1.Location = New System.Drawing.Point(0, 18)
        Me.Top_status_LST_TSTadnr1.Name = "Top_status_LST_TSTadnr1"
        Me.Top_status_LST_TSTadnr1.Size = New System.Drawing.Size(64, 582)
        Me.Top_status_LST_TSTadnr1.TabIndex = 12
        '
        'Gruppe_mbr_LST_GRMadnr1
        '
        Me.Gruppe_mbr_LST_GRMadnr1.AutoScroll = True
        Me.Gruppe_mbr_LST_GRMadnr1.BackColor = System.Drawing.Color.White
        Me.Gruppe_mbr_LST_GRMadnr1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gruppe_mbr_LST_GRMadnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gruppe_mbr_LST_GRMadnr1.Location = New System.Drawing.Point(0, 18)
        Me.Gruppe_mbr_LST_GRMadnr1.Name = "Gruppe_mbr_LST_GRMadnr1"
        Me.Gruppe_mbr_LST_GRMadnr1.Size = New System.Drawing.Size(140, 582)
        Me.Gruppe_mbr_LST_GRMadnr1.TabIndex = 14
        '
        'Dok_top_LST_DTOprojektnr3
        '
        Me.Dok_top_LST_DTOprojektnr3.AllowDrop = True
        Me.Dok_top_LST_DTOprojektnr3.AutoScroll = True
        Me.Dok_top_LST_DTOprojektnr3.BackColor = System.Drawing.Color.White
        Me.Dok_top_LST_DTOprojektnr3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dok_top_LST_DTOprojektnr3.Location = New System.Drawing.Point(0, 18)
        Me.Dok_top_LST_DTOprojektnr3.Name = "Dok_top_LST_DTOprojektnr3"
        Me.Dok_top_LST_DTOprojektnr3.Size = New System.Drawing.Size(269, 582)
        Me.Dok_top_LST_DTOprojektnr3.TabIndex = 18
        '
        'Adresse_LST_ADsube1
        '
        Me.Adresse_LST_ADsube1.AutoScroll = True
        Me.Adresse_LST_ADsube1.BackColor = System.Drawing.Color.White
        Me.Adresse_LST_ADsube1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Adresse_LST_ADsube1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Adresse_LST_ADsube1.Location = New System.Drawing.Point(0, 18)
        Me.Adresse_LST_ADsube1.Name = "Adresse_LST_ADsube1"
        Me.Adresse_LST_ADsube1.Size = New System.Drawing.Size(179, 82)
        Me.Adresse_LST_ADsube1.TabIndex = 7
        '
        'Adresse_LST_ADfadnr1
        '
        Me.Adresse_LST_ADfadnr1.AutoScroll = True
        Me.Adresse_LST_ADfadnr1.BackColor = System.Drawing.Color.White
        Me.Adresse_LST_ADfadnr1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Adresse_LST_ADfadnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Adresse_LST_ADfadnr1.Location = New System.Drawing.Point(0, 18)
        Me.Adresse_LST_ADfadnr1.Name = "Adresse_LST_ADfadnr1"
        Me.Adresse_LST_ADfadnr1.Size = New System.Drawing.Size(175, 82)
        Me.Adresse_LST_ADfadnr1.TabIndex = 8
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Slowest
        Me.DockMgr.CompressUnpinnedTabs = False
        Me.DockMgr.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        Me.DockMgr.DefaultPaneSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.DockMgr.DefaultPaneSettings.DoubleClickAction = Infragistics.Win.UltraWinDock.PaneDoubleClickAction.ToggleAutoHide
        DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockAreaPane1.DockedBefore = New System.Guid("4a3c4817-63bd-484d-8e30-892cdc30f12e")
        DockableControlPane1.Control = Me.Gfall_vtl_LST_GFVadnr1
        DockableControlPane1.Key = "GFV"
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(16, 288, 248, 240)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Settings.ShowCaption = Infragistics.Win.DefaultableBoolean.[True]
        DockableControlPane1.Size = New System.Drawing.Size(98, 100)
        DockableControlPane1.Text = "Geschäftsfälle"
        DockableControlPane4.Control = Me.Top_status_LST_TSTadnr1
        DockableControlPane4.Key = "TST"
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(624, 288, 216, 240)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane4.Settings.Appearance = Appearance2
        DockableControlPane4.Settings.ShowCaption = Infragistics.Win.DefaultableBoolean.[True]
        DockableControlPane4.Size = New System.Drawing.Size(92, 100)
        DockableControlPane4.Text = "Verkaufs-/Mietstatus"
        DockableControlPane6.Control = Me.Gruppe_mbr_LST_GRMadnr1
        DockableControlPane6.Key = "GRP"
        DockableControlPane6.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 760, 432)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        DockableControlPane6.Settings.Appearance = Appearance3
        DockableControlPane6.Size = New System.Drawing.Size(205, 100)
        DockableControlPane6.Text = "Gruppen"
        DockableControlPane7.Control = Me.Dok_top_LST_DTOprojektnr3
        DockableControlPane7.Key = "DOK"
        DockableControlPane7.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 760, 432)
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        DockableControlPane7.Settings.Appearance = Appearance4
        DockableControlPane7.Size = New System.Drawing.Size(392, 100)
        DockableControlPane7.Text = "Dokumente"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane4, DockableControlPane6, DockableControlPane7})
        DockAreaPane1.SelectedTabIndex = 3
        DockAreaPane1.Size = New System.Drawing.Size(556, 600)
        DockAreaPane3.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockableControlPane5.Control = Me.Adresse_LST_ADsube1
        DockableControlPane5.Key = "ADR1"
        DockableControlPane5.OriginalControlBounds = New System.Drawing.Rectangle(16, 16, 272, 240)
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        DockableControlPane5.Settings.Appearance = Appearance5
        DockableControlPane5.Size = New System.Drawing.Size(283, 100)
        DockableControlPane5.Text = "Adressen"
        DockableControlPane8.Control = Me.Adresse_LST_ADfadnr1
        DockableControlPane8.Key = "ADR2"
        DockableControlPane8.OriginalControlBounds = New System.Drawing.Rectangle(328, 16, 240, 232)
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        DockableControlPane8.Settings.Appearance = Appearance6
        DockableControlPane8.Size = New System.Drawing.Size(277, 100)
        DockableControlPane8.Text = "Kontaktpersonen"
        DockAreaPane3.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane5, DockableControlPane8})
        DockAreaPane3.SelectedTabIndex = 1
        DockAreaPane3.Size = New System.Drawing.Size(359, 100)
        DockableControlPane2.Control = Me.GfalL_DTLvorschau1
        DockableControlPane2.Key = "PREVIEW"
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 451, 496)
        Appearance7.FontData.BoldAsString = "True"
        DockableControlPane2.Settings.Appearance = Appearance7
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Vorschau"
        DockAreaPane4.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2})
        DockAreaPane4.Size = New System.Drawing.Size(359, 495)
        DockAreaPane4.UnfilledSize = New System.Drawing.Size(100, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane3, DockAreaPane4})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005
        '
        '_CTL_AdressenUnpinnedTabAreaLeft
        '
        Me._CTL_AdressenUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_AdressenUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_AdressenUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_AdressenUnpinnedTabAreaLeft.Name = "_CTL_AdressenUnpinnedTabAreaLeft"
        Me._CTL_AdressenUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_AdressenUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 600)
        Me._CTL_AdressenUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_AdressenUnpinnedTabAreaRight
        '
        Me._CTL_AdressenUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_AdressenUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_AdressenUnpinnedTabAreaRight.Location = New System.Drawing.Point(920, 0)
        Me._CTL_AdressenUnpinnedTabAreaRight.Name = "_CTL_AdressenUnpinnedTabAreaRight"
        Me._CTL_AdressenUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_AdressenUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 600)
        Me._CTL_AdressenUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_AdressenUnpinnedTabAreaTop
        '
        Me._CTL_AdressenUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_AdressenUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_AdressenUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_AdressenUnpinnedTabAreaTop.Name = "_CTL_AdressenUnpinnedTabAreaTop"
        Me._CTL_AdressenUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_AdressenUnpinnedTabAreaTop.Size = New System.Drawing.Size(920, 0)
        Me._CTL_AdressenUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_AdressenUnpinnedTabAreaBottom
        '
        Me._CTL_AdressenUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_AdressenUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_AdressenUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 600)
        Me._CTL_AdressenUnpinnedTabAreaBottom.Name = "_CTL_AdressenUnpinnedTabAreaBottom"
        Me._CTL_AdressenUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_AdressenUnpinnedTabAreaBottom.Size = New System.Drawing.Size(920, 0)
        Me._CTL_AdressenUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_AdressenAutoHideControl
        '
        Me._CTL_AdressenAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_AdressenAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_AdressenAutoHideControl.Name = "_CTL_AdressenAutoHideControl"
        Me._CTL_AdressenAutoHideControl.Owner = Me.DockMgr
        Me._CTL_AdressenAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_AdressenAutoHideControl.TabIndex = 6
        '
        'DockableWindow6
        '
        Me.DockableWindow6.Controls.Add(Me.Gfall_vtl_LST_GFVadnr1)
        Me.DockableWindow6.Location = New System.Drawing.Point(5, 0)
        Me.DockableWindow6.Name = "DockableWindow6"
        Me.DockableWindow6.Owner = Me.DockMgr
        Me.DockableWindow6.Size = New System.Drawing.Size(68, 600)
        Me.DockableWindow6.TabIndex = 20
        '
        'DockableWindow5
        '
        Me.DockableWindow5.Controls.Add(Me.Top_status_LST_TSTadnr1)
        Me.DockableWindow5.Location = New System.Drawing.Point(78, 0)
        Me.DockableWindow5.Name = "DockableWindow5"
        Me.DockableWindow5.Owner = Me.DockMgr
        Me.DockableWindow5.Size = New System.Drawing.Size(64, 600)
        Me.DockableWindow5.TabIndex = 21
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Gruppe_mbr_LST_GRMadnr1)
        Me.DockableWindow3.Location = New System.Drawing.Point(147, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(140, 600)
        Me.DockableWindow3.TabIndex = 22
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Dok_top_LST_DTOprojektnr3)
        Me.DockableWindow2.Location = New System.Drawing.Point(292, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(269, 600)
        Me.DockableWindow2.TabIndex = 23
        '
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.Adresse_LST_ADsube1)
        Me.DockableWindow4.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.DockMgr
        Me.DockableWindow4.Size = New System.Drawing.Size(179, 100)
        Me.DockableWindow4.TabIndex = 24
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Size = New System.Drawing.Size(0, 0)
        Me.DockableWindow1.TabIndex = 6
        '
        'DockableWindow7
        '
        Me.DockableWindow7.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow7.Name = "DockableWindow7"
        Me.DockableWindow7.Size = New System.Drawing.Size(0, 0)
        Me.DockableWindow7.TabIndex = 0
        '
        'DockableWindow8
        '
        Me.DockableWindow8.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow8.Name = "DockableWindow8"
        Me.DockableWindow8.Size = New System.Drawing.Size(0, 0)
        Me.DockableWindow8.TabIndex = 0
        '
        'WindowDockingArea5
        '
        Me.WindowDockingArea5.Controls.Add(Me.DockableWindow5)
        Me.WindowDockingArea5.Controls.Add(Me.DockableWindow6)
        Me.WindowDockingArea5.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea5.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea5.Dock = System.Windows.Forms.DockStyle.Right
        Me.WindowDockingArea5.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea5.Location = New System.Drawing.Point(359, 0)
        Me.WindowDockingArea5.Name = "WindowDockingArea5"
        Me.WindowDockingArea5.Owner = Me.DockMgr
        Me.WindowDockingArea5.Size = New System.Drawing.Size(561, 600)
        Me.WindowDockingArea5.TabIndex = 16
        '
        'DockableWindow9
        '
        Me.DockableWindow9.Controls.Add(Me.Adresse_LST_ADfadnr1)
        Me.DockableWindow9.Location = New System.Drawing.Point(184, 0)
        Me.DockableWindow9.Name = "DockableWindow9"
        Me.DockableWindow9.Owner = Me.DockMgr
        Me.DockableWindow9.Size = New System.Drawing.Size(175, 100)
        Me.DockableWindow9.TabIndex = 25
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow9)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Top
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(359, 105)
        Me.WindowDockingArea1.TabIndex = 17
        '
        'GfalL_DTLvorschau1
        '
        Me.GfalL_DTLvorschau1.Location = New System.Drawing.Point(0, 18)
        Me.GfalL_DTLvorschau1.Name = "GfalL_DTLvorschau1"
        Me.GfalL_DTLvorschau1.Size = New System.Drawing.Size(359, 477)
        Me.GfalL_DTLvorschau1.TabIndex = 18
        '
        'WindowDockingArea4
        '
        Me.WindowDockingArea4.Controls.Add(Me.DockableWindow10)
        Me.WindowDockingArea4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea4.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea4.Location = New System.Drawing.Point(0, 105)
        Me.WindowDockingArea4.Name = "WindowDockingArea4"
        Me.WindowDockingArea4.Owner = Me.DockMgr
        Me.WindowDockingArea4.Size = New System.Drawing.Size(359, 495)
        Me.WindowDockingArea4.TabIndex = 19
        '
        'DockableWindow10
        '
        Me.DockableWindow10.Controls.Add(Me.GfalL_DTLvorschau1)
        Me.DockableWindow10.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow10.Name = "DockableWindow10"
        Me.DockableWindow10.Owner = Me.DockMgr
        Me.DockableWindow10.Size = New System.Drawing.Size(359, 495)
        Me.DockableWindow10.TabIndex = 26
        '
        'CTL_Adressen
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_AdressenAutoHideControl)
        Me.Controls.Add(Me.DockableWindow8)
        Me.Controls.Add(Me.DockableWindow7)
        Me.Controls.Add(Me.DockableWindow1)
        Me.Controls.Add(Me.WindowDockingArea4)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea5)
        Me.Controls.Add(Me._CTL_AdressenUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_AdressenUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_AdressenUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_AdressenUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Adressen"
        Me.Size = New System.Drawing.Size(920, 600)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow6.ResumeLayout(False)
        Me.DockableWindow5.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        Me.WindowDockingArea5.ResumeLayout(False)
        Me.DockableWindow9.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.WindowDockingArea4.ResumeLayout(False)
        Me.DockableWindow10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
