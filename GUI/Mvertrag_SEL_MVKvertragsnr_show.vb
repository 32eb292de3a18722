' Shows a modal window containing a rental contract selection control, seeded with a starting
' contract number, and copies the chosen project number, contract number, tenant and unit number
' into public fields once the window closes.
Imports VELLENIA

Public Class Mvertrag_SEL_MVKvertragsnr_show
    Private xAnfang As Long 'erste Wahl MVKvertragsnr
    Public ErgMVKprojektnr As Long
    Public ErgMVKvertragsnr As Long
    Public ErgXXXMieter As String
    Public ErgXXXeinheitennr As String
    ''' <summary>
    ''' The result fields are filled only when the constructor returns, because ShowDialog blocks
    ''' until the window is closed.
    ''' </summary>
    Sub New(nAnfang As Long)
        xAnfang = nAnfang

        Dim neuesFenster As New FormWindow()
        Dim NeuesSteuerelement As New Mvertrag_SEL_MVKvertragsnr()
        NeuesSteuerelement.Mvertrag_SEL_MVKvertragsnr_show(xAnfang, "")
        neuesFenster.Controls.Add(NeuesSteuerelement)

        'Größe neues Formular festlegen
        syFunktionen.CalcWindowPos(neuesFenster.Height, neuesFenster.Width)

        'Anzeigen neues Formular
        neuesFenster.StartPosition = FormStartPosition.Manual
        ' The window opens at the stored mouse position.
        neuesFenster.Top = syKonstanten.gMousePosY
        neuesFenster.Left = syKonstanten.gMousePosX
        neuesFenster.Text = "  Mietvertrag auswählen"
        neuesFenster.ShowDialog()
        neuesFenster.Dispose()
        ErgMVKprojektnr = NeuesSteuerelement.ErgMVKprojektnr
        ErgMVKvertragsnr = NeuesSteuerelement.ErgMVKvertragsnr
        ErgXXXMieter = NeuesSteuerelement.ErgXXXMieter
        ErgXXXeinheitennr = NeuesSteuerelement.ErgXXXeinheitennr
    End Sub
End Class
