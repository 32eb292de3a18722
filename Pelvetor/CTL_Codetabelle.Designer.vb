<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Codetabelle
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(1, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("cab92b30-0108-41ca-9de9-4c71b0a13b10"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("becc3c18-abbe-4f6d-9243-4d95167c0944"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("cab92b30-0108-41ca-9de9-4c71b0a13b10"), 0)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Codetabelle))
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(4, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("15c91b77-c213-4054-b9c6-fdc862b46f56"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("d690ba1d-47ac-42f4-a940-acf5c102b755"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("15c91b77-c213-4054-b9c6-fdc862b46f56"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Code_pos_LST_CTPcodename1 = New GUI.Code_pos_LST_CTPcodename()
        Me.Code_LST_CTKcodename1 = New GUI.Code_LST_CTKcodename()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_CodetabelleUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_CodetabelleUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_CodetabelleUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_CodetabelleUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_CodetabelleAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Code_pos_LST_CTPcodename1
        '
        Me.Code_pos_LST_CTPcodename1.AutoScroll = True
        Me.Code_pos_LST_CTPcodename1.BackColor = System.Drawing.Color.White
        Me.Code_pos_LST_CTPcodename1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Code_pos_LST_CTPcodename1.Location = New System.Drawing.Point(0, 18)
        Me.Code_pos_LST_CTPcodename1.Name = "Code_pos_LST_CTPcodename1"
        Me.Code_pos_LST_CTPcodename1.Size = New System.Drawing.Size(448, 622)
        Me.Code_pos_LST_CTPcodename1.TabIndex = 2
        '
        'Code_LST_CTKcodename1
        '
        Me.Code_LST_CTKcodename1.AutoScroll = True
        Me.Code_LST_CTKcodename1.BackColor = System.Drawing.Color.White
        Me.Code_LST_CTKcodename1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Code_LST_CTKcodename1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Code_LST_CTKcodename1.Location = New System.Drawing.Point(0, 18)
        Me.Code_LST_CTKcodename1.Name = "Code_LST_CTKcodename1"
        Me.Code_LST_CTKcodename1.Size = New System.Drawing.Size(443, 622)
        Me.Code_LST_CTKcodename1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = CType(10, Infragistics.Win.UltraWinDock.AnimationSpeed)
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Code_pos_LST_CTPcodename1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(392, 280, 296, 256)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Codes"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(448, 640)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(896, 100)
        DockableControlPane2.Control = Me.Code_LST_CTKcodename1
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(72, 72, 296, 256)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Codearten"
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2})
        DockAreaPane2.Size = New System.Drawing.Size(0, 640)
        DockAreaPane2.UnfilledSize = New System.Drawing.Size(896, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        '
        '_CTL_CodetabelleUnpinnedTabAreaLeft
        '
        Me._CTL_CodetabelleUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_CodetabelleUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_CodetabelleUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_CodetabelleUnpinnedTabAreaLeft.Name = "_CTL_CodetabelleUnpinnedTabAreaLeft"
        Me._CTL_CodetabelleUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_CodetabelleUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 640)
        Me._CTL_CodetabelleUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_CodetabelleUnpinnedTabAreaRight
        '
        Me._CTL_CodetabelleUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_CodetabelleUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_CodetabelleUnpinnedTabAreaRight.Location = New System.Drawing.Point(896, 0)
        Me._CTL_CodetabelleUnpinnedTabAreaRight.Name = "_CTL_CodetabelleUnpinnedTabAreaRight"
        Me._CTL_CodetabelleUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_CodetabelleUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 640)
        Me._CTL_CodetabelleUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_CodetabelleUnpinnedTabAreaTop
        '
        Me._CTL_CodetabelleUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_CodetabelleUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_CodetabelleUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_CodetabelleUnpinnedTabAreaTop.Name = "_CTL_CodetabelleUnpinnedTabAreaTop"
        Me._CTL_CodetabelleUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_CodetabelleUnpinnedTabAreaTop.Size = New System.Drawing.Size(896, 0)
        Me._CTL_CodetabelleUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_CodetabelleUnpinnedTabAreaBottom
        '
        Me._CTL_CodetabelleUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_CodetabelleUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_CodetabelleUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 640)
        Me._CTL_CodetabelleUnpinnedTabAreaBottom.Name = "_CTL_CodetabelleUnpinnedTabAreaBottom"
        Me._CTL_CodetabelleUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_CodetabelleUnpinnedTabAreaBottom.Size = New System.Drawing.Size(896, 0)
        Me._CTL_CodetabelleUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_CodetabelleAutoHideControl
        '
        Me._CTL_CodetabelleAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_CodetabelleAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_CodetabelleAutoHideControl.Name = "_CTL_CodetabelleAutoHideControl"
        Me._CTL_CodetabelleAutoHideControl.Owner = Me.DockMgr
        Me._CTL_CodetabelleAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_CodetabelleAutoHideControl.TabIndex = 6
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(453, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(443, 640)
        Me.WindowDockingArea1.TabIndex = 7
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Code_pos_LST_CTPcodename1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(448, 640)
        Me.DockableWindow1.TabIndex = 9
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Code_LST_CTKcodename1)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(443, 640)
        Me.DockableWindow2.TabIndex = 10
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.Size = New System.Drawing.Size(453, 640)
        Me.WindowDockingArea2.TabIndex = 8
        '
        'CTL_Codetabelle
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_CodetabelleAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_CodetabelleUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_CodetabelleUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_CodetabelleUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_CodetabelleUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Codetabelle"
        Me.Size = New System.Drawing.Size(896, 640)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Code_LST_CTKcodename1 As GUI.Code_LST_CTKcodename
    Friend WithEvents Code_pos_LST_CTPcodename1 As GUI.Code_pos_LST_CTPcodename
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_CodetabelleUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_CodetabelleUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_CodetabelleUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_CodetabelleUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_CodetabelleAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
End Class
