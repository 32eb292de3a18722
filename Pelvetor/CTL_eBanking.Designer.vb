<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_eBanking
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing as Boolean)
        If disposing Then
            If not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
  Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
  Friend WithEvents _CTL_eBankingUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
	Friend WithEvents _CTL_eBankingUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
	Friend WithEvents _CTL_eBankingUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
	Friend WithEvents _CTL_eBankingUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
	Friend WithEvents _CTL_eBankingAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
	Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
	Friend WithEvents Er_LST_ELBA1 As GUI.Er_LST_ELBA
  Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
  Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("2a8ea2fc-8136-45cd-ad4f-8f9c1d0ada07"))
    Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("861b08f3-ee7f-4534-92c6-82d43956cfcd"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("2a8ea2fc-8136-45cd-ad4f-8f9c1d0ada07"), -1)
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CTL_eBanking))
    Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
    Me._CTL_eBankingUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Me._CTL_eBankingUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Me._CTL_eBankingUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Me._CTL_eBankingUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Me._CTL_eBankingAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
    Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
    Me.Er_LST_ELBA1 = New GUI.Er_LST_ELBA
    Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
    Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
    CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
    Me._CTL_eBankingAutoHideControl.SuspendLayout()
    Me.WindowDockingArea1.SuspendLayout()
    Me.DockableWindow2.SuspendLayout()
    Me.SuspendLayout()
    '
    'DockMgr
    '
    Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
    Me.DockMgr.CompressUnpinnedTabs = False
    DockableControlPane1.Control = Me.Er_LST_ELBA1
    DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(88, 40, 424, 296)
    Appearance1.FontData.BoldAsString = "True"
    Appearance1.Image = resources.GetObject("Appearance1.Image")
    DockableControlPane1.Settings.Appearance = Appearance1
    DockableControlPane1.Size = New System.Drawing.Size(100, 100)
    DockableControlPane1.Text = "Zahlungen | eBanking"
    DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
    DockAreaPane1.Size = New System.Drawing.Size(744, 336)
    DockAreaPane1.UnfilledSize = New System.Drawing.Size(100, 100)
    Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
    Me.DockMgr.HostControl = Me
    Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.SideBySide
    Me.DockMgr.ShowCloseButton = False
    Me.DockMgr.ShowDisabledButtons = False
    Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.IE
    '
    '_CTL_eBankingUnpinnedTabAreaLeft
    '
    Me._CTL_eBankingUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me._CTL_eBankingUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
    Me._CTL_eBankingUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
    Me._CTL_eBankingUnpinnedTabAreaLeft.Name = "_CTL_eBankingUnpinnedTabAreaLeft"
    Me._CTL_eBankingUnpinnedTabAreaLeft.Owner = Me.DockMgr
    Me._CTL_eBankingUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 336)
    Me._CTL_eBankingUnpinnedTabAreaLeft.TabIndex = 1
    '
    '_CTL_eBankingUnpinnedTabAreaRight
    '
    Me._CTL_eBankingUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
    Me._CTL_eBankingUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
    Me._CTL_eBankingUnpinnedTabAreaRight.Location = New System.Drawing.Point(744, 0)
    Me._CTL_eBankingUnpinnedTabAreaRight.Name = "_CTL_eBankingUnpinnedTabAreaRight"
    Me._CTL_eBankingUnpinnedTabAreaRight.Owner = Me.DockMgr
    Me._CTL_eBankingUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 336)
    Me._CTL_eBankingUnpinnedTabAreaRight.TabIndex = 2
    '
    '_CTL_eBankingUnpinnedTabAreaTop
    '
    Me._CTL_eBankingUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
    Me._CTL_eBankingUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
    Me._CTL_eBankingUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
    Me._CTL_eBankingUnpinnedTabAreaTop.Name = "_CTL_eBankingUnpinnedTabAreaTop"
    Me._CTL_eBankingUnpinnedTabAreaTop.Owner = Me.DockMgr
    Me._CTL_eBankingUnpinnedTabAreaTop.Size = New System.Drawing.Size(744, 0)
    Me._CTL_eBankingUnpinnedTabAreaTop.TabIndex = 3
    '
    '_CTL_eBankingUnpinnedTabAreaBottom
    '
    Me._CTL_eBankingUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me._CTL_eBankingUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
    Me._CTL_eBankingUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 336)
    Me._CTL_eBankingUnpinnedTabAreaBottom.Name = "_CTL_eBankingUnpinnedTabAreaBottom"
    Me._CTL_eBankingUnpinnedTabAreaBottom.Owner = Me.DockMgr
    Me._CTL_eBankingUnpinnedTabAreaBottom.Size = New System.Drawing.Size(744, 0)
    Me._CTL_eBankingUnpinnedTabAreaBottom.TabIndex = 4
    '
    '_CTL_eBankingAutoHideControl
    '
    Me._CTL_eBankingAutoHideControl.Controls.Add(Me.DockableWindow1)
    Me._CTL_eBankingAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
    Me._CTL_eBankingAutoHideControl.Location = New System.Drawing.Point(0, 0)
    Me._CTL_eBankingAutoHideControl.Name = "_CTL_eBankingAutoHideControl"
    Me._CTL_eBankingAutoHideControl.Owner = Me.DockMgr
    Me._CTL_eBankingAutoHideControl.TabIndex = 5
    '
    'DockableWindow1
    '
    Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
    Me.DockableWindow1.Name = "DockableWindow1"
    Me.DockableWindow1.Owner = Me.DockMgr
    Me.DockableWindow1.Size = New System.Drawing.Size(744, 336)
    Me.DockableWindow1.TabIndex = 0
    '
    'Er_LST_ELBA1
    '
    Me.Er_LST_ELBA1.AutoScroll = True
    Me.Er_LST_ELBA1.BackColor = System.Drawing.Color.White
    Me.Er_LST_ELBA1.Font = New System.Drawing.Font("Verdana", 8.0!)
    Me.Er_LST_ELBA1.Location = New System.Drawing.Point(0, 18)
    Me.Er_LST_ELBA1.Name = "Er_LST_ELBA1"
    Me.Er_LST_ELBA1.Size = New System.Drawing.Size(744, 318)
    Me.Er_LST_ELBA1.TabIndex = 6
    '
    'WindowDockingArea1
    '
    Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
    Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
    Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
    Me.WindowDockingArea1.Name = "WindowDockingArea1"
    Me.WindowDockingArea1.Owner = Me.DockMgr
    Me.WindowDockingArea1.Size = New System.Drawing.Size(744, 336)
    Me.WindowDockingArea1.TabIndex = 7
    '
    'DockableWindow2
    '
    Me.DockableWindow2.Controls.Add(Me.Er_LST_ELBA1)
    Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
    Me.DockableWindow2.Name = "DockableWindow2"
    Me.DockableWindow2.Owner = Me.DockMgr
    Me.DockableWindow2.Size = New System.Drawing.Size(744, 336)
    Me.DockableWindow2.TabIndex = 0
    '
    'CTL_eBanking
    '
    Me.BackColor = System.Drawing.Color.White
    Me.Controls.Add(Me._CTL_eBankingAutoHideControl)
    Me.Controls.Add(Me.WindowDockingArea1)
    Me.Controls.Add(Me._CTL_eBankingUnpinnedTabAreaTop)
    Me.Controls.Add(Me._CTL_eBankingUnpinnedTabAreaBottom)
    Me.Controls.Add(Me._CTL_eBankingUnpinnedTabAreaLeft)
    Me.Controls.Add(Me._CTL_eBankingUnpinnedTabAreaRight)
    Me.Font = New System.Drawing.Font("Verdana", 8.0!)
    Me.Name = "CTL_eBanking"
    Me.Size = New System.Drawing.Size(744, 336)
    CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
    Me._CTL_eBankingAutoHideControl.ResumeLayout(False)
    Me.WindowDockingArea1.ResumeLayout(False)
    Me.DockableWindow2.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
