' Opens a modal selection window hosting a Kvertrag_SEL_KVKvertragsnr control started at nAnfang,
' then exposes the chosen contract number and buyer text as public fields.
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten

Public Class Kvertrag_SEL_KVKvertragsnr_show

    Dim xAnfang As Int64
    Public ErgKVKvertragsnr As Int64
    Public ErgXXXKäufer As String

    Public Sub New(ByVal nAnfang As Int64)

        MyBase.New()
        xAnfang = nAnfang

        Dim xFormWindow As New GUI.FormWindow
        Dim xDetail As New Kvertrag_SEL_KVKvertragsnr

        xDetail.Kvertrag_SEL_KVKvertragsnr_show(xAnfang)

        xFormWindow.Controls.Add(xDetail)

        CalcWindowPos(xFormWindow.Height, xFormWindow.Width)

        ' Manual start position makes the window honour the Top and Left values below.
        xFormWindow.StartPosition = Windows.Forms.FormStartPosition.Manual
        xFormWindow.Top = gMousePosY
        xFormWindow.Left = gMousePosX

        xFormWindow.Text = "  Kaufvertrag auswählen"
        ' ShowDialog blocks until the window closes.
        xFormWindow.ShowDialog()

        xFormWindow.Dispose()

        ErgKVKvertragsnr = xDetail.ErgKVKvertragsnr
        ErgXXXKäufer = xDetail.ErgXXXKäufer

    End Sub

End Class
