Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' Vier Detailmasken: eine neu erfasste Eingangsrechnung behält nach dem Speichern ihre Einbehalte,
''' wenn ihr Fenster schließt (Er_DTL); ein bestehender Werkvertrag lädt sein Gewerk (WVERTRAG_DTL);
''' die Indexierung ohne Monat meldet ihre eigenen Fehler (Mvertrag_IDX_GEN); eine neue Bankgarantie
''' zum Werkvertrag zeigt seinen Unternehmer, ein unbekannter Vertrag öffnet nichts (WVERTRAG_BG_DTL).
''' </summary>
<Collection("Datenbank")>
Public Class DetailmaskenTests
    Implements IDisposable

    ''' <summary>
    ''' The three numbers key the PROJEKT, WVERTRAG and MVERTRAG rows the constructor inserts. The
    ''' SQL strings in the constructor and in Aufräumen repeat the same values as literals, so
    ''' changing a constant here means changing those literals too.
    ''' </summary>
    Private Const PJ As Long = 995941
    Private Const WV As Long = 995942
    Private Const MV As Long = 995943

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this runs before each one. Aufräumen runs
    ''' first, so rows left by an interrupted run that never reached Dispose are gone before the
    ''' fixture rows are inserted again.
    ''' </summary>
    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Aufräumen()
        ' The contract starts with WVadnr 0. The address 995944 is linked to it only in the bank
        ' guarantee test, which updates WVadnr itself.
        For Each s As String In {"INSERT INTO PROJEKT (PJprojektnr, PJname, PJkurzzeichen, PJland, PJland3) VALUES (995941, 'Maskentest', 'MT', 'A', 'A')",
                                 "INSERT INTO GEWERKE (GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr, GEWbezeichnung) VALUES (995941, '', '2', '201', 'Baumeister')",
                                 "INSERT INTO WVERTRAG (WVwvnr, WVprojektnr, WVbaulos, WVgewgruppe, WVgewerknr, WVadnr) VALUES (995942, 995941, '', '2', '201', 0)",
                                 "INSERT INTO MVERTRAG (MVKvertragsnr, MVKprojektnr, MVKvpi, MVKvpiwert, MVKvpitoleranz) VALUES (995943, 995941, 'VPI2020', 100, 3)",
                                 "INSERT INTO ADRESSE (ADadnr, ADsube) VALUES (995944, 'MASKENTEST BAU')"}
            ' This calls ExecuteNonQuery directly, so a failing insert raises an exception from
            ' the constructor and the test stops at setup.
            Call New OleDbCommand(s, gCnn).ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test, which removes the fixture rows and also the ER and
    ''' ER_EINBEHALTE rows that a test adds itself.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
    End Sub

    ''' <summary>
    ''' Each entry is a table name with its WHERE condition, prefixed with "DELETE FROM". The list
    ''' also covers ER and ER_EINBEHALTE, which only the tests insert. These deletes go through
    ''' syFunktionen.OleCommand with the tag "TEST".
    ''' </summary>
    Private Shared Sub Aufräumen()
        For Each s As String In {"PROJEKT WHERE PJprojektnr = 995941", "GEWERKE WHERE GEWprojektnr = 995941", "WVERTRAG WHERE WVwvnr = 995942",
                                 "ER WHERE ERwvnr = 995942", "ER_EINBEHALTE WHERE EREwvnr = 995942", "MVERTRAG WHERE MVKvertragsnr = 995943",
                                 "ADRESSE WHERE ADadnr = 995944"}
            syFunktionen.OleCommand(New OleDbCommand("DELETE FROM " & s, gCnn), "TEST")
        Next
    End Sub

    ''' <summary>
    ''' Reads a non-public instance property of the mask by name. A misspelled name makes
    ''' GetProperty return Nothing, so the call fails with a NullReferenceException; a wrong type
    ''' argument fails with an InvalidCastException.
    ''' </summary>
    Private Shared Function Feld(Of T As Control)(ByVal dtl As Control, ByVal nName As String) As T
        Return CType(dtl.GetType().GetProperty(nName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dtl), T)
    End Function

    ''' <summary>
    ''' The timer is returned unstarted, and the caller starts it before the clicks. PerformClick
    ''' blocks while its modal box is open, so Tick runs inside that box's message loop. It records
    ''' "title: text" and closes the box, which lets the click return.
    ''' </summary>
    Private Shared Function Meldungsschließer(ByVal nMeldungen As List(Of String)) As Timer
        ' This set lives as long as the timer and is handed to Maske.Wieder on every tick together
        ' with the list. When Wieder returns True, the tick stops there.
        Dim gesehen As New HashSet(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso Maske.Wieder(f, gesehen, nMeldungen) Then Exit For
                                   If f.Modal Then
                                       ' Monos Meldungsfenster hält seinen Text in msgbox_text
                                       Dim text = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       nMeldungen.Add(f.Text & ": " & If(text Is Nothing, "", CStr(text.GetValue(f))))
                                       ' Closing ends the modal loop. Exit For handles at most one
                                       ' form per tick and leaves the OpenForms loop after the
                                       ' collection has just changed.
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        Return t
    End Function

    <Fact>
    Public Sub Eingangsrechnung_FensterSchließtNachDemSpeichern_EinbehalteBleiben()
        ' ER_DTL_show fills the mask for project PJ and contract WV before the mask is placed in
        ' any form.
        Dim dtl As New GUI.Er_DTL
        dtl.ER_DTL_show(Nothing, New GUI.ER_Args(Nothing), PJ, WV)
        ' The position number the mask proposes is read back, so that the rows inserted next
        ' belong to exactly the invoice the mask holds.
        Dim posnr As Long = CLng(Feld(Of UltraNumericEditor)(dtl, "txtERposnr").Value)
        ' gespeichert, wie cmdOK es tut: die Rechnung mit ihrem Einbehalt
        Call New OleDbCommand("INSERT INTO ER (ERwvnr, ERposnr, ERprojektnr) VALUES (995942, " & posnr & ", 995941)", gCnn).ExecuteNonQuery()
        ' This is the only Einbehalt row for contract 995942, so the final count must be exactly 1
        ' after the window has closed.
        Call New OleDbCommand("INSERT INTO ER_EINBEHALTE (EREwvnr, EREposnr, EREeavorlagenr, EREeanr, EREbetrag) VALUES (995942, " & posnr & ", 'S', 1, 50)", gCnn).ExecuteNonQuery()
        Using frm As New Form
            frm.Controls.Add(dtl)
            ' The tick fires once inside ShowDialog. It stops itself, sets gCmdRC and disposes the
            ' host form, so the mask is torn down while it is shown modally.
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   gCmdRC = "ok"
                                   ' dtl.Parent is frm; disposing it also disposes dtl, and this
                                   ' ends ShowDialog.
                                   dtl.Parent.Dispose()
                               End Sub
            t.Start()
            frm.ShowDialog()
            t.Dispose()
        End Using
        ' Passes only if tearing down the mask left the "ok" set in the tick unchanged.
        Assert.Equal("ok", gCmdRC)
        Assert.Equal(1L, CLng(New OleDbCommand("SELECT COUNT(*) FROM ER_EINBEHALTE WHERE EREwvnr = 995942", gCnn).ExecuteScalar()))
    End Sub

    <Fact>
    Public Sub Werkvertrag_BestehenderVertragLädtSeinGewerk()
        Using dtl As New GUI.WVERTRAG_DTL, frm As New Form
            ' The stored contract WV is passed with an empty Baulos and group/number "2"/"201",
            ' which match the GEWERKE row from the constructor.
            dtl.WVERTRAG_DTL_show(Nothing, New GUI.WVERTRAG_Args(New GBO.WVERTRAG().Read_WVERTRAG(WV)), PJ, "", "2", "201")
            frm.Controls.Add(dtl)
            frm.Show()
            Dim gewerk = Feld(Of UltraComboEditor)(dtl, "txtWVgewerknr")
            ' SelectedItem is Nothing when the combo's list has no 201, so this fails before the
            ' value is compared.
            Assert.NotNull(gewerk.SelectedItem)
            Assert.Equal("201", CStr(gewerk.SelectedItem.DataValue))
        End Using
    End Sub

    <Fact>
    Public Sub Indexierung_OhneMonatOderIndexwert_MeldetIhreFehler()
        Dim mMeldungen As New List(Of String)
        Using dtl As New GUI.Mvertrag_IDX_GEN, frm As New Form
            dtl.MVERTRAG_IDX_GEN_show(Nothing, New GUI.MVERTRAG_Args(New GBO.MVERTRAG().Read_MVERTRAG(MV)), PJ, MV)
            frm.Text = "Indexierung"
            frm.Controls.Add(dtl)
            frm.Show()
            Dim ok = CType(Feld(Of Control)(dtl, "cmdOK"), Infragistics.Win.Misc.UltraButton)
            ' The timer is started before the first click, because each PerformClick opens a modal
            ' box and would not return until the timer closes it.
            Dim t = Meldungsschließer(mMeldungen)
            t.Start()
            ' ohne Monat, dann ein Monat ohne Indexwert
            Feld(Of UltraDateTimeEditor)(dtl, "txtVPIdatum").Value = Nothing
            ok.PerformClick()
            ' The second click uses a date, so it gets past the missing-date check and reaches the
            ' index value check.
            Feld(Of UltraDateTimeEditor)(dtl, "txtVPIdatum").Value = New Date(2024, 9, 1)
            ok.PerformClick()
            t.Stop()
            t.Dispose()
        End Using
        ' Two entries means each click opened exactly one modal box.
        Assert.Equal(2, mMeldungen.Count)
        Assert.StartsWith("Indexierung: Folgende Fehler sind aufgetreten:", mMeldungen(0))
        Assert.Contains("- Datum für Indexierung fehlt", mMeldungen(0))
        Assert.StartsWith("Indexierung: Folgende Fehler sind aufgetreten:", mMeldungen(1))
        Assert.Contains("- Indexwert für dieses Datum fehlt", mMeldungen(1))
    End Sub

    <Fact>
    Public Sub Bankgarantie_NeuZumWerkvertrag_ZeigtSeinenUnternehmer()
        ' Links the contract to the address 995944 inserted by the constructor.
        Call New OleDbCommand("UPDATE WVERTRAG SET WVadnr = 995944 WHERE WVwvnr = 995942", gCnn).ExecuteNonQuery()
        Using dtl As New GUI.WVERTRAG_BG_DTL, frm As New Form
            ' No guarantee record is passed, only the contract number WV, so the mask starts a new
            ' guarantee for that contract.
            dtl.WVERTRAG_BG_DTL_show(Nothing, New GUI.WVERTRAG_BG_Args(Nothing, WV), PJ)
            frm.Controls.Add(dtl)
            frm.Show()
            ' txtLIEF must show the ADsube of the linked address.
            Assert.Equal("MASKENTEST BAU", Feld(Of Control)(dtl, "txtLIEF").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Bankgarantie_UnbekannterWerkvertrag_ÖffnetNichts()
        Using dtl As New GUI.WVERTRAG_BG_DTL, frm As New Form
            dtl.WVERTRAG_BG_DTL_show(Nothing, New GUI.WVERTRAG_BG_Args(Nothing), PJ)
            frm.Controls.Add(dtl)
            frm.Show()
            ' No fixture row carries 995949. No message timer runs in this test, so a modal box
            ' here would block it; the test passes if the click returns without an exception.
            Feld(Of UltraNumericEditor)(dtl, "TxtWVBwvnr").Value = 995949
            ' kein Vertrag: kein Fenster und kein Fehler
            CType(Feld(Of Control)(dtl, "cmdWVshow"), Infragistics.Win.Misc.UltraButton).PerformClick()
        End Using
    End Sub
End Class
