Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Kaufvertrag (KVERTRAG_DTL): "Vertrag neu erstellen" bietet je Dokumentenvorlage des Projekts
''' (DOKVL, Bereich KV...) einen Menüeintrag; der gewählte Eintrag merkt seine Vorlage im Vertrag
''' (KVKvorlagenr), bevor das Dokument entsteht.
''' </summary>
<Collection("Datenbank")>
Public Class KaufvertragVorlageTests
    Implements IDisposable

    ''' <summary>
    ''' Used both as the contract number and as its project number, which links the DOKVL rows below
    ''' to this contract through DVLprojektnr.
    ''' </summary>
    Private Const KV As Long = 995501

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        ' KVKvorlagenr starts at 0, so reading 7 at the end shows that the menu click stored the
        ' template.
        syFunktionen.OleCommand(New OleDbCommand("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKvorlagenr) VALUES (" & KV & ", " & KV & ", 0)", gCnn), "TEST")
        ' zwei Vorlagen; ihre Dateien gibt es nicht, das Dokument bleibt also aus (Meldung)
        For Each v As Object() In {New Object() {3, "KV", "Kaufvertrag Wohnung"}, New Object() {7, "KV2", "Kaufvertrag Garage"}}
            ' OleDb binds "?" parameters by position, not by name, so the AddWithValue calls must
            ' follow the column order of the statement.
            Dim cmd As New OleDbCommand("INSERT INTO DOKVL (DVLprojektnr, DVLlfdnr, DVLbereich, DVLbezeichnung, DVLfile) VALUES (?, ?, ?, ?, 'fehlt.docx')", gCnn)
            cmd.Parameters.AddWithValue("?", KV)
            ' v(0) is DVLlfdnr (3 or 7), v(1) the area and v(2) the caption expected as menu text.
            cmd.Parameters.AddWithValue("?", v(0))
            cmd.Parameters.AddWithValue("?", v(1))
            cmd.Parameters.AddWithValue("?", v(2))
            cmd.ExecuteNonQuery()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Template rows are removed first, then the contract row they were inserted for.
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM DOKVL WHERE DVLprojektnr = " & KV, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM KVERTRAG WHERE KVKvertragsnr = " & KV, gCnn), "TEST")
    End Sub

    <Fact>
    Public Sub VertragNeu_ZweiterMenüeintragMerktSeineVorlage()
        ' Meldungen werden notiert und geschlossen
        Dim mMeldungen As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, mMeldungen) Then Exit For
                                   If f.Modal Then
                                       mMeldungen.Add(f.Text)
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        ' The detail control is hosted on a plain form so it gets a window and can raise dialogs.
        ' Using disposes both at the end.
        Using dtl As New GUI.KVERTRAG_DTL, frm As New Form
            ' The contract is read fresh from the database and passed in before the control is
            ' placed on the form.
            dtl.KVERTRAG_DTL_show(Nothing, New GUI.KVERTRAG_Args(New GBO.KVERTRAG().Read_KVERTRAG(KV)))
            frm.Controls.Add(dtl)
            frm.Show()
            Dim menü = CType(GetType(GUI.KVERTRAG_DTL).GetProperty("cmdVertragNeu", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dtl), MenuItem)
            ' The menu texts must appear in insertion order, the caption of DVLlfdnr 3 before that
            ' of 7.
            Assert.Equal({"Kaufvertrag Wohnung", "Kaufvertrag Garage"}, menü.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
            t.Start()
            ' Index 1 is "Kaufvertrag Garage", whose DVLlfdnr is 7.
            menü.MenuItems(1).PerformClick()
            t.Stop()
        End Using
        t.Dispose()
        ' Because the template file does not exist, exactly one dialog appears, and it is closed
        ' by the timer.
        Assert.Equal({"Dokument erstellen"}, mMeldungen)
        ' A new KVERTRAG object rereads the row, so the 7 comes from the database and not from the
        ' control's copy.
        Assert.Equal(7L, New GBO.KVERTRAG().Read_KVERTRAG(KV).KVKvorlagenr)
    End Sub
End Class
