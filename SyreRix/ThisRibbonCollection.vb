''' <summary>
''' The add-in's ribbons (Globals.Ribbons): those that the VSTO runtime loaded from
''' CreateRibbonObjects, one PelvetorRibbon for each window kind.
''' </summary>
Friend NotInheritable Class ThisRibbonCollection
    Inherits Microsoft.Office.Tools.Ribbon.RibbonCollectionBase

    Friend Sub New(ByVal factory As Microsoft.Office.Tools.Ribbon.RibbonFactory)
        MyBase.New(factory)
    End Sub

    ''' <summary>
    ''' The explorer's ribbon.
    ''' </summary>
    Friend ReadOnly Property PelvetorRibbon() As PelvetorRibbon
        Get
            Return Me.GetRibbon(Of PelvetorRibbon)()
        End Get
    End Property
End Class
