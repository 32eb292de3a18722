Imports OleDb
Imports Xunit

''' <summary>
''' Die Jobs von LorleNia über das Formular selbst: angemeldete Benutzer einer Firma anzeigen und
''' abmelden, gegen die Datenbanken von db/start.
''' </summary>
<Collection("Datenbank")>
Public Class AktiveBenutzerTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own instance of this class, so the constructor and Dispose run around
    ''' every single test. The constructor opens both connections and Dispose closes them. The data
    ''' sources are relative paths, so they resolve against the current directory.
    ''' </summary>
    Private ReadOnly mMain As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Test\PelvetorMain.mdb")
    Private ReadOnly mFirma As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Test\Pelvetor.mdb")
    ''' <summary>
    ''' Holds the titles of the modal windows that the timer in Öffnen closed, in the order they
    ''' appeared. A title seen a second time is also recorded with the prefix "wieder: ", which
    ''' Dispose then rejects.
    ''' </summary>
    Private ReadOnly mMeldungen As New List(Of String)

    ''' <summary>
    ''' Removes rows left over from an earlier run before the test inserts its own: every user whose
    ''' login starts with "test", and the company row with id 99 that the company tests insert.
    ''' </summary>
    Public Sub New()
        mMain.Open()
        mFirma.Open()
        Sql(mFirma, "DELETE FROM BENUTZER WHERE USRbenutzer LIKE 'test%'")
        Sql(mMain, "DELETE FROM FIRMA WHERE FIRRid = 99")
    End Sub

    ''' <summary>
    ''' Deletes the same rows as the constructor, so the shared databases are left as they were. The
    ''' assertion comes after the cleanup and the closing, so a failing test still leaves no rows
    ''' behind.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Sql(mFirma, "DELETE FROM BENUTZER WHERE USRbenutzer LIKE 'test%'")
        Sql(mMain, "DELETE FROM FIRMA WHERE FIRRid = 99")
        mMain.Close()
        mFirma.Close()
        ' eine Meldung, die wiederkam, lässt den Test scheitern
        Assert.DoesNotContain(mMeldungen, Function(m) m.StartsWith("wieder: "))
    End Sub

    ''' <summary>
    ''' OLE DB parameters are positional. Each value is bound to the next "?" in the text, in the
    ''' order given, and the name "?" is only a placeholder. The affected row count is discarded.
    ''' </summary>
    Private Sub Sql(ByVal cnn As OleDbConnection, ByVal text As String, ByVal ParamArray werte() As Object)
        Dim cmd As New OleDbCommand(text, cnn)
        For Each w In werte
            cmd.Parameters.AddWithValue("?", w)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' The user's login and display name are the same value. A non-empty logindata marks the user
    ''' as logged in; the load test expects a user with an empty string not to be listed.
    ''' </summary>
    Private Sub Benutzer(ByVal name As String, ByVal logindata As String)
        Sql(mFirma, "INSERT INTO BENUTZER (USRbenutzer, USRname, USRlogindata) VALUES (?, ?, ?)", name, name, logindata)
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row. The tests use it to check that logging off
    ''' emptied the stored login data.
    ''' </summary>
    Private Function Logindata(ByVal name As String) As String
        Return CStr(New OleDbCommand("SELECT USRlogindata FROM BENUTZER WHERE USRbenutzer = '" & name & "'", mFirma).ExecuteScalar())
    End Function

    ''' <summary>
    ''' Öffnet das Formular wie das Programm; Meldungsfenster werden mit ihrem Titel notiert und
    ''' geschlossen (eine, die wiederkommt, auch als "wieder: Titel").
    ''' </summary>
    Private Function Öffnen() As LorleNia.Form
        ' This WinForms timer fires only while messages are pumped, for example by DoEvents or by
        ' the loop of a modal dialog. That is why it can find and close a message box that the
        ' form shows modally. At most one window is closed per tick, and the loop stops after it,
        ' because closing a form changes OpenForms during the enumeration.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As System.Windows.Forms.Form In Application.OpenForms
                                   If f.Modal Then
                                       ' The check runs before the add. On the first sighting only
                                       ' the title is recorded; on the second, "wieder: Titel" and
                                       ' then the title again.
                                       If mMeldungen.Contains(f.Text) Then mMeldungen.Add("wieder: " & f.Text)
                                       mMeldungen.Add(f.Text)
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        ' The timer is already running here, so message boxes raised while the form is constructed
        ' or loaded are caught too.
        Dim frm As New LorleNia.Form
        ' The timer lives exactly as long as the form. The Using block in each test disposes the
        ' form and, with it, the timer.
        AddHandler frm.Disposed, Sub() t.Dispose()
        frm.Show()
        ' Lets Load and any pending messages run, so the list is filled before the caller reads
        ' it.
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Searches all nested controls by Name and takes the first match. If nothing is found,
    ''' indexing the empty result throws.
    ''' </summary>
    Private Shared Function Element(Of T As Control)(ByVal frm As System.Windows.Forms.Form, ByVal name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Returns the text of each ListView item in display order; these are the logins the tests
    ''' compare.
    ''' </summary>
    Private Shared Function Liste(ByVal frm As System.Windows.Forms.Form) As String()
        Return Element(Of ListView)(frm, "ListView").Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function

    <Fact>
    Public Sub Laden_ZeigtGenauDieAngemeldetenBenutzerDerFirma()
        ' Two logged-in users and one with an empty logindata; only the first two are expected, in
        ' this order.
        Benutzer("test_anna", "WS | PC1 | anna  |  14.12.2026 | 09:00")
        Benutzer("test_bernd", "WS | PC2 | bernd  |  14.12.2026 | 09:05")
        Benutzer("test_carla", "")

        Using frm = Öffnen()
            Assert.Equal({"test_anna", "test_bernd"}, Liste(frm))
        End Using
    End Sub

    <Fact>
    Public Sub AlleAbmelden_LeertDieAnmeldedatenInDerDatenbank()
        Benutzer("test_anna", "WS | PC1 | anna  |  14.12.2026 | 09:00")
        Benutzer("test_bernd", "WS | PC2 | bernd  |  14.12.2026 | 09:05")

        Using frm = Öffnen()
            ' PerformClick runs the click handler synchronously, so the database and the list can
            ' be checked right after it.
            Element(Of Button)(frm, "cmdLogoffAll").PerformClick()

            Assert.Equal("", Logindata("test_anna"))
            Assert.Equal("", Logindata("test_bernd"))
            Assert.Empty(Liste(frm))
        End Using
    End Sub

    <Fact>
    Public Sub FirmaOhneDatenbank_ZeigtFehlerUndLässtDieListeLeer()
        ' Company 99 points at a database folder that does not exist, so selecting it must fail to
        ' open its data.
        Sql(mMain, "INSERT INTO FIRMA (FIRRid, FIRname1, FIRsql, FIRsqlsvr, FIRdir_db, FIRloek) VALUES (99, 'Ohne Daten', 'S', 'server.example', 'PelvetorFehlt', '')")

        Using frm = Öffnen()
            ' The value is the id of the inserted company, given as a Long. DoEvents then lets the
            ' error box appear and the timer close it, which records its title "Datenbankfehler".
            Element(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(frm, "txtXXXfirma").Value = 99L
            Application.DoEvents()

            Assert.Contains("Datenbankfehler", mMeldungen)
            Assert.Empty(Liste(frm))
        End Using
    End Sub

    <Fact>
    Public Sub FirmaOhneDatenbank_ZeigtKeineBenutzerDerVorigenFirma()
        Benutzer("test_anna", "WS | PC1 | anna  |  14.12.2026 | 09:00")
        Sql(mMain, "INSERT INTO FIRMA (FIRRid, FIRname1, FIRsql, FIRsqlsvr, FIRdir_db, FIRloek) VALUES (99, 'Ohne Daten', 'S', 'server.example', 'PelvetorFehlt', '')")

        Using frm = Öffnen()
            ' The list first shows the user of the default company. After switching to the failing
            ' company it must be emptied rather than keep the previous rows.
            Assert.Equal({"test_anna"}, Liste(frm))
            Element(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(frm, "txtXXXfirma").Value = 99L
            Application.DoEvents()

            Assert.Empty(Liste(frm))
        End Using
    End Sub
End Class
