Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Internet-Schnittstelle (WWW): der Export schreibt Pelvetor_Export.xml und das FTP-Skript, das
''' Befehlsskript Pelvetor_FTP.cmd überträgt die Dateien an den Server der Einstellungen (*PAR/WWW),
''' und checkFTPlog findet im Log keinen Fehler.
''' </summary>
<Collection("Datenbank")>
Public Class InternetExportTests
    Implements IDisposable

    ''' <summary>
    ''' Root folder for this test's files. Dispose deletes it recursively, so the temp and ftp
    ''' subfolders created below are removed with it.
    ''' </summary>
    Private ReadOnly mOrdner As String = IO.Path.Combine(IO.Path.GetTempPath(), "pelvetor-test-www")
    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the global gTempPath
    ''' before the constructor redirects it, and Dispose can put it back.
    ''' </summary>
    Private ReadOnly mTempPath As String = gTempPath
    ''' <summary>
    ''' Holds Nothing when the variable is unset. Passing Nothing back to SetEnvironmentVariable in
    ''' Dispose then removes the variable instead of leaving the test folder in it.
    ''' </summary>
    Private ReadOnly mFtpDir As String = Environment.GetEnvironmentVariable("PELVETOR_FTP_DIR")

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        ' Clears any *PAR/WWW row left by an earlier run, so the insert below does not add a
        ' second one. It also resets gTempPath and the environment variable to the values just
        ' captured, which changes nothing at this point.
        Dispose()
        ' The assertion below looks for the file under the host "webserver.test" and the segments
        ' "immo" and "daten", which match CTPtxt1 and CTPtxt4 of this row.
        syFunktionen.OleCommand(New OleDbCommand("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPtxt1, CTPtxt2, CTPtxt3, CTPtxt4, CTPtxt5) " &
                                                 "VALUES ('*PAR', 'WWW', 'webserver.test', 'webuser', 'geheim', '/immo/daten', 'P')", gCnn), "TEST")
        IO.Directory.CreateDirectory(mOrdner)
        gTempPath = mOrdner & "/temp"
        ' The transferred file is expected below this folder, in a subfolder named after the host
        ' and then the remote directory's segments. Windows accepts both "/" and "\", so the mixed
        ' separators resolve to the same folders.
        Environment.SetEnvironmentVariable("PELVETOR_FTP_DIR", mOrdner & "/ftp")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM CODE_POS WHERE CTPcodename = '*PAR' AND CTPindex = 'WWW'", gCnn), "TEST")
        gTempPath = mTempPath
        Environment.SetEnvironmentVariable("PELVETOR_FTP_DIR", mFtpDir)
        If IO.Directory.Exists(mOrdner) Then IO.Directory.Delete(mOrdner, True)
    End Sub

    <Fact>
    Public Sub Export_ÜberträgtDieDateien_LogOhneFehler()
        ' Meldungen werden notiert und mit OK geschlossen
        Dim mMeldungen As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        ' A WinForms timer ticks only while a message loop runs. During the synchronous
        ' PerformClick, that loop belongs to whichever modal dialog the click opened, so the
        ' handler can answer those dialogs.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   ' gesehen and mMeldungen are shared across ticks. When
                                   ' Maske.Wieder returns True, the tick ends without recording
                                   ' the form again.
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, mMeldungen) Then Exit For
                                   If f.Modal Then
                                       mMeldungen.Add(f.Text)
                                       ' BeginInvoke queues the click on the dialog's own message
                                       ' loop instead of running it inside the tick. Only the
                                       ' first modal form is handled per tick.
                                       f.BeginInvoke(New MethodInvoker(AddressOf f.AcceptButton.PerformClick))
                                       Exit For
                                   End If
                               Next
                           End Sub
        Using frm As New GUI.Internet_Schnittstelle
            ' Reads a non-public instance property by name through reflection; VB exposes
            ' WithEvents controls as properties.
            Dim feld = Function(n As String) CType(GetType(GUI.Internet_Schnittstelle).GetProperty(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), Control)
            frm.Show()
            t.Start()
            ' Runs synchronously until export and transfer finish; the timer answers any dialogs
            ' in the meantime.
            CType(feld("cmdOK"), Button).PerformClick()
            t.Stop()
            Assert.True(feld("cmdLOG").Enabled)
        End Using
        t.Dispose()

        ' nur die Frage nach der Übertragung, keine Fehlermeldung von checkFTPlog
        Assert.Equal({"Internet-Schnittstelle"}, mMeldungen)
        Dim lAmServer As String = IO.Path.Combine(mOrdner, "ftp", "webserver.test", "immo", "daten", "Pelvetor_Export.xml")
        ' The local export and the copy at the server location must be byte for byte identical.
        Assert.Equal(IO.File.ReadAllBytes(gTempPath & "\www\Pelvetor_Export.xml"), IO.File.ReadAllBytes(lAmServer))
        ' ReadAllLines gives whole lines, so the log needs a line that is exactly this text.
        Assert.Contains("226 Transfer complete.", IO.File.ReadAllLines(gTempPath & "\www\Pelvetor_FTP.log"))
    End Sub
End Class
