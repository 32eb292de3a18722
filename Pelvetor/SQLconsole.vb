Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' SQLdb-Manager (nur für den Benutzer "pelvetor"): führt die eingegebene Anweisung auf der
''' Firmen-Datenbank (gCnn) aus. SELECT zeigt das Ergebnis im Raster, sonst die Anzahl der
''' geänderten Datensätze.
''' </summary>
Public Class SQLconsole

    Private Sub cmdAusführen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAusführen.Click
        Dim strSQL As String = Trim(txtSQL.Text)
        If Len(strSQL) = 0 Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor
            If strSQL.ToUpper.StartsWith("SELECT") Then
                Dim dt As New DataTable
                Dim da As New OleDbDataAdapter(strSQL, gCnn)
                da.Fill(dt)
                grdErgebnis.DataSource = dt
                lblStatus.Text = dt.Rows.Count & " Datensätze gelesen"
            Else
                Dim cmd As New OleDbCommand(strSQL, gCnn)
                Dim i As Integer = cmd.ExecuteNonQuery()
                grdErgebnis.DataSource = Nothing
                lblStatus.Text = i & " Datensätze geändert"
            End If
        Catch ex As Exception
            lblStatus.Text = ""
            MessageBox.Show(ex.Message, "SQL-Konsole", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class
