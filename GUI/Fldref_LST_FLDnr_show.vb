''' <summary>
''' Constructing this class shows a modal window hosting a GUI.Fldref_LST_FLDnr list, after calling
''' the list's Fldref_LST_FLDnr_show method and then CalcWindowPos. If either global mouse
''' coordinate is nonzero, the window opens at those coordinates; otherwise it is centred on screen.
''' The constructor blocks until the dialog closes, then disposes the window.
''' </summary>
Public Class Fldref_LST_FLDnr_show
    Public Sub New()
        Dim frm As New FormWindow
        Dim lst_show As GUI.Fldref_LST_FLDnr

        lst_show = New GUI.Fldref_LST_FLDnr
        lst_show.Fldref_LST_FLDnr_show()
        VELLENIA.syFunktionen.CalcWindowPos()
        frm.Controls.Add(lst_show)

        If (VELLENIA.syKonstanten.gMousePosX <> 0) Or (VELLENIA.syKonstanten.gMousePosY <> 0) Then
            frm.StartPosition = Windows.Forms.FormStartPosition.Manual
        Else
            frm.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        End If
        frm.Top = VELLENIA.syKonstanten.gMousePosY
        frm.Left = VELLENIA.syKonstanten.gMousePosX
        frm.Text = "  Eigene Datenfelder verwalten "
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
