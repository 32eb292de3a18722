Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Programmoptionen, "Projektadressen generieren" (cmdProjektadressen): nach der Rückfrage (Ja) legt
''' der Knopf für jeden Werkvertrag die Projektadresse seines Unternehmers an (A_BO.PJA_erzeugen).
''' </summary>
<Collection("Datenbank")>
Public Class ProjektadressenTests
    Implements IDisposable

    ''' <summary>
    ''' Project number under which both work contracts are created and under which the generated
    ''' project addresses are read back and deleted.
    ''' </summary>
    Private Const PJ As Long = 995601

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        ' Removes contracts and project addresses left over from an aborted run before the two
        ' contracts are inserted.
        Dispose()
        ' Each array holds contract number, contractor address, work code and trade group. For
        ' example, the first gives contract 995601 with contractor 995611, code "0" and group
        ' "T1". The site manager is fixed at 995699 for both.
        For Each w As Object() In {New Object() {995601, 995611, "0", "T1"}, New Object() {995602, 995612, "E", "T2"}}
            Dim cmd As New OleDbCommand("INSERT INTO WVERTRAG (WVwvnr, WVprojektnr, WVadnr, WVbauleiter, WVarbeitenCode, WVgewgruppe) VALUES (?, ?, ?, 995699, ?, ?)", gCnn)
            ' OleDb binds "?" by position, so these calls must follow the column order in the
            ' INSERT: contract number, project, address, work code, trade group.
            cmd.Parameters.AddWithValue("?", w(0))
            cmd.Parameters.AddWithValue("?", PJ)
            cmd.Parameters.AddWithValue("?", w(1))
            cmd.Parameters.AddWithValue("?", w(2))
            cmd.Parameters.AddWithValue("?", w(3))
            cmd.ExecuteNonQuery()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Deletes the project addresses the button created before the contracts they were built
        ' from.
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM PROJEKT_AD WHERE PJAprojektnr = " & PJ, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM WVERTRAG WHERE WVprojektnr = " & PJ, gCnn), "TEST")
    End Sub

    <Fact>
    Public Sub Projektadressen_KnopfLegtAdressenDerWerkverträgeAn()
        ' Meldungen: die Rückfrage mit Ja beantworten, alles andere schließen
        Dim mMeldungen As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, mMeldungen) Then Exit For
                                   If f.Modal Then
                                       mMeldungen.Add(f.Text)
                                       ' Looks for a button with DialogResult Yes, which the
                                       ' confirmation question has. A message without one is
                                       ' closed instead.
                                       Dim ja = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes)
                                       ' BeginInvoke queues the click on the dialog's thread, so
                                       ' it runs after this Tick handler returns instead of
                                       ' nesting a new modal loop inside it.
                                       If ja IsNot Nothing Then f.BeginInvoke(New MethodInvoker(AddressOf ja.PerformClick)) Else f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        Using po As New GUI.Programmoptionen, frm As New Form With {.Size = New Drawing.Size(900, 700)}
            po.Programmoptionen_show(Nothing, Nothing)
            frm.Controls.Add(po)
            frm.Show()
            ' Reiter "Kosten-3" wählen und die Projektadressen einschalten: erst dann ist der Knopf zu sehen
            Dim knopf = CType(po.Controls.Find("cmdProjektadressen", True)(0), Button)
            Dim tabs = CType(po.Controls.Find("TabControl", True)(0), Infragistics.Win.UltraWinTabControl.UltraTabControl)
            tabs.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)().First(Function(x) x.Text = "Kosten-3").Selected = True
            CType(po.Controls.Find("KM2x3", True)(0), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = "J"
            ' Lets the tab change and the combo value be processed, so the button is visible and
            ' enabled before it is clicked.
            Application.DoEvents()
            t.Start()
            knopf.PerformClick()
            t.Stop()
        End Using
        t.Dispose()
        ' Both the question and the message that follows it carry this title. Any other dialog or
        ' a missing second message changes the list.
        Assert.Equal({"Projektadressen generieren", "Projektadressen generieren"}, mMeldungen)
        Dim l As New List(Of String)
        ' ORDER BY PJAwvnr fixes the row order, so the list can be compared with the expected
        ' array as it stands.
        Using r = New OleDbCommand("SELECT PJAwvnr, PJAadnr, PJAadnr2, PJAarbeiten, PJAgewgruppe FROM PROJEKT_AD WHERE PJAprojektnr = " & PJ & " ORDER BY PJAwvnr", gCnn).ExecuteReader()
            While r.Read()
                ' Each row becomes "contract/contractor/site manager/work code/trade group".
                l.Add(String.Join("/", Enumerable.Range(0, 5).Select(Function(i) CStr(r(i)))))
            End While
        End Using
        ' Both rows take the site manager 995699 as the second address. The trade group is
        ' expected only on the contract with code "0" ("T1"); the one with code "E" has "T2" in
        ' its contract but an empty group here.
        Assert.Equal({"995601/995611/995699/0/T1", "995602/995612/995699/E/"}, l)
    End Sub
End Class
