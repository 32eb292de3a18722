Partial Public Class WVERTRAG_NACHTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub Word_Cleanup()
        ' Word wird nur beendet, wenn es hier gestartet wurde; ein schon laufendes wird gezeigt.
        Try
            If IstGeladen = False Then
                WordApp.Quit()
            Else
                WordApp.Visible = True
            End If
        Catch ex As Exception
        End Try
        WordApp = Nothing
        Me.Cursor = Cursors.Default
    End Sub
End Class
