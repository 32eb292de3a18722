''' <summary>
''' Typed wrappers over the add-in's form regions. ThisFormRegionCollection holds the list that
''' Globals.FormRegions passes in. Its two default indexers ask the add-in for the regions of one
''' Explorer or Inspector window. WindowFormRegionCollection only forwards its list to the base.
''' </summary>
<Global.System.Diagnostics.DebuggerNonUserCode()> _
Friend NotInheritable Class ThisFormRegionCollection
    Inherits Global.Microsoft.Office.Tools.Outlook.FormRegionCollectionBase

    Public Sub New(ByVal list As Global.System.Collections.Generic.IList(Of Global.Microsoft.Office.Tools.Outlook.IFormRegion))
        MyBase.New(list)
    End Sub

    Default Friend ReadOnly Property Item(ByVal explorer As Global.Microsoft.Office.Interop.Outlook.Explorer) As WindowFormRegionCollection
        Get
            ' CType converts what GetFormRegions returns; a result of any other type raises
            ' InvalidCastException.
            Return CType(Globals.PelvetorAddIn.GetFormRegions(explorer, GetType(WindowFormRegionCollection)), WindowFormRegionCollection)
        End Get
    End Property

    Default Friend ReadOnly Property Item(ByVal inspector As Global.Microsoft.Office.Interop.Outlook.Inspector) As WindowFormRegionCollection
        Get
            Return CType(Globals.PelvetorAddIn.GetFormRegions(inspector, GetType(WindowFormRegionCollection)), WindowFormRegionCollection)
        End Get
    End Property
End Class

<Global.System.Diagnostics.DebuggerNonUserCode()> _
Friend NotInheritable Class WindowFormRegionCollection
    Inherits Global.Microsoft.Office.Tools.Outlook.FormRegionCollectionBase

    Public Sub New(ByVal list As Global.System.Collections.Generic.IList(Of Global.Microsoft.Office.Tools.Outlook.IFormRegion))
        MyBase.New(list)
    End Sub

End Class
