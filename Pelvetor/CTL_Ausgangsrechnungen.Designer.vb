<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Ausgangsrechnungen
    Inherits System.Windows.Forms.UserControl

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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_AusgangsrechnungenUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_AusgangsrechnungenUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_AusgangsrechnungenUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_AusgangsrechnungenUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_AusgangsrechnungenAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents Ar_LST_ARKarechnungsnr1 As GUI.Ar_LST_ARKarechnungsnr
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Zahlung_LST_ZLGarechnungsnr1 As GUI.Zahlung_LST_ZLGarechnungsnr
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents AR_LST_FIBU1 As GUI.AR_LST_FIBU
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockableGroupPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("02e5dcb3-1709-4a27-9d7d-c514195f3cc4"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("b10e69d8-a618-45a2-9b39-a4101b35317c"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("02e5dcb3-1709-4a27-9d7d-c514195f3cc4"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Ausgangsrechnungen))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("fd8f0c1a-764f-4db6-8eea-47d98322d4b1"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("02e5dcb3-1709-4a27-9d7d-c514195f3cc4"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("ab0b18d1-3f92-4020-a5f4-b2fcea7eb4a8"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("02e5dcb3-1709-4a27-9d7d-c514195f3cc4"), -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Ar_LST_ARKarechnungsnr1 = New GUI.Ar_LST_ARKarechnungsnr
        Me.Zahlung_LST_ZLGarechnungsnr1 = New GUI.Zahlung_LST_ZLGarechnungsnr
        Me.AR_LST_FIBU1 = New GUI.AR_LST_FIBU
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_AusgangsrechnungenAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ar_LST_ARKarechnungsnr1
        '
        Me.Ar_LST_ARKarechnungsnr1.AutoScroll = True
        Me.Ar_LST_ARKarechnungsnr1.BackColor = System.Drawing.Color.White
        Me.Ar_LST_ARKarechnungsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Ar_LST_ARKarechnungsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Ar_LST_ARKarechnungsnr1.Name = "Ar_LST_ARKarechnungsnr1"
        Me.Ar_LST_ARKarechnungsnr1.Size = New System.Drawing.Size(180, 470)
        Me.Ar_LST_ARKarechnungsnr1.TabIndex = 8
        '
        'Zahlung_LST_ZLGarechnungsnr1
        '
        Me.Zahlung_LST_ZLGarechnungsnr1.AutoScroll = True
        Me.Zahlung_LST_ZLGarechnungsnr1.BackColor = System.Drawing.Color.White
        Me.Zahlung_LST_ZLGarechnungsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Zahlung_LST_ZLGarechnungsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Zahlung_LST_ZLGarechnungsnr1.Name = "Zahlung_LST_ZLGarechnungsnr1"
        Me.Zahlung_LST_ZLGarechnungsnr1.Size = New System.Drawing.Size(177, 470)
        Me.Zahlung_LST_ZLGarechnungsnr1.TabIndex = 10
        '
        'AR_LST_FIBU1
        '
        Me.AR_LST_FIBU1.AutoScroll = True
        Me.AR_LST_FIBU1.BackColor = System.Drawing.Color.White
        Me.AR_LST_FIBU1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.AR_LST_FIBU1.Location = New System.Drawing.Point(0, 18)
        Me.AR_LST_FIBU1.Name = "AR_LST_FIBU1"
        Me.AR_LST_FIBU1.Size = New System.Drawing.Size(353, 470)
        Me.AR_LST_FIBU1.TabIndex = 10
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
        DockableControlPane1.Control = Me.Ar_LST_ARKarechnungsnr1
        DockableControlPane1.Key = "AR"
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(112, 32, 488, 368)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Ausgangsrechnungen"
        DockableControlPane2.Control = Me.Zahlung_LST_ZLGarechnungsnr1
        DockableControlPane2.Key = "ZLG"
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 760, 432)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(99, 100)
        DockableControlPane2.Text = "Zahlungen"
        DockableControlPane3.Control = Me.AR_LST_FIBU1
        DockableControlPane3.Key = "FIBU"
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 944, 432)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        DockableControlPane3.Settings.Appearance = Appearance3
        DockableControlPane3.Size = New System.Drawing.Size(197, 100)
        DockableControlPane3.Text = "Bearbeitung / Freigabe FIBU"
        DockableGroupPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2, DockableControlPane3})
        DockableGroupPane1.SelectedTabIndex = 2
        DockableGroupPane1.Size = New System.Drawing.Size(720, 488)
        DockableGroupPane1.UnfilledSize = New System.Drawing.Size(720, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockableGroupPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        '_CTL_AusgangsrechnungenUnpinnedTabAreaLeft
        '
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaLeft.Name = "_CTL_AusgangsrechnungenUnpinnedTabAreaLeft"
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 488)
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaLeft.TabIndex = 3
        '
        '_CTL_AusgangsrechnungenUnpinnedTabAreaRight
        '
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaRight.Location = New System.Drawing.Point(720, 0)
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaRight.Name = "_CTL_AusgangsrechnungenUnpinnedTabAreaRight"
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 488)
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaRight.TabIndex = 4
        '
        '_CTL_AusgangsrechnungenUnpinnedTabAreaTop
        '
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaTop.Name = "_CTL_AusgangsrechnungenUnpinnedTabAreaTop"
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaTop.Size = New System.Drawing.Size(720, 0)
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaTop.TabIndex = 5
        '
        '_CTL_AusgangsrechnungenUnpinnedTabAreaBottom
        '
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 488)
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaBottom.Name = "_CTL_AusgangsrechnungenUnpinnedTabAreaBottom"
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaBottom.Size = New System.Drawing.Size(720, 0)
        Me._CTL_AusgangsrechnungenUnpinnedTabAreaBottom.TabIndex = 6
        '
        '_CTL_AusgangsrechnungenAutoHideControl
        '
        Me._CTL_AusgangsrechnungenAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_AusgangsrechnungenAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_AusgangsrechnungenAutoHideControl.Name = "_CTL_AusgangsrechnungenAutoHideControl"
        Me._CTL_AusgangsrechnungenAutoHideControl.Owner = Me.DockMgr
        Me._CTL_AusgangsrechnungenAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_AusgangsrechnungenAutoHideControl.TabIndex = 7
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(720, 488)
        Me.WindowDockingArea1.TabIndex = 9
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.AR_LST_FIBU1)
        Me.DockableWindow2.Location = New System.Drawing.Point(367, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(353, 488)
        Me.DockableWindow2.TabIndex = 12
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Zahlung_LST_ZLGarechnungsnr1)
        Me.DockableWindow1.Location = New System.Drawing.Point(185, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(177, 488)
        Me.DockableWindow1.TabIndex = 11
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Ar_LST_ARKarechnungsnr1)
        Me.DockableWindow3.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(180, 488)
        Me.DockableWindow3.TabIndex = 10
        '
        'CTL_Ausgangsrechnungen
        '
        Me.Controls.Add(Me._CTL_AusgangsrechnungenAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_AusgangsrechnungenUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_AusgangsrechnungenUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_AusgangsrechnungenUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_AusgangsrechnungenUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Ausgangsrechnungen"
        Me.Size = New System.Drawing.Size(720, 488)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
