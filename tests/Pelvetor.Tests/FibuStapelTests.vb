Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' FIBU-Stapelübergabe (FIBUBATCH, FIBU_Stapel): am Ende jedes Laufs werden die FIBU-Sätze der
''' Projekte des Mandanten "*NO" gelöscht (DELETE mit JOIN auf PROJEKT), die anderen bleiben.
''' </summary>
<Collection("Datenbank")>
Public Class FibuStapelTests
    Implements IDisposable

    ''' <summary>
    ''' PJ belongs to mandant "*NO" and PJ+1 to M95. Each project gets one FIBU record with
    ''' FIBgebucht '0'.
    ''' </summary>
    Private Const PJ As Long = 995801

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        For Each s As String In {"INSERT INTO PROJEKT (PJprojektnr, PJname, PJmandant) VALUES (" & PJ & ", 'ohne Buchhaltung', '*NO')",
                                 "INSERT INTO PROJEKT (PJprojektnr, PJname, PJmandant) VALUES (" & PJ + 1 & ", 'Buchhaltung', 'M95')",
                                 "INSERT INTO FIBU (FIBprojektnr, FIBkzEA, FIBgebucht) VALUES (" & PJ & ", 'A', '0')",
                                 "INSERT INTO FIBU (FIBprojektnr, FIBkzEA, FIBgebucht) VALUES (" & PJ + 1 & ", 'A', '0')"}
            syFunktionen.OleCommand(New OleDbCommand(s, gCnn), "TEST")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM FIBU WHERE FIBprojektnr IN (" & PJ & ", " & PJ + 1 & ")", gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM PROJEKT WHERE PJprojektnr IN (" & PJ & ", " & PJ + 1 & ")", gCnn), "TEST")
    End Sub

    <Fact>
    Public Sub Lauf_LöschtDieSätzeDesMandantenNO()
        ' Meldungen (auch die des Hintergrundlaufs) werden notiert und geschlossen
        Dim mMeldungen As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        ' A forms timer ticks only while messages are pumped, which happens in the wait loop. Each
        ' tick handles at most one modal form. If Maske.Wieder returns True, that tick ends there.
        ' Otherwise the form's title is recorded and the form is closed, so a dialog cannot block
        ' the run.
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
        Using frm As New GUI.FIBU_Stapel
            Dim feld = Function(n As String) GetType(GUI.FIBU_Stapel).GetProperty(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)
            frm.Show()
            ' The run is started for M95. The "*NO" records must still disappear at its end, while
            ' the M95 record stays.
            feld("xxxFirma").Value = "M95"
            t.Start()
            CType(feld("cmdOK"), Button).PerformClick()
            Dim bw As ComponentModel.BackgroundWorker = feld("BW")
            Dim bis As Date = Now.AddSeconds(20)
            ' Waits at most 20 seconds until the worker is idle and the end line is listed. The
            ' sleep keeps the loop from spinning. After a timeout the assertions see whatever
            ' state was reached.
            While (bw.IsBusy Or Not CType(feld("ListBox"), ListBox).Items.Contains("STAPELÜBERGABE ENDE")) And Now < bis
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            t.Stop()
        End Using
        t.Dispose()

        ' No modal form may have appeared during the run.
        Assert.Empty(mMeldungen)
        Dim lAnzahl = Function(p As Long) CLng(New OleDbCommand("SELECT COUNT(*) FROM FIBU WHERE FIBprojektnr = " & p, gCnn).ExecuteScalar())
        ' PJ's record of mandant "*NO" is deleted, while PJ+1's record remains.
        Assert.Equal(0L, lAnzahl(PJ))
        Assert.Equal(1L, lAnzahl(PJ + 1))
    End Sub
End Class
