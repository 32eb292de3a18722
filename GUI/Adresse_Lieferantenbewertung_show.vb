' Constructing this class opens a modal window for one address that hosts the supplier-rating
' control, titles it with the address's ADsube field, places it at a stored mouse position or
' centres it, and disposes it after it closes.
Imports GBO

Public Class Adresse_Lieferantenbewertung_show

    Public Sub New(ByVal nADadnr As Long)

        Dim fw As New FormWindow()
        Dim g As New Adresse_Lieferantenbewertung()
        Dim zADRESSE As New ADRESSE

        zADRESSE = zADRESSE.Read_ADRESSE(nADadnr, False)

        fw.Height = g.Height + 26
        fw.Width = g.Width
        fw.Controls.Add(g)
        g.Adresse_Lieferantenbewertung_show(nADadnr)
        g.Dock = DockStyle.Fill
        VELLENIA.syFunktionen.CalcWindowPos()
        ' Both coordinates at zero means centre the window. Otherwise the Top and Left set below
        ' take effect.
        If VELLENIA.syKonstanten.gMousePosX <> 0 Or VELLENIA.syKonstanten.gMousePosY <> 0 Then
            fw.StartPosition = FormStartPosition.Manual
        Else
            fw.StartPosition = FormStartPosition.CenterScreen
        End If
        fw.Top = VELLENIA.syKonstanten.gMousePosY
        fw.Left = VELLENIA.syKonstanten.gMousePosX
        fw.Text = "  Lieferantenbewertung " + zADRESSE.ADsube
        ' ShowDialog blocks until the user closes the window, so Dispose runs only after that and
        ' the constructor returns last.
        fw.ShowDialog()
        fw.Dispose()

    End Sub

End Class
