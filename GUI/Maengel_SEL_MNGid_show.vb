''' <summary>
''' Shows a modal dialog in which a defect is picked. The selection control is placed in a
''' FormWindow near the mouse, and the chosen ID and description are copied into the public fields
''' before the constructor returns.
''' </summary>
Public Class Maengel_SEL_MNGid_show
    ‘******************************************************
    ‘  Mangelbezeichnng mit ID auswählen
    ‘******************************************************

    Dim xAnfang As Long
    Public ErgMNGid As Long
    Public ErgMNGbeschreibung As String
    Public Sub New(ByVal nAnfang As Long)
        xAnfang = nAnfang
        Dim FW As New GUI.FormWindow
        Dim frm As New GUI.Maengel_SEL_MNGid
        frm.Maengel_SEL_MNGid_show(xAnfang, "")

        ‘ Die Controls zur MDIForm dazuaddieren
        FW.Controls.Add(frm)

        FW.Dock = System.Windows.Forms.DockStyle.Fill

        VELLENIA.syFunktionen.CalcWindowPos(FW.Height, FW.Width)

        ' Manual placement is what lets the Top and Left values below take effect.
        FW.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        FW.Top = VELLENIA.syKonstanten.gMousePosY
        FW.Left = VELLENIA.syKonstanten.gMousePosX
        FW.Text = "  Mangel auswählen"
        ' ShowDialog blocks until the window closes, so the results are read only after the user
        ' is done.
        FW.ShowDialog()
        FW.Dispose()

        ErgMNGid = frm.ErgMNGid
        ErgMNGbeschreibung = frm.ErgMNGbeschreibung

    End Sub

End Class
