Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Geschäftsfall_V
#Region " Component Designer generated code "

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Komponenten-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem Aufruf von InitializeComponent() hinzu.
        AddHandler Me.Gfall_vorlage_LST_GVLgfvorlagenr1.Gfall_vorlage_LST_GVLgfvorlagenr_Click, AddressOf Me.Gfall_vorlage__LST_GVLgfvorlagenr_Click
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Gfall_vorlage_LST_GVLgfvorlagenr1 As GUI.Gfall_vorlage_LST_GVLgfvorlagenr
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_Geschäftsfall_VUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Geschäftsfall_VUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Geschäftsfall_VUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Geschäftsfall_VUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Geschäftsfall_VAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Dock5_DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("5f40217a-522d-4adb-9107-22e97405f8df"))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Dock5_DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("3985e259-9f1b-43ac-9ac4-7ebeb4cd5ea2"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("5f40217a-522d-4adb-9107-22e97405f8df"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Geschäftsfall_V))
        Me.Gfall_vorlage_LST_GVLgfvorlagenr1 = New GUI.Gfall_vorlage_LST_GVLgfvorlagenr
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_Geschäftsfall_VAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gfall_vorlage_LST_GVLgfvorlagenr1
        '
        Me.Gfall_vorlage_LST_GVLgfvorlagenr1.AutoScroll = True
        Me.Gfall_vorlage_LST_GVLgfvorlagenr1.BackColor = System.Drawing.Color.White
        Me.Gfall_vorlage_LST_GVLgfvorlagenr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vorlage_LST_GVLgfvorlagenr1.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_vorlage_LST_GVLgfvorlagenr1.Name = "Gfall_vorlage_LST_GVLgfvorlagenr1"
        Me.Gfall_vorlage_LST_GVLgfvorlagenr1.Size = New System.Drawing.Size(632, 470)
        Me.Gfall_vorlage_LST_GVLgfvorlagenr1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
        Me.DockMgr.CompressUnpinnedTabs = False
        Appearance1.FontData.Name = "Verdana"
        Dock5_DockAreaPane1.DefaultPaneSettings.Appearance = Appearance1
        Dock5_DockableControlPane1.Control = Me.Gfall_vorlage_LST_GVLgfvorlagenr1
        Dock5_DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(16, 16, 272, 248)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Verdana"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Dock5_DockableControlPane1.Settings.Appearance = Appearance2
        Dock5_DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        Dock5_DockableControlPane1.Text = "Geschäftsfall-Vorlagen"
        Dock5_DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {Dock5_DockableControlPane1})
        Dock5_DockAreaPane1.Size = New System.Drawing.Size(632, 488)
        Dock5_DockAreaPane1.UnfilledSize = New System.Drawing.Size(632, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {Dock5_DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.OverlappedTabs
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.OutlookGroup
        '
        '_CTL_Geschäftsfall_VUnpinnedTabAreaLeft
        '
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaLeft.Name = "_CTL_Geschäftsfall_VUnpinnedTabAreaLeft"
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 488)
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_Geschäftsfall_VUnpinnedTabAreaRight
        '
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaRight.Location = New System.Drawing.Point(632, 0)
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaRight.Name = "_CTL_Geschäftsfall_VUnpinnedTabAreaRight"
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 488)
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_Geschäftsfall_VUnpinnedTabAreaTop
        '
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaTop.Name = "_CTL_Geschäftsfall_VUnpinnedTabAreaTop"
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaTop.Size = New System.Drawing.Size(632, 0)
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_Geschäftsfall_VUnpinnedTabAreaBottom
        '
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 488)
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaBottom.Name = "_CTL_Geschäftsfall_VUnpinnedTabAreaBottom"
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaBottom.Size = New System.Drawing.Size(632, 0)
        Me._CTL_Geschäftsfall_VUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_Geschäftsfall_VAutoHideControl
        '
        Me._CTL_Geschäftsfall_VAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_Geschäftsfall_VAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_Geschäftsfall_VAutoHideControl.Name = "_CTL_Geschäftsfall_VAutoHideControl"
        Me._CTL_Geschäftsfall_VAutoHideControl.Owner = Me.DockMgr
        Me._CTL_Geschäftsfall_VAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_Geschäftsfall_VAutoHideControl.TabIndex = 6
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Gfall_vorlage_LST_GVLgfvorlagenr1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(632, 488)
        Me.DockableWindow1.TabIndex = 8
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(632, 488)
        Me.WindowDockingArea1.TabIndex = 7
        '
        'CTL_Geschäftsfall_V
        '
        Me.Controls.Add(Me._CTL_Geschäftsfall_VAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_Geschäftsfall_VUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_Geschäftsfall_VUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_Geschäftsfall_VUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_Geschäftsfall_VUnpinnedTabAreaRight)
        Me.Name = "CTL_Geschäftsfall_V"
        Me.Size = New System.Drawing.Size(632, 488)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
