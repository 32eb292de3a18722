Partial Class OrdnerTree
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents UltraTree1 As Infragistics.Win.UltraWinTree.UltraTree
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override2 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override3 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override4 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override5 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override6 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override7 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override8 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override9 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override10 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override11 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Me.UltraTree1 = New Infragistics.Win.UltraWinTree.UltraTree()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTree1
        '
        Me.UltraTree1.AllowDrop = True
        Me.UltraTree1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance1.FontData.Name = "Verdana"
        Me.UltraTree1.Appearance = Appearance1
        Me.UltraTree1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.UltraTree1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTree1.Name = "UltraTree1"
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override1.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Override2.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override2.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Override3.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override3.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Override4.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override4.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Override5.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override5.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Override6.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override6.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Override7.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override7.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Override8.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override8.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Override9.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override9.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Override10.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Override10.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Me.UltraTree1.NodeLevelOverrides.Add(Override1)
        Me.UltraTree1.NodeLevelOverrides.Add(Override2)
        Me.UltraTree1.NodeLevelOverrides.Add(Override3)
        Me.UltraTree1.NodeLevelOverrides.Add(Override4)
        Me.UltraTree1.NodeLevelOverrides.Add(Override5)
        Me.UltraTree1.NodeLevelOverrides.Add(Override6)
        Me.UltraTree1.NodeLevelOverrides.Add(Override7)
        Me.UltraTree1.NodeLevelOverrides.Add(Override8)
        Me.UltraTree1.NodeLevelOverrides.Add(Override9)
        Me.UltraTree1.NodeLevelOverrides.Add(Override10)
        Override11.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.SelectRow
        Override11.LabelEdit = Infragistics.Win.DefaultableBoolean.True
        Override11.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Extended
        Override11.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Me.UltraTree1.Override = Override11
        Me.UltraTree1.Size = New System.Drawing.Size(240, 384)
        Me.UltraTree1.TabIndex = 1
        '
        'OrdnerTree
        '
        Me.Controls.Add(Me.UltraTree1)
        Me.Name = "OrdnerTree"
        Me.Size = New System.Drawing.Size(240, 384)
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
