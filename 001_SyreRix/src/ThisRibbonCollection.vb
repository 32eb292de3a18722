''' <summary>
''' The add-in's ribbons (Globals.Ribbons): one PelvetorRibbon for each window kind its RibbonType
''' names. Each button's Tag holds that kind, so PelvetorButton_Click tells the read inspector
''' ("Microsoft.Outlook.Mail.Read") from the explorer.
''' </summary>
Friend NotInheritable Class ThisRibbonCollection

    Private ReadOnly mFactory As Microsoft.Office.Tools.Ribbon.RibbonFactory
    Private ReadOnly mRibbons As New Dictionary(Of String, PelvetorRibbon)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(ByVal factory As Microsoft.Office.Tools.Ribbon.RibbonFactory)
        mFactory = factory
    End Sub

    ''' <summary>
    ''' The explorer's ribbon.
    ''' </summary>
    Friend ReadOnly Property PelvetorRibbon() As PelvetorRibbon
        Get
            Return Item("Microsoft.Outlook.Explorer")
        End Get
    End Property

    Default Friend ReadOnly Property Item(ByVal ribbonId As String) As PelvetorRibbon
        Get
            If Not mRibbons.ContainsKey(ribbonId) Then
                Dim r As New PelvetorRibbon()
                r.PelvetorButton.Tag = ribbonId
                mRibbons(ribbonId) = r
            End If
            Return mRibbons(ribbonId)
        End Get
    End Property
End Class
