''' <summary>
''' Wraps a Projekt_EXPORT control in a modal window placed at the stored mouse position, shows it,
''' and releases the window once the dialog closes.
''' </summary>
Public Class Projekt_EXPORT_show
    Public Sub New(ByVal nProjektnr As Long)

        Dim myWindow As New FormWindow()
        Dim myControl As New Projekt_EXPORT

        myControl.Projekt_EXPORT_show(Nothing, Nothing)

        VELLENIA.syFunktionen.CalcWindowPos()
        myWindow.Controls.Add(myControl)
        myWindow.Top = VELLENIA.syKonstanten.gMousePosY
        myWindow.Left = VELLENIA.syKonstanten.gMousePosX

        myWindow.Text = "  Projekt exportieren "
        myWindow.ShowDialog()
        ' ShowDialog blocks until the window closes, and a modally shown form is not disposed on
        ' closing, so it is released explicitly here.
        myWindow.Dispose()

    End Sub

End Class
