''' <summary>
''' Shows the user-selection control in a modal window at the mouse position, then copies the chosen
''' user and name into public fields.
''' </summary>
Public Class Benutzer_SEL_USRname_show
    Private xAnfang As String
    Public ErgUSRbenutzer As String
    Public ErgUSRname As String
    Public Sub New(Optional xSelektion As String = "")
        Dim objFrm As New FormWindow
        Dim objPerM As New GUI.Benutzer_SEL_USRname
    objPerM.Benutzer_SEL_USRname_show(Me.xAnfang, xSelektion)
        objFrm.Controls.Add(objPerM)
        VELLENIA.syFunktionen.CalcWindowPos(objFrm.Height, objFrm.Width)
        ' Manual start position makes the Top and Left values set below take effect.
        objFrm.StartPosition = FormStartPosition.Manual
        objFrm.Top = VELLENIA.syKonstanten.gMousePosY
        objFrm.Left = VELLENIA.syKonstanten.gMousePosX
        objFrm.Text = "  Benutzer auswählen"
        objFrm.ShowDialog()
        objFrm.Dispose()
        ' These are copied after ShowDialog returns, so callers read the results once the
        ' constructor finishes.
        Me.ErgUSRbenutzer = objPerM.ErgUSRbenutzer
        Me.ErgUSRname = objPerM.ErgUSRname
    End Sub
End Class
