Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Listendruck mit Ausgabe eMail über PDFCreator 2 (der PDF-Drucker des Benutzers): er wird Standarddrucker, die Liste
''' wird als PDF gedruckt und hängt an der neuen Mail.
''' </summary>
<Collection("Datenbank")>
Public Class ListendruckTests

    <Fact>
    Public Sub Adressliste_PerMail_HängtDieListeAlsPdfAn()
        Maske.Anmelden()
        Dim report As String = Path.Combine(Application.StartupPath, "Report")
        Dim neu As Boolean = Not Directory.Exists(report)
        Directory.CreateDirectory(report)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Report", "Adressliste.rpt"), Path.Combine(report, "Adressliste.rpt"), True)
        Dim anlagen As New List(Of String)
        Dim rep As New GUI.Listendruck
        Try
            Dim m = Maske.Meldungen(Sub()
                                        rep.Listendruck_show(Nothing, Nothing, "REPORT1", 0, 0, 0)
                                        Using frm = Maske.Fenster(rep)
                                            Maske.Tippen(rep, "txtAusgabe", "eMail")
                                            Maske.Klicken(rep, "cmdOK")
                                        End Using
                                    End Sub, Function(f)
                                                 ' die neue Mail: ihre Anlagen notieren, dann schließen
                                                 If Not f.Controls.Find("Ultragrid4", True).Any() Then Return False
                                                 For Each r As UltraGridRow In CType(Maske.Feld(f, "Ultragrid4"), UltraGrid).Rows
                                                     anlagen.Add(CStr(r.Cells("File").Value))
                                                 Next
                                                 f.Close()
                                                 Return True
                                             End Function)
            Maske.Keine(m)
            Assert.EndsWith("Adressliste.pdf", anlagen.Single())
            Assert.Equal("%PDF", New String(File.ReadAllText(anlagen.Single()).Take(4).ToArray()))
        Finally
            File.Delete(Path.Combine(report, "Adressliste.rpt"))
            If neu Then Directory.Delete(report)
        End Try
    End Sub
End Class
