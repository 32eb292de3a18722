Imports Xunit
Imports Ol = Microsoft.Office.Interop.Outlook

''' <summary>
''' Die Jobs des Outlook-Add-ins (COM, Connect) über seinen eigenen Code: eine Mail von Hand als
''' Geschäftsfall ablegen, gesendete Mails aus Pelvetor von selbst ablegen und vor dem Senden die
''' Kennung einer erledigten Mail löschen.
''' </summary>
<Collection("Datenbank")>
Public Class AblegenTests

    ''' <summary>
    ''' Wraps Wert for COUNT(*) queries; CLng turns the provider's scalar into Long so Assert.Equal
    ''' compares it with 0L or 1L of the same type.
    ''' </summary>
    Private Shared Function Anzahl(ByVal u As AddInUmgebung, ByVal text As String, ByVal ParamArray werte() As Object) As Long
        Return CLng(u.Wert(text, werte))
    End Function

    <Fact>
    Public Sub Ablegen_EingehendeMail_WirdGeschäftsfallMitAbsenderUndMailAlsDokument()
        ' Each test gets a fresh add-in start, a test customer row, and removal of all SyreRixTest
        ' rows and the temp folder in Dispose.
        Using u As New AddInUmgebung
            ' Puts a mail from the customer into the inbox and selects it, so the button acts on
            ' this mail.
            u.Eingang("kunde@syrerix.test", "SyreRixTest Anfrage Top 3")
            ' Adresse zur Absender-Mail übernehmen, dann den Geschäftsfall mit OK anlegen
            u.Antworten("AdresseSEL") = Sub(f) AddInUmgebung.Klicken(f, "cmdSelect")
            ' Keys are control names: the environment's timer finds the newest visible form
            ' holding such a control and clicks once per form, so the address picker and the OK
            ' dialog are answered in turn.
            u.Antworten("cmdOK") = Sub(f) AddInUmgebung.Klicken(f, "cmdOK")

            u.Ablegen()

            ' An empty join means no message box was recorded; on failure the assertion shows the
            ' recorded texts.
            Assert.Equal("", String.Join(vbLf, u.Meldungen))
            ' The case is looked up by the mail subject, which becomes its description.
            Dim gf As Long = CLng(u.Wert("SELECT GFgfnummer FROM GFALL WHERE GFbezeichnung = ?", "SyreRixTest Anfrage Top 3"))
            ' "eMail" marks an incoming mail; the sent-mail tests below expect "eMail Out".
            Assert.Equal("eMail", u.Wert("SELECT GFvbez FROM GFALL WHERE GFgfnummer = ?", gf))
            Assert.Equal(AddInUmgebung.Kunde, CLng(u.Wert("SELECT GFVadnr FROM GFALL_VTL WHERE GFVgfnummer = ?", gf)))
            ' Die Mail liegt als .msg in der Ablage der Firma (unter Mono je nach MONO_IOMAP in Ordnern
            ' oder als ein Name mit "\")
            Dim datei As String = CStr(u.Wert("SELECT STfilename FROM MIVILOR WHERE STtitel = ?", "SyreRixTest Anfrage Top 3"))
            ' The stored name ends in the subject with spaces turned into underscores, e.g.
            ' "SyreRixTest Anfrage Top 3" becomes ".SyreRixTest_Anfrage_Top_3.msg".
            Assert.EndsWith(".SyreRixTest_Anfrage_Top_3.msg", datei)
            ' Matches only the part after the last backslash, with a leading wildcard and across
            ' all subfolders, so it finds the file whether Mono made folders or one name
            ' containing backslashes.
            Assert.NotEmpty(IO.Directory.GetFiles(u.Ordner, "*" & datei.Substring(datei.LastIndexOf("\") + 1), IO.SearchOption.AllDirectories))
        End Using
    End Sub

    <Fact>
    Public Sub Ablegen_GesendeteMailAnZweiEmpfänger_ErsterEmpfängerNurEinmalImVerteiler()
        Using u As New AddInUmgebung
            ' Eine gesendete Mail an den Kunden und an eine zweite Adresse
            Dim m As Ol.MailItem = CType(u.Outlook.CreateItem(Ol.OlItemType.olMailItem), Ol.MailItem)
            m.Subject = "SyreRixTest Zwei Empfänger"
            m.Body = "Anbei die Unterlagen."
            m.Recipients.Add("kunde@syrerix.test")
            m.Recipients.Add("buero@syrerix.test")
            m.Save()
            u.Markieren(m)
            u.Antworten("AdresseSEL") = Sub(f) AddInUmgebung.Klicken(f, "cmdSelect")
            u.Antworten("cmdOK") = Sub(f) AddInUmgebung.Klicken(f, "cmdOK")

            u.Ablegen()

            Assert.Equal("", String.Join(vbLf, u.Meldungen))
            Dim gf As Long = CLng(u.Wert("SELECT GFgfnummer FROM GFALL WHERE GFbezeichnung = ?", "SyreRixTest Zwei Empfänger"))
            Assert.Equal("eMail Out", u.Wert("SELECT GFvbez FROM GFALL WHERE GFgfnummer = ?", gf))
            ' A count of exactly 1 catches the customer being entered twice as both first
            ' recipient and resolved sender.
            Assert.Equal(1L, Anzahl(u, "SELECT COUNT(*) FROM GFALL_VTL WHERE GFVgfnummer = ? AND GFVadnr = ?", gf, AddInUmgebung.Kunde))
        End Using
    End Sub

    <Fact>
    Public Sub Ablegen_NeuerKontakt_WirdAdresse()
        Using u As New AddInUmgebung
            ' Ein neuer Kontakt im Kontaktordner von Outlook
            Dim kontakte As Ol.MAPIFolder = u.Outlook.GetNamespace("MAPI").GetDefaultFolder(Ol.OlDefaultFolders.olFolderContacts)
            Dim k As Ol.ContactItem = CType(kontakte.Items.Add(), Ol.ContactItem)
            k.Title = "Frau"
            k.FirstName = "Susi"
            k.LastName = "SyreRixTest Sonne"
            k.Email1Address = "susi@syrerix.test"
            ' The first address is expected in ADemail, the second in AD_CI under kind "003".
            k.Email2Address = "sonne@syrerix.test"
            k.HomeAddressCountry = "Österreich"
            k.Save()
            u.Markieren(k)
            ' No AdresseSEL answer: a contact becomes a new address instead of choosing one.
            u.Antworten("cmdOK") = Sub(f) AddInUmgebung.Klicken(f, "cmdOK")

            u.Ablegen()

            Assert.Equal("", String.Join(vbLf, u.Meldungen))
            Dim adnr As Long = CLng(u.Wert("SELECT ADadnr FROM ADRESSE WHERE ADznf1 = ?", "SyreRixTest Sonne"))
            Assert.Equal("susi@syrerix.test", u.Wert("SELECT ADemail FROM ADRESSE WHERE ADadnr = ?", adnr))
            Assert.Equal("sonne@syrerix.test", u.Wert("SELECT ACIkontakt FROM AD_CI WHERE ACIadnr = ? AND ACIart = ?", adnr, "003"))
        End Using
    End Sub

    <Fact>
    Public Sub Ablegen_OhneGewählteAdresse_LegtNichtsAn()
        Using u As New AddInUmgebung
            u.Eingang("kunde@syrerix.test", "SyreRixTest Ohne Adresse")
            ' cmdExit leaves the picker without a choice, and both checks below require that
            ' neither a case nor a document was stored.
            u.Antworten("AdresseSEL") = Sub(f) AddInUmgebung.Klicken(f, "cmdExit")

            u.Ablegen()

            ' Counts anything with the test prefix; the constructor's cleanup makes the start
            ' value zero.
            Assert.Equal(0L, Anzahl(u, "SELECT COUNT(*) FROM GFALL WHERE GFbezeichnung LIKE 'SyreRixTest%'"))
            Assert.Equal(0L, Anzahl(u, "SELECT COUNT(*) FROM MIVILOR WHERE STtitel LIKE 'SyreRixTest%'"))
        End Using
    End Sub

    <Fact>
    Public Sub Gesendet_MailMitPelvetorKennung_WirdOhneNachfrageAbgelegtUndErledigt()
        Using u As New AddInUmgebung
            ' So schickt Pelvetor eine Mail ab: Firma|Projekt|Kategorie|Mangel|Vertraulich|KOP|Klasse
            ' und die Nummer des neuen Geschäftsfalls in Mileage
            Dim m As Ol.MailItem = CType(u.Outlook.CreateItem(Ol.OlItemType.olMailItem), Ol.MailItem)
            m.Subject = "SyreRixTest Angebot"
            m.Body = "Anbei das Angebot."
            m.Recipients.Add("kunde@syrerix.test")
            ' Seven pipe-separated fields, with no "|done" part yet.
            m.BillingInformation = "1|0|0|0|0|0|0"
            ' Mileage carries the case number that the case is expected under, 990077 below.
            m.Mileage = "990077"

            ' No button and no dialog answers: any dialog would be recorded and closed, failing
            ' the Meldungen check.
            m.Send()

            ' Filing is not finished when Send returns; Warten pumps messages for up to 15 seconds
            ' until "|done" appears, and the current value is the failure message.
            Assert.True(u.Warten(Function() m.BillingInformation.Contains("|done")), m.BillingInformation)
            Assert.Equal("", String.Join(vbLf, u.Meldungen))
            Assert.Equal("eMail Out", u.Wert("SELECT GFvbez FROM GFALL WHERE GFgfnummer = ?", 990077L))
            ' MIN over rows with a nonzero address must give the customer.
            Assert.Equal(AddInUmgebung.Kunde, CLng(u.Wert("SELECT MIN(GFVadnr) FROM GFALL_VTL WHERE GFVgfnummer = ? AND GFVadnr <> 0", 990077L)))
        End Using
    End Sub

    <Fact>
    Public Sub Gesendet_MailOhneKennungNachFrage_WirdMitDenEmpfängernAbgelegt()
        ' Option "ausgehende Mails ablegen" an, "nur Pelvetor-Kontakte" aus
        Using u As New AddInUmgebung("<OutgoingMail>True</OutgoingMail><PelvetorContactsOnly>False</PelvetorContactsOnly>")
            Dim m As Ol.MailItem = CType(u.Outlook.CreateItem(Ol.OlItemType.olMailItem), Ol.MailItem)
            m.Subject = "SyreRixTest Ohne Kennung"
            m.Body = "Anbei die Unterlagen."
            m.Recipients.Add("kunde@syrerix.test")
            ' A message box with this title is accepted through its AcceptButton instead of being
            ' closed.
            u.Ja.Add("Email in Pelvetor ablegen?")
            u.Antworten("AdresseSEL") = Sub(f) AddInUmgebung.Klicken(f, "cmdSelect")
            u.Antworten("cmdOK") = Sub(f) AddInUmgebung.Klicken(f, "cmdOK")

            m.Send()

            Assert.True(u.Warten(Function() m.BillingInformation.Contains("|done")), m.BillingInformation)
            ' Entries are "title: text"; splitting at the colon keeps the title of the first
            ' recorded message.
            Assert.Equal("Email in Pelvetor ablegen?", String.Join(vbLf, u.Meldungen).Split(":"c)(0))
            Dim gf As Long = CLng(u.Wert("SELECT GFgfnummer FROM GFALL WHERE GFbezeichnung = ?", "SyreRixTest Ohne Kennung"))
            Assert.Equal(AddInUmgebung.Kunde, CLng(u.Wert("SELECT MIN(GFVadnr) FROM GFALL_VTL WHERE GFVgfnummer = ?", gf)))
        End Using
    End Sub

    <Fact>
    Public Sub Senden_ErledigteKennung_WirdVorDemVersandGelöscht()
        Using u As New AddInUmgebung
            Dim m As Ol.MailItem = CType(u.Outlook.CreateItem(Ol.OlItemType.olMailItem), Ol.MailItem)
            m.Subject = "SyreRixTest Antwort"
            m.Recipients.Add("kunde@syrerix.test")
            ' Already marked "|done"; the asserts run right after Send without Warten, so both
            ' fields must be cleared during Send itself.
            m.BillingInformation = "1|0|0|0|0|0|0|done 10:00"
            m.Mileage = "990078"

            m.Send()

            Assert.Equal("", m.BillingInformation)
            Assert.Equal("", m.Mileage)
        End Using
    End Sub
End Class
