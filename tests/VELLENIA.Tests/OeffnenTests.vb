Imports Xunit
Imports VELLENIA

''' <summary>
''' Ordner öffnen (Vorlagenordner VVZ, Dokumentation): die Aufrufer setzen den Pfad in
''' Anführungszeichen (gAZ); P_OpenFileE findet den Ordner wie ohne sie und öffnet ihn wie ein
''' abgelegtes Dokument mit dem Öffner des Desktops.
''' </summary>
Public Class OeffnenTests

    <Fact>
    Public Sub P_OpenFileE_OrdnerInAnführungszeichen_WirdGefundenWieOhne()
        Using tmp As New TempOrdner
            syKonstanten.gFilePath = tmp.Pfad & "/Ablage"
            Dim ohne As Integer = syFunktionen.P_OpenFileE(tmp.Pfad, "VIEW")
            Dim mit As Integer = syFunktionen.P_OpenFileE(syKonstanten.gAZ & tmp.Pfad & syKonstanten.gAZ, "VIEW")
            Assert.True(mit > 32)
            Assert.Equal(ohne, mit)
            ' ein abgelegtes Dokument geht ebenso an den Öffner des Desktops
            IO.File.WriteAllText(tmp.Pfad & "/Brief.docx", "")
            Assert.True(syFunktionen.P_OpenFileE(tmp.Pfad & "/Brief.docx", "VIEW") > 32)
        End Using
    End Sub
End Class
