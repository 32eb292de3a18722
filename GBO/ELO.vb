Imports VELLENIA.syKonstanten

''' <summary>
''' Anbindung an das Archiv ELO: Eingangsrechnungen aus ELO (ER_ELO) werden mit der erfassten
''' Eingangsrechnung (ER) verbunden und ihr Status zurückgemeldet; Dokumente öffnet der ELO-Client.
''' </summary>
Public Class ELO

    ''' <summary>
    ''' Verbindet den ELO-Eintrag mit der Eingangsrechnung und setzt seinen Status: "2" bearbeitet
    ''' (nBearbeitet) oder "3" freigegeben. False, wenn der Eintrag nicht geschrieben wurde.
    ''' </summary>
    Public Shared Function ERtoELOapprove(ByVal nER As Object, ByVal nELO As Object, ByVal nBearbeitet As Boolean) As Boolean
        Try
            nELO.ELOwvnr = nER.ERwvnr
            nELO.ELOposnr = nER.ERposnr
            nELO.ELOstatus = If(nBearbeitet, "2", "3")
            Return CBool(nELO.Update_ER_ELO(nELO))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in ERtoELOapprove", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Öffnet das Dokument nId im ELO-Client (Verweis "elodms://id").
    ''' </summary>
    Public Shared Sub ShowELOdoc(ByVal nId As String)
        If nId = "" Then Exit Sub
        Try
            Process.Start("elodms://" & nId)
        Catch ex As Exception
            MessageBox.Show("ELO-Dokument " & nId & " kann nicht geöffnet werden:" & vbNewLine & ex.Message, "ELO", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
