''' <summary>
''' Showing happens inside New; the four result fields are set once New returns.
''' </summary>
Public Class Gruppe_SEL_GRPbezeichnung_show

    'Aktion: Caption Text in Form (ohne Leerzeichen am Text-Anfang) => nur unnötig so
    Private xAnfang As String        'Caption Text in Form (ohne Leerzeichen am Anfang)

    '--- Returns
    Public ErgGRPhgruppe As String
    Public ErgGRPProjektnr As Long
    Public ErgGRPgruppe As String
    Public ErgGRPbezeichnung As String

    Public Sub New()

        MyBase.New()

        '=== übergebenes Form erzeugen ===
        Dim neuFrmWin As New FormWindow
        Dim neuCotrol As New Gruppe_SEL_GRPbezeichnung
        neuFrmWin.Controls.Add(neuCotrol)
        neuCotrol.Gruppe_SEL_GRPbezeichnung_show(xAnfang)

        '=== Form-Eigenschaften zuweisen => Form öffnet da! ===
        '--- zuweisen
        neuFrmWin.Text = "  Gruppe auswählen"
        VELLENIA.syFunktionen.CalcWindowPos(neuFrmWin.Height, neuFrmWin.Width)
        ' Manual is needed, otherwise Windows Forms ignores the Top and Left values set below.
        neuFrmWin.StartPosition = FormStartPosition.Manual
        neuFrmWin.Top = VELLENIA.syKonstanten.gMousePosY
        neuFrmWin.Left = VELLENIA.syKonstanten.gMousePosX
        ' Blocks until the dialog closes, so the results are copied only afterwards.
        neuFrmWin.ShowDialog()
        '--- Form entfernen
        neuFrmWin.Dispose()

        '--- zuweisen
        ErgGRPhgruppe = neuCotrol.ErgGRPhgruppe
        ErgGRPProjektnr = neuCotrol.ErgGRPProjektnr
        ErgGRPgruppe = neuCotrol.ErgGRPgruppe
        ErgGRPbezeichnung = neuCotrol.ErgGRPbezeichnung

    End Sub

End Class
