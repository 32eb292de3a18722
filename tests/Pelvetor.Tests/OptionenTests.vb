Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Masken der Einstellungen auf der ausgelieferten Datenbank: Programmoptionen (PGMOPT) öffnen und
''' speichern, was die Optionen "*PAR" halten; "Persönliche Einstellungen" (OPTION) speichern den
''' Benutzer pelvetor mit seinen Einstellungen (BENUTZER_OPT); REPP druckt die Liste aus REPORT2.
''' </summary>
<Collection("Datenbank")>
Public Class OptionenTests

    Public Sub New()
        Maske.Anmelden()
    End Sub

    <Fact>
    Public Sub Programmoptionen_ÖffnenUndSpeichernOhneÄnderung()
        Dim vorher As Object = Maske.Wert("SELECT CTPtxt4 FROM CODE_POS WHERE CTPcodename = '*PAR' AND CTPindex = 'SY3'")
        Dim km6 As Object = Maske.Wert("SELECT CTPtxt3 FROM CODE_POS WHERE CTPcodename = '*PAR' AND CTPindex = 'KM6'")
        gCmdRC = ""
        Dim po As New GUI.Programmoptionen
        Dim m = Maske.Meldungen(Sub()
                                    po.Programmoptionen_show(Nothing, Nothing)
                                    Using frm = Maske.Fenster(po)
                                        Maske.Klicken(po, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        Assert.Equal("ok", gCmdRC)
        Assert.Equal(vorher, Maske.Wert("SELECT CTPtxt4 FROM CODE_POS WHERE CTPcodename = '*PAR' AND CTPindex = 'SY3'"))
        ' KM6 x3 behält seinen Wert (die ausgelieferte Datenbank hat KM5 x3 "J", KM6 x3 "N")
        Assert.Equal(km6, Maske.Wert("SELECT CTPtxt3 FROM CODE_POS WHERE CTPcodename = '*PAR' AND CTPindex = 'KM6'"))
        Assert.Equal("DejaVu Sans", GBO.Programmoptionen.PARSY2.x3)
    End Sub

    <Fact>
    Public Sub PersönlicheEinstellungen_SpeichernBenutzerUndEinstellungen()
        Dim b As GBO.BENUTZER = New GBO.BENUTZER().Read_BENUTZER("pelvetor", False)
        Dim dtl As New GUI.BENUTZER_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.BENUTZER_DTL_show("MAIN", New GUI.BENUTZER_Args(b), False)
                                    Using frm = Maske.Fenster(dtl)
                                        Maske.Tippen(dtl, "txtUSOcrm6", "1")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        Try
            Maske.Keine(m)
            Assert.Equal("1", Maske.Wert("SELECT USOcrm6 FROM BENUTZER_OPT WHERE USObenutzer = 'pelvetor'"))
            Assert.Equal(b.USRchdr1, Maske.Wert("SELECT USRchdr1 FROM BENUTZER WHERE USRbenutzer = 'pelvetor'"))
        Finally
            Maske.Ausführen("UPDATE BENUTZER_OPT SET USOcrm6 = '3' WHERE USObenutzer = 'pelvetor'")
        End Try
    End Sub

    <Fact>
    Public Sub Projektlisten_DruckenDieListeAufDenBildschirm()
        ' die Berichte liegen unter Report beim Programm (hier beim Testhost)
        Dim report As String = IO.Path.Combine(Application.StartupPath, "Report")
        Dim neu As Boolean = Not IO.Directory.Exists(report)
        IO.Directory.CreateDirectory(report)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Report", "Projektliste.rpt"), IO.Path.Combine(report, "Projektliste.rpt"), True)
        Dim rep As New GUI.Listendruck
        Dim m = Maske.Meldungen(Sub()
                                    rep.Listendruck_show(Nothing, Nothing, "REPORT2", 0, 0, 0)
                                    Using frm = Maske.Fenster(rep)
                                        Maske.Klicken(rep, "cmdOK")
                                    End Using
                                End Sub)
        Dim viewer = Application.OpenForms.OfType(Of GUI.ReportViewer).SingleOrDefault()
        Try
            Maske.Keine(m)
            Assert.NotNull(viewer)
            Assert.Equal("Projektliste", viewer.Text)
        Finally
            If viewer IsNot Nothing Then viewer.Dispose()
            IO.File.Delete(IO.Path.Combine(report, "Projektliste.rpt"))
            If neu Then IO.Directory.Delete(report)
        End Try
    End Sub
End Class
