' Fills cells reached by name in the shared Excel application with text or numbers, then quits or
' shows Excel, and rounds CHF amounts to 0.05.
Imports VELLENIA
Imports excel = GBO.Microsoft_Office_Interop_Excel
Imports word = GBO.Microsoft_Office_Interop_Word
Imports outlook = GBO.Microsoft_Office_Interop_Outlook

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

    Private Function Excel_Textmarke(ByVal nBookmark As String, ByVal nText As String, Optional ByVal nReplace As Boolean = False) As Boolean
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value = (nText)
            Else
                ' Appends after a space, so an empty cell gets a leading space.
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value & " " & (nText)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function Excel_Zahlmarke(ByVal nBookmark As String, ByVal nZahl As Decimal, Optional ByVal nReplace As Boolean = False) As Boolean
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value = (nZahl)
            Else
                ' Adds to the cell's current value, accumulating totals across calls.
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value + nZahl
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub Excel_Cleanup()
        Try
            ' Quits Excel only when IstGeladen is False; otherwise leaves it visible.
            If IstGeladen = False Then
                ExcelApp.Quit()
            Else
                ExcelApp.Visible = True
            End If
        Catch ex As Exception

        Finally
            ' Runs even if Quit fails, so the reference is dropped and the cursor restored.
            ExcelApp = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function Runden(ByVal nWert As Double) As Double
        If syKonstanten.gPJwcd <> "CHF" Then
            Return nWert
        Else
            ' 12.37 times 20 is 247.4, rounded to 247, divided by 20 gives 12.35.
            Return syFunktionen.MathRound(nWert * 20, 0) / 20
        End If

    End Function

End Class
