' Constructing this class shows a modal group-selection window for the given address number and
' code, placed at the stored mouse position, and returns once it closes.
Imports VELLENIA

Public Class Gruppe_SLM_GRPbezeichnung_show
    Private xAnfang As String

    Public Sub New(ByVal nAdrnr As Long, ByVal nZuskennz As String)

        Dim lWin As New FormWindow
        Dim lGruppe_SLM_GRPbezeichnung As New Gruppe_SLM_GRPbezeichnung
        lWin.Controls.Add(lGruppe_SLM_GRPbezeichnung)
        lGruppe_SLM_GRPbezeichnung.Gruppe_SLM_GRPbezeichnung_show(xAnfang, nAdrnr, nZuskennz)
        lWin.Text = "  Gruppe(n) auswählen"
        syFunktionen.CalcWindowPos(lWin.Height, lWin.Width)
        ' Manual placement is required, or the form ignores the Top and Left set next.
        lWin.StartPosition = FormStartPosition.Manual
        lWin.Top = syKonstanten.gMousePosY
        lWin.Left = syKonstanten.gMousePosX
        lWin.ShowDialog()
        ' Disposed explicitly because closing a ShowDialog form does not free it.
        lWin.Dispose()
    End Sub

End Class
