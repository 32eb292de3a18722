Imports System.IO
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports GBO

Partial Public Class Main2010
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Überträgt das Pelvetor-OutlookAddIn vom Server (gPath\OutlookAddinUpdate) in das
    ''' Programmverzeichnis des AddIns (gPathAddIn, endet mit "\"). Outlook muss dazu beendet sein.
    ''' </summary>
    Private Sub mUpdateOL_Click()
        ' The source folder is fixed below gPath. Only its top-level files are copied, so
        ' subfolders are not transferred.
        Dim sQuelle As String = gPath & "\OutlookAddinUpdate"

        If Not Directory.Exists(sQuelle) Then
            MessageBox.Show("Das Verzeichnis »" & sQuelle & "« wurde nicht gefunden.", "Programmupdate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Len of Nothing is 0, so an unset path and an empty path both stop here.
        If Len(gPathAddIn) = 0 Then
            MessageBox.Show("Das Programmverzeichnis des OutlookAddIns ist nicht bekannt.", "Programmupdate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim i As Integer = 0
            Directory.CreateDirectory(gPathAddIn)
            For Each sDatei As String In Directory.GetFiles(sQuelle)
                ' gPathAddIn is joined directly to the file name, so it must end with a separator.
                ' Existing files are overwritten.
                File.Copy(sDatei, gPathAddIn & Path.GetFileName(sDatei), True)
                i += 1
            Next
            Me.Cursor = Cursors.Default
            MessageBox.Show("Pelvetor-OutlookAddIn wurde aktualisiert (" & i & " Dateien)." & vbCrLf & "Outlook kann wieder gestartet werden.", "Programmupdate", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Files copied before a failure stay in place.
            Me.Cursor = Cursors.Default
            MessageBox.Show("Pelvetor-OutlookAddIn konnte nicht aktualisiert werden." & vbCrLf & vbCrLf & ex.Message, "Programmupdate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Zählt die Benutzer aller Mandanten (ohne gelöschte, jeder Name einmal), für den Vergleich
    ''' mit der Anzahl lizenzierter Benutzer. Danach ist wieder die Datenbank des angemeldeten
    ''' Mandanten geöffnet.
    ''' </summary>
    Private Function BauartHackTest(ByVal nFirmen As FIRMAListe) As Integer
        ' The current connection settings are saved so the Finally block can reopen the signed-on
        ' company's database.
        Dim sDB As String = gDB
        Dim sDBsql As String = gDBsql
        Dim sSQLserver As String = gSQLserver
        Dim colBenutzer As New List(Of String)
        Dim dbc As New dbConnection

        Try
            For i As Long = 1 To nFirmen.Count_FIRMA
                Dim mFIRMA As FIRMA = nFirmen.Get_FIRMA(i)
                ' Companies marked "*" as deleted are skipped.
                If mFIRMA.FIRloek = "*" Then Continue For

                If mFIRMA.FIRsql = "A" Then
                    dbc.Connect(mFIRMA.FIRdir_db & "\Pelvetor.mdb", "A")
                Else
                    ' The shared gSQLserver is switched to each company's server. Finally puts it
                    ' back.
                    gSQLserver = mFIRMA.FIRsqlsvr
                    dbc.Connect(mFIRMA.FIRdir_db, "S")
                End If
                ' A company whose connection did not open is skipped without a message.
                If gCnn.State <> ConnectionState.Open Then Continue For

                Dim mListe As New BENUTZERListe
                mListe.Load_BENUTZER_Liste("", "WHERE USRloek <> '*'")
                For j As Long = 1 To mListe.Count_BENUTZER
                    ' Names are lowercased before the duplicate check. For example, {Meier, Huber}
                    ' and {meier, Schulz} count as 3 users.
                    Dim sName As String = mListe.Get_BENUTZER(j).USRbenutzer.ToLower
                    If Not colBenutzer.Contains(sName) Then colBenutzer.Add(sName)
                Next
            Next
        Catch ex As Exception
            ' After an error the loop stops, and the count gathered so far is still returned.
            MessageBox.Show(ex.Message, "Lizenzprüfung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            gSQLserver = sSQLserver
            dbc.Connect(sDB, sDBsql)
        End Try

        Return colBenutzer.Count
    End Function

End Class
