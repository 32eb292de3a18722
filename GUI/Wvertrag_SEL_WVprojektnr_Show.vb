''' <summary>
''' Shows a project-filtered contract selection control in a modal window placed at the stored mouse
''' position, then copies that control's result fields into its own public fields, so callers read
''' the selection once the constructor returns.
''' </summary>
Public Class Wvertrag_SEL_WVprojektnr_show
    Public ErgWVprojektnr As Long
    Public ErgWVwvnr As Long
    Public ErgWVadnr As Long
    Public ErgWVsube As String
    Public ErgWVadnr2 As Long
    Public ErgWVarbeitenCode As String
    Public ErgWVarbeiten As String
    Public Sub New(ByVal nProjektnr As Long, ByVal nAnfang As String)
        Dim F1 As New FormWindow
        Dim wvertrag As New Wvertrag_SEL_WVprojektnr
        ' The control is loaded before it is added to the window, so its content is ready when the
        ' dialog opens.
        wvertrag.Wvertrag_SEL_WVprojektnr_show(nProjektnr, nAnfang)
        F1.Controls.Add(wvertrag)
        VELLENIA.syFunktionen.CalcWindowPos(F1.Height, F1.Width)
        F1.StartPosition = FormStartPosition.Manual
        F1.Top = VELLENIA.syKonstanten.gMousePosY
        F1.Left = VELLENIA.syKonstanten.gMousePosX
        F1.Text = "  Werkvertrag auswählen"
        F1.ShowDialog()
        F1.Dispose()
        ' The results are plain fields of the control object, so they remain readable after the
        ' window is disposed.
        ErgWVprojektnr = wvertrag.ErgWVprojektnr
        ErgWVwvnr = wvertrag.ErgWVwvnr
        ErgWVadnr = wvertrag.ErgWVadnr
        ErgWVsube = wvertrag.ErgWVsube
        ErgWVadnr2 = wvertrag.ErgWVadnr2
        ErgWVarbeiten = wvertrag.ErgWVarbeiten
        ErgWVarbeitenCode = wvertrag.ErgWVarbeitenCode

    End Sub
End Class
