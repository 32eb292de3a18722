''' <summary>
''' Constructing an instance opens a modal group-selection dialog: a Gruppe_SLM_GRPbezeichnung
''' control is hosted in a FormWindow placed at the stored mouse position, and once the dialog
''' closes, the control's ErgGRPlist is copied into this object's ErgGRPlist for the caller to read.
''' </summary>
Public Class Gruppe_SLM_GRPbezeichnung_show


    Private xAnfang As String
    Public ErgGRPlist As ArrayList = New ArrayList()

    Public Sub New()


        Dim frmMbox As FormWindow = New FormWindow
        Dim mModul As Gruppe_SLM_GRPbezeichnung = New Gruppe_SLM_GRPbezeichnung
        mModul.Gruppe_SLM_GRPbezeichnung_show(xAnfang)
        frmMbox.Controls.Add(mModul)


        '=============== Fensterposition berechnen ===============
        VELLENIA.syFunktionen.CalcWindowPos(frmMbox.Height, frmMbox.Width)

        frmMbox.Text = "  Gruppe(n) auswählen"
        frmMbox.StartPosition = FormStartPosition.Manual
        frmMbox.Top = VELLENIA.syKonstanten.gMousePosY
        frmMbox.Left = VELLENIA.syKonstanten.gMousePosX

        frmMbox.ShowDialog()
        frmMbox.Dispose()

        ErgGRPlist = mModul.ErgGRPlist

    End Sub

End Class
