' Part of an Outlook add-in class that releases the add-in's custom task panes on shutdown, then
' hands shutdown to the base class; the Startup handler does nothing.
Imports Outlook = Microsoft.Office.Interop.Outlook

<Global.Microsoft.VisualStudio.Tools.Applications.Runtime.StartupObjectAttribute(0),
 Global.System.Security.Permissions.PermissionSet(Global.System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")>
Partial Public NotInheritable Class PelvetorAddIn
    Inherits Global.Microsoft.Office.Tools.Outlook.OutlookAddInBase

    <Global.System.Diagnostics.DebuggerNonUserCode(),
     Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0"),
     Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
    Protected Overrides Sub OnShutdown()
        ' The cast reaches Dispose through the IDisposable interface, and the panes are released
        ' before the base shutdown runs.
        CType(Me.CustomTaskPanes, Global.System.IDisposable).Dispose()
        MyBase.OnShutdown()
    End Sub

    ''' <summary>
    ''' Runs when the Startup event is raised.
    ''' </summary>
    Private Sub PelvetorAddIn_Startup() Handles Me.Startup
    End Sub

End Class
