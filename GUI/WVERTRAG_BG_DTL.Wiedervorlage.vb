' Creates a reminder for the expiry of a work contract's bank guarantee, and defines event
' arguments that carry guarantee data. The click handler checks the contract number and the expiry
' date and reports every error in one message. It then opens the reminder editor in a modal
' window. A helper rounds amounts to 0.05 steps when the project currency is CHF.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class WVERTRAG_BG_DTL
    Inherits System.Windows.Forms.UserControl


    Private Sub cmdWVcreate_Click(sender As Object, e As EventArgs) Handles cmdWVcreate.Click
        Dim nWVERTRAG As New GBO.WVERTRAG
        Dim sERR As String

        ' Read_WVERTRAG returns Nothing for an unknown number, and that case is reported as an
        ' invalid contract.
        nWVERTRAG = nWVERTRAG.Read_WVERTRAG(TxtWVBwvnr.Value)
        If nWVERTRAG Is Nothing Then
            ' Only the first invalid field gets focus, because sERR is still empty at that point.
            ' Later errors only add text.
            If Len(sERR) = 0 Then TxtWVBwvnr.Focus()
            sERR &= "- Werkvertrag ungültig" & vbCrLf
        End If

        If TxtWVBdatablauf.Value = Nothing Then
            If Len(sERR) = 0 Then TxtWVBdatablauf.Focus()
            sERR &= "- Datum Ablauf fehlt" & vbCrLf
        End If

        If Len(sERR) > 0 Then
            sERR = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sERR
            MsgBox(sERR, MsgBoxStyle.OkOnly, ParentForm.Text)
            Exit Sub
        End If

        'Wiedervorlage erstellen------------------------------------------------------------
        Dim nWIEDERVORLAGE_Args As New WIEDERVORLAGE_Args(Nothing)

        Dim nFW = New FormWindow()
        Dim nWIEDERVORLAGE_DTL As New WIEDERVORLAGE_DTL
        Dim nADText As String = GBO.ADRESSE.GetF_ADsube(nWVERTRAG.WVadnr, False) & " | " & "Ablauf Bankgarantie"
        Dim nWVtext As String = txtSUBEbank.Text & vbCrLf & txtSUBEbankP.Text & vbCrLf & TxtWVBdatablauf.DateTime.ToShortDateString
        Dim nUser As String = gWinUser
        Dim nPJ = rPJ.Read_PROJEKT(nWVERTRAG.WVprojektnr)
        ' The project's responsible user gets the reminder; the current Windows user is used only
        ' when that field is empty or no project is found.
        If nPJ IsNot Nothing Then
            ' Stores the found project in the shared rPJ field.
            rPJ = nPJ
            If Len(rPJ.PJuserZF) > 0 Then nUser = rPJ.PJuserZF
        End If
        ' The reminder is due 14 days before expiry, so an expiry on the 20th gives a due date on
        ' the 6th. It is linked to the project, the address and the contract number.
        nWIEDERVORLAGE_DTL.WIEDERVORLAGE_DTL_show("", nWIEDERVORLAGE_Args, _
                    "W", nUser, DateAdd(DateInterval.Day, -14, TxtWVBdatablauf.DateTime), nADText, nWVtext, _
                    0, 0, nWVERTRAG.WVprojektnr, "", nWVERTRAG.WVadnr, _
                    TxtWVBwvnr.Value, Nothing)
        nFW.Controls.Add(nWIEDERVORLAGE_DTL)
        nFW.Text = "   Wiedervorlage"
        ' ShowDialog blocks until the editor closes, so the window is disposed only after that.
        nFW.ShowDialog()
        nFW.Dispose()
    End Sub

    Private Function Runden(nWert As Double) As Double
        If gPJwcd <> "CHF" Then Return nWert
        ' Non-CHF values pass through unchanged. CHF values go to the nearest 0.05, for example
        ' 12.37 becomes 247.4, then 247, then 12.35.
        Return MathRound(nWert * 20, 0) / 20
    End Function

    End Class


Public Class WVERTRAG_BG_Args
    Inherits System.EventArgs
    Protected mWVERTRAG_BG As New GBO.WVERTRAG_BG
    Protected mWVNR As Long
    Public Sub New(ByVal WVERTRAG_BG As GBO.WVERTRAG_BG, _
                    Optional ByVal WVNR As Long = 0)
        mWVERTRAG_BG = WVERTRAG_BG
        mWVNR = WVNR
    End Sub

    Public Function WVERTRAG_BG_Get() As GBO.WVERTRAG_BG
        Return mWVERTRAG_BG
    End Function
    Public Function WVNR_Get() As Long
        Return mWVNR
    End Function
End Class
