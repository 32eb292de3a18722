''' <summary>
''' Shows a DOKMG_select panel, set up from the constructor arguments, in a modal window, then
''' copies the panel's result fields into this object's public fields. All work runs in the
''' constructor, so callers read the fields right after creating the object.
''' </summary>
Public Class DOKMG_select_show
    Public xAktion As String
    Public xEmail As Boolean
    Public xCTP As GBO.CODE_POS
    Public xDatum As Date
    Public xFrist As Date
    Public xStatus As String
    Public xGFnummer As Long
    Sub New(ByVal nProjektnr As Long, ByVal nFirma As Boolean, ByVal nKunde As Boolean, ByVal nADfirma As Long, ByVal nADkunde As Long)
        Dim xForm As FormWindow = New FormWindow
        Dim xPanel As DOKMG_select = New DOKMG_select

        xPanel.DOKMG_select_show(Nothing, Nothing, nProjektnr, nFirma, nKunde, nADfirma, nADkunde)

        xForm.Controls.Add(xPanel)
        VELLENIA.syFunktionen.CalcWindowPos(xForm.Height, xForm.Width)
        xForm.Top = VELLENIA.syKonstanten.gMousePosY
        xForm.Left = VELLENIA.syKonstanten.gMousePosX
        xForm.Text = "  Dokumente für Mängel generieren "
        ' ShowDialog blocks until the window closes, so the copies below read the panel's final
        ' values.
        xForm.ShowDialog()

        xAktion = xPanel.xAktion
        xEmail = xPanel.xEmail
        xCTP = xPanel.xCTP
        xDatum = xPanel.xDatum
        xFrist = xPanel.xFrist
        xStatus = xPanel.xStatus
        xGFnummer = xPanel.xGFnummer

        ' The form is disposed only after the panel's values have been copied out.
        xForm.Dispose()
    End Sub
End Class
