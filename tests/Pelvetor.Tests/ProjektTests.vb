Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Projekt ändern und speichern (PROJEKT_DTL, OK): die leeren Übergabe-Plandaten gelten als leer
''' (Jahr bis 1900), das Projekt wird ohne Meldung gespeichert.
''' </summary>
<Collection("Datenbank")>
Public Class ProjektTests
    Implements IDisposable

    Private Const PJ As Long = 995701

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        GBO.A_BO.InitCodetabelle("")
        ' Clears any rows with this number left by an aborted run, so the INSERT below starts from
        ' an empty project.
        Dispose()
        ' Only the project number is a parameter. All other columns are literals, so every test in
        ' this class starts from the same project row.
        Dim cmd As New OleDbCommand("INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJbereich, PJprojektstatus, PJprojektart, PJland, PJland2, PJland3, PJrekreis, PJfinanzierung) " &
                                    "VALUES (?, 'Plandaten', 'PLD', 'A', '1', 'V', 'A', '1', 'A', '0', '0')", gCnn)
        cmd.Parameters.AddWithValue("?", PJ)
        cmd.ExecuteNonQuery()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs before each test from the constructor and again after it, removing the WWW rows and
        ' then the project row keyed on PJ.
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM WWW WHERE WWprojektnr = " & PJ, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM PROJEKT WHERE PJprojektnr = " & PJ, gCnn), "TEST")
    End Sub

    <Fact>
    Public Sub Speichern_OhnePlandaten_SpeichertOhneMeldung()
        ' Meldungsfenster werden mit ihrem Titel notiert und geschlossen
        Dim mMeldungen As New List(Of String)
        ' Declared outside the Tick handler, so whatever Maske.Wieder records in it lasts from one
        ' tick to the next.
        Dim gesehen As New HashSet(Of String)
        ' A Windows Forms timer ticks on the UI thread even while a modal dialog runs its own
        ' message loop. PerformClick below blocks in that loop, so only this handler can close a
        ' dialog.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Handles at most one modal form per tick. Exit For leaves the loop
                               ' before closing a form would change Application.OpenForms during
                               ' enumeration.
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, mMeldungen) Then Exit For
                                   If f.Modal Then
                                       mMeldungen.Add(f.Text)
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        ' Reset so the assertion reads the code set by this save and not by an earlier test.
        gCmdRC = ""
        Dim frm As New Form With {.Size = New Drawing.Size(1000, 750)}
        Dim dtl As New GUI.PROJEKT_DTL
        dtl.PROJEKT_DTL_show("", New GUI.PROJEKT_Args(New GBO.PROJEKT().Read_PROJEKT(PJ)), False)
        frm.Controls.Add(dtl)
        frm.Show()
        dtl.Controls.Find("txtPJname", True)(0).Text = "Plandaten geändert"
        t.Start()
        ' Runs the save synchronously. Any message it raises opens and is closed by the timer
        ' inside this call.
        CType(dtl.Controls.Find("cmdOK", True)(0), Button).PerformClick()
        t.Stop()
        t.Dispose()
        frm.Dispose()
        ' The checks are layered: no message appeared, the mask reported "ok", and the changed
        ' name is really in the database when the project is read back.
        Assert.Empty(mMeldungen)
        Assert.Equal("ok", gCmdRC)
        Assert.Equal("Plandaten geändert", New GBO.PROJEKT().Read_PROJEKT(PJ).PJname)
    End Sub

    <Fact>
    Public Sub Speichern_AnteilNurBeimZweitenPlandatum_WirdAbgewiesen()
        Dim frm As New Form With {.Size = New Drawing.Size(1000, 750)}
        Dim dtl As New GUI.PROJEKT_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.PROJEKT_DTL_show("", New GUI.PROJEKT_Args(New GBO.PROJEKT().Read_PROJEKT(PJ)), False)
                                    frm.Controls.Add(dtl)
                                    frm.Show()
                                    ' Plandatum 1 ohne Anteil, Plandatum 2 mit 50 %: zusammen nicht 100
                                    Maske.Tippen(dtl, "txtPJuegabe", New Date(2026, 3, 1))
                                    Maske.Tippen(dtl, "txtPJuegabe2", New Date(2027, 3, 1))
                                    Maske.Tippen(dtl, "txtPJuegabeP2", 50D)
                                    Maske.Klicken(dtl, "cmdOK")
                                End Sub)
        frm.Dispose()
        ' Matched as a substring because the message lists each error as a line starting with "-
        ' ".
        Assert.Contains(m, Function(x) x.Contains("- Die Summe der Übergabe-Anteile muss 100 sein"))
        ' A second share still at 0 in the database shows that the refused save wrote nothing.
        Assert.Equal(0D, New GBO.PROJEKT().Read_PROJEKT(PJ).PJuegabeP2)
    End Sub
End Class
