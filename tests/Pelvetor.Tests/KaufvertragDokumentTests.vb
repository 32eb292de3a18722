Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Kaufvertrag erstellen (KVERTRAG_NEW.Kaufvertrag_erstellen) mit einem Vertragsdokument im Format
''' von Word (.docx): das Dokument wird geöffnet, befüllt und gespeichert und bleibt dabei erhalten.
''' </summary>
<Collection("Datenbank")>
Public Class KaufvertragDokumentTests
    Implements IDisposable

    ''' <summary>
    ''' The same number keys the KVERTRAG row, serves as its project number and names the document
    ''' file.
    ''' </summary>
    Private Const KV As Long = 995511
    Private ReadOnly mDokument As String = IO.Path.Combine(IO.Path.GetTempPath(), "pelvetor-test-" & KV & ".docx")

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        ' Removes a contract row or document left by an earlier run before inserting.
        Dispose()
        syFunktionen.OleCommand(New OleDbCommand("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKvorlagenr) VALUES (" & KV & ", " & KV & ", 0)", gCnn), "TEST")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM KVERTRAG WHERE KVKvertragsnr = " & KV, gCnn), "TEST")
        If IO.File.Exists(mDokument) Then IO.File.Delete(mDokument)
    End Sub

    <Fact>
    Public Sub DocxDokument_BleibtErhalten()
        ' der Anfang eines .docx (ZIP-Archiv) mit seinen Nullbytes
        Dim lInhalt As Byte() = {&H50, &H4B, 3, 4, &H14, 0, 6, 0, 8, 0, 0, 0, &H21, 0, &HDF, &HA4, &HD2, &H6C, &H5A, 1, 0, 0, &H20, 5, 0, 0}
        ' The document exists before the call, so Kaufvertrag_erstellen receives a path to an
        ' existing file.
        IO.File.WriteAllBytes(mDokument, lInhalt)
        Dim mMeldungen As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, mMeldungen) Then Exit For
                                   If f.Modal Then
                                       mMeldungen.Add(f.Text)
                                       ' Closing a modal form ends its ShowDialog with
                                       ' DialogResult.Cancel, unlike the accept button used in
                                       ' other tests.
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        ' Returns a path string, which is compared with the input path below.
        Dim lErgebnis As String = GUI.KVERTRAG_NEW.Kaufvertrag_erstellen(KV, mDokument)
        t.Stop()
        t.Dispose()

        ' No modal form may appear at all while the contract is created.
        Assert.Empty(mMeldungen)
        Assert.Equal(mDokument, lErgebnis)
        ' The bytes must equal what was written, so the call neither rewrote nor truncated the
        ' file.
        Assert.Equal(lInhalt, IO.File.ReadAllBytes(mDokument))
    End Sub
End Class
