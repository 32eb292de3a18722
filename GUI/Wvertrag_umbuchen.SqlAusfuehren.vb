Partial Class Wvertrag_umbuchen

    ''' <summary>
    ''' Führt eine Änderung an der Tabelle nTabelle in der Datenbank der Firma aus; ein Fehler wird
    ''' gemeldet und ins Protokoll geschrieben.
    ''' </summary>
    Private Function RunSQL(ByVal nSql As String, ByVal nTabelle As String) As Boolean
        Try
            Using cmd As New OleDb.OleDbCommand(nSql, gCnn)
                cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            PelvetorLog("Umbuchen " & nTabelle & ": " & ex.Message, "")
            MessageBox.Show(ex.Message, "Fehler beim Umbuchen (" & nTabelle & ")", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
End Class
