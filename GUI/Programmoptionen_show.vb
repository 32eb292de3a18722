''' <summary>
''' Constructing this class builds a host window around a Programmoptionen control, places it using
''' the global mouse coordinates, shows it modally, and disposes it once it closes.
''' </summary>
Public Class Programmoptionen_show
    Sub New()
        Dim neuFrm As New FormWindow
        Dim test As New Programmoptionen
        test.Programmoptionen_show(Nothing, Nothing)
        Call VELLENIA.syFunktionen.CalcWindowPos()
        neuFrm.Controls.Add(test)
        neuFrm.StartPosition = FormStartPosition.CenterScreen 'wichtig
        neuFrm.Top = VELLENIA.syKonstanten.gMousePosY
        neuFrm.Left = VELLENIA.syKonstanten.gMousePosX
        neuFrm.Text = "  Programmoptionen "
        ' ShowDialog blocks until the window closes, so the Dispose call below runs only
        ' afterwards.
        neuFrm.ShowDialog()
        neuFrm.Dispose()
        neuFrm = Nothing

    End Sub

End Class
