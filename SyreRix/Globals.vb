''' <summary>
''' Holds shared references to the add-in instance and the Outlook factory, and builds the ribbon
''' and form-region collections from them on first read. Once the add-in or factory holds a non-null
''' value, any later assignment throws NotSupportedException. Ribbons needs Factory to be set before
''' its first read, and FormRegions needs PelvetorAddIn set first. The private constructor means all
''' access goes through the shared members.
''' </summary>
<Global.System.Diagnostics.DebuggerNonUserCode(), _
 Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0")> _
Friend NotInheritable Class Globals

    Private Shared _PelvetorAddIn As PelvetorAddIn

    Private Shared _factory As Microsoft.Office.Tools.Outlook.Factory

    Private Shared _ThisRibbonCollection As ThisRibbonCollection

    Private Shared _ThisFormRegionCollection As ThisFormRegionCollection

    Private Sub New()
    End Sub

    Friend Shared Property PelvetorAddIn As PelvetorAddIn
        Get
            Return _PelvetorAddIn
        End Get
        Set(value As PelvetorAddIn)
            ' Assigning Nothing leaves the field empty, so a later set still succeeds.
            If _PelvetorAddIn Is Nothing Then
                ' Globals.PelvetorAddIn is assigned in PelvetorAddIn class once during startup
                _PelvetorAddIn = value
            Else
                Throw New NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared Property Factory() As Microsoft.Office.Tools.Outlook.Factory
        Get
            Return _factory
        End Get
        Set(value As Microsoft.Office.Tools.Outlook.Factory)
            ' Same set-once rule as PelvetorAddIn.
            If _factory Is Nothing Then
                _factory = value
            Else
                Throw New NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared ReadOnly Property Ribbons() As ThisRibbonCollection
        Get
            ' Cached after the first read; if _factory is still Nothing here, the GetRibbonFactory
            ' call throws NullReferenceException.
            If _ThisRibbonCollection Is Nothing Then
                _ThisRibbonCollection = New ThisRibbonCollection(_factory.GetRibbonFactory())
            End If
            Return _ThisRibbonCollection
        End Get
    End Property

    Friend Shared ReadOnly Property FormRegions() As ThisFormRegionCollection
        Get
            If _ThisFormRegionCollection Is Nothing Then
                ' Built on first read, so PelvetorAddIn must already be assigned.
                _ThisFormRegionCollection = New ThisFormRegionCollection(Globals.PelvetorAddIn.GetFormRegions())
            End If
            Return _ThisFormRegionCollection
        End Get
    End Property

End Class
