''' <summary>
''' Constructing this opens a modal window hosting a control loaded with the given project number,
''' placed at the stored mouse coordinates when either is nonzero and centered otherwise.
''' </summary>
Public Class Projekt_EN_LST_show
    Sub New(ByVal nProjektnr As Long)
        Dim frm As New FormWindow
        Dim pro As New Projekt_en_LST_PEprojektnr
        pro.Projekt_en_LST_PEprojektnr_show(nProjektnr)
        VELLENIA.syFunktionen.CalcWindowPos()
        frm.Controls.Add(pro)

        If (VELLENIA.syKonstanten.gMousePosX <> 0) Or (VELLENIA.syKonstanten.gMousePosY <> 0) Then
            frm.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Else : frm.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        End If
        ' With CenterScreen these coordinates are ignored when the form is shown.
        frm.Top = VELLENIA.syKonstanten.gMousePosY
        frm.Left = VELLENIA.syKonstanten.gMousePosX

        frm.Text = "  Rohentnahmen verwalten "
        frm.ShowDialog()
        ' ShowDialog blocks until closed; a closed dialog is hidden, not disposed, so it is
        ' disposed here.
        frm.Dispose()
    End Sub
End Class
