Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl

''' <summary>
''' Projektstamm (PROJEKT_DTL) nach dem Anzeigen eines Projekts: Adressfelder, Projektnummern der
''' Dokument- und Mängelverwaltung, abhängige Felder, Reiter und Web-Kennzeichen.
''' </summary>
<Collection("Datenbank")>
Public Class ProjektDetailTests
    Implements IDisposable

    ''' <summary>
    ''' The constructor's SQL uses these numbers as literals, so changing a constant means changing
    ''' the INSERTs and Aufräumen to match.
    ''' </summary>
    Private Const PJ As Long = 995901
    Private Const PJ2 As Long = 995902
    Private Const AD As Long = 995911
    ''' <summary>
    ''' These globals are captured when each test's instance is built, because the tests overwrite
    ''' them; Dispose writes them back.
    ''' </summary>
    Private ReadOnly mSY9 As Double = GBO.Programmoptionen.PARSY9.z1
    Private ReadOnly mIP As Long = gPgmIP
    Private ReadOnly mPC1 As String = GBO.Programmoptionen.PARPC1.x1
    Private ReadOnly mSicherheit As String = gProjektSicherheit

    ''' <summary>
    ''' Aufräumen runs before the inserts, so leftovers from an aborted run do not collide with the
    ''' new rows.
    ''' </summary>
    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Aufräumen()
        ' PJadbauherr points to address 995911 and PJprojektnrDok to 995902, which the tests
        ' expect to show as "Bauherr Test" and "Nachbarprojekt". The plan shares 30/50/20 go to
        ' the terms BB, RD and GF.
        For Each s As String In {"INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJland, PJland2, PJland3, PJprojektart, PJprojektstatus, PJbereich, PJadbauherr, PJprojektnrDok, PJweb) VALUES (995901, 'Detailtest', 'DT', 'D', '1', 'A', 'V', '1', '0', 995911, 995902, 0)",
                                 "INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen) VALUES (995902, 'Nachbarprojekt', 'NB')",
                                 "INSERT INTO ADRESSE (ADadnr, ADsube) VALUES (995911, 'Bauherr Test')",
                                 "INSERT INTO DOKVL (DVLprojektnr, DVLlfdnr, DVLbereich, DVLbezeichnung, DVLfile) VALUES (995901, 1, 'RE0', 'Rechnung', 'rechnung.docx')",
                                 "INSERT INTO ZAHLPLAN (ZPKzpname, ZPKbezeichnung, ZPKgrundlage, ZPKland) VALUES ('T995901', 'Testplan', 'KV', '')",
                                 "INSERT INTO ZAHLPLAN_POS (ZPPzpname, ZPPposnr, ZPPzahlungstermin, ZPPanteil) VALUES ('T995901', 1, 'BB', 30), ('T995901', 2, 'RD', 50), ('T995901', 3, 'GF', 20)"}
            ' The inserts run directly, so a failing INSERT throws out of the constructor and the
            ' test does not run.
            Call New OleDbCommand(s, gCnn).ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Dispose runs after every test, deletes the rows and puts back the four globals captured at
    ''' construction.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
        GBO.Programmoptionen.PARSY9.z1 = mSY9
        gPgmIP = mIP
        GBO.Programmoptionen.PARPC1.x1 = mPC1
        gProjektSicherheit = mSicherheit
    End Sub

    ''' <summary>
    ''' Each table is cleaned by its own key column; the ZAHLPLAN rows are found by the name
    ''' 'T995901', not by a project number.
    ''' </summary>
    Private Shared Sub Aufräumen()
        For Each s As String In {"PROJEKT WHERE PJprojektnr IN (995901, 995902)", "ADRESSE WHERE ADadnr = 995911", "DOKVL WHERE DVLprojektnr = 995901",
                                 "ZAHLPLAN WHERE ZPKzpname = 'T995901'", "ZAHLPLAN_POS WHERE ZPPzpname = 'T995901'"}
            syFunktionen.OleCommand(New OleDbCommand("DELETE FROM " & s, gCnn), "TEST")
        Next
    End Sub

    ' zeigt das Projekt wie die Projektliste (PROJEKT_DTL_show, dann auf das Fenster)
    Private Shared Function Öffnen(ByVal frm As Form) As GUI.PROJEKT_DTL
        ' The control is filled from Read_PROJEKT(PJ) before it is placed on the 900×700 form.
        ' DoEvents after Show lets its load handlers run before the test reads fields.
        Dim dtl As New GUI.PROJEKT_DTL
        dtl.PROJEKT_DTL_show("", New GUI.PROJEKT_Args(New GBO.PROJEKT().Read_PROJEKT(PJ)), False)
        frm.Size = New Drawing.Size(900, 700)
        frm.Controls.Add(dtl)
        frm.Show()
        Application.DoEvents()
        Return dtl
    End Function

    ' die Felder des Projektstamms, auch die eines verborgenen Reiters
    Private Shared Function Feld(Of T As Control)(ByVal dtl As Control, ByVal nName As String) As T
        ' This looks up a non-public instance property by name, which reaches controls on hidden
        ' tabs as well. For an unknown name GetProperty returns Nothing, and the call then fails.
        Return CType(GetType(GUI.PROJEKT_DTL).GetProperty(nName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dtl), T)
    End Function

    ' löst ein Ereignis des Felds aus, wie Tastatur und Fokus es tun
    Private Shared Sub Auslösen(ByVal c As Control, ByVal nMethode As String, ByVal e As EventArgs)
        ' The method is looked up on Control, but Invoke dispatches virtually, so an override in
        ' the editor class runs as it would on real input.
        GetType(Control).GetMethod(nMethode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Private Shared Sub Reiter(ByVal dtl As Control, ByVal nKey As String)
        ' The tab is chosen by key; DoEvents lets the handlers of the tab change load their data.
        Feld(Of UltraTabControl)(dtl, "TabControl").Tabs(nKey).Selected = True
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Adressfelder_NurNullOhneEintippen_VerlassenZeigtDenSuchbegriff()
        ' Using disposes dtl and frm in reverse order when the block ends.
        Using frm As New Form, dtl As GUI.PROJEKT_DTL = Öffnen(frm)
            Dim bauherr = Feld(Of UltraNumericEditor)(dtl, "txtPJadbauherr")
            ' ohne Eintippen (PARSY9.z1 = 0) nimmt das Feld nur die Taste 0
            GBO.Programmoptionen.PARSY9.z1 = 0
            ' With the setting at 0, the key 5 must be suppressed while NumPad0 passes, as
            ' SuppressKeyPress shows.
            Dim k As New KeyEventArgs(Keys.D5)
            Auslösen(bauherr, "OnKeyDown", k)
            Assert.True(k.SuppressKeyPress)
            k = New KeyEventArgs(Keys.NumPad0)
            Auslösen(bauherr, "OnKeyDown", k)
            Assert.False(k.SuppressKeyPress)
            ' mit Eintippen zeigt das Verlassen den Suchbegriff der Adresse, 0 leert ihn
            GBO.Programmoptionen.PARSY9.z1 = 1
            Dim gas = Feld(Of UltraNumericEditor)(dtl, "txtPJadgas")
            ' Setting Value alone does not fill the name; the Leave event does.
            gas.Value = AD
            Auslösen(gas, "OnLeave", EventArgs.Empty)
            Assert.Equal("Bauherr Test", Feld(Of Control)(dtl, "txtSUBEgas").Text)
            ' Leaving with 0 empties the name field instead of looking up an address.
            gas.Value = 0
            Auslösen(gas, "OnLeave", EventArgs.Empty)
            Assert.Equal("", Feld(Of Control)(dtl, "txtSUBEgas").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Projektnummern_VerlassenZeigtDenNamen_UnbekannteNummerWirdAbgewiesen()
        Dim mMeldungen As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        ' The timer runs on the UI thread, and a modal box pumps messages, so Tick fires every 100
        ' ms while OnLeave waits. Each tick records the first modal form's title and closes it,
        ' unless Maske.Wieder handled it.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, mMeldungen) Then Exit For
                                   If f.Modal Then mMeldungen.Add(f.Text) : f.Close() : Exit For
                               Next
                           End Sub
        Using frm As New Form, dtl As GUI.PROJEKT_DTL = Öffnen(frm)
            Dim mng = Feld(Of UltraNumericEditor)(dtl, "txtPJprojektnrMng")
            mng.Value = PJ2
            Auslösen(mng, "OnLeave", EventArgs.Empty)
            Assert.Equal("Nachbarprojekt", Feld(Of Control)(dtl, "txtPJnameMng").Text)
            mng.Value = 995999
            ' The timer runs only around the second OnLeave, so only the rejection of 995999 is
            ' recorded.
            t.Start()
            Auslösen(mng, "OnLeave", EventArgs.Empty)
            t.Stop()
            ' Exactly one modal window, titled "Projekt", is expected.
            Assert.Equal({"Projekt"}, mMeldungen)
            ' After the rejection, the number is reset to 0 and the name is cleared.
            Assert.Equal(0D, CDec(mng.Value))
            Assert.Equal("", Feld(Of Control)(dtl, "txtPJnameMng").Text)
        End Using
        t.Dispose()
    End Sub

    <Fact>
    Public Sub Wertänderungen_FolgeFelderWerdenNachgeführt()
        Using frm As New Form, dtl As GUI.PROJEKT_DTL = Öffnen(frm)
            ' Deutschland: das Dachdatum gilt auch für die Rohinstallation
            Feld(Of UltraDateTimeEditor)(dtl, "txtPJdach").Value = New Date(2025, 5, 1)
            ' Setting txtPJdach copies the date to txtPJinstall at once, without a Leave event.
            Assert.Equal(New Date(2025, 5, 1), CDate(Feld(Of UltraDateTimeEditor)(dtl, "txtPJinstall").Value))
            ' Österreich: Dach gehört zum Rohbau, Estrich/Fliesen entfallen
            Reiter(dtl, "Projektfortschritt")
            Feld(Of UltraComboEditor)(dtl, "txtPJland").Value = "A"
            ' In a label, "&&" shows as a single ampersand.
            Assert.Equal("Fertigstellung Rohbau && Dach", Feld(Of Control)(dtl, "lblPJrohbau").Text)
            Assert.False(Feld(Of Control)(dtl, "txtPJfliesen").Visible)
            Feld(Of UltraDateTimeEditor)(dtl, "txtPJrohbau").Value = New Date(2025, 8, 1)
            ' With land "A", a Rohbau date also sets txtPJdach.
            Assert.Equal(New Date(2025, 8, 1), CDate(Feld(Of UltraDateTimeEditor)(dtl, "txtPJdach").Value))
            ' der Zahlplan verteilt seine Anteile auf die Termine der Planung
            Feld(Of UltraComboEditor)(dtl, "txtPJzahlplan").Value = "T995901"
            ' The positions BB 30, RD 50 and GF 20 land on Baubeginn, Rohbau and Fertigstellung;
            ' Dach gets 0 because no position maps to it.
            Assert.Equal({30D, 50D, 0D, 20D}, {"przPQbaubeginn", "przPQrohbau", "przPQdach", "przPQfertigdat"}.Select(Function(n) CDec(Feld(Of UltraNumericEditor)(dtl, n).Value)))
            ' die Grundstücksfläche netto trägt die Kennzahlen, die Grundstücksfläche füllt sie vor
            Feld(Of UltraNumericEditor)(dtl, "txtPJbrugeschfl").Value = 1500
            ' After Leave, netto takes the 1000, and the expected ratio is 1500 / 1000 × 100 =
            ' 150.
            Feld(Of UltraNumericEditor)(dtl, "txtPJgrundflaeche").Value = 1000
            Auslösen(Feld(Of Control)(dtl, "txtPJgrundflaeche"), "OnLeave", EventArgs.Empty)
            Assert.Equal(1000D, CDec(Feld(Of UltraNumericEditor)(dtl, "txtPJgrundflaechenetto").Value))
            Assert.Equal(150D, CDec(Feld(Of UltraNumericEditor)(dtl, "txtPJbaunutzungsziffer").Value))
        End Using
    End Sub

    <Fact>
    Public Sub Reiter_LadenIhreDaten_PortaltexteGehenBeimVerlassenMit()
        ' gProjektSicherheit is set to "1" so the Berechtigungen tab shows cmdAllUser; Dispose
        ' restores the old value.
        gProjektSicherheit = "1"
        Using frm As New Form, dtl As GUI.PROJEKT_DTL = Öffnen(frm)
            ' The name is empty until the Adressen tab is selected, so that tab loads it.
            Assert.Equal("", Feld(Of Control)(dtl, "txtSUBEbauherr").Text)
            Reiter(dtl, "Adressen")
            Assert.Equal("Bauherr Test", Feld(Of Control)(dtl, "txtSUBEbauherr").Text)
            Reiter(dtl, "Vorlagen")
            Dim dokvl = Feld(Of Infragistics.Win.UltraWinGrid.UltraGrid)(dtl, "DOKVL")
            Assert.Equal({"rechnung.docx"}, dokvl.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Datei").Value)))
            ' txtPJnameDok shows the name of project 995902, which the row gives as
            ' PJprojektnrDok.
            Assert.Equal("Nachbarprojekt", Feld(Of Control)(dtl, "txtPJnameDok").Text)
            Reiter(dtl, "Berechtigungen")
            Assert.True(Feld(Of Control)(dtl, "cmdAllUser").Visible)
            ' Portal: der Text des Reiters geht beim Verlassen in das gespeicherte Feld
            gPgmIP = 1
            Feld(Of UltraCheckEditor)(dtl, "ChkPJweb").Checked = True
            Reiter(dtl, "Portal")
            Feld(Of Control)(dtl, "txtWWtext1a").Text = "Wohnen am Park"
            Reiter(dtl, "Projekt")
            Assert.Equal("Wohnen am Park", Feld(Of Control)(dtl, "txtWWtext1").Text)
            Assert.False(Feld(Of Control)(dtl, "cmdAllUser").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WebKennzeichen_SchaltetInternetUndPortal()
        ' With PARPC1.x1 empty and gPgmIP 0, ChkPJweb shows only the Internet tab; the Portal tab
        ' appears only after gPgmIP is set to 1.
        GBO.Programmoptionen.PARPC1.x1 = ""
        gPgmIP = 0
        Using frm As New Form, dtl As GUI.PROJEKT_DTL = Öffnen(frm)
            Dim tabs = Feld(Of UltraTabControl)(dtl, "TabControl")
            Dim web = Feld(Of UltraCheckEditor)(dtl, "ChkPJweb")
            Assert.False(tabs.Tabs("Internet").Visible)
            web.Checked = True
            Assert.True(tabs.Tabs("Internet").Visible)
            Assert.False(tabs.Tabs("Portal").Visible)
            web.Checked = False
            gPgmIP = 1
            web.Checked = True
            Assert.True(tabs.Tabs("Portal").Visible)
            web.Checked = False
            ' Clearing the box hides both tabs, even with gPgmIP at 1.
            Assert.False(tabs.Tabs("Internet").Visible Or tabs.Tabs("Portal").Visible)
        End Using
    End Sub
End Class
