''' <summary>
''' Merkt beim Ziehen über den Ordnerbaum, über welchem Knoten und an welcher Stelle (auf, über,
''' unter dem Knoten) abgelegt würde, und meldet mit Invalidate, wenn sich das ändert. Welche
''' Stellen ein Knoten annimmt, erfragt QueryStateAllowedForNode.
''' </summary>
Public Class UltraTree_DropHightLight_DrawFilter_Class

    Public Class QueryStateAllowedForNodeEventArgs
        Inherits EventArgs
        Public Node As Infragistics.Win.UltraWinTree.UltraTreeNode
        Public DropLinePosition As DropLinePositionEnum
        Public StatesAllowed As DropLinePositionEnum
    End Class

    Public Event Invalidate As EventHandler
    Public Event QueryStateAllowedForNode As EventHandler(Of QueryStateAllowedForNodeEventArgs)

    Public DropHighLightNode As Infragistics.Win.UltraWinTree.UltraTreeNode
    Public DropLinePosition As DropLinePositionEnum = DropLinePositionEnum.None
    ' Pixel am oberen und unteren Rand eines Knotens, die "über" bzw. "unter" bedeuten
    Public EdgeSensitivity As Integer = 0

    Public Sub ClearDropHighlight()
        Setzen(Nothing, DropLinePositionEnum.None)
    End Sub

    Public Sub SetDropHighlightNode(ByVal nNode As Infragistics.Win.UltraWinTree.UltraTreeNode, ByVal nPunkt As Point)
        Dim pos As DropLinePositionEnum = DropLinePositionEnum.OnNode
        Dim rand As Integer = If(EdgeSensitivity > 0, EdgeSensitivity, nNode.Bounds.Height \ 3)
        If nPunkt.Y < nNode.Bounds.Top + rand Then
            pos = DropLinePositionEnum.AboveNode
        ElseIf nPunkt.Y > nNode.Bounds.Bottom - rand Then
            pos = DropLinePositionEnum.BelowNode
        End If
        Dim args As New QueryStateAllowedForNodeEventArgs With {.Node = nNode, .DropLinePosition = pos, .StatesAllowed = DropLinePositionEnum.All}
        RaiseEvent QueryStateAllowedForNode(Me, args)
        ' Eine nicht erlaubte Stelle fällt auf den Knoten selbst, sonst auf keine
        If (args.StatesAllowed And pos) = 0 Then
            pos = If((args.StatesAllowed And DropLinePositionEnum.OnNode) <> 0, DropLinePositionEnum.OnNode, DropLinePositionEnum.None)
        End If
        Setzen(If(pos = DropLinePositionEnum.None, Nothing, nNode), pos)
    End Sub

    Private Sub Setzen(ByVal nNode As Infragistics.Win.UltraWinTree.UltraTreeNode, ByVal nPos As DropLinePositionEnum)
        If nNode Is DropHighLightNode AndAlso nPos = DropLinePosition Then Exit Sub
        DropHighLightNode = nNode
        DropLinePosition = nPos
        RaiseEvent Invalidate(Me, EventArgs.Empty)
    End Sub
End Class
