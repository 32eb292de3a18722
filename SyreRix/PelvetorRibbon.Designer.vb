Partial Class PelvetorRibbon
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New(Globals.Factory.GetRibbonFactory())

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'Note: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it 
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PelvetorRibbon))
        Me.Pelvetor = Me.Factory.CreateRibbonTab
        Me.Group1 = Me.Factory.CreateRibbonGroup
        Me.PelvetorButton = Me.Factory.CreateRibbonButton
        Me.Pelvetor.SuspendLayout()
        Me.Group1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pelvetor
        '
        Me.Pelvetor.Groups.Add(Me.Group1)
        Me.Pelvetor.Label = "Pelvetor"
        Me.Pelvetor.Name = "Pelvetor"
        '
        'Group1
        '
        Me.Group1.Items.Add(Me.PelvetorButton)
        Me.Group1.Label = "Pelvetor"
        Me.Group1.Name = "Group1"
        '
        'PelvetorButton
        '
        Me.PelvetorButton.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.PelvetorButton.Image = CType(resources.GetObject("PelvetorButton.Image"), System.Drawing.Image)
        Me.PelvetorButton.Label = "Ablegen"
        Me.PelvetorButton.Name = "PelvetorButton"
        Me.PelvetorButton.ShowImage = True
        '
        'PelvetorRibbon
        '
        Me.Name = "PelvetorRibbon"
        Me.RibbonType = "Microsoft.Outlook.Explorer, Microsoft.Outlook.Mail.Read"
        Me.Tabs.Add(Me.Pelvetor)
        Me.Pelvetor.ResumeLayout(False)
        Me.Pelvetor.PerformLayout()
        Me.Group1.ResumeLayout(False)
        Me.Group1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Pelvetor As Microsoft.Office.Tools.Ribbon.RibbonTab
    Friend WithEvents Group1 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents PelvetorButton As Microsoft.Office.Tools.Ribbon.RibbonButton
End Class
