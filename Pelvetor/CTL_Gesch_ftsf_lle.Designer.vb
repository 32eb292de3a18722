<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Geschäftsfälle
   Inherits System.Windows.Forms.UserControl

   'UserControl overrides dispose to clean up the component list.
   <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing Then
         If Not (components Is Nothing) Then
            components.Dispose()
         End If
      End If
      MyBase.Dispose(disposing)
   End Sub
   Friend WithEvents Gfall_LST_GFgfnummer1 As GUI.Gfall_LST_GFgfnummer
   Friend WithEvents Gfall_vtl_LST_GFVgfnummer1 As GUI.Gfall_vtl_LST_GFVgfnummer
   Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
   Friend WithEvents _CTL_GeschäftsfälleUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
   Friend WithEvents _CTL_GeschäftsfälleUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
   Friend WithEvents _CTL_GeschäftsfälleUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
   Friend WithEvents _CTL_GeschäftsfälleUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
   Friend WithEvents _CTL_GeschäftsfälleAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
   Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
   Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
   Private components As System.ComponentModel.IContainer
   Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
   Friend WithEvents GfalL_DTLvorschau1 As GUI.GFALL_DTLvorschau
   Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
   Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow

   'Hinweis: Die folgende Prozedur wird vom Windows Form-Designer benötigt.
   'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
   'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
   <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container()
      Dim DockableGroupPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("f8933bb9-589b-411a-9dd5-2e775566a9f5"))
      Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("39052967-40bc-4c6d-921f-b3301ce41ca9"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("f8933bb9-589b-411a-9dd5-2e775566a9f5"), -1)
      Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Geschäftsfälle))
      Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("782cdd2f-0b4b-49f6-8e79-bf89d8dd5bc1"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("f8933bb9-589b-411a-9dd5-2e775566a9f5"), -1)
      Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("0abd30e7-aa66-4a89-a814-06157484976e"))
      Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("6ac97f5b-8b25-4b2b-ac9a-074f4cac3207"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("0abd30e7-aa66-4a89-a814-06157484976e"), -1)
      Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Me.Gfall_LST_GFgfnummer1 = New GUI.Gfall_LST_GFgfnummer()
      Me.Gfall_vtl_LST_GFVgfnummer1 = New GUI.Gfall_vtl_LST_GFVgfnummer()
      Me.GfalL_DTLvorschau1 = New GUI.GFALL_DTLvorschau()
      Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
      Me._CTL_GeschäftsfälleUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
      Me._CTL_GeschäftsfälleUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
      Me._CTL_GeschäftsfälleUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
      Me._CTL_GeschäftsfälleUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
      Me._CTL_GeschäftsfälleAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
      Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
      Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
      Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
      Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
      Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
      CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.DockableWindow1.SuspendLayout()
      Me.DockableWindow2.SuspendLayout()
      Me.WindowDockingArea2.SuspendLayout()
      Me.WindowDockingArea1.SuspendLayout()
      Me.DockableWindow3.SuspendLayout()
      Me.SuspendLayout()
      '
      'Gfall_LST_GFgfnummer1
      '
      Me.Gfall_LST_GFgfnummer1.AllowDrop = True
      Me.Gfall_LST_GFgfnummer1.AutoScroll = True
      Me.Gfall_LST_GFgfnummer1.BackColor = System.Drawing.Color.White
      Me.Gfall_LST_GFgfnummer1.Font = New System.Drawing.Font("Verdana", 8.0!)
      Me.Gfall_LST_GFgfnummer1.Location = New System.Drawing.Point(0, 18)
      Me.Gfall_LST_GFgfnummer1.Name = "Gfall_LST_GFgfnummer1"
      Me.Gfall_LST_GFgfnummer1.Size = New System.Drawing.Size(314, 188)
      Me.Gfall_LST_GFgfnummer1.TabIndex = 1
      '
      'Gfall_vtl_LST_GFVgfnummer1
      '
      Me.Gfall_vtl_LST_GFVgfnummer1.AutoScroll = True
      Me.Gfall_vtl_LST_GFVgfnummer1.BackColor = System.Drawing.Color.White
      Me.Gfall_vtl_LST_GFVgfnummer1.Font = New System.Drawing.Font("Verdana", 8.0!)
      Me.Gfall_vtl_LST_GFVgfnummer1.Location = New System.Drawing.Point(0, 18)
      Me.Gfall_vtl_LST_GFVgfnummer1.Name = "Gfall_vtl_LST_GFVgfnummer1"
      Me.Gfall_vtl_LST_GFVgfnummer1.Size = New System.Drawing.Size(393, 188)
      Me.Gfall_vtl_LST_GFVgfnummer1.TabIndex = 2
      '
      'GfalL_DTLvorschau1
      '
      Me.GfalL_DTLvorschau1.Location = New System.Drawing.Point(0, 18)
      Me.GfalL_DTLvorschau1.Name = "GfalL_DTLvorschau1"
      Me.GfalL_DTLvorschau1.Size = New System.Drawing.Size(712, 267)
      Me.GfalL_DTLvorschau1.TabIndex = 9
      '
      'DockMgr
      '
      Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
      Me.DockMgr.CompressUnpinnedTabs = False
      DockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
      DockableGroupPane1.DockedBefore = New System.Guid("0abd30e7-aa66-4a89-a814-06157484976e")
      DockableControlPane1.Control = Me.Gfall_LST_GFgfnummer1
      DockableControlPane1.Key = "GF"
      DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(32, 24, 320, 256)
      Appearance1.FontData.BoldAsString = "True"
      Appearance1.FontData.Name = "Verdana"
      Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
      DockableControlPane1.Settings.Appearance = Appearance1
      DockableControlPane1.Size = New System.Drawing.Size(202, 496)
      DockableControlPane1.Text = "Geschäftsfälle"
      DockableControlPane2.Control = Me.Gfall_vtl_LST_GFVgfnummer1
      DockableControlPane2.Key = "VTL"
      DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(176, 88, 352, 304)
      Appearance2.FontData.BoldAsString = "True"
      Appearance2.FontData.Name = "Verdana"
      Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
      DockableControlPane2.Settings.Appearance = Appearance2
      DockableControlPane2.Size = New System.Drawing.Size(254, 100)
      DockableControlPane2.Text = "Verteiler"
      DockableGroupPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2})
      DockableGroupPane1.SelectedTabIndex = 1
      DockableGroupPane1.Size = New System.Drawing.Size(712, 206)
      DockableControlPane3.Control = Me.GfalL_DTLvorschau1
      DockableControlPane3.Key = "PREVIEW"
      DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 451, 496)
      Appearance3.FontData.BoldAsString = "True"
      Appearance3.FontData.Name = "Verdana"
      DockableControlPane3.Settings.Appearance = Appearance3
      DockableControlPane3.Size = New System.Drawing.Size(100, 100)
      DockableControlPane3.Text = "Vorschau"
      DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane3})
      DockAreaPane1.Size = New System.Drawing.Size(712, 285)
      DockAreaPane1.UnfilledSize = New System.Drawing.Size(100, 100)
      Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockableGroupPane1, DockAreaPane1})
      Me.DockMgr.HostControl = Me
      Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
      Me.DockMgr.ShowCloseButton = False
      Me.DockMgr.ShowDisabledButtons = False
      '
      '_CTL_GeschäftsfälleUnpinnedTabAreaLeft
      '
      Me._CTL_GeschäftsfälleUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
      Me._CTL_GeschäftsfälleUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me._CTL_GeschäftsfälleUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
      Me._CTL_GeschäftsfälleUnpinnedTabAreaLeft.Name = "_CTL_GeschäftsfälleUnpinnedTabAreaLeft"
      Me._CTL_GeschäftsfälleUnpinnedTabAreaLeft.Owner = Me.DockMgr
      Me._CTL_GeschäftsfälleUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 496)
      Me._CTL_GeschäftsfälleUnpinnedTabAreaLeft.TabIndex = 2
      '
      '_CTL_GeschäftsfälleUnpinnedTabAreaRight
      '
      Me._CTL_GeschäftsfälleUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
      Me._CTL_GeschäftsfälleUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me._CTL_GeschäftsfälleUnpinnedTabAreaRight.Location = New System.Drawing.Point(712, 0)
      Me._CTL_GeschäftsfälleUnpinnedTabAreaRight.Name = "_CTL_GeschäftsfälleUnpinnedTabAreaRight"
      Me._CTL_GeschäftsfälleUnpinnedTabAreaRight.Owner = Me.DockMgr
      Me._CTL_GeschäftsfälleUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 496)
      Me._CTL_GeschäftsfälleUnpinnedTabAreaRight.TabIndex = 3
      '
      '_CTL_GeschäftsfälleUnpinnedTabAreaTop
      '
      Me._CTL_GeschäftsfälleUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
      Me._CTL_GeschäftsfälleUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me._CTL_GeschäftsfälleUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
      Me._CTL_GeschäftsfälleUnpinnedTabAreaTop.Name = "_CTL_GeschäftsfälleUnpinnedTabAreaTop"
      Me._CTL_GeschäftsfälleUnpinnedTabAreaTop.Owner = Me.DockMgr
      Me._CTL_GeschäftsfälleUnpinnedTabAreaTop.Size = New System.Drawing.Size(712, 0)
      Me._CTL_GeschäftsfälleUnpinnedTabAreaTop.TabIndex = 4
      '
      '_CTL_GeschäftsfälleUnpinnedTabAreaBottom
      '
      Me._CTL_GeschäftsfälleUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
      Me._CTL_GeschäftsfälleUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me._CTL_GeschäftsfälleUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 496)
      Me._CTL_GeschäftsfälleUnpinnedTabAreaBottom.Name = "_CTL_GeschäftsfälleUnpinnedTabAreaBottom"
      Me._CTL_GeschäftsfälleUnpinnedTabAreaBottom.Owner = Me.DockMgr
      Me._CTL_GeschäftsfälleUnpinnedTabAreaBottom.Size = New System.Drawing.Size(712, 0)
      Me._CTL_GeschäftsfälleUnpinnedTabAreaBottom.TabIndex = 5
      '
      '_CTL_GeschäftsfälleAutoHideControl
      '
      Me._CTL_GeschäftsfälleAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me._CTL_GeschäftsfälleAutoHideControl.Location = New System.Drawing.Point(0, 0)
      Me._CTL_GeschäftsfälleAutoHideControl.Name = "_CTL_GeschäftsfälleAutoHideControl"
      Me._CTL_GeschäftsfälleAutoHideControl.Owner = Me.DockMgr
      Me._CTL_GeschäftsfälleAutoHideControl.Size = New System.Drawing.Size(0, 0)
      Me._CTL_GeschäftsfälleAutoHideControl.TabIndex = 6
      '
      'DockableWindow1
      '
      Me.DockableWindow1.Controls.Add(Me.Gfall_LST_GFgfnummer1)
      Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
      Me.DockableWindow1.Name = "DockableWindow1"
      Me.DockableWindow1.Owner = Me.DockMgr
      Me.DockableWindow1.Size = New System.Drawing.Size(314, 206)
      Me.DockableWindow1.TabIndex = 11
      '
      'DockableWindow2
      '
      Me.DockableWindow2.Controls.Add(Me.Gfall_vtl_LST_GFVgfnummer1)
      Me.DockableWindow2.Location = New System.Drawing.Point(319, 0)
      Me.DockableWindow2.Name = "DockableWindow2"
      Me.DockableWindow2.Owner = Me.DockMgr
      Me.DockableWindow2.Size = New System.Drawing.Size(393, 206)
      Me.DockableWindow2.TabIndex = 12
      '
      'WindowDockingArea2
      '
      Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
      Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
      Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Top
      Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
      Me.WindowDockingArea2.Name = "WindowDockingArea2"
      Me.WindowDockingArea2.Owner = Me.DockMgr
      Me.WindowDockingArea2.Size = New System.Drawing.Size(712, 211)
      Me.WindowDockingArea2.TabIndex = 8
      '
      'WindowDockingArea1
      '
      Me.WindowDockingArea1.Controls.Add(Me.DockableWindow3)
      Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 211)
      Me.WindowDockingArea1.Name = "WindowDockingArea1"
      Me.WindowDockingArea1.Owner = Me.DockMgr
      Me.WindowDockingArea1.Size = New System.Drawing.Size(712, 285)
      Me.WindowDockingArea1.TabIndex = 10
      '
      'DockableWindow3
      '
      Me.DockableWindow3.Controls.Add(Me.GfalL_DTLvorschau1)
      Me.DockableWindow3.Location = New System.Drawing.Point(0, 0)
      Me.DockableWindow3.Name = "DockableWindow3"
      Me.DockableWindow3.Owner = Me.DockMgr
      Me.DockableWindow3.Size = New System.Drawing.Size(712, 285)
      Me.DockableWindow3.TabIndex = 13
      '
      'CTL_Geschäftsfälle
      '
      Me.Controls.Add(Me._CTL_GeschäftsfälleAutoHideControl)
      Me.Controls.Add(Me.WindowDockingArea1)
      Me.Controls.Add(Me.WindowDockingArea2)
      Me.Controls.Add(Me._CTL_GeschäftsfälleUnpinnedTabAreaTop)
      Me.Controls.Add(Me._CTL_GeschäftsfälleUnpinnedTabAreaBottom)
      Me.Controls.Add(Me._CTL_GeschäftsfälleUnpinnedTabAreaLeft)
      Me.Controls.Add(Me._CTL_GeschäftsfälleUnpinnedTabAreaRight)
      Me.Name = "CTL_Geschäftsfälle"
      Me.Size = New System.Drawing.Size(712, 496)
      CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
      Me.DockableWindow1.ResumeLayout(False)
      Me.DockableWindow2.ResumeLayout(False)
      Me.WindowDockingArea2.ResumeLayout(False)
      Me.WindowDockingArea1.ResumeLayout(False)
      Me.DockableWindow3.ResumeLayout(False)
      Me.ResumeLayout(False)

   End Sub

End Class
