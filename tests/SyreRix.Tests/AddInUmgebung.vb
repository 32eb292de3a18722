Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports OleDb
Imports Ol = Microsoft.Office.Interop.Outlook

' Die Tests ändern die globalen Werte von syKonstanten und laufen deshalb nacheinander.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lädt das COM-Add-in, wie Outlook es tut, in den Outlook-Ersatz (OnConnection nach dem Start,
''' das ruft OnStartupComplete), oder das VSTO-Add-in über den Ersatz der VSTO-Laufzeit, gegen die
''' Datenbanken von db/start. Benutzerordner und Ablage liegen in einem eigenen Temp-Ordner; was
''' die Tests anlegen, beginnt mit "SyreRixTest" und wird danach gelöscht. Meldungsfenster werden
''' mit ihrem Titel notiert und geschlossen, Dialoge beantwortet Antworten.
''' </summary>
Public Class AddInUmgebung
    Implements IDisposable

    Public Const Kunde As Long = 990001
    Public Const Projekt As Long = 990011
    Public Const Projekt2 As Long = 990012
    ' Pfade wie gUserApplPath & "\temp" werden unter Mono zu Namen mit "\" neben dem Ordner;
    ' sie liegen in Basis, die danach ganz gelöscht wird.
    Private ReadOnly Basis As String = Path.Combine(Path.GetTempPath(), "SyreRix.Tests." & Guid.NewGuid.ToString("N"))
    Public ReadOnly Ordner As String = Path.Combine(Basis, "Pelvetor")
    Public ReadOnly Outlook As New OfficeHosts.OutlookApplication
    Public ReadOnly AddIn As Connect
    Public ReadOnly VstoAddIn As PelvetorAddIn
    Public ReadOnly Fabrik As New VstoHosts.AddInFactory
    ' Der Projektordner des Benutzers (nur beim VSTO-Add-in, das ihn beim Start verknüpft)
    Public ReadOnly Projektordner As Ol.MAPIFolder
    Public ReadOnly Projektordner2 As Ol.MAPIFolder
    Public ReadOnly Meldungen As New List(Of String)
    ' Antwort auf einen Dialog: bekommt das Fenster und klickt, was der Test will
    Public Antworten As New Dictionary(Of String, Action(Of Form))
    ' Meldungen mit diesem Titel werden mit Ja (OK) beantwortet statt geschlossen
    Public Ja As New List(Of String)
    Private ReadOnly mFirma As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Test\Pelvetor.mdb")
    Private ReadOnly mMain As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Test\PelvetorMain.mdb")
    Private mAblage As Object
    Private ReadOnly mAlt As String = Environment.CurrentDirectory
    Private ReadOnly mUhr As New Timer With {.Interval = 200}
    Private ReadOnly mBeantwortet As New HashSet(Of Form)
    Private ReadOnly mRegistry As New List(Of Tuple(Of String, String, Object))

    Public Sub New()
        Me.New(False)
    End Sub

    ''' <summary>
    ''' Mit den Optionen des Benutzers (Elemente der Datei Pelvetor OutlookAddin.config), die das
    ''' Add-in beim Start liest.
    ''' </summary>
    Public Sub New(ByVal optionen As String)
        Me.New(False, optionen)
    End Sub

    Protected Sub New(ByVal vsto As Boolean, Optional ByVal optionen As String = "")
        Directory.CreateDirectory(Ordner)
        If optionen <> "" Then File.WriteAllText(Ordner & "\Pelvetor OutlookAddin.config", "<Config>" & optionen & "</Config>")
        ' Die Ablage der Firma (FIRdir_dokabl) zeigt für den Test auf Daten\Ablage im Ordner, Dispose setzt
        ' sie zurück; mit MONO_IOMAP kopiert Mono in den Jahresordner, legt ihn aber nicht an, darum steht er schon da.
        Environment.CurrentDirectory = Ordner
        Directory.CreateDirectory(Path.Combine(Ordner, "Daten", "Ablage", "GF", Now.Year.ToString))
        mMain.Open()
        mAblage = New OleDbCommand("SELECT FIRdir_dokabl FROM FIRMA WHERE FIRRid = 1", mMain).ExecuteScalar()
        Ablage(Path.Combine(Ordner, "Daten", "Ablage"))
        VELLENIA.syKonstanten.gUserApplPath = Ordner
        VELLENIA.syKonstanten.gProgramDataPath = Ordner
        VELLENIA.syKonstanten.gTempPath = Ordner & "\temp"
        ' Die Ordner des Outlook-Ersatzes (der Projektordner) liegen mit in Basis
        Environment.SetEnvironmentVariable("PELVETOR_OUTLOOK_DIR", Path.Combine(Basis, "outlook"))
        ' Jeder Test ist ein neuer Outlook-Start; das Entladen davor (OnBeginShutdown) hat die
        ' Verbindungen auf Nothing gesetzt.
        VELLENIA.syKonstanten.gCnn = New OleDbConnection
        VELLENIA.syKonstanten.gCnnM = New OleDbConnection
        Registrieren("Software\Pelvetor", "LastFirma", "1")
        Registrieren("Software\Pelvetor", "LastUser", "pelvetor")
        Registrieren("Software\Pelvetor\OutlookAddIn", "PathDB", Ordner)
        Registrieren("Software\Pelvetor\OutlookAddIn", "Active", "1")

        mFirma.Open()
        Aufräumen()
        Sql("INSERT INTO ADRESSE (ADadnr, ADsube, ADznf1, ADvnf2, ADemail, ADadtype, ADort, ADloek) VALUES (?, ?, ?, ?, ?, ?, ?, ?)",
            Kunde, "SYRERIXTEST KUNDE", "Kunde", "Karl", "kunde@syrerix.test", "P", "Wien", "")

        AddHandler mUhr.Tick, AddressOf Dialoge_beantworten
        mUhr.Start()
        If vsto Then
            ' Das VSTO-Add-in verbindet nur, wenn PelvetorMain.mdb im Pelvetor-Verzeichnis liegt
            File.WriteAllBytes(Ordner & "\PelvetorMain.mdb", New Byte() {})
            ' Ein Ordner unter dem Posteingang, den der Benutzer in Pelvetor mit dem Projekt verknüpft hat
            Projektordner = Outlook.GetNamespace("MAPI").GetDefaultFolder(Ol.OlDefaultFolders.olFolderInbox).Folders.Add("SyreRixTest Projekt")
            Sql("INSERT INTO BENUTZER_FLR (USFbenutzer, USFprojektnr, USFfolder) VALUES (?, ?, ?)", "pelvetor", Projekt, Projektordner.EntryID)
            ' und ein zweiter, mit einem anderen Projekt verknüpft
            Projektordner2 = Outlook.GetNamespace("MAPI").GetDefaultFolder(Ol.OlDefaultFolders.olFolderInbox).Folders.Add("SyreRixTest Projekt 2")
            Sql("INSERT INTO BENUTZER_FLR (USFbenutzer, USFprojektnr, USFfolder) VALUES (?, ?, ?)", "pelvetor", Projekt2, Projektordner2.EntryID)
            VstoAddIn = New PelvetorAddIn(Fabrik, Nothing)
            VstoHosts.AddInLoader.Start(VstoAddIn)
        Else
            AddIn = New Connect
            Dim custom As Array = New Object() {}
            AddIn.OnConnection(Outlook, Extensibility.ext_ConnectMode.ext_cm_AfterStartup, Nothing, custom)
        End If
    End Sub

    Private Sub Dialoge_beantworten(ByVal sender As Object, ByVal e As EventArgs)
        ' Das zuletzt geöffnete Fenster zuerst. Ein Dialog bekommt seine Antwort einmal; bleibt er
        ' offen, wird er wie eine Meldung notiert und geschlossen.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
            If Not f.Visible Then Continue For
            For Each a In Antworten
                If Not mBeantwortet.Contains(f) AndAlso f.Controls.Find(a.Key, True).Length > 0 Then
                    mBeantwortet.Add(f)
                    ' Nach dem Tick geklickt: öffnet die Antwort eine Meldung, tickt die Uhr weiter
                    f.BeginInvoke(a.Value, f)
                    Exit Sub
                End If
            Next
            If f.Modal Then
                ' Monos Meldungsfenster hält seinen Text in msgbox_text
                Dim text As Reflection.FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Meldungen.Add(f.Text & If(text Is Nothing, "", ": " & CStr(text.GetValue(f))))
                If Ja.Contains(f.Text) Then f.AcceptButton.PerformClick() Else f.Close()
                Exit Sub
            End If
        Next
    End Sub

    ' Setzt einen Registry-Wert und merkt den alten, den Dispose zurückschreibt.
    Private Sub Registrieren(ByVal schlüssel As String, ByVal name As String, ByVal wert As String)
        Dim k As RegistryKey = Registry.CurrentUser.CreateSubKey(schlüssel)
        mRegistry.Add(Tuple.Create(schlüssel, name, k.GetValue(name)))
        k.SetValue(name, wert)
    End Sub

    Private Sub Ablage(ByVal wert As Object)
        Dim cmd As New OleDbCommand("UPDATE FIRMA SET FIRdir_dokabl = ? WHERE FIRRid = 1", mMain)
        cmd.Parameters.AddWithValue("?", wert)
        cmd.ExecuteNonQuery()
    End Sub

    Public Shared Sub Klicken(ByVal f As Form, ByVal name As String)
        CType(f.Controls.Find(name, True)(0), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Eine Mail, die von außen kommt, im Posteingang und markiert.
    ''' </summary>
    Public Function Eingang(ByVal von As String, ByVal betreff As String) As Ol.MailItem
        Dim msg As String = Path.Combine(Ordner, Guid.NewGuid.ToString("N") & ".msg")
        Using m As New MsgKit.Email(New MsgKit.Sender(von, "Karl Kunde"), betreff)
            m.Recipients.AddTo("buero@syrerix.test", "Büro")
            m.BodyText = "Ist die Wohnung noch frei?"
            m.Save(msg)
        End Using
        Dim mail As Ol.MailItem = CType(Outlook.CreateItemFromTemplate(msg), Ol.MailItem)
        mail.Move(Outlook.GetNamespace("MAPI").GetDefaultFolder(Ol.OlDefaultFolders.olFolderInbox))
        Markieren(mail)
        Return mail
    End Function

    Public Sub Markieren(ByVal item As Object)
        CType(Outlook.ActiveExplorer(), OfficeHosts.OutlookExplorer).ClearSelection()
        CType(Outlook.ActiveExplorer(), OfficeHosts.OutlookExplorer).AddToSelection(item)
    End Sub

    ''' <summary>
    ''' Der Knopf des Add-ins im Explorer: "Pelvetor" in der Befehlsleiste "Standard" (COM) oder
    ''' "Ablegen" im Menüband (VSTO).
    ''' </summary>
    Public Sub Ablegen()
        If VstoAddIn Is Nothing Then
            Dim leiste As OfficeHosts.OutlookCommandBar = CType(Outlook.ActiveExplorer(), OfficeHosts.OutlookExplorer).CommandBars("Standard")
            leiste.Controls.Cast(Of OfficeHosts.OutlookCommandBarButton).Single(Function(b) b.Caption = "Pelvetor").Execute()
        Else
            Dim band = Fabrik.RibbonsFor("Microsoft.Outlook.Explorer").Single()
            band.Tabs.SelectMany(Function(t) t.Groups).SelectMany(Function(g) g.Items).OfType(Of Microsoft.Office.Tools.Ribbon.RibbonButton).Single(Function(b) b.Label = "Ablegen").PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Lässt den Timer des Add-ins laufen, bis die Bedingung gilt (höchstens 15 Sekunden).
    ''' </summary>
    Public Function Warten(ByVal bis As Func(Of Boolean)) As Boolean
        Dim ende As Date = Now.AddSeconds(15)
        Do Until bis() OrElse Now > ende
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return bis()
    End Function

    Public Function Wert(ByVal text As String, ByVal ParamArray werte() As Object) As Object
        Dim cmd As New OleDbCommand(text, mFirma)
        For Each w In werte
            cmd.Parameters.AddWithValue("?", w)
        Next
        Return cmd.ExecuteScalar()
    End Function

    Private Sub Sql(ByVal text As String, ByVal ParamArray werte() As Object)
        Dim cmd As New OleDbCommand(text, mFirma)
        For Each w In werte
            cmd.Parameters.AddWithValue("?", w)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub Aufräumen()
        Sql("DELETE FROM EMLLOG WHERE EMLgfnummer IN (SELECT GFgfnummer FROM GFALL WHERE GFbezeichnung LIKE 'SyreRixTest%')")
        Sql("DELETE FROM GFALL_VTL WHERE GFVgfnummer IN (SELECT GFgfnummer FROM GFALL WHERE GFbezeichnung LIKE 'SyreRixTest%')")
        Sql("DELETE FROM DOK_GF WHERE DGFstoreid IN (SELECT STstoreid FROM MIVILOR WHERE STtitel LIKE 'SyreRixTest%')")
        Sql("DELETE FROM MIVILOR WHERE STtitel LIKE 'SyreRixTest%'")
        Sql("DELETE FROM GFALL WHERE GFbezeichnung LIKE 'SyreRixTest%'")
        Sql("DELETE FROM ADRESSE WHERE ADadnr = ?", Kunde)
        Sql("DELETE FROM AD_CI WHERE ACIadnr IN (SELECT ADadnr FROM ADRESSE WHERE ADznf1 LIKE 'SyreRixTest%')")
        Sql("DELETE FROM ADRESSE WHERE ADznf1 LIKE 'SyreRixTest%'")
        Sql("DELETE FROM BENUTZER_FLR WHERE USFprojektnr IN (?, ?)", Projekt, Projekt2)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mUhr.Dispose()
        If VstoAddIn Is Nothing Then
            Dim custom As Array = New Object() {}
            AddIn.OnDisconnection(Extensibility.ext_DisconnectMode.ext_dm_UserClosed, custom)
        Else
            VstoHosts.AddInLoader.Stop(VstoAddIn)
        End If
        Aufräumen()
        mFirma.Close()
        Ablage(mAblage)
        mMain.Close()
        Environment.CurrentDirectory = mAlt
        Environment.SetEnvironmentVariable("PELVETOR_OUTLOOK_DIR", Nothing)
        For Each r In mRegistry
            Dim k As RegistryKey = Registry.CurrentUser.CreateSubKey(r.Item1)
            If r.Item3 Is Nothing Then k.DeleteValue(r.Item2, False) Else k.SetValue(r.Item2, r.Item3)
        Next
        Try
            Directory.Delete(Basis, True)
        Catch
        End Try
    End Sub
End Class
