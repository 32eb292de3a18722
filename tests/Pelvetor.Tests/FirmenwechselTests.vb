Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Firma wechseln (Werkzeug FIRMA, Main2010.5): die Verbindung wird geschlossen, die Abmeldung
''' protokolliert, dann meldet sich der Benutzer im Anmeldefenster bei der gewählten Firma an.
''' </summary>
<Collection("Datenbank")>
Public Class FirmenwechselTests

    <Fact>
    Public Sub Firmenwechsel_AbmeldungBeiGeschlossenerVerbindung_AnmeldungÖffnetDieFirma()
        Call New dbConnectionM().Connect("D:\Daten\PelvetorMain.mdb", 1)
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM PGMLOG WHERE LOGentry = 'Log-Out |  I15'", gCnn), "TEST")

        ' wie Main2010 beim Werkzeug FIRMA
        gCnn.Close()
        GBO.A_BO.PelvetorLog("Log-Out |  I15", "")
        Assert.Equal(ConnectionState.Closed, gCnn.State)

        ' das Anmeldefenster kommt; der Benutzer meldet sich mit Firma 1 an
        Dim mFenster As New List(Of String)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso f.AcceptButton IsNot Nothing Then
                                           mFenster.Add(f.Text)
                                           f.AcceptButton.PerformClick()
                                           Exit For
                                       ElseIf f.Modal Then
                                           mFenster.Add(f.Text)
                                           f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
            t.Start()
            gCmdRC = ""
            Dim anmeldung As New GUI.Firma_SignOn_show(gWinUser, 1)
            Assert.Equal(1L, anmeldung.ErgFirma)
        End Using
        Assert.Equal({"Pelvetor-Anmeldung"}, mFenster)
        Assert.Equal("ok", gCmdRC)
        Assert.Equal(ConnectionState.Open, gCnn.State)
        Dim cmd As New OleDbCommand("SELECT COUNT(*) FROM PGMLOG WHERE LOGentry = 'Log-Out |  I15' AND LOGfunction = 'LOG'", gCnn)
        Assert.Equal(1L, CLng(cmd.ExecuteScalar()))
    End Sub
End Class
