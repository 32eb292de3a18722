' Stands in for GetObject(, "Outlook.Application") and the other programs' running instances, which the Visual Basic
' run-time here never finds (error 429): answers the stand-in that runs (the stand-ins keep themselves in the
' AppDomain as "ROT:<progid>"); Outlook counts as always running. Every other call goes on to Interaction.GetObject.
Friend Module HostGetObject

    Friend Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
        If PathName Is Nothing AndAlso Not String.IsNullOrEmpty([Class]) Then
            Dim lLaufend As Object = AppDomain.CurrentDomain.GetData("ROT:" & [Class].ToLowerInvariant())
            If lLaufend Is Nothing AndAlso String.Equals([Class], "Outlook.Application", StringComparison.OrdinalIgnoreCase) Then
                lLaufend = Global.Microsoft.VisualBasic.Interaction.CreateObject([Class])
            End If
            If lLaufend IsNot Nothing Then Return lLaufend
        End If
        Return Global.Microsoft.VisualBasic.Interaction.GetObject(PathName, [Class])
    End Function

End Module
