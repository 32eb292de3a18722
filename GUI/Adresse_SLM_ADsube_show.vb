' Wraps the address picker control Adresse_SLM_ADsube in a modal FormWindow. Each constructor
' builds the control, hands it two strings through Adresse_SLM_ADsube_show, sizes the window to
' the control, positions it and blocks in ShowDialog. Once the dialog closes, the control's
' ErgADlist is taken over, so callers read ErgADlist after New returns.
Imports VELLENIA
Public Class Adresse_SLM_ADsube_show
    Dim xAnfang As String
    Dim xFirma As String
    ''' <summary>
    ''' Replaced by the control's list after the dialog closes, so it only holds a result once a
    ''' constructor has finished.
    ''' </summary>
    Public ErgADlist As New ArrayList


    Public Sub New()
        Dim xfrmADsube As New FormWindow, xADsube As New Adresse_SLM_ADsube
        xADsube.Adresse_SLM_ADsube_show(xAnfang, xFirma)
        xfrmADsube.Controls.Add(xADsube)
        xfrmADsube.Height = xADsube.Height
        xfrmADsube.Width = xADsube.Width
        syFunktionen.CalcWindowPos(xfrmADsube.Height, xfrmADsube.Width)
        ' CalcWindowPos gets the window size before the shared mouse position is read; 0 on both
        ' axes keeps the form's default StartPosition.
        If syKonstanten.gMousePosX <> 0 Or syKonstanten.gMousePosY <> 0 Then
            xfrmADsube.StartPosition = FormStartPosition.Manual
            xfrmADsube.Top = syKonstanten.gMousePosY
            xfrmADsube.Left = syKonstanten.gMousePosX
        End If
        xfrmADsube.Text = "  Adresse auswählen"
        xfrmADsube.ShowDialog()
        xfrmADsube.Dispose()
        ErgADlist = xADsube.ErgADlist
    End Sub
    Public Sub New(ByVal nAnfang As String, Optional ByVal nFirma As String = "")
        Dim xfrmADsube As New FormWindow, xADsube As New Adresse_SLM_ADsube
           xADsube.Adresse_SLM_ADsube_show(nAnfang, nFirma)
        xfrmADsube.Controls.Add(xADsube)
        xfrmADsube.Height = xADsube.Height
        xfrmADsube.Width = xADsube.Width
        syFunktionen.CalcWindowPos(xfrmADsube.Height, xfrmADsube.Width)
        If syKonstanten.gMousePosX <> 0 Or syKonstanten.gMousePosY <> 0 Then
            xfrmADsube.StartPosition = FormStartPosition.Manual
            xfrmADsube.Top = syKonstanten.gMousePosY
            xfrmADsube.Left = syKonstanten.gMousePosX
        End If
        xfrmADsube.Text = "  Adresse auswählen"
        xfrmADsube.ShowDialog()
        xfrmADsube.Dispose()
        ' Only the list reference is read from the control here, after the form has been disposed.
        ErgADlist = xADsube.ErgADlist
    End Sub

End Class
