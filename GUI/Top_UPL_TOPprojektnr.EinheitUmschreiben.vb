' Recalculates a grid row's WBF amount when its checkbox changes, closes the hosting parent on
' exit, and rewrites one field's value in a table with a parameterised OleDb update. Grid edits go
' to the row of dT at the active row's index.
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA
Imports VELLENIA.syFunktionen
Imports GBO.A_BO
Imports GBO
Imports System.Linq
Imports Infragistics.Win.UltraWinToolbars
Imports OleDb
Imports System.Runtime.InteropServices

Partial Public Class Top_UPL_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

#Region "Select/Deselect WBF Betrag"
    Private Sub UltraGrid1_CellChange(sender As System.Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.CellChange

        If e.Cell.Column.Key = "WBF" Then
            If e.Cell.Text = "True" Then
                ' A PJwbfmax of zero means no cap; otherwise the area used is capped at PJwbfmax.
                If (rPJ.PJwbfmax = 0 Or rPJ.PJwbfmax > dT.Rows(UltraGrid1.ActiveRow.Index).Item("NFL m²")) Then
                    ' Subtracting 49 before rounding to hundreds: PJWBF 10 and NFL 149 give (1490
                    ' - 49) / 100 = 14.41, which rounds to 14, so 1400.
                    dT.Rows(UltraGrid1.ActiveRow.Index).Item("WBF Betrag") = syFunktionen.MathRound((dT.Rows(UltraGrid1.ActiveRow.Index).Item("PJWBF") * dT.Rows(UltraGrid1.ActiveRow.Index).Item("NFL m²") - 49) / 100, 0) * 100
                Else
                    dT.Rows(UltraGrid1.ActiveRow.Index).Item("WBF Betrag") = syFunktionen.MathRound((dT.Rows(UltraGrid1.ActiveRow.Index).Item("PJWBF") * rPJ.PJwbfmax - 49) / 100, 0) * 100
                End If
                ' A non-zero fixed amount overrides the computed one.
                If rPJ.PJwbffix <> 0 Then dT.Rows(UltraGrid1.ActiveRow.Index).Item("WBF Betrag") = rPJ.PJwbffix
            Else
                dT.Rows(UltraGrid1.ActiveRow.Index).Item("WBF Betrag") = 0
            End If
        End If

    End Sub
#End Region

#Region "ausblenden"
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click


        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()


    End Sub
#End Region

#Region "Einheit_umschreiben"
    Private Function Einheit_umschreiben(ByVal nTable As String, ByVal nField As String, ByVal nAlt As String, ByVal nNeu As String, ByVal nProjekt As String, Optional nReverse As Boolean = False) As Boolean

        Dim cmd As OleDbCommand
        Dim rSz As String

        ' nProjekt follows the second placeholder directly, so it must carry its own leading SQL
        ' condition text.
        rSz = "UPDATE " & nTable & " SET " & nField & " = ? WHERE " & nField & " = ?" & nProjekt

        A_BO.PelvetorLog(rSz, "")

        cmd = New OleDbCommand(rSz, syKonstanten.gCnn)
        ' OleDb binds parameters by position, so the first value goes to SET and the second to
        ' WHERE. nReverse swaps them, turning new values back into old.
        If nReverse = False Then
            cmd.Parameters.AddWithValue("@neu", If(nNeu, String.Empty))
            cmd.Parameters.AddWithValue("@alt", If(nAlt, String.Empty))
        Else
            cmd.Parameters.AddWithValue("@alt", If(nAlt, String.Empty))
            cmd.Parameters.AddWithValue("@neu", If(nNeu, String.Empty))
        End If

        ' The result reflects only whether OleCommand succeeded.
        If Not OleCommand(cmd, nTable) Then
            Return False
        Else
            Return True
        End If

    End Function
#End Region

End Class
