Imports Xunit
Imports VELLENIA

''' <summary>
''' Ordner öffnen (Vorlagenordner VVZ, Dokumentation): die Aufrufer setzen den Pfad in
''' Anführungszeichen (gAZ); P_OpenFileE findet den Ordner wie ohne sie.
''' </summary>
Public Class OeffnenTests

    <Fact>
    Public Sub P_OpenFileE_OrdnerInAnführungszeichen_WirdGefundenWieOhne()
        Using tmp As New TempOrdner
            syKonstanten.gFilePath = tmp.Pfad & "/Ablage"
            Dim ohne As Integer = syFunktionen.P_OpenFileE(tmp.Pfad, "VIEW")
            Dim mit As Integer = syFunktionen.P_OpenFileE(syKonstanten.gAZ & tmp.Pfad & syKonstanten.gAZ, "VIEW")
            Assert.NotEqual(3, mit)
            Assert.Equal(ohne, mit)
        End Using
    End Sub
End Class
