' Lets the user edit the code table behind one of three code fields from a context menu, then
' reloads that field. The active control's name picks the code area and current value. A modal
' editor window opens at the mouse, and after it closes the table is refreshed and rebound with
' the earlier value restored.
Option Strict Off
Imports Infragistics.Win.UltraWinDataSource
Imports GBO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Partial Public Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup
        Dim _Codebereich, _CodeWert As String
        Dim x1 As New FormWindow
        Dim x2 As New Code_pos_LST_CTPcodename
        Select Case Me.ActiveControl.Name
            Case "txtTOPgeschoss"
                _Codebereich = "GESCHOSS"
                _CodeWert = Me.txtTOPgeschoss.Value
            Case "txtTOPsonstflaeche"
                _Codebereich = "SONSTFLAECHE"
                _CodeWert = Me.txtTOPsonstflaeche.Value
            Case "txtTOPausführung"
                _Codebereich = "AUSFÜHRUNG"
                _CodeWert = Me.txtTOPausführung.Value
        End Select

        ' With no matching control the code area stays Nothing, which VB treats as equal to an
        ' empty string, so the handler stops.
        If _Codebereich = "" Then
            Exit Sub
        End If
        x2.Code_pos_LST_CTPcodename_show(_Codebereich)
        x2.Dock = DockStyle.Fill
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        CalcWindowPos()
        x1.StartPosition = FormStartPosition.Manual
        x1.Top = gMousePosY
        x1.Left = gMousePosX
        x1.Controls.Add(x2)
        x1.Height = 488
        x1.Width = 384
        x1.Text = "   Codetabelle verwalten - " & _Codebereich
        ' ShowDialog blocks until the window closes, so refreshing and rebinding run only after
        ' editing ends.
        x1.ShowDialog()
        x1.Dispose()
        Call A_BO.RefreshCodetabelle(_Codebereich)
        '' lade nanch und schreib aufs Formular.
        Select Case Me.ActiveControl.Name
            Case "txtTOPgeschoss"
                Me.txtTOPgeschoss.DataSource = A_BO.LadeCodetabelle("GESCHOSS", "A")
                Me.txtTOPgeschoss.Value = _CodeWert
            Case "txtTOPsonstflaeche"
                Me.txtTOPsonstflaeche.DataSource = A_BO.LadeCodetabelle("SONSTFLAECHE", "A")
                Me.txtTOPsonstflaeche.Value = _CodeWert
            Case "txtTOPausführung"
                Me.txtTOPausführung.DataSource = A_BO.LadeCodetabelle("AUSFÜHRUNG", "A")
                Me.txtTOPausführung.Value = _CodeWert
        End Select

    End Sub

End Class
