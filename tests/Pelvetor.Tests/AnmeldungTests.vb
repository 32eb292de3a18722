Imports System.IO
Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Anmeldung beim Programmstart (Pelvetor_SignOn): an die Musterfirma von db/start, aus dem Ordner, in dem
''' die Startbefehle laufen. Danach ist das Hauptfenster wieder bedienbar, und die Ordner der Firma
''' ("Daten\Vorlagen", "Daten\Ablage") werden gefunden.
''' </summary>
<Collection("Datenbank")>
Public Class AnmeldungTests

    <Fact>
    Public Sub Anmeldung_Musterfirma_HauptfensterBedienbarUndOrdnerGefunden()
        ' der Ordner der Startbefehle: die Wurzel des Checkouts, wo db/start die Ordner der Firma anlegt
        Dim sWurzel As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(sWurzel, "db", "start"))
            sWurzel = Path.GetDirectoryName(sWurzel.TrimEnd("/"c))
        Loop
        Dim sAlt As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = sWurzel

        Dim oKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor")
        Dim oUser As Object = oKey.GetValue("LastUser")
        Dim oFirma As Object = oKey.GetValue("LastFirma")
        oKey.SetValue("LastUser", "pelvetor")
        oKey.SetValue("LastFirma", "1")

        ' Im Anmeldefenster auf OK klicken; andere Meldungsfenster werden mit ihrem Titel notiert und geschlossen
        ' (das zuletzt geöffnete zuerst); kommt ein Fenster wieder, schlägt der Test fehl
        Dim mMeldungen As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, mMeldungen) Then Exit For
                                   If f.Modal And f.Text = "Pelvetor-Anmeldung" Then
                                       f.BeginInvoke(New MethodInvoker(AddressOf CType(f.Controls.Find("cmdOK", True)(0), Button).PerformClick))
                                       Exit For
                                   ElseIf f.Modal Then
                                       mMeldungen.Add(f.Text)
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub

        Call New dbConnectionM().Connect(gDBM, 1)
        Using fMain As New Form
            Try
                fMain.Show()
                t.Start()
                Dim cFS As New GUI.Firma_SignOn_show("pelvetor", 1)
                t.Stop()

                Assert.Empty(mMeldungen)
                Assert.Equal("ok", gCmdRC)
                Assert.Equal(1, cFS.ErgFirma)
                Assert.True(fMain.Enabled)
                Assert.True(syFunktionen.FolderExists(cFS.ErgPathDokVorl))
                Assert.True(syFunktionen.FolderExists(cFS.ErgPathDokAbl))
            Finally
                t.Dispose()
                Environment.CurrentDirectory = sAlt
                ' abmelden wie mExit_Click
                If gCnn.State = ConnectionState.Open Then syFunktionen.OleCommand(New OleDbCommand("UPDATE BENUTZER SET USRlogindata = NULL WHERE USRbenutzer = 'pelvetor'", gCnn), "TEST")
                If oUser Is Nothing Then oKey.DeleteValue("LastUser", False) Else oKey.SetValue("LastUser", oUser)
                If oFirma Is Nothing Then oKey.DeleteValue("LastFirma", False) Else oKey.SetValue("LastFirma", oFirma)
                gCnnM.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Anmeldung_BenutzerGespeichert_SofortFürDenTelefonmonitor()
        ' Main2010 startet gleich nach der Anmeldung den Telefonmonitor (TorroTor), einen anderen Prozess, der
        ' LastUser/LastFirma liest: aus der Datei, in der Mono HKCU hält, die es sonst erst Sekunden später schreibt
        Dim sDatei As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".mono/registry/CurrentUser/software/pelvetor/values.xml")
        Dim oKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Pelvetor")
        Dim oUser As Object = oKey.GetValue("LastUser")
        Dim oFirma As Object = oKey.GetValue("LastFirma")
        oKey.SetValue("LastUser", "pelvetor")
        oKey.SetValue("LastFirma", "1")
        oKey.Flush()
        File.Delete(sDatei)

        Call New dbConnectionM().Connect(gDBM, 1)
        gCmdRC = ""
        Try
            Maske.Keine(Maske.Meldungen(Sub()
                                            Dim cFS As New GUI.Firma_SignOn_show("pelvetor", 1)
                                        End Sub,
                                        Function(f)
                                            If f.Text <> "Pelvetor-Anmeldung" Then Return False
                                            f.BeginInvoke(New MethodInvoker(AddressOf CType(Maske.Feld(f, "cmdOK"), Button).PerformClick))
                                            Return True
                                        End Function))
            Assert.Equal("ok", gCmdRC)
            Assert.True(File.Exists(sDatei))
            Assert.Contains(">pelvetor<", File.ReadAllText(sDatei))
        Finally
            If gCnn.State = ConnectionState.Open Then syFunktionen.OleCommand(New OleDbCommand("UPDATE BENUTZER SET USRlogindata = NULL WHERE USRbenutzer = 'pelvetor'", gCnn), "TEST")
            If oUser Is Nothing Then oKey.DeleteValue("LastUser", False) Else oKey.SetValue("LastUser", oUser)
            If oFirma Is Nothing Then oKey.DeleteValue("LastFirma", False) Else oKey.SetValue("LastFirma", oFirma)
            oKey.Flush()
            gCnnM.Close()
        End Try
    End Sub

End Class
