Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' Eingangsrechnung (Er_DTL), Prüfer und Freigeber: ein eingegebener Zahlbetrag setzt das Prüfdatum,
''' das trägt den Prüfer des Projekts ein (txtERgeprueftam_ValueChanged), ohne ihn in die Freigabe
''' zu kopieren; ein Prüfer, der sonst eingetragen wird, geht in eine leere Freigabe (txtERgeprueft_ValueChanged).
''' </summary>
<Collection("Datenbank")>
Public Class EingangsrechnungPrüferTests
    Implements IDisposable

    Private Const WV As Long = 995701

    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Dispose()
        For Each s As String In {"INSERT INTO PROJEKT (PJprojektnr, PJname, PJuserZF, PJuserZF2) VALUES (?, 'Prüftest', 'bauprüfer', 'prüfer')",
                                 "INSERT INTO WVERTRAG (WVwvnr, WVprojektnr) VALUES (?, ?)",
                                 "INSERT INTO ER (ERwvnr, ERposnr, ERprojektnr, ERrechnungsart, ERfbUser2, ERgeprueft) VALUES (?, 1, ?, 'ER', 'freigeber', '')"}
            Dim cmd As New OleDbCommand(s, gCnn)
            For i As Integer = 1 To s.Count(Function(c) c = "?"c)
                cmd.Parameters.AddWithValue("?", WV)
            Next
            cmd.ExecuteNonQuery()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM ER WHERE ERwvnr = " & WV, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM WVERTRAG WHERE WVwvnr = " & WV, gCnn), "TEST")
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM PROJEKT WHERE PJprojektnr = " & WV, gCnn), "TEST")
    End Sub

    <Fact>
    Public Sub Zahlbetrag_TrägtPrüferEin_PrüferGehtInLeereFreigabe()
        Using dtl As New GUI.Er_DTL, frm As New Form
            dtl.ER_DTL_show(Nothing, New GUI.ER_Args(New GBO.ER().Read_ER(WV, 1)), WV, WV)
            frm.Controls.Add(dtl)
            frm.Show()
            Dim feld = Function(n As String) CType(GetType(GUI.Er_DTL).GetProperty(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dtl), Control)
            ' der Benutzer gibt den Zahlbetrag ein: Prüfdatum heute, Prüfer aus dem Projekt, Freigeber bleibt
            CType(feld("txtERzahlbetrag"), UltraNumericEditor).Value = 500D
            Assert.Equal(Today, CDate(CType(feld("txtERgeprueftam"), UltraDateTimeEditor).Value))
            Assert.Equal("prüfer", feld("txtERgeprueft").Text)
            Assert.Equal("freigeber", feld("txtERfbUser2").Text)
            ' Freigabe geleert, dann ein anderer Prüfer (wie aus der Benutzerauswahl): er wird Freigeber
            feld("txtERfbUser2").Text = ""
            feld("txtERgeprueft").Text = "kontrolle"
            Assert.Equal("kontrolle", feld("txtERfbUser2").Text)
        End Using
    End Sub
End Class
