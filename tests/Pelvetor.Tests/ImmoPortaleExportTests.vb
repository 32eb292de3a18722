Imports System.IO
Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Export auf die Immobilienportale (IP-EXPORT): "Export" der Portalauswahl (Immo_Portale) öffnet
''' Immo_Portale_Export mit den gewählten Portalen und Einheiten; Start stellt die Einheiten auf das
''' IS24-Portal (Client) und lädt die OpenImmo-Datei per FTP hoch (WinSCP), vermerkt jede Zeile im
''' Programmprotokoll (PORTALE) und arbeitet das Portalprotokoll (WWW_LOG) ab. Eine zum Löschen
''' vermerkte Einheit nimmt der nächste Export vom Portal.
''' </summary>
<Collection("Datenbank")>
Public Class ImmoPortaleExportTests
    Implements IDisposable

    ''' <summary>
    ''' Only the first project number is a constant; the second, 995802, is written literally in the
    ''' SQL below.
    ''' </summary>
    Private Const PJ As Long = 995801
    Private ReadOnly mOrdner As String = Path.Combine(Path.GetTempPath(), "pelvetor-portale")
    ''' <summary>
    ''' Both folders lie inside mOrdner, so deleting mOrdner in Dispose removes them as well.
    ''' </summary>
    Private ReadOnly mIS24 As String = Path.Combine(Path.GetTempPath(), "pelvetor-portale", "is24")
    Private ReadOnly mFTP As String = Path.Combine(Path.GetTempPath(), "pelvetor-portale", "ftp")

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        ' Leftovers from an aborted run are removed before the rows and folders are created again.
        Dispose()
        Directory.CreateDirectory(mOrdner)
        ' The assertions later read the IS24 objects from mIS24 and the uploaded zip from
        ' mFTP\ftp.portal.test. That host name is the first part of the PT-OI code row's CTPtxt4.
        Environment.SetEnvironmentVariable("PELVETOR_IS24_DIR", mIS24)
        Environment.SetEnvironmentVariable("PELVETOR_WINSCP_DIR", mFTP)
        gWWWpath = Path.Combine(mOrdner, "www")
        gFilePath = mOrdner & Path.DirectorySeparatorChar
        ' The file is registered in MIVILOR under store id 995801 and attached to unit T1 through
        ' WWW_ANHANG. The test later expects exactly one jpg in T1's object folder.
        File.WriteAllBytes(Path.Combine(mOrdner, "portaltest.jpg"), New Byte() {255, 216, 255, 217})
        ' The setup writes two projects (1010 Wien, 8010 Graz), one unit in each, a project-level
        ' WWW row with unit "*" and a unit-level row per unit, and the two portal code rows PT-IS
        ' and PT-OI.
        For Each s As String In {
            "INSERT INTO PROJEKT (PJprojektnr, PJname, PJweb, PJprojektart, PJland, PJplz, PJort, PJwcd) VALUES (995801, 'Portaltest A', -1, 'VK', 'A', '1010', 'Wien', 'EUR')",
            "INSERT INTO PROJEKT (PJprojektnr, PJname, PJweb, PJprojektart, PJland, PJplz, PJort, PJwcd) VALUES (995802, 'Portaltest B', -1, 'VK', 'A', '8010', 'Graz', 'EUR')",
            "INSERT INTO TOPS (TOPprojektnr, TOPeinheitennr, TOPbezeichnung, TOPweb, TOPeinheitenart, TOPwohnflaeche, TOPzimmer, TOPvkSOLbrutto) VALUES (995801, 'T1', 'Wohnung 1', -1, 'W', 75, 3, 300000)",
            "INSERT INTO TOPS (TOPprojektnr, TOPeinheitennr, TOPbezeichnung, TOPweb, TOPeinheitenart, TOPwohnflaeche, TOPzimmer, TOPvkSOLbrutto) VALUES (995802, 'T2', 'Wohnung 2', -1, 'W', 58, 2, 240000)",
            "INSERT INTO WWW (WWart, WWprojektnr, WWeinheitennr, WWguid, WWstrasse, WWhnr, WWtext1) VALUES ('P', 995801, '*', 'pt-a', 'Ring', '1', 'Projekt A')",
            "INSERT INTO WWW (WWart, WWprojektnr, WWeinheitennr, WWguid, WWstrasse, WWhnr, WWtext1) VALUES ('P', 995802, '*', 'pt-b', 'Gasse', '2', 'Projekt B')",
            "INSERT INTO WWW (WWart, WWprojektnr, WWeinheitennr, WWguid, WWtext1, WWvktop) VALUES ('T', 995801, 'T1', 'pt-a1', '3-Zimmer Wohnung', 'N')",
            "INSERT INTO WWW (WWart, WWprojektnr, WWeinheitennr, WWguid, WWtext1, WWvktop) VALUES ('T', 995802, 'T2', 'pt-b2', '2-Zimmer Wohnung', 'N')",
            "INSERT INTO MIVILOR (STstoreid, STfilename, STfiletype) VALUES (995801, 'portaltest.jpg', 'jpg')",
            "INSERT INTO WWW_ANHANG (WAprojektnr, WAeinheitennr, WAbereich, WAstoreid, WAsort, WAtext) VALUES (995801, 'T1', 'B', 995801, 1, 'Ansicht')",
            "INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPsort, CTPtxt1, CTPtxt2) VALUES ('PORTALE', 'PT-IS', 1, 'ImmoScout24', '2|T')",
            "INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPsort, CTPtxt1, CTPtxt2, CTPtxt3, CTPtxt4, CTPtxt5) VALUES ('PORTALE', 'PT-OI', 2, 'OpenImmo', '1|T', 'ANB1', 'ftp.portal.test|user|pw', 'P')"}
            syFunktionen.OleCommand(New OleDbCommand(s, gCnn), "TEST")
        Next
        ' beide Einheiten für beide Portale gewählt, wie es Top_Portale_show vermerkt
        For Each w As String In {"995801, 'T1', 'PT-IS'", "995801, 'T1', 'PT-OI'", "995802, 'T2', 'PT-IS'", "995802, 'T2', 'PT-OI'"}
            ' Four 'N' entries, one for each unit and portal pair. After an export the test
            ' expects WWW_LOG to be empty for both projects.
            syFunktionen.OleCommand(New OleDbCommand("INSERT INTO WWW_LOG (WLprojektnr, WLeinheitennr, WLportal, WLaktion) VALUES (" & w & ", 'N')", gCnn), "TEST")
        Next
    End Sub

    ''' <summary>
    ''' The environment variables are cleared first. All PGMLOG rows with LOGfunction 'PORTALE' are
    ''' deleted, not only those of these projects, and so are all CODE_POS 'PORTALE' rows whose
    ''' index starts with "PT-".
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("PELVETOR_IS24_DIR", Nothing)
        Environment.SetEnvironmentVariable("PELVETOR_WINSCP_DIR", Nothing)
        For Each s As String In {"DELETE FROM WWW_LOG WHERE WLprojektnr IN (995801, 995802)", "DELETE FROM WWW_ANHANG WHERE WAprojektnr = 995801",
                                 "DELETE FROM MIVILOR WHERE STstoreid = 995801", "DELETE FROM WWW WHERE WWprojektnr IN (995801, 995802)",
                                 "DELETE FROM TOPS WHERE TOPprojektnr IN (995801, 995802)", "DELETE FROM PROJEKT WHERE PJprojektnr IN (995801, 995802)",
                                 "DELETE FROM CODE_POS WHERE CTPcodename = 'PORTALE' AND CTPindex LIKE 'PT-%'", "DELETE FROM PGMLOG WHERE LOGfunction = 'PORTALE'"}
            syFunktionen.OleCommand(New OleDbCommand(s, gCnn), "TEST")
        Next
        If Directory.Exists(mOrdner) Then Directory.Delete(mOrdner, True)
    End Sub

    ''' <summary>Wählt beide Portale, drückt "Export" und im Exportfenster Start, dann Beenden.</summary>
    Private Sub Exportieren(ByVal nPortale As GUI.Immo_Portale)
        nPortale.Portale_show()
        nPortale.Einheiten_show()
        ' After deselecting, only rows whose Index starts with "PT-" are ticked, which selects
        ' exactly the two portals seeded here.
        nPortale.Portale_deselect()
        Dim grid = CType(nPortale.Controls.Find("grdPortale", True)(0), Infragistics.Win.UltraWinGrid.UltraGrid)
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grid.Rows
            If r.Cells("Index").Value.ToString.StartsWith("PT-") Then r.Cells("Auswahl").Value = True
        Next
        Dim bis As Date = Now.AddSeconds(90)
        ' The timer is stopped as soon as the Export click returns, so all work in the export
        ' window has to finish while that click is running. Each tick handles only the first
        ' export window it finds.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If TypeOf f Is GUI.Immo_Portale_Export Then
                                       Dim ok = CType(f.Controls.Find("cmdOK", True)(0), Button)
                                       Dim ende = CType(f.Controls.Find("cmdExit", True)(0), Button)
                                       ' Start is clicked while it is enabled. The window is
                                       ' closed once the exit button reads "Beenden" or the 90 s
                                       ' have passed; otherwise the next tick tries again.
                                       If ok.Enabled Then
                                           ok.PerformClick()
                                       ElseIf ende.Text = "Beenden" OrElse Now > bis Then
                                           f.Close()
                                       End If
                                       Exit For
                                   End If
                               Next
                           End Sub
        ' Single throws unless there is exactly one toolbar dock area and exactly one ToolStrip
        ' item with the text "Export".
        Dim export = nPortale.Controls.OfType(Of Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea).Single.Controls.OfType(Of ToolStrip).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).Single(Function(i) i.Text = "Export")
        t.Start()
        export.PerformClick()
        t.Stop()
        t.Dispose()
    End Sub

    ''' <summary>Die Aktion je Objekt (objektnr_extern) der OpenImmo-Datei, die zuletzt auf den FTP-Server kam.</summary>
    Private Function OpenImmo() As Dictionary(Of String, String)
        ' The newest zip by write time is used. After the second export this is the file with only
        ' the deletion; Last throws if no zip was uploaded.
        Dim zip = Directory.GetFiles(Path.Combine(mFTP, "ftp.portal.test"), "OpenImmo_*.zip").OrderBy(Function(f) File.GetLastWriteTime(f)).Last
        Using a = IO.Compression.ZipFile.OpenRead(zip)
            Using r As New StreamReader(a.Entries.Single(Function(e) e.Name.EndsWith(".xml")).Open())
                ' ToDictionary throws on a repeated objektnr_extern. For example, an object
                ' "995802-T2" whose aktion has aktionart "DELETE" yields the pair 995802-T2 →
                ' DELETE.
                Return XElement.Parse(r.ReadToEnd).Descendants("verwaltung_techn").ToDictionary(Function(v) v.Element("objektnr_extern").Value, Function(v) v.Element("aktion").Attribute("aktionart").Value)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns every PORTALE log entry in no particular order; callers only filter and count.
    ''' </summary>
    Private Function Protokoll() As List(Of String)
        Dim l As New List(Of String)
        Using r = New OleDbCommand("SELECT LOGentry FROM PGMLOG WHERE LOGfunction = 'PORTALE'", gCnn).ExecuteReader()
            While r.Read()
                l.Add(CStr(r(0)))
            End While
        End Using
        Return l
    End Function

    <Fact>
    Public Sub Export_StelltEinheitenAufDiePortaleUndNimmtGelöschteWieder()
        Dim vorher = Threading.SynchronizationContext.Current
        Using p As New GUI.Immo_Portale, frm As New Form With {.Size = New Drawing.Size(900, 700)}
            frm.Controls.Add(p)
            frm.Show()
            Application.DoEvents()
            WindowsFormsSynchronizationContext.AutoInstall = False
            ' The context is swapped here for the same reason as in the batch test: AutoInstall
            ' off keeps WinForms from replacing it.
            Threading.SynchronizationContext.SetSynchronizationContext(New Fensterkontext(frm))
            Exportieren(p)

            ' IS24: je Einheit ein Objekt (mit externer Nummer Projekt-Einheit), veröffentlicht; das Bild liegt beim Objekt
            Dim objekte = Directory.GetFiles(Path.Combine(mIS24, "realestates"), "*.xml").ToDictionary(Function(f) XElement.Load(f).Element("externalId").Value, Function(f) Path.GetFileNameWithoutExtension(f))
            Assert.Equal({"995801-T1", "995802-T2"}, objekte.Keys.OrderBy(Function(k) k))
            Assert.Equal("3-Zimmer Wohnung", XElement.Load(Path.Combine(mIS24, "realestates", objekte("995801-T1") & ".xml")).Element("title").Value)
            Assert.Single(Directory.GetFiles(Path.Combine(mIS24, "realestates", objekte("995801-T1")), "*.jpg"))
            ' A file under publish\10000 named after the object marks T2 as published.
            Assert.True(File.Exists(Path.Combine(mIS24, "publish", "10000", objekte("995802-T2") & ".xml")))
            ' FTP: die OpenImmo-Datei des Portals mit beiden Einheiten liegt auf dem Server
            Assert.Equal({"995801-T1=NEW", "995802-T2=NEW"}, OpenImmo.Select(Function(x) x.Key & "=" & x.Value).OrderBy(Function(x) x))
            ' die Vermerke sind abgearbeitet, jede Einheit steht im Programmprotokoll
            Assert.Equal(0, CInt(New OleDbCommand("SELECT COUNT(*) FROM WWW_LOG WHERE WLprojektnr IN (995801, 995802)", gCnn).ExecuteScalar()))
            ' Two log lines for T2, one for each portal.
            Assert.Equal(2, Protokoll.Where(Function(z) z.StartsWith("995802 | Portaltest B | T2 |")).Count)

            ' Einheit T2 von beiden Portalen nehmen (wie Top_Portale_show beim Abwählen)
            syFunktionen.OleCommand(New OleDbCommand("INSERT INTO WWW_LOG (WLprojektnr, WLeinheitennr, WLportal, WLaktion) VALUES (995802, 'T2', 'PT-IS', 'D'), (995802, 'T2', 'PT-OI', 'D')", gCnn), "TEST")
            Exportieren(p)
            ' The second export removes only T2's publish file; T1's stays.
            Assert.False(File.Exists(Path.Combine(mIS24, "publish", "10000", objekte("995802-T2") & ".xml")))
            Assert.True(File.Exists(Path.Combine(mIS24, "publish", "10000", objekte("995801-T1") & ".xml")))
            ' The newest OpenImmo file carries only T2 with DELETE, and T1 is not sent again.
            Assert.Equal({"995802-T2=DELETE"}, OpenImmo.Select(Function(x) x.Key & "=" & x.Value))
            ' One "vom Portal entfernt" line per portal for T2.
            Assert.Equal(2, Protokoll.Where(Function(z) z.StartsWith("995802 | Portaltest B | T2 | 2-Zimmer Wohnung") AndAlso z.Contains("vom Portal entfernt")).Count)
            Assert.Equal(0, CInt(New OleDbCommand("SELECT COUNT(*) FROM WWW_LOG WHERE WLprojektnr IN (995801, 995802)", gCnn).ExecuteScalar()))
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(vorher)
        WindowsFormsSynchronizationContext.AutoInstall = True
    End Sub

    <Fact>
    Public Sub Export_IS24_BundeslandNachPostleitzahl()
        Dim vorher = Threading.SynchronizationContext.Current
        Using p As New GUI.Immo_Portale, frm As New Form With {.Size = New Drawing.Size(900, 700)}
            frm.Controls.Add(p)
            frm.Show()
            Application.DoEvents()
            WindowsFormsSynchronizationContext.AutoInstall = False
            Threading.SynchronizationContext.SetSynchronizationContext(New Fensterkontext(frm))
            Exportieren(p)
            ' Projekt A liegt in 1010 Wien, Projekt B in 8010 Graz
            Dim region = Directory.GetFiles(Path.Combine(mIS24, "realestates"), "*.xml").Select(Function(f) XElement.Load(f)).ToDictionary(Function(x) x.Element("externalId").Value, Function(x) x.Descendants("region").Single.Value)
            Assert.Equal("Wien", region("995801-T1"))
            Assert.Equal("Steiermark", region("995802-T2"))
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(vorher)
        WindowsFormsSynchronizationContext.AutoInstall = True
    End Sub
End Class
