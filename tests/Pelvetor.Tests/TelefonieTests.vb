Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Ein Anruf auf der Leitung des Benutzers (VBTAPI, wie Pelvetor sie ohne Telefonmonitor öffnet; die
''' Leitung ist ein Ordner unter PELVETOR_TAPI_DIR, der Anruf eine Datei *.call darin) findet die
''' Adresse des Anrufers: sie steht in der Anrufliste, der Anruf im Protokoll (PGMLOG "TAPI"). Ein
''' unbekannter Anrufer kommt in die Liste, wenn der Benutzer es eingestellt hat (BENUTZER_OPT USOtap2).
''' Ein Anruf, dessen Nummer keine Ziffern hat (unterdrückt, als Text), kommt zu keiner Adresse.
''' </summary>
<Collection("Datenbank")>
Public Class TelefonieTests

    Public Sub New()
        Maske.Anmelden()
    End Sub

    <Fact>
    Public Sub Anruf_FindetDieAdresseDesAnrufers()
        Const sLog As String = "<  0316987654 --> 21"
        Dim tapi As String = IO.Path.Combine(Maske.Ordner, "tapi")
        IO.Directory.CreateDirectory(IO.Path.Combine(tapi, "21"))
        Environment.SetEnvironmentVariable("PELVETOR_TAPI_DIR", tapi)
        Maske.Ausführen("DELETE FROM PGMLOG WHERE LOGentry = ?", sLog)
        Dim adr As New GBO.ADRESSE With {.ADadnr = GBO.A_BO.GetNewRecordID("AD"), .ADsube = "ANRUFTEST", .ADznf1 = "Anruftest", .ADtelf = "0316 987654"}
        adr.Insert_ADRESSE(adr)
        Dim min As String = gTAPImin
        ' unbekannte Anrufe anzeigen, kein Anruffenster (ShowDialog)
        Maske.Ausführen("UPDATE BENUTZER_OPT SET USOtap2 = 'J', USOtap3 = 'K' WHERE USObenutzer = ?", gWinUser)
        GBO.A_BO.InitAppUser("")
        Dim t As New GUI.VBTAPI("21")
        Try
            Assert.True(t.Active)
            Dim liste = CType(GetType(GUI.VBTAPI).GetProperty("ContextMenu1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(t), ContextMenu)
            ' ein Anruf nach dem anderen (jeder Anruf hat seinen eigenen Thread); die Datei wird fertig
            ' geschrieben hingelegt
            For Each a In {"0316987654", "0999111222"}
                Dim n As Integer = liste.MenuItems.Count + 1
                IO.File.WriteAllLines(IO.Path.Combine(tapi, a & ".tmp"), {a, "", "21"})
                IO.File.Move(IO.Path.Combine(tapi, a & ".tmp"), IO.Path.Combine(tapi, "21", a & ".call"))
                Dim bis As Date = Now.AddSeconds(30)
                While liste.MenuItems.Count < n AndAlso Now < bis
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                End While
            Next
            Dim texte = liste.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text.Substring(m.Text.IndexOf(" - "))).ToList
            Assert.Contains(" - ANRUFTEST [0316987654]", texte)
            Assert.Contains(" - Unbekannt [0999111222]", texte)
            Assert.Equal(1, CInt(Maske.Wert("SELECT COUNT(*) FROM PGMLOG WHERE LOGfunction = 'TAPI' AND LOGentry = ?", sLog)))
        Finally
            t.Closedown()
            Maske.Ausführen("UPDATE BENUTZER_OPT SET USOtap2 = 'N', USOtap3 = 'N' WHERE USObenutzer = ?", gWinUser)
            GBO.A_BO.InitAppUser("")
            gTAPImin = min
            Environment.SetEnvironmentVariable("PELVETOR_TAPI_DIR", Nothing)
            IO.Directory.Delete(tapi, True)
            Maske.Ausführen("DELETE FROM PGMLOG WHERE LOGentry = ?", sLog)
            Maske.Ausführen("DELETE FROM AD_CI WHERE ACIadnr = ?", adr.ADadnr)
            Maske.Ausführen("DELETE FROM ADRESSE WHERE ADadnr = ?", adr.ADadnr)
            Maske.Ausführen("DELETE FROM PGMLOG WHERE LOGentry LIKE '<  0999111222%'")
        End Try
    End Sub

    <Fact>
    Public Sub Anruf_OhneZiffern_KommtZuKeinerAdresse()
        ' eine unterdrückte Nummer, als Text übertragen
        Dim tapi As String = IO.Path.Combine(Maske.Ordner, "tapi")
        IO.Directory.CreateDirectory(IO.Path.Combine(tapi, "21"))
        Environment.SetEnvironmentVariable("PELVETOR_TAPI_DIR", tapi)
        Dim adr As New GBO.ADRESSE With {.ADadnr = GBO.A_BO.GetNewRecordID("AD"), .ADsube = "ANRUFTEST", .ADznf1 = "Anruftest", .ADtelf = "0316 987654"}
        adr.Insert_ADRESSE(adr)
        Dim min As String = gTAPImin
        Maske.Ausführen("UPDATE BENUTZER_OPT SET USOtap3 = 'K' WHERE USObenutzer = ?", gWinUser)
        GBO.A_BO.InitAppUser("")
        Dim t As New GUI.VBTAPI("21")
        Try
            Assert.True(t.Active)
            Dim liste = CType(GetType(GUI.VBTAPI).GetProperty("ContextMenu1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(t), ContextMenu)
            Dim f As String = IO.Path.Combine(tapi, "21", "anonym.call")
            IO.File.WriteAllLines(IO.Path.Combine(tapi, "anonym.tmp"), {"Anonym", "", "21"})
            IO.File.Move(IO.Path.Combine(tapi, "anonym.tmp"), f)
            Dim bis As Date = Now.AddSeconds(30)
            While IO.File.Exists(f) AndAlso Now < bis
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            End While
            Assert.False(IO.File.Exists(f))
            ' ein bekannter Anrufer stünde in wenigen Sekunden in der Liste
            bis = Now.AddSeconds(5)
            While liste.MenuItems.Count = 0 AndAlso Now < bis
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            End While
            Assert.Empty(liste.MenuItems)
        Finally
            t.Closedown()
            Maske.Ausführen("UPDATE BENUTZER_OPT SET USOtap3 = 'N' WHERE USObenutzer = ?", gWinUser)
            GBO.A_BO.InitAppUser("")
            gTAPImin = min
            Environment.SetEnvironmentVariable("PELVETOR_TAPI_DIR", Nothing)
            IO.Directory.Delete(tapi, True)
            Maske.Ausführen("DELETE FROM PGMLOG WHERE LOGentry LIKE '<  Anonym%'")
            Maske.Ausführen("DELETE FROM AD_CI WHERE ACIadnr = ?", adr.ADadnr)
            Maske.Ausführen("DELETE FROM ADRESSE WHERE ADadnr = ?", adr.ADadnr)
        End Try
    End Sub
End Class
