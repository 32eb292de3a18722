Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Verträge und Rechnungen auf dem Weg in die Buchhaltung: eine neue Ausgangsrechnung wartet in der
''' Freigabeliste (AR_LST_FIBU), der Treuhänder speichert einen Kaufvertrag (KVERTRAG_DTL mit
''' gTHpgm), die Stapelübergabe (FIBU_Stapel) verarbeitet die Rechnungen eines Mandanten.
''' </summary>
<Collection("Datenbank")>
Public Class RechnungswesenAblaufTests
    Implements IDisposable

    Private Const NR As Long = 996001

    Public Sub New()
        ' Connects before anything else, because every later step, including the Dispose cleanup,
        ' runs its commands on gCnn.
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        ' Runs the cleanup before the setup, so rows left by an earlier aborted run are removed
        ' before the inserts below write rows for the same number NR again.
        Dispose()
        ' NR (996001) serves as project number here and as invoice and contract number in the
        ' tests, so one value ties the rows together and one set of deletes removes them.
        Sql("INSERT INTO PROJEKT (PJprojektnr, PJname, PJmandant) VALUES (?, 'Rechnungswesen', 'I15M')", NR)
        ' Each code group gets one entry with index 'I15' and a text such as "VERKÄUFER I15",
        ' matching the 'I15' values that the contract rows in the tests carry in those fields.
        For Each c As String In {"VERTRAGSART", "GÜTERSTAND", "VERKÄUFER", "FINANZIERUNGKV"}
            Sql("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPtxt1) VALUES (?, 'I15', 'A', ?)", c, c & " I15")
        Next
        ' Adds the MANDANT code 'I15M', the same value the project row above carries in PJmandant.
        Sql("INSERT INTO CODE_POS (CTPcodename, CTPindex, CTPcodeart, CTPtxt1) VALUES ('MANDANT', 'I15', 'A', 'I15M')")
        ' Called after all code inserts, so it runs against the new 'I15' rows.
        GBO.A_BO.InitCodetabelle("")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Two tests set gTHpgm to True; resetting it here keeps that setting from reaching later
        ' tests.
        gTHpgm = False
        ' The rows that refer to NR (FIBU, AR, KVERTRAG) are deleted before the PROJEKT row
        ' itself.
        Sql("DELETE FROM CODE_POS WHERE CTPindex = 'I15'")
        Sql("DELETE FROM FIBU WHERE FIBprojektnr = ?", NR)
        Sql("DELETE FROM AR WHERE ARKarechnungsnr = ?", NR)
        Sql("DELETE FROM KVERTRAG WHERE KVKvertragsnr = ?", NR)
        Sql("DELETE FROM PROJEKT WHERE PJprojektnr = ?", NR)
    End Sub

    ''' <summary>
    ''' OLE DB binds parameters by position, not by name, so the values must come in the same order
    ''' as the "?" markers in nSql, for example Sql("... WHERE FIBprojektnr = ?", NR) binds 996001
    ''' to the single marker.
    ''' </summary>
    Private Shared Sub Sql(ByVal nSql As String, ByVal ParamArray nWerte() As Object)
        Dim cmd As New OleDbCommand(nSql, gCnn)
        For Each w As Object In nWerte
            cmd.Parameters.AddWithValue("?", w)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Reads a non-public instance property by reflection and casts it to T; if nName is
    ''' misspelled, GetProperty returns Nothing and the GetValue call throws, so control names must
    ''' match exactly, including case.
    ''' </summary>
    Private Shared Function Feld(Of T)(ByVal nObjekt As Object, ByVal nName As String) As T
        Return CType(nObjekt.GetType().GetProperty(nName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(nObjekt), T)
    End Function

    <Fact>
    Public Sub Sofortrechnung_Gespeichert_StehtInDerFreigabeliste()
        ' Invoice and project both use NR, and ARKbelegnummer "AR-I15" is the value the grid check
        ' below looks for.
        Dim rAR As New GBO.AR With {.ARKarechnungsnr = NR, .ARKprojektnr = NR, .ARKbelegnummer = "AR-I15", .ARKdatum = Today, .ARKrechart = "X", .ARKbrutto = 480D}
        Assert.True(rAR.Insert_AR(rAR))
        ' The list is hosted in a shown form before AR_LST_FIBU_show loads its data.
        Using lst As New GUI.AR_LST_FIBU, frm As New Form
            frm.Controls.Add(lst)
            frm.Show()
            lst.AR_LST_FIBU_show(NR, "")
            Dim grid = Feld(Of UltraGrid)(lst, "UltraGrid1")
            ' Assert.Equal compares whole sequences, so the test fails when a second row appears
            ' as well as when AR-I15 is missing.
            Assert.Equal({"AR-I15"}, grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Belegnummer").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub Treuhänder_KaufvertragSpeichern_FinanzierungWirdÜbernommen()
        ' All code fields carry 'I15', the index the constructor inserted, and KVKTHfinanzierung
        ' is filled, so the save must keep an existing financing value.
        Sql("INSERT INTO KVERTRAG (KVKvertragsnr, KVKprojektnr, KVKadnr, KVKvertragsart, KVKsteuertyp, KVKwbf, KVKchkbefr, KVKgarantie, KVKgueterstand, KVKfreikonv, KVKverkaeufer, KVKTHfinanzierung, KVKkonto)" &
            " VALUES (?, ?, 1, 'I15', '1', 'N', 'N', 'N', 'I15', '0', 'I15', 'I15', '200001')", NR, NR)
        ' Set before the detail control is created and shown.
        gTHpgm = True
        Dim mMeldungen As New List(Of String)
        ' Using disposes in reverse order, form first and the list handed to Meldungen last; the
        ' test expects that list to stay empty.
        Using t As New Meldungen(mMeldungen), dtl As New GUI.KVERTRAG_DTL, frm As New Form
            ' Here the data is loaded before the control is added to the form.
            dtl.KVERTRAG_DTL_show(Nothing, New GUI.KVERTRAG_Args(New GBO.KVERTRAG().Read_KVERTRAG(NR)))
            frm.Controls.Add(dtl)
            frm.Show()
            Feld(Of Control)(dtl, "txtKVKbezeichnung").Text = "Treuhand geprüft"
            Feld(Of Button)(dtl, "cmdOK").PerformClick()
        End Using
        Assert.Empty(mMeldungen)
        Dim kv As GBO.KVERTRAG = New GBO.KVERTRAG().Read_KVERTRAG(NR)
        Assert.Equal("Treuhand geprüft", kv.KVKbezeichnung)
        ' The save must not overwrite the financing value that was already stored.
        Assert.Equal("I15", kv.KVKTHfinanzierung)
    End Sub

    <Fact>
    Public Sub Treuhänder_KaufvertragDesHauptprogramms_OhneFinanzierungGespeichert()
        ' angelegt wie in KVERTRAG_NEW (Hauptprogramm), ohne Finanzierung
        Dim neu As New GBO.KVERTRAG With {.KVKvertragsnr = NR, .KVKprojektnr = NR, .KVKadnr = 1, .KVKvertragsart = "I15", .KVKsteuertyp = "1", .KVKwbf = "N", .KVKchkbefr = "N",
            .KVKgarantie = "N", .KVKgueterstand = "I15", .KVKfreikonv = "0", .KVKverkaeufer = "I15", .KVKkonto = "200001"}
        ' This contract is inserted through the business object without KVKTHfinanzierung, unlike
        ' the SQL insert of the previous test.
        Assert.True(neu.Insert_KVERTRAG(neu))
        gTHpgm = True
        Dim mMeldungen As New List(Of String)
        Using t As New Meldungen(mMeldungen), dtl As New GUI.KVERTRAG_DTL, frm As New Form
            dtl.KVERTRAG_DTL_show(Nothing, New GUI.KVERTRAG_Args(New GBO.KVERTRAG().Read_KVERTRAG(NR)))
            frm.Controls.Add(dtl)
            frm.Show()
            Feld(Of Button)(dtl, "cmdOK").PerformClick()
        End Using
        Assert.Empty(mMeldungen)
        ' After the save in Treuhänder mode, the test expects the financing field to read back as
        ' "0".
        Assert.Equal("0", New GBO.KVERTRAG().Read_KVERTRAG(NR).KVKTHfinanzierung)
    End Sub

    <Fact>
    Public Sub Stapelübergabe_AusgangsrechnungenDesMandanten_WerdenGeprüft()
        ' The FIBU row with kzEA 'A' and gebucht '1' points at invoice NR, so the batch for
        ' mandant I15M includes this invoice.
        Sql("INSERT INTO AR (ARKarechnungsnr, ARKprojektnr, ARKbelegnummer, ARKdatum) VALUES (?, ?, 'AR-I15', ?)", NR, NR, Today)
        Sql("INSERT INTO FIBU (FIBkzEA, FIBgebucht, FIBprojektnr, FIBarechnungsnr) VALUES ('A', '1', ?, ?)", NR, NR)
        Dim mMeldungen As New List(Of String)
        ' Kept so the thread's original synchronization context can be restored after the test.
        Dim vorher = Threading.SynchronizationContext.Current
        Using t As New Meldungen(mMeldungen), stapel As New GUI.FIBU_Stapel
            stapel.Show()
            ' Lets the form finish its pending window messages before the context is replaced.
            Application.DoEvents()
            ' Without this, creating further WinForms controls could install a new
            ' WindowsFormsSynchronizationContext over the one set on the next line.
            WindowsFormsSynchronizationContext.AutoInstall = False
            ' A BackgroundWorker posts its progress and completion callbacks to the context
            ' current when it starts, so this must happen before cmdOK is clicked.
            Threading.SynchronizationContext.SetSynchronizationContext(New Fensterkontext(stapel))
            Dim firma = Feld(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(stapel, "xxxFirma")
            ' First throws if no item has exactly this text, which is built from the MANDANT code
            ' 'I15M'.
            firma.SelectedItem = firma.Items.Cast(Of Infragistics.Win.ValueListItem).First(Function(i) i.DisplayText = "I15M Ausgangsrechnungen")
            Feld(Of Button)(stapel, "cmdOK").PerformClick()
            Dim bw = Feld(Of ComponentModel.BackgroundWorker)(stapel, "BW")
            ' Upper bound of 20 seconds, so a worker that never finishes cannot hang the test run.
            Dim ende As Date = Now.AddSeconds(20)
            Do While bw.IsBusy AndAlso Now < ende
                Application.DoEvents()
            Loop
            ' One more pass after IsBusy turns false, to process callbacks still queued.
            Application.DoEvents()
            Dim zeilen As String() = Feld(Of ListBox)(stapel, "ListBox").Items.Cast(Of Object).Select(Function(z) CStr(z)).ToArray
            ' The expected line begins "AR | 996001 | AR-I15", since NR is concatenated as its
            ' decimal digits.
            Assert.Contains(zeilen, Function(z) z.StartsWith("AR | " & NR & " | AR-I15"))
            Assert.Contains("   > Rechnungsdokument wurde noch nicht erstellt", zeilen)
            ' Fails when the loop above left because of the 20-second timeout rather than because
            ' the worker finished.
            Assert.False(bw.IsBusy)
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(vorher)
        WindowsFormsSynchronizationContext.AutoInstall = True
        Assert.Empty(mMeldungen)
    End Sub
End Class
