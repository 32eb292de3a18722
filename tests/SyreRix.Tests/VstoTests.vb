Imports Xunit
Imports Ol = Microsoft.Office.Interop.Outlook

''' <summary>
''' Das VSTO-Add-in (PelvetorAddIn), vom Ersatz der VSTO-Laufzeit geladen: der Knopf "Ablegen" in
''' seinem Menüband und die Projektordner des Benutzers. Es lässt sich in einem Prozess nur einmal
''' laden (Globals), darum teilen sich die Tests der Klasse eine Umgebung.
''' </summary>
<Collection("Datenbank")>
Public Class VstoTests
    Implements IClassFixture(Of VstoUmgebung)

    ''' <summary>
    ''' One VstoUmgebung is shared by every test of the class and disposed after the last one.
    ''' </summary>
    Private ReadOnly u As VstoUmgebung

    ''' <summary>
    ''' xUnit builds a new test instance per test, so clearing here drops messages and dialog
    ''' answers from the previous test. Database rows stay until the fixture's Dispose, which is why
    ''' each test uses its own subject.
    ''' </summary>
    Public Sub New(ByVal umgebung As VstoUmgebung)
        u = umgebung
        u.Meldungen.Clear()
        u.Antworten.Clear()
    End Sub

    <Fact>
    Public Sub Menüband_Ablegen_EingehendeMail_WirdGeschäftsfall()
        ' Same flow as the COM test, but Ablegen clicks the ribbon button because VstoAddIn is
        ' set.
        u.Eingang("kunde@syrerix.test", "SyreRixTest Anfrage aus dem Menüband")
        u.Antworten("AdresseSEL") = Sub(f) AddInUmgebung.Klicken(f, "cmdSelect")
        u.Antworten("cmdOK") = Sub(f) AddInUmgebung.Klicken(f, "cmdOK")

        u.Ablegen()

        Assert.Equal("", String.Join(vbLf, u.Meldungen))
        Dim gf As Long = CLng(u.Wert("SELECT GFgfnummer FROM GFALL WHERE GFbezeichnung = ?", "SyreRixTest Anfrage aus dem Menüband"))
        Assert.Equal(AddInUmgebung.Kunde, CLng(u.Wert("SELECT GFVadnr FROM GFALL_VTL WHERE GFVgfnummer = ?", gf)))
    End Sub

    <Fact>
    Public Sub Menüband_Ablegen_KontaktMitAnredeFirma_WirdFirmenadresse()
        Dim kontakte As Ol.MAPIFolder = u.Outlook.GetNamespace("MAPI").GetDefaultFolder(Ol.OlDefaultFolders.olFolderContacts)
        Dim k As Ol.ContactItem = CType(kontakte.Items.Add(), Ol.ContactItem)
        ' With title "Firma" the address must get ADadtype "F", while the test customer is
        ' inserted as "P".
        k.Title = "Firma"
        k.LastName = "SyreRixTest Bau GmbH"
        k.Email1Address = "bau@syrerix.test"
        k.Save()
        u.Markieren(k)
        u.Antworten("cmdOK") = Sub(f) AddInUmgebung.Klicken(f, "cmdOK")

        u.Ablegen()

        Assert.Equal("", String.Join(vbLf, u.Meldungen))
        Assert.Equal("F", u.Wert("SELECT ADadtype FROM ADRESSE WHERE ADznf1 = ?", "SyreRixTest Bau GmbH"))
    End Sub

    <Fact>
    Public Sub Projektordner_HineingelegteMail_WirdGeschäftsfallDesProjekts()
        Dim m As Ol.MailItem = u.Eingang("kunde@syrerix.test", "SyreRixTest Mail zum Projekt")

        ' Moving into the folder linked in BENUTZER_FLR is the only trigger, with no button or
        ' dialog.
        m.Move(u.Projektordner)

        Const zählen As String = "SELECT COUNT(*) FROM GFALL WHERE GFbezeichnung = ? AND GFprojektnr = ?"
        ' The move is handled later, so Warten polls until exactly one case with this subject
        ' carries Projekt.
        Assert.True(u.Warten(Function() CLng(u.Wert(zählen, "SyreRixTest Mail zum Projekt", AddInUmgebung.Projekt)) = 1))
        Assert.Equal("", String.Join(vbLf, u.Meldungen))
        Dim gf As Long = CLng(u.Wert("SELECT GFgfnummer FROM GFALL WHERE GFbezeichnung = ?", "SyreRixTest Mail zum Projekt"))
        Assert.Equal(AddInUmgebung.Kunde, CLng(u.Wert("SELECT GFVadnr FROM GFALL_VTL WHERE GFVgfnummer = ?", gf)))
        ' The mail log must also carry the project of the folder.
        Assert.Equal(AddInUmgebung.Projekt, CLng(u.Wert("SELECT EMLprojektnr FROM EMLLOG WHERE EMLgfnummer = ?", gf)))
    End Sub

    <Fact>
    Public Sub Projektordner_MailInZweitenOrdnerUndZurück_GeschäftsfallWiederImErstenProjekt()
        Dim m As Ol.MailItem = u.Eingang("kunde@syrerix.test", "SyreRixTest Mail hin und zurück")
        Const zählen As String = "SELECT COUNT(*) FROM GFALL WHERE GFbezeichnung = ? AND GFprojektnr = ?"
        m.Move(u.Projektordner)
        Assert.True(u.Warten(Function() CLng(u.Wert(zählen, "SyreRixTest Mail hin und zurück", AddInUmgebung.Projekt)) = 1))
        ' Moving into the second folder must switch the case to Projekt2.
        m.Move(u.Projektordner2)
        Assert.True(u.Warten(Function() CLng(u.Wert(zählen, "SyreRixTest Mail hin und zurück", AddInUmgebung.Projekt2)) = 1))

        ' Moving back must give the case Projekt again; a count of 1 also rules out a second case
        ' under Projekt.
        m.Move(u.Projektordner)

        Assert.True(u.Warten(Function() CLng(u.Wert(zählen, "SyreRixTest Mail hin und zurück", AddInUmgebung.Projekt)) = 1))
        Assert.Equal("", String.Join(vbLf, u.Meldungen))
    End Sub

    <Fact>
    Public Sub Projektordner_GesendeteMailAnZweiEmpfänger_ErsterEmpfängerNurEinmalImVerteiler()
        ' Eine gesendete Mail an den Kunden und an eine zweite Adresse, in den Projektordner gelegt
        Dim m As Ol.MailItem = CType(u.Outlook.CreateItem(Ol.OlItemType.olMailItem), Ol.MailItem)
        m.Subject = "SyreRixTest Zwei Empfänger im Projekt"
        m.Body = "Anbei die Unterlagen."
        m.Recipients.Add("kunde@syrerix.test")
        m.Recipients.Add("buero@syrerix.test")
        ' Saved, not sent, then moved into the project folder like the COM test that files it by
        ' button.
        m.Save()

        m.Move(u.Projektordner)

        Const zählen As String = "SELECT COUNT(*) FROM GFALL WHERE GFbezeichnung = ? AND GFprojektnr = ?"
        Assert.True(u.Warten(Function() CLng(u.Wert(zählen, "SyreRixTest Zwei Empfänger im Projekt", AddInUmgebung.Projekt)) = 1))
        Assert.Equal("", String.Join(vbLf, u.Meldungen))
        Dim gf As Long = CLng(u.Wert("SELECT GFgfnummer FROM GFALL WHERE GFbezeichnung = ?", "SyreRixTest Zwei Empfänger im Projekt"))
        ' As in the COM test, the customer must appear only once in the distribution list.
        Assert.Equal(1L, CLng(u.Wert("SELECT COUNT(*) FROM GFALL_VTL WHERE GFVgfnummer = ? AND GFVadnr = ?", gf, AddInUmgebung.Kunde)))
    End Sub
End Class

''' <summary>
''' xUnit needs a parameterless constructor for a class fixture, so this subclass passes True to
''' load the VSTO add-in. That path also creates the two linked project folders and the empty
''' PelvetorMain.mdb the add-in checks for.
''' </summary>
Public Class VstoUmgebung
    Inherits AddInUmgebung

    Public Sub New()
        MyBase.New(True)
    End Sub
End Class
