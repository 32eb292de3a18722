' Declares one delegate type whose handlers receive a dienstgeberAbfragenCompletedEventArgs
' instance.
Namespace AGH2

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub dienstgeberAbfragenCompletedEventHandler(sender As Object, e As dienstgeberAbfragenCompletedEventArgs)

End Namespace
