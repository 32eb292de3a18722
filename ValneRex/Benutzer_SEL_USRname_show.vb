' Shows a user-selection control in a modal window placed at the stored mouse position, then
' copies the chosen user and name into the public fields.
Imports GBO
Imports VELLENIA
Public Class Benutzer_SEL_USRname_show
    Private xAnfang As String
    Public ErgUSRbenutzer As String
    Public ErgUSRname As String

    Public Sub New()
        Dim xForm As FormWindow
        Dim xSel As Benutzer_SEL_USRname
        xForm = New FormWindow
        xSel = New Benutzer_SEL_USRname
        xForm.Controls.Add(xSel)
        xSel.Benutzer_SEL_USRname_show(xAnfang)
        syFunktionen.CalcWindowPos(xForm.Height, xForm.Width)
        xForm.StartPosition = FormStartPosition.Manual
        xForm.Top = syKonstanten.gMousePosY
        xForm.Left = syKonstanten.gMousePosX
        xForm.Text = "  Benutzer auswählen"
        xForm.ShowDialog()
        xForm.Dispose()
        ' These are read only after ShowDialog returns, so they hold whatever the selection
        ' control set before closing.
        ErgUSRbenutzer = xSel.ErgUSRbenutzer
        ErgUSRname = xSel.ErgUSRname
    End Sub

End Class
