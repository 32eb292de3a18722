Imports System.IO
Imports VELLENIA

Partial Public Class MainTH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Überträgt das Pelvetor-OutlookAddIn vom Server (gPath\OutlookAddinUpdate) in das
    ''' Programmverzeichnis des AddIns (gPathAddIn, endet mit "\"). Outlook muss dazu beendet sein.
    ''' </summary>
    Private Sub mUpdateOL_Click()
        Dim sQuelle As String = syKonstanten.gPath & "\OutlookAddinUpdate"

        If Not Directory.Exists(sQuelle) Then
            MessageBox.Show("Das Verzeichnis »" & sQuelle & "« wurde nicht gefunden.", "Programmupdate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' gPathAddIn has file names appended directly, so it must end in a backslash.
        If Len(syKonstanten.gPathAddIn) = 0 Then
            MessageBox.Show("Das Programmverzeichnis des OutlookAddIns ist nicht bekannt.", "Programmupdate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim i As Integer = 0
            ' CreateDirectory also creates missing parent folders and does nothing when the folder
            ' already exists.
            Directory.CreateDirectory(syKonstanten.gPathAddIn)
            ' Only files directly in the source folder are copied; subfolders are skipped.
            For Each sDatei As String In Directory.GetFiles(sQuelle)
                ' Existing files are overwritten. If a copy fails, for example while Outlook still
                ' holds the DLL, the Catch reports it and files copied earlier stay replaced.
                File.Copy(sDatei, syKonstanten.gPathAddIn & Path.GetFileName(sDatei), True)
                i += 1
            Next
            Me.Cursor = Cursors.Default
            ' An empty source folder gives 0 files and still reports success.
            MessageBox.Show("Pelvetor-OutlookAddIn wurde aktualisiert (" & i & " Dateien)." & vbCrLf & "Outlook kann wieder gestartet werden.", "Programmupdate", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Pelvetor-OutlookAddIn konnte nicht aktualisiert werden." & vbCrLf & vbCrLf & ex.Message, "Programmupdate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
