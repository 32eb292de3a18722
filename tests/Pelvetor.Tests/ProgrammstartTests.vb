Imports System.IO
Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Der Programmstart (Main2010.Main_Load) prüft die Server-Lizenz, bevor er eine Datenbank öffnet:
''' der Lizenz-Ersatz lehnt jeden Schlüssel ab, also endet der Start bei der Lizenzmeldung; kein Modul
''' ist frei (auch die Immo-Portale nicht, gPgmIP).
''' </summary>
<Collection("Datenbank")>
Public Class ProgrammstartTests

    <Fact>
    Public Sub Start_ServerlizenzWirdAbgelehnt_StartEndetBeiDerLizenzmeldung()
        ' wie Main_Load: Lizenzserver ist der Rechner des Programmpfads, die Lizenzdatei liegt beim Programm
        Dim sLic As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "pelvetor.lic")
        File.WriteAllText(sLic, "<?xml version=""1.0"" encoding=""utf-8""?><LIC><Code>ABCD-EFGH-1234</Code><Server>" & Environment.MachineName & "</Server></LIC>")

        ' Meldungsfenster werden mit ihrem Titel notiert und geschlossen
        Dim mMeldungen As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, mMeldungen) Then Exit For
                                   If f.Modal Then
                                       mMeldungen.Add(f.Text)
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            gLicServer = Environment.MachineName
            gPgmIP = 1
            Dim myLicObj As New GUI.Lizenzschlüssel("*Server")
            myLicObj.LizenzServer_Read()

            ' "01": Main_Load zeigt "Der Lizenzschlüssel für den Server ist ungültig." und beendet das Programm
            Assert.Empty(mMeldungen)
            Assert.Equal("01", myLicObj.LicRC)
            Assert.Equal(0, myLicObj.LicClients)
            Assert.False(gPgmVM Or gPgmKM Or gPgmMV Or gPgmOL)
            Assert.Equal(0, gPgmIP)
        Finally
            t.Dispose()
            File.Delete(sLic)
        End Try
    End Sub

    ''' <summary>
    ''' Main_Load zählt die laufenden Kopien des Programms: ein Prozess, der nach Process.GetProcesses
    ''' endet, wird nicht gezählt, der Start geht weiter. Der Test bricht ihn vor der Lizenzprüfung ab
    ''' (Main_Load meldet das unter "Programmstart" und schließt mit mExit_Click).
    ''' </summary>
    <Fact>
    Public Sub Start_ProzessEndetWährendDerZählung_WirdNichtGezählt()
        Dim lauscher As New Zählung With {.Kind = Process.Start("sleep", "60")}
        Dim alt As Object() = {gCnn, gCnnT, gCnnM, gUserApplPath, GetSetting("Pelvetor", "Main", "WindowState", "")}
        ' mExit_Click meldet ab und schließt die Verbindungen: hier ungeöffnete
        gCnn = New OleDb.OleDbConnection : gCnnT = New OleDb.OleDbConnection : gCnnM = New OleDb.OleDbConnection
        gUserApplPath = Maske.Ordner
        SaveSetting("Pelvetor", "Main", "WindowState", "0")
        Trace.Listeners.Add(lauscher)
        ' Application.Exit (mExit_Click) fragt zuerst die Wache, die ablehnt
        Using wache As New Form, main As New Pelvetor.Main2010
            AddHandler wache.FormClosing, Sub(s, e) e.Cancel = e.CloseReason = CloseReason.ApplicationExitCall
            wache.Show()
            Try
                Dim m As List(Of String) = Maske.Meldungen(Sub() main.Show())
                Assert.True(m.Count = 1 AndAlso m(0).Contains("Zählung vorbei"), String.Join(vbLf, m))
            Finally
                Trace.Listeners.Remove(lauscher)
                gCnn = alt(0) : gCnnT = alt(1) : gCnnM = alt(2) : gUserApplPath = alt(3)
                If alt(4) = "" Then DeleteSetting("Pelvetor", "Main", "WindowState") Else SaveSetting("Pelvetor", "Main", "WindowState", alt(4))
            End Try
        End Using
    End Sub

    ' Beendet Kind, sobald Main_Load die Prozesse geholt hat ("1: "), und bricht den Start nach der Zählung
    ' ab, bevor er den Lizenzserver sucht (nach der Lizenzmeldung endet das Programm mit End).
    Private Class Zählung
        Inherits TraceListener
        Public Kind As Process

        Public Overrides Sub Write(ByVal nText As String)
        End Sub

        Public Overrides Sub WriteLine(ByVal nText As String)
            If nText.StartsWith("1: ") Then Kind.Kill() : Kind.WaitForExit()
            If nText.StartsWith("Programmpfad") Then Throw New OperationCanceledException("Zählung vorbei")
        End Sub
    End Class
End Class
