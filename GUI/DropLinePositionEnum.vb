''' <summary>
''' Values are distinct powers of two, so All = 1 + 2 + 4 = 7 and a position is tested with And,
''' e.g. All And AboveNode = 2.
''' </summary>
Public Enum DropLinePositionEnum As Integer
    ''' <summary>
    ''' No drop line is displayed.
    ''' </summary>
    None = 0

    ''' <summary>
    ''' The drop line is displayed over the node.
    ''' </summary>
    OnNode = 1

    ''' <summary>
    ''' The drop line is displayed above the node.
    ''' </summary>
    AboveNode = 2

    ''' <summary>
    ''' The drop line is displayed below the node.
    ''' </summary>
    BelowNode = 4

    ''' <summary>
    ''' The drop line is displayed below, above or over the node.
    ''' </summary>
    All = OnNode + AboveNode + BelowNode

End Enum
