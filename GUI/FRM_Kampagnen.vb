''' <summary>
''' Defines an event handler signature taking a sender object and plain EventArgs, as in the
''' standard .NET event pattern.
''' </summary>
Public Delegate Sub KAMP_LST_KPkid_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
