Imports System.IO
Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Prüfen und Freigeben einer Eingangsrechnung (Er_LST_FIBU "P", dann "F"): was die Liste an der
''' Rechnung setzt, steht danach in der Datenbank (Geprüft-Vermerk, Überweisungsstatus, Avis).
''' </summary>
<Collection("Datenbank")>
Public Class FreigabeStatusTests
    Implements IDisposable

    ''' <summary>
    ''' One number serves as project number, position, store id and gfnummer, so every setup row and
    ''' every cleanup is keyed by this single value.
    ''' </summary>
    Private Const PJ As Long = 996401
    Private ReadOnly mOrdner As String = Path.Combine(Path.GetTempPath(), "pelvetor-freigabestatus")

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        GBO.A_BO.InitAppUser("")
        ' Calling Dispose before inserting removes rows and the folder left by an aborted earlier
        ' run, so the inserts start clean.
        Dispose()
        Directory.CreateDirectory(mOrdner)
        ' The template written next and the MIVILOR row with store id PJ both refer to zf.docx
        ' inside this folder.
        gFilePath = mOrdner & "/"
        File.WriteAllText(Path.Combine(mOrdner, "zf.docx"), "Freigabe [[FreigabeT]] [[FreigabeF]]")
        Dim rST As New GBO.MIVILOR With {.STstoreid = PJ, .STfilename = "zf.docx", .STfiletype = "docx"}
        Assert.True(rST.Insert_MIVILOR(rST))
        Sql("INSERT INTO PROJEKT (PJprojektnr, PJname) VALUES (?, 'Freigabestatus')", PJ)
        ' eine Rechnung mit Freigabebeleg und einem Überweisungsstatus, der weder 0 noch 1 ist
        Dim rER As New GBO.ER With {.ERwvnr = 0, .ERposnr = PJ, .ERprojektnr = PJ, .ERrechnungsart = "ER", .ERerechnungsnr = "R-4401",
                                    .ERdatum = Today, .ERbrutto = 500D, .ERfbUser2 = "pelvetor", .ERfbUser = "pelvetor",
                                    .ERstoreid = PJ, .ERgfnummer = PJ, .ERebStatus = "2"}
        Assert.True(rER.Insert_ER(rER))
    End Sub

    ''' <summary>
    ''' The class implements IDisposable, so xUnit calls this after each test; the constructor also
    ''' calls it first. FIBU rows for PJ are cleared too, although the setup writes none.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("DELETE FROM MIVILOR WHERE STstoreid = ?", PJ)
        Sql("DELETE FROM FIBU WHERE FIBprojektnr = ?", PJ)
        Sql("DELETE FROM ER WHERE ERprojektnr = ?", PJ)
        Sql("DELETE FROM PROJEKT WHERE PJprojektnr = ?", PJ)
        If Directory.Exists(mOrdner) Then Directory.Delete(mOrdner, True)
    End Sub

    ''' <summary>
    ''' OleDb binds "?" placeholders by position, not by name, so nWerte must be given in the order
    ''' the placeholders appear in nSql.
    ''' </summary>
    Private Shared Sub Sql(ByVal nSql As String, ByVal ParamArray nWerte() As Object)
        Dim cmd As New OleDbCommand(nSql, gCnn)
        For Each w As Object In nWerte
            cmd.Parameters.AddWithValue("?", w)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Reads a public or non-public instance property by name. GetProperty returns Nothing for an
    ''' unknown name, so a misspelled control name fails here with a NullReferenceException.
    ''' </summary>
    Private Shared Function Feld(ByVal nObjekt As Object, ByVal nName As String) As Object
        Return nObjekt.GetType().GetProperty(nName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(nObjekt)
    End Function

    <Fact>
    Public Sub PrüfenUndFreigeben_SpeichertGeprüftÜberweisungsstatusUndAvis()
        ' Both option flags are set before the list opens and are reset in Finally, so later tests
        ' see them empty even when an assertion fails.
        GBO.Programmoptionen.PARKM6.x4 = "J"
        GBO.Programmoptionen.PARKM6.x5 = "J"
        Dim mMeldungen As New List(Of String)
        Try
            ' The list is hosted on a shown form so its grid and toolbar are live. The collected
            ' message texts are checked only after the Using block.
            Using t As New Meldungen(mMeldungen), lst As New GUI.Er_LST_FIBU, frm As New Form
                frm.Controls.Add(lst)
                frm.Show()
                lst.Er_LST_FIBU_show(PJ, "pelvetor", "P")
                Dim grid = CType(Feld(lst, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
                Dim m = CType(Feld(lst, "Toolbar"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
                ' ok expects exactly one row, ticks its Auswahl cell, and raises the
                ' "Kontrolliert-OK" tool through the non-public RaiseToolClick, as a toolbar click
                ' would. It runs once for checking and once for release.
                Dim ok = Sub()
                             Assert.Equal(1, grid.Rows.Count)
                             grid.Rows(0).Cells("Auswahl").Value = True
                             m.GetType().GetMethod("RaiseToolClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m, {m.Tools("Kontrolliert-OK")})
                         End Sub
                ok()
                Dim rER As GBO.ER = New GBO.ER().Read_ER(0, PJ)
                ' Dates are compared as short-date strings, so the time of day of ERgeprueftam
                ' does not matter.
                Assert.Equal({"1", "pelvetor", Today.ToString("d")}, {rER.ERfbStatus, rER.ERgeprueft, rER.ERgeprueftam.ToString("d")})
                ' Setting the status combo to "F" switches the same list to release before the
                ' second ok().
                CType(Feld(lst, "txtStatus"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = "F"
                ok()
                ' freigegeben steht sie im Zahlungsavis
                CType(Feld(lst, "txtStatus"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = "Z"
                ' In avis mode "Z" the grid must list only the released invoice R-4401.
                Assert.Equal({"R-4401"}, grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Rechnungsnr.").Value)))
            End Using
        Finally
            GBO.Programmoptionen.PARKM6.x4 = ""
            GBO.Programmoptionen.PARKM6.x5 = ""
        End Try
        ' One message per ok() run, in the order check, then release.
        Assert.Equal({"Rechnungen prüfen", "Rechnungen freigeben"}, mMeldungen)
        Dim rFrei As GBO.ER = New GBO.ER().Read_ER(0, PJ)
        ' After release ERfbStatus goes from "1" to "2", ERebStatus from the seeded "2" to "0",
        ' and ERzavis becomes "1".
        Assert.Equal({"2", "0", "1"}, {rFrei.ERfbStatus, rFrei.ERebStatus, rFrei.ERzavis})
    End Sub
End Class

''' <summary>
''' FIBU-Stapelübergabe (FIBUBATCH) eines Mandanten, der in der Codetabelle MANDANT fehlt: der Lauf
''' meldet es und übergibt nichts.
''' </summary>
<Collection("Datenbank")>
Public Class StapelMandantTests
    Implements IDisposable

    ''' <summary>
    ''' The number differs from the other class in this file. Classes in the same xUnit collection
    ''' "Datenbank" run one after another, so their rows never meet.
    ''' </summary>
    Private Const PJ As Long = 996411

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        ' The project carries mandant M97, and the FIBU row is already marked FIBgebucht '1'. The
        ' final check that it is still '1' shows nothing was transferred.
        syFunktionen.OleCommand(New OleDbCommand("INSERT INTO PROJEKT (PJprojektnr, PJname, PJmandant) VALUES (" & PJ & ", 'fremder Mandant', 'M97')", gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("INSERT INTO FIBU (FIBprojektnr, FIBkzEA, FIBgebucht) VALUES (" & PJ & ", 'A', '1')", gCnn), "TEST")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM FIBU WHERE FIBprojektnr = " & PJ, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM PROJEKT WHERE PJprojektnr = " & PJ, gCnn), "TEST")
    End Sub

    <Fact>
    Public Sub Lauf_MandantFehltInCodetabelle_MeldetEsUndÜbergibtNichts()
        Dim mMeldungen As New List(Of String)
        Dim lZeilen As New List(Of String)
        ' The current context is saved so it can be put back after the form is disposed.
        Dim vorher = Threading.SynchronizationContext.Current
        Using t As New Meldungen(mMeldungen), frm As New GUI.FIBU_Stapel
            Dim feld = Function(n As String) GetType(GUI.FIBU_Stapel).GetProperty(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)
            frm.Show()
            Application.DoEvents()
            ' With AutoInstall off, creating controls does not replace the context installed on
            ' the next line with a fresh WindowsFormsSynchronizationContext.
            WindowsFormsSynchronizationContext.AutoInstall = False
            Threading.SynchronizationContext.SetSynchronizationContext(New Fensterkontext(frm))
            ' feld returns Object, so .Value here is a late-bound call.
            feld("xxxFirma").Value = "M97"
            CType(feld("cmdOK"), Button).PerformClick()
            Dim bw As ComponentModel.BackgroundWorker = feld("BW")
            Dim bis As Date = Now.AddSeconds(20)
            ' The loop pumps messages until the worker is idle and the end line is listed, or
            ' until 20 s have passed. For example, if the worker finishes after 3 s with the end
            ' line present, the loop stops then.
            While (bw.IsBusy Or Not CType(feld("ListBox"), ListBox).Items.Contains("STAPELÜBERGABE ENDE")) And Now < bis
                Application.DoEvents()
            End While
            ' The lines are copied before the Using block disposes the form and its ListBox.
            lZeilen.AddRange(CType(feld("ListBox"), ListBox).Items.Cast(Of Object).Select(Function(o) CStr(o)))
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(vorher)
        WindowsFormsSynchronizationContext.AutoInstall = True
        ' No message box may appear; the missing mandant is reported only as a line in the list.
        Assert.Empty(mMeldungen)
        ' The expected text includes the three leading spaces and the ">" marker exactly.
        Assert.Contains("   > Mandant M97 in Codetabelle MANDANT fehlt", lZeilen)
        Assert.Equal("1", CStr(New OleDbCommand("SELECT FIBgebucht FROM FIBU WHERE FIBprojektnr = " & PJ, gCnn).ExecuteScalar()))
    End Sub
End Class
