Imports System.IO
Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Vorschau eines Geschäftsfalls (GFALL_DTLvorschau.LoadMsg) zeigt die abgelegte Mail mit Kopf und Text;
''' -1 leert sie.
''' </summary>
<Collection("Datenbank")>
Public Class VorschauTests
    Implements IDisposable

    ''' <summary>
    ''' Id of the MIVILOR row this test inserts and later removes, both times by this number.
    ''' </summary>
    Private Const ST As Long = 995101
    Private ReadOnly mOrdner As String = Path.Combine(Path.GetTempPath(), "pelvetor-vorschau")

    Public Sub New()
        ' The INSERT below runs on gCnn, so the connection is opened before anything uses it.
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        Directory.CreateDirectory(mOrdner)
        ' The MIVILOR row holds only the bare file name, and the folder goes into gFilePath with a
        ' trailing separator.
        gFilePath = mOrdner & Path.DirectorySeparatorChar
        ' A blank line (two CRLFs) separates the headers from the body. Subject feeds lblTitel,
        ' and the From header and the body text are what txtText must contain.
        File.WriteAllText(Path.Combine(mOrdner, "angebot.eml"),
            "From: Anna Muster <anna@example.com>" & vbCrLf & "To: bauleitung@example.com" & vbCrLf & "Subject: Angebot Top 4" & vbCrLf &
            "Date: Mon, 14 Dec 2026 10:00:00 +0000" & vbCrLf & "Content-Type: text/plain; charset=utf-8" & vbCrLf & vbCrLf & "Bitte um Rückruf." & vbCrLf)
        ' Removes a row with ST left over from an aborted run before inserting it again.
        Aufräumen()
        Dim cmd As New OleDbCommand("INSERT INTO MIVILOR (STstoreid, STfilename) VALUES (?, ?)", gCnn)
        cmd.Parameters.AddWithValue("?", ST)
        cmd.Parameters.AddWithValue("?", "angebot.eml")
        cmd.ExecuteNonQuery()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
        ' Recursive delete also removes the .eml, after the row that points to it is gone.
        Directory.Delete(mOrdner, True)
    End Sub

    Private Shared Sub Aufräumen()
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM MIVILOR WHERE STstoreid = " & ST, gCnn), "TEST")
    End Sub

    <Fact>
    Public Sub Vorschau_ZeigtMailMitKopfUndText_MinusEinsLeert()
        Using v As New GUI.GFALL_DTLvorschau
            ' Taken once, so the same control is checked after both LoadMsg calls.
            Dim txt As Control = v.Controls("txtText")
            v.LoadMsg(ST)
            Assert.Equal("Angebot Top 4", v.Controls("lblTitel").Text)
            Assert.Contains("anna@example.com", txt.Text)
            Assert.Contains("Bitte um Rückruf.", txt.Text)
            ' -1 is no stored id, and the preview must come back empty.
            v.LoadMsg(-1)
            Assert.Equal("", txt.Text)
        End Using
    End Sub
End Class
