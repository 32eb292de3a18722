Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Firma wechseln (Werkzeug FIRMA, Main2010.ToolbarKlick): die Verbindung wird geschlossen, die Abmeldung
''' protokolliert, dann meldet sich der Benutzer im Anmeldefenster bei der gewählten Firma an.
''' </summary>
<Collection("Datenbank")>
Public Class FirmenwechselTests

    ''' <summary>
    ''' The test connects the main and the firm database, closes the firm connection and writes the
    ''' log-out entry, then signs on through the dialog while a timer answers it. Afterwards it
    ''' checks that the connection is open again and that the log-out row was saved.
    ''' </summary>
    <Fact>
    Public Sub Firmenwechsel_AbmeldungBeiGeschlossenerVerbindung_AnmeldungÖffnetDieFirma()
        Call New dbConnectionM().Connect("D:\Daten\PelvetorMain.mdb", 1)
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        ' Earlier log-out rows with this text are deleted first, so the closing COUNT(*) = 1 can
        ' only match the row written in this run.
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM PGMLOG WHERE LOGentry = 'Log-Out |  I15'", gCnn), "TEST")

        ' wie Main2010 beim Werkzeug FIRMA
        gCnn.Close()
        ' The entry is written after gCnn.Close(), yet the last assertion expects exactly one such
        ' row with LOGfunction 'LOG', so this call has to reach the database while the connection
        ' is closed.
        GBO.A_BO.PelvetorLog("Log-Out |  I15", "")
        Assert.Equal(ConnectionState.Closed, gCnn.State)

        ' das Anmeldefenster kommt (mit der zuletzt gewählten Firma 1); der Benutzer meldet sich an
        Dim oKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor")
        ' The previous registry values are kept so the Finally block can put them back, or delete
        ' them if they did not exist.
        Dim oFirma As Object = oKey.GetValue("LastFirma")
        Dim oUser As Object = oKey.GetValue("LastUser")
        ' Presetting firm "1" and the Windows user makes the dialog open on firm 1, which the
        ' ErgFirma assertion expects.
        oKey.SetValue("LastFirma", "1")
        oKey.SetValue("LastUser", gWinUser)
        ' das zuletzt geöffnete Fenster zuerst; kommt eines wieder, schlägt der Test fehl
        Dim mFenster As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   ' Forms are walked newest first, and each tick handles at most
                                   ' one modal form. A form with an accept button gets it clicked,
                                   ' and one without is closed; either way its title goes into
                                   ' mFenster.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
                                       If f.Modal AndAlso Maske.Wieder(f, gesehen, mFenster) Then Exit For
                                       If f.Modal AndAlso f.AcceptButton IsNot Nothing Then
                                           mFenster.Add(f.Text)
                                           ' BeginInvoke queues the click, so the Tick handler
                                           ' returns before the dialog runs its accept logic.
                                           f.BeginInvoke(New MethodInvoker(AddressOf f.AcceptButton.PerformClick))
                                           Exit For
                                       ElseIf f.Modal Then
                                           mFenster.Add(f.Text)
                                           f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
            t.Start()
            ' Clearing gCmdRC means the later "ok" check can only come from this sign-on.
            gCmdRC = ""
            Try
                ' The constructor does not return until the modal sign-on is finished, which the
                ' timer's clicks bring about.
                Dim anmeldung As New GUI.Firma_SignOn_show(gWinUser, 1)
                Assert.Equal(1L, anmeldung.ErgFirma)
            Finally
                If oFirma Is Nothing Then oKey.DeleteValue("LastFirma", False) Else oKey.SetValue("LastFirma", oFirma)
                If oUser Is Nothing Then oKey.DeleteValue("LastUser", False) Else oKey.SetValue("LastUser", oUser)
                gCnnM.Close()
                ' abmelden wie mExit_Click
                If gCnn.State = ConnectionState.Open Then syFunktionen.OleCommand(New OleDbCommand("UPDATE BENUTZER SET USRlogindata = NULL WHERE USRbenutzer = 'pelvetor'", gCnn), "TEST")
            End Try
        End Using
        ' Exactly one modal window, the sign-on, may have appeared.
        Assert.Equal({"Pelvetor-Anmeldung"}, mFenster)
        Assert.Equal("ok", gCmdRC)
        Assert.Equal(ConnectionState.Open, gCnn.State)
        Assert.Equal(1L, CLng(New OleDbCommand("SELECT COUNT(*) FROM PGMLOG WHERE LOGentry = 'Log-Out |  I15' AND LOGfunction = 'LOG'", gCnn).ExecuteScalar()))
    End Sub
End Class
