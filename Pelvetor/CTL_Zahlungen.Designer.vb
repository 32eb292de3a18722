#Region " Using "
Imports System.ComponentModel


#End Region

Partial Class CTL_Zahlungen
    Inherits System.Windows.Forms.UserControl

#Region "User Control überschreibt den Dispose-Vorgang"
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region "Windows Form-Designer"
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Zahlung_KTA_KTAibanCrd As GUI.Zahlung_KTA_KTAibanCrd

    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_ZahlungenUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ZahlungenUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ZahlungenUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ZahlungenUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ZahlungenAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    ' Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    ' Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9db13918-1900-4e67-8dc0-ae7ed509dc0c"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Zahlungen))
        Me.Zahlung_KTA_KTAibanCrd = New GUI.Zahlung_KTA_KTAibanCrd()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_ZahlungenUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ZahlungenUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ZahlungenUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ZahlungenUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ZahlungenAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Zahlung_KTA_KTAibanCrd
        '
        Me.Zahlung_KTA_KTAibanCrd.AllowDrop = True
        Me.Zahlung_KTA_KTAibanCrd.AutoScroll = True
        Me.Zahlung_KTA_KTAibanCrd.BackColor = System.Drawing.Color.White
        Me.Zahlung_KTA_KTAibanCrd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zahlung_KTA_KTAibanCrd.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Zahlung_KTA_KTAibanCrd.Location = New System.Drawing.Point(0, 18)
        Me.Zahlung_KTA_KTAibanCrd.Name = "Zahlung_KTA_KTAibanCrd"
        Me.Zahlung_KTA_KTAibanCrd.Size = New System.Drawing.Size(744, 494)
        Me.Zahlung_KTA_KTAibanCrd.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.VerySlowly
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Zahlung_KTA_KTAibanCrd
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(24, 56, 760, 416)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = Resources.GetObject("Appearance1.Image")
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Zahlungen / Kontoauszüge "
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(744, 512)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(744, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillDockAreas
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005
        '
        '_CTL_ZahlungenUnpinnedTabAreaLeft
        '
        Me._CTL_ZahlungenUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_ZahlungenUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ZahlungenUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ZahlungenUnpinnedTabAreaLeft.Name = "_CTL_ZahlungenUnpinnedTabAreaLeft"
        Me._CTL_ZahlungenUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_ZahlungenUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 512)
        Me._CTL_ZahlungenUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_ZahlungenUnpinnedTabAreaRight
        '
        Me._CTL_ZahlungenUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_ZahlungenUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ZahlungenUnpinnedTabAreaRight.Location = New System.Drawing.Point(744, 0)
        Me._CTL_ZahlungenUnpinnedTabAreaRight.Name = "_CTL_ZahlungenUnpinnedTabAreaRight"
        Me._CTL_ZahlungenUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_ZahlungenUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 512)
        Me._CTL_ZahlungenUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_ZahlungenUnpinnedTabAreaTop
        '
        Me._CTL_ZahlungenUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_ZahlungenUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ZahlungenUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ZahlungenUnpinnedTabAreaTop.Name = "_CTL_ZahlungenUnpinnedTabAreaTop"
        Me._CTL_ZahlungenUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_ZahlungenUnpinnedTabAreaTop.Size = New System.Drawing.Size(744, 0)
        Me._CTL_ZahlungenUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_ZahlungenUnpinnedTabAreaBottom
        '
        Me._CTL_ZahlungenUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_ZahlungenUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ZahlungenUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 512)
        Me._CTL_ZahlungenUnpinnedTabAreaBottom.Name = "_CTL_ZahlungenUnpinnedTabAreaBottom"
        Me._CTL_ZahlungenUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_ZahlungenUnpinnedTabAreaBottom.Size = New System.Drawing.Size(744, 0)
        Me._CTL_ZahlungenUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_ZahlungenAutoHideControl
        '
        Me._CTL_ZahlungenAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ZahlungenAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ZahlungenAutoHideControl.Name = "_CTL_ZahlungenAutoHideControl"
        Me._CTL_ZahlungenAutoHideControl.Owner = Me.DockMgr
        Me._CTL_ZahlungenAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_ZahlungenAutoHideControl.TabIndex = 5
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(744, 512)
        Me.WindowDockingArea1.TabIndex = 6
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Zahlung_KTA_KTAibanCrd)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(744, 512)
        Me.DockableWindow1.TabIndex = 7
        '
        'CTL_Zahlungen
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_ZahlungenAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_ZahlungenUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_ZahlungenUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_ZahlungenUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_ZahlungenUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Zahlungen"
        Me.Size = New System.Drawing.Size(744, 512)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
