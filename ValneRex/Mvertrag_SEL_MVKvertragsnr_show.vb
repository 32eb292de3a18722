''' <summary>
''' Shows a modal window hosting a Mvertrag_SEL_MVKvertragsnr control prepared with nAnfang and
''' nSUBE, placed at the stored mouse coordinates, then copies the control's five result values into
''' its own public fields once the window closes.
''' </summary>
Public Class Mvertrag_SEL_MVKvertragsnr_show

    Public ErgMVKprojektnr As Long
    Public ErgMVKvertragsnr As Long
    Public ErgXXXMieter As String
    Public ErgXXXeinheitennr As String
    Public ErgButton As String

    Public Sub New(ByVal nAnfang As Long, ByVal nSUBE As String)

        Dim forms As New FormWindow
        Dim Mvertrag_SEL_MVKvertragsnr As New Mvertrag_SEL_MVKvertragsnr

        Mvertrag_SEL_MVKvertragsnr.Mvertrag_SEL_MVKvertragsnr_show(nAnfang, nSUBE)
        forms.Controls.Add(Mvertrag_SEL_MVKvertragsnr)
        VELLENIA.syFunktionen.CalcWindowPos(forms.Height, forms.Width)
        ' Manual start position is needed so the Top and Left values set next take effect.
        forms.StartPosition = FormStartPosition.Manual
        forms.Top = VELLENIA.syKonstanten.gMousePosY
        forms.Left = VELLENIA.syKonstanten.gMousePosX

        forms.Text = "  Mietvertrag auswählen"
        forms.ShowDialog()
        forms.Dispose()

        ' ShowDialog blocks until the window closes, so these copies hold the control's values at
        ' that moment.
        ErgMVKprojektnr = Mvertrag_SEL_MVKvertragsnr.ErgMVKprojektnr
        ErgMVKvertragsnr = Mvertrag_SEL_MVKvertragsnr.ErgMVKvertragsnr
        ErgXXXMieter = Mvertrag_SEL_MVKvertragsnr.ErgXXXMieter
        ErgXXXeinheitennr = Mvertrag_SEL_MVKvertragsnr.ErgXXXeinheitennr
        ErgButton = Mvertrag_SEL_MVKvertragsnr.ErgButton

    End Sub

End Class
