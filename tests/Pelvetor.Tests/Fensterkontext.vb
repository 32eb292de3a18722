''' <summary>
''' Stellt den Fortschritt eines BackgroundWorker (Portal-Export, Stapelübergabe) dem Fenster
''' dieses Threads zu, wie im Programm mit seinem einen Fenster-Thread; Monos
''' WindowsFormsSynchronizationContext stellt ihn dem Thread zu, der im Testlauf als erster ein
''' Fenster anlegte.
''' </summary>
Friend Class Fensterkontext
    Inherits Threading.SynchronizationContext
    Private ReadOnly mFenster As Control

    Public Sub New(ByVal nFenster As Control)
        mFenster = nFenster
    End Sub

    Public Overrides Sub Post(ByVal d As Threading.SendOrPostCallback, ByVal state As Object)
        mFenster.BeginInvoke(d, state)
    End Sub

    Public Overrides Sub Send(ByVal d As Threading.SendOrPostCallback, ByVal state As Object)
        mFenster.Invoke(d, state)
    End Sub

    Public Overrides Function CreateCopy() As Threading.SynchronizationContext
        Return Me
    End Function
End Class
