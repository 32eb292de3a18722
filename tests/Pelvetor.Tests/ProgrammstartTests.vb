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
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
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

End Class
