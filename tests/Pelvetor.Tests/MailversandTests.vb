Imports System.IO
Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' E-Mail senden (NEWMAIL, eMailversand): SendEmail bekommt, was der Mailversand übergibt, und
''' zeigt die Mail in Outlook; der Benutzer schreibt sie fertig und sendet sie (der Outlook-Ersatz legt
''' sie als .msg unter "Gesendete Elemente" ab): aus der Vorlage, an "'Name' (Adresse)", mit Anlage,
''' beim Senden abgelegt als Geschäftsfall mit Empfänger und Kopieempfänger.
''' Serienmail eines Geschäftsfalls (GFALL_DTL): ein Empfänger ohne E-Mail-Adresse hält die anderen nicht auf.
''' Abschluss-Email eines Mangels über SMTP (Mängelliste, Mängelmaske): erreicht sie den Server nicht, bleibt der Mangel ohne Vermerk.
''' </summary>
<Collection("Datenbank")>
Public Class MailversandTests
    Implements IDisposable

    ''' <summary>
    ''' PJ serves as project number, as address number (with PJ + 1), as template number and as
    ''' defect id. This one value drives all the cleanup in Dispose.
    ''' </summary>
    Private Const PJ As Long = 996101
    ''' <summary>
    ''' Every test works in this temporary folder, and Dispose deletes it with everything in it.
    ''' </summary>
    Private ReadOnly mOrdner As String = Path.Combine(Path.GetTempPath(), "pelvetor-mailversand")

    ''' <summary>
    ''' As with every xUnit test class, an instance is created per test. Dispose runs first to
    ''' remove leftovers of an aborted run before the folder and addresses are created again.
    ''' </summary>
    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        Directory.CreateDirectory(mOrdner)
        Environment.SetEnvironmentVariable("PELVETOR_OUTLOOK_DIR", Path.Combine(mOrdner, "outlook"))
        gTempPath = mOrdner
        ' Stored file names are appended to gFilePath as they stand; see the File.Exists check
        ' further down.
        gFilePath = mOrdner & "/ablage"
        ' Address PJ carries a mail address and receives the mail. PJ + 1 becomes the copy
        ' recipient in the first test.
        For Each a As Object() In {New Object() {PJ, "Lechner Installationen", "lechner@example.com"}, New Object() {PJ + 1, "Hausverwaltung Berger", "berger@example.com"}}
            Dim cmd As New OleDbCommand("INSERT INTO ADRESSE (ADadnr, ADsube, ADemail) VALUES (?, ?, ?)", gCnn)
            For Each w As Object In a
                cmd.Parameters.AddWithValue("?", w)
            Next
            cmd.ExecuteNonQuery()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The statements delete children before parents: first stored files through the business
        ' cases' store ids, then their actions, distribution and business cases, then addresses,
        ' templates and the project last.
        For Each s As String In {"DELETE FROM MIVILOR WHERE STstoreid IN (SELECT GFAstoreid FROM GFALL_AKT WHERE GFAgfnummer IN (SELECT GFgfnummer FROM GFALL WHERE GFprojektnr = ?))",
                                 "DELETE FROM GFALL_AKT WHERE GFAgfnummer IN (SELECT GFgfnummer FROM GFALL WHERE GFprojektnr = ?)",
                                 "DELETE FROM GFALL_VTL WHERE GFVprojektnr = ?", "DELETE FROM GFALL WHERE GFprojektnr = ?", "DELETE FROM ADRESSE WHERE ADadnr IN (?, ? + 1)",
                                 "DELETE FROM GFALL_VORLAGE_AKT WHERE GVAgfvorlagenr = ?", "DELETE FROM GFALL_VORLAGE WHERE GVLgfvorlagenr = ?", "DELETE FROM PROJEKT WHERE PJprojektnr = ?"}
            Dim cmd As New OleDbCommand(s, gCnn)
            ' Each "?" gets PJ as a value. In the ADRESSE statement, "? + 1" turns the second
            ' value into PJ + 1.
            For i As Integer = 1 To s.Count(Function(c) c = "?"c)
                cmd.Parameters.AddWithValue("?", PJ)
            Next
            cmd.ExecuteNonQuery()
        Next
        ' Clearing the variable keeps later tests from writing into the deleted folder.
        Environment.SetEnvironmentVariable("PELVETOR_OUTLOOK_DIR", Nothing)
        If Directory.Exists(mOrdner) Then Directory.Delete(mOrdner, True)
    End Sub

    <Fact>
    Public Sub SendEmail_VorlageEmpfängerKopieAnlage_GesendetUndAlsGeschäftsfallAbgelegt()
        ' die Vorlage, wie sie in Outlook gespeichert wurde
        Dim ol As Object = CreateObject("Outlook.Application")
        ' Outlook automation is late-bound through Object here. The template is saved as a .msg
        ' file for SendEmail to open.
        Dim vorlage As Object = ol.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)
        vorlage.Subject = "Mängelbehebung Top 3"
        vorlage.HTMLBody = "<html><body><p>Bitte beheben Sie den Mangel bis Monatsende.</p></body></html>"
        vorlage.SaveAs(Path.Combine(mOrdner, "maengel.msg"))
        File.WriteAllText(Path.Combine(mOrdner, "protokoll.txt"), "Protokoll der Begehung")

        ' wie eMailversand.Senden.vb (Reiter Vorlagen, ein Empfänger, eine Kopie)
        Dim mMeldungen As New List(Of String)
        Dim gesendet As Boolean
        Using t As New Meldungen(mMeldungen)
            ' The recipient is passed in the form "'Name' (address)", and the .msg reader returns
            ' it as "Name <address>". CStr(PJ + 1) ends up as the copy recipient, as the GFVkopie
            ' checks at the end show.
            gesendet = syFunktionen.SendEmail(PJ, "0", 0, PJ, "'Lechner Installationen' (lechner@example.com)", "", "", "",
                                              "<HTML><BODY><p>Sehr geehrter Herr Lechner,</p></BODY></HTML>", New ArrayList From {Path.Combine(mOrdner, "protokoll.txt")},
                                              "MG:0", "", "0", True, CStr(PJ + 1), "0", Path.Combine(mOrdner, "maengel.msg"), "Sehr geehrter Herr Lechner,", "", "", Nothing)
            ' die Mail steht im Outlook-Fenster; der Benutzer ergänzt den Betreff und sendet sie
            Dim fenster As Form = Application.OpenForms.OfType(Of OfficeHosts.ElementFenster).Single()
            ' The subject is changed in the open window after SendEmail has shown it. The sent
            ' message and the business case must carry the edited subject.
            fenster.Controls.Find("Subject", True)(0).Text &= " (Bad)"
            CType(fenster.Controls.Find("Standard", True)(0), ToolStrip).Items("Senden").PerformClick()
        End Using
        ' The Meldungen object t collects messages into mMeldungen, so an empty list means no
        ' message appeared.
        Assert.Empty(mMeldungen)
        Assert.True(gesendet)

        ' Single fails unless exactly one message was sent.
        Using msg As New MsgReader.Outlook.Storage.Message(Directory.GetFiles(Path.Combine(mOrdner, "outlook", "Gesendete Elemente"), "*.msg").Single())
            Assert.Equal("Mängelbehebung Top 3 (Bad)", msg.Subject)
            Assert.Equal("Lechner Installationen <lechner@example.com>", msg.GetEmailRecipients(MsgReader.Outlook.RecipientType.To, False, False))
            ' (?s) lets .* span line breaks. The body passed in must come before the template's
            ' own text.
            Assert.Matches("(?s)Sehr geehrter Herr Lechner,.*Bitte beheben Sie den Mangel", msg.BodyHtml)
            ' Only the passed file is attached; the template .msg must not appear among the
            ' attachments.
            Assert.Equal({"protokoll.txt"}, msg.Attachments.Cast(Of MsgReader.Outlook.Storage.Attachment).Select(Function(a) a.FileName))
        End Using

        Dim liste As New GBO.GFALLListe
        liste.Load_GFALL_Liste("", "WHERE GFprojektnr = " & PJ)
        ' Sending files exactly one business case for the project, with the subject as its
        ' description.
        Assert.Equal(1L, liste.Count_GFALL)
        Dim gf As GBO.GFALL = liste.Get_GFALL(1)
        Assert.Equal("eMail Out", gf.GFvbez)
        Assert.Equal("Mängelbehebung Top 3 (Bad)", gf.GFbezeichnung)
        ' The stored mail file must exist under gFilePath, with the store's file name appended.
        Assert.True(File.Exists(gFilePath & New GBO.MIVILOR().Read_MIVILOR(gf.GFAstoreid).STfilename))
        Assert.False(New GBO.GFALL_VTL().Read_GFALL_VTL(gf.GFgfnummer, PJ).GFVkopie)
        ' Only PJ + 1 is marked as copy recipient; PJ stays a direct recipient.
        Assert.True(New GBO.GFALL_VTL().Read_GFALL_VTL(gf.GFgfnummer, PJ + 1).GFVkopie)
    End Sub

    <Fact>
    Public Sub ReiterVorlagen_ListetMailvorlage()
        Maske.Anmelden()
        Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen) VALUES (?, 'Wohnpark Am See', 'WPS')", PJ)
        ' The template is not flagged as deleted (GVLloek is empty), belongs to project PJ and has
        ' one action, so the Vorlagen tab should list it.
        Maske.Ausführen("INSERT INTO GFALL_VORLAGE (GVLgfvorlagenr, GVLbezeichnung, GVLbereich, GVLprojektnr, GVLloek) VALUES (?, ?, ?, ?, '')", PJ, "Mängelanzeige", "0", PJ)
        Maske.Ausführen("INSERT INTO GFALL_VORLAGE_AKT (GVAgfvorlagenr, GVApos, GVAart) VALUES (?, 1, ?)", PJ, "M")
        ' wie NEWMAIL (Main2010.ToolbarKlick.vb), dann der Reiter Vorlagen
        Dim frmM As New GUI.eMailversand
        Dim dt As DataTable = Nothing
        Dim m = Maske.Meldungen(Sub()
                                    frmM.eMailversand_show(Nothing, Nothing, 0, New ArrayList, Nothing, New ArrayList, "", "MG:0", "", Nothing, 0, "", Nothing)
                                    Using frm = Maske.Fenster(frmM)
                                        Dim tabs As Object = Maske.Feld(frmM, "TabControl")
                                        ' Selecting the Vorlagen tab fills UltraGrid6. TabControl
                                        ' and DataSource are reached late-bound because Feld
                                        ' returns a plain Control.
                                        tabs.SelectedTab = tabs.Tabs("Vorlagen")
                                        dt = CObj(Maske.Feld(frmM, "UltraGrid6")).DataSource
                                    End Using
                                End Sub)
        Maske.Keine(m)
        ' Single picks the template by number, so other templates in the database do not matter.
        Dim zeile As DataRow = dt.Rows.Cast(Of DataRow).Single(Function(r) CLng(r("Vorlage")) = PJ)
        ' Project code and name must be taken from the PROJEKT row inserted above.
        Assert.Equal({"WPS", "Wohnpark Am See"}, {zeile("Projektcode"), zeile("Projektbezeichnung")})
    End Sub

    <Fact>
    Public Sub Anlagen_DasselbeDokumentZweimalGewählt_EinmalAngehängt()
        Maske.Anmelden()
        ' The file lies directly in gFilePath, so STfilename "\plan.pdf" resolves to it.
        File.WriteAllText(gFilePath & "\plan.pdf", "Plan")
        ' The function builds a new object on each call. The two clicks pass distinct objects with
        ' the same store id and file, so the second one must be recognised by content.
        Dim st = Function() New GBO.MIVILOR With {.STstoreid = PJ, .STtitel = "Plan", .STfilename = "\plan.pdf", .STstoremode = ""}
        Dim frmM As New GUI.eMailversand
        Dim dt As DataTable = Nothing
        Dim m = Maske.Meldungen(Sub()
                                    frmM.eMailversand_show(Nothing, Nothing, 0, New ArrayList, Nothing, New ArrayList, "", "MG:0", "", Nothing, 0, "", Nothing)
                                    ' zwei Klicks auf dasselbe Dokument im Dialog "Dokumente auswählen"
                                    frmM.eMailversand_Anhänge_Dokument_Click(Nothing, New GUI.MIVILOR_Args(st()))
                                    frmM.eMailversand_Anhänge_Dokument_Click(Nothing, New GUI.MIVILOR_Args(st()))
                                    dt = CObj(Maske.Feld(frmM, "Ultragrid4")).DataSource
                                End Sub)
        Maske.Keine(m)
        ' The second click must not add a second attachment row.
        Assert.Equal(1, dt.Rows.Count)
    End Sub

    <Fact>
    Public Sub Serienmail_EmpfängerOhneAdresse_DieAnderenBekommenIhreMail()
        ' die Vorlage der Serienmail, wie sie in Outlook gespeichert wurde
        Dim ol As Object = CreateObject("Outlook.Application")
        Dim vorlage As Object = ol.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)
        vorlage.Subject = "Einladung"
        vorlage.HTMLBody = "<html><body><p>#Anrede#</p><p>Wir laden Sie ein.</p></body></html>"
        vorlage.SaveAs(Path.Combine(mOrdner, "einladung.msg"))
        ' die Empfänger, wie GFALL_durchführen sie aufbereitet: der erste ohne E-Mail-Adresse
        Dim vtl As New DataTable
        vtl.Columns.Add("Adnr", GetType(Long))
        vtl.Columns.Add("Suchbegriff", GetType(String))
        vtl.Columns.Add("eMail", GetType(String))
        vtl.Columns.Add("Briefanrede", GetType(String))
        ' The row without a mail address comes first. A failure on it would stop the run before
        ' the valid recipient is reached.
        vtl.Rows.Add(PJ + 1, "Hausverwaltung Berger", Nothing, "Sehr geehrte Damen und Herren,")
        vtl.Rows.Add(PJ, "Lechner Installationen", "lechner@example.com", "Sehr geehrter Herr Lechner,")
        Dim gf As New GUI.GFALL_DTL
        ' Serienmail is not public, so it is called through reflection with the recipient table
        ' and the template path.
        Dim m = Maske.Meldungen(Sub() GetType(GUI.GFALL_DTL).GetMethod("Serienmail", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(gf, {vtl, Path.Combine(mOrdner, "einladung.msg")}))
        ' No message starting with "eMail erstellen" may appear for the recipient without an
        ' address.
        Assert.DoesNotContain(m, Function(x) x.StartsWith("eMail erstellen"))
        ' Exactly one sent message is expected: the one for the recipient with an address.
        Using msg As New MsgReader.Outlook.Storage.Message(Directory.GetFiles(Path.Combine(mOrdner, "outlook", "Gesendete Elemente"), "*.msg").Single())
            Assert.Contains("lechner@example.com", msg.GetEmailRecipients(MsgReader.Outlook.RecipientType.To, False, False))
            ' The body must contain that recipient's own salutation from the table, which the
            ' template shows as the placeholder #Anrede#.
            Assert.Contains("Sehr geehrter Herr Lechner,", msg.BodyHtml)
        End Using
    End Sub

    ''' <summary>
    ''' Abschluss-Email über SMTP (gCustOpt37 "J") mit der Vorlage VORLAGEN MNG an den Kunden eines Mangels; der
    ''' SMTP-Server der Optionen nimmt keine Verbindung an. Gibt zurück, was die Optionen wiederherstellt.
    ''' </summary>
    Private Function Abschlussmail_ohneServer() As Action
        Maske.Anmelden()
        Dim ol As Object = CreateObject("Outlook.Application")
        Dim vorlage As Object = ol.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)
        vorlage.Subject = "Mangel &ID behoben"
        vorlage.HTMLBody = "<html><body><p>Der Mangel ist behoben.</p></body></html>"
        ' The template is saved under gDokPath, the folder Anmelden set up. The CODE_POS row below
        ' names it only by file name.
        vorlage.SaveAs(Path.Combine(gDokPath, "abschluss.msg"))
        Maske.Ausführen("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJpwaemail) VALUES (?, 'Wohnpark Am See', 'WPS', 'bau@example.com')", PJ)
        Maske.Ausführen("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPsort, CTPtxt1, CTPtxt2) VALUES ('VORLAGEN', 'MNG', 'S', 99, 'Mängel', 'abschluss.msg')")
        Maske.Ausführen("INSERT INTO MAENGEL (MNGid, MNGprojektnr, MNGeinheitennr, MNGadnrERL, MNGmangelart, MNGzustbereich, MNGarchiviert, MNGgeschoss, MNGraum, MNGkurztext, MNGbeschreibung, MNGmailto)" &
                        " VALUES (?, ?, '', ?, '01', '001', '0', '0', '0', 'Fenster', 'Fenster undicht', '')", PJ, PJ, PJ)
        ' The three options are saved before they are changed. The returned action restores them.
        Dim opt37 As String = gCustOpt37, smtp As String = GBO.Programmoptionen.PARPC4.x1, konto As String = GBO.Programmoptionen.PARPC4.x3
        gCustOpt37 = "JN"
        ' The SMTP option is pointed at the loopback address, where no server accepts the
        ' connection.
        GBO.Programmoptionen.PARPC4.x1 = "127.0.0.1|1|N"
        GBO.Programmoptionen.PARPC4.x3 = ""
        ' Callers run this action in Finally. It restores the captured values and deletes the
        ' defect, the template code and the file; the project is left to Dispose.
        Return Sub()
                   gCustOpt37 = opt37
                   GBO.Programmoptionen.PARPC4.x1 = smtp
                   GBO.Programmoptionen.PARPC4.x3 = konto
                   Maske.Ausführen("DELETE FROM MAENGEL WHERE MNGid = ?", PJ)
                   Maske.Ausführen("DELETE FROM CODE_POS WHERE CTPcodename = 'VORLAGEN' AND CTPindex = 'MNG'")
                   File.Delete(Path.Combine(gDokPath, "abschluss.msg"))
               End Sub
    End Function

    ''' <summary>
    ''' Freimeldung AG in der Mängelliste, Abschluss-Email ohne erreichbaren Server: der Mangel bleibt ohne
    ''' Benachrichtigungsvermerk und wird nicht als benachrichtigt gezählt.
    ''' </summary>
    <Fact>
    Public Sub Mängelliste_AbschlussmailNichtGesendet_MangelOhneVermerk()
        Dim zurück As Action = Abschlussmail_ohneServer()
        Dim lst As New GUI.Maengel_LST_MNGprojektnr
        Try
            Dim m = Maske.Meldungen(Sub()
                                        Using frm = Maske.Fenster(lst)
                                            lst.Maengel_LST_MNGprojektnr_show(PJ, "")
                                            ' The only defect of project PJ is selected, so the
                                            ' update acts on it.
                                            CType(Maske.Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid).Rows(0).Selected = True
                                            ' wie "Dokumente für Mängel generieren" mit der Aktion Freimeldung AG
                                            GetType(GUI.Maengel_LST_MNGprojektnr).GetMethod("Maengelupdate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lst, {0L, 0L, "*F3", Today, "", 0L})
                                        End Using
                                    End Sub)
            ' The send failure is reported as a message, but the update itself still goes through.
            Assert.Contains(m, Function(x) x.StartsWith("Mängel bearbeiten: Fehler beim Senden Abschluss-Email"))
            Assert.Contains("Dokumente bearbeiten: 1 Mängel wurden aktualisiert", m)
            ' IFNULL makes both NULL and an empty string compare as "". The defect must carry no
            ' notification note.
            Assert.Equal("", Maske.Wert("SELECT IFNULL(MNGmailto, '') FROM MAENGEL WHERE MNGid = ?", PJ))
        Finally
            zurück()
        End Try
    End Sub

    ''' <summary>
    ''' Ein Mangel wird in der Mängelmaske (MAENGEL_DTL, und MAENGEL_DTLa, die die Liste mit PARMNG.x6 öffnet)
    ''' erledigt; die Abschluss-Email erreicht keinen Server: der Mangel bleibt ohne Benachrichtigungsvermerk.
    ''' </summary>
    <Fact>
    Public Sub Mängelmaske_AbschlussmailNichtGesendet_MangelOhneVermerk()
        Dim zurück As Action = Abschlussmail_ohneServer()
        Try
            ' Both masks run in one test. The CType gives the array the element type UserControl.
            For Each dtl As UserControl In {New GUI.MAENGEL_DTL, CType(New GUI.MAENGEL_DTLa, UserControl)}
                ' Resetting before each pass means the second mask starts from the same not-done,
                ' unnoted state.
                Maske.Ausführen("UPDATE MAENGEL SET MNGerledigt = 0, MNGmailto = '' WHERE MNGid = ?", PJ)
                ' The arguments are read after the reset, so each mask gets the current row.
                Dim args As New GUI.MAENGEL_Args(New GBO.MAENGEL().Read_MAENGEL(PJ))
                Dim m = Maske.Meldungen(Sub()
                                            ' CallByName calls MAENGEL_DTL_show or
                                            ' MAENGEL_DTLa_show, depending on the mask's type
                                            ' name.
                                            CallByName(dtl, dtl.GetType.Name & "_show", CallType.Method, "", args, PJ, "")
                                            Using frm = Maske.Fenster(dtl)
                                                ' Ticking the done box and confirming with OK
                                                ' triggers the completion mail.
                                                CType(Maske.Feld(dtl, "ChkMNGerledigt"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = True
                                                Maske.Klicken(dtl, "cmdOK")
                                            End Using
                                        End Sub)
                Assert.Contains(m, Function(x) x.StartsWith("Mängel bearbeiten: Fehler beim Senden Abschluss-Email"))
                ' After the failed send, the defect must still have no notification note.
                Assert.Equal("", Maske.Wert("SELECT IFNULL(MNGmailto, '') FROM MAENGEL WHERE MNGid = ?", PJ))
            Next
        Finally
            zurück()
        End Try
    End Sub
End Class
