Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Bankenliste: Suche in Name, Bankleitzahl, BIC und Ort. Neu und Ändern (auch Doppelklick)
''' öffnen den Bankstamm; gelöscht wird hier nicht (BANK hat kein Löschkennzeichen).
''' </summary>
Public Class Bank_LST_BLZname1
    Inherits Liste_Basis

    ''' <summary>
    ''' Hands the toolbar captions to Liste_Basis; the list offers no "Löschen" button, so bank
    ''' records cannot be deleted from here.
    ''' </summary>
    Public Sub New()
        MyBase.New(New String() {"Neu", "Ändern", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    Public Sub Bank_LST_BLZname1_show(ByVal nAnfang As String)
        ' gSec holds the user's right on BANK for the whole list: "0" ends here, so the list is
        ' neither filled nor loaded, and "1" later gives the detail dialog the title "Anzeige"
        ' instead of "Ändern".
        gSec = A_BO.GetSecurity(gWinUser, "BANK")
        If gSec = "0" Then Exit Sub
        ' A Nothing start text becomes empty before the first load.
        txtSUBE.Text = If(nAnfang, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The same Muster pattern is bound four times because OleDb placeholders are positional:
        ' one value for each LIKE, in the order name, BLZ, BIC, place.
        Return Abfrage("SELECT BLZblz AS BLZ, BLZname1 AS Name, BLZname2 AS Name2, BLZBIC AS BIC, BLZland AS Land, BLZplz AS PLZ, BLZort AS Ort FROM BANK" &
                       " WHERE BLZname1 LIKE ? OR BLZblz LIKE ? OR BLZBIC LIKE ? OR BLZort LIKE ? ORDER BY BLZname1",
                       Muster(nSuche), Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Neu()
        Bank_zeigen(Nothing, "   Neuanlage")
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' The bank is read fresh by the BLZ column of the row, so the dialog sees the stored
        ' record rather than the grid values.
        Bank_zeigen(New BANK().Read_BANK(CStr(nRow("BLZ"))), If(gSec = "1", "   Anzeige", "   Ändern"))
    End Sub

    Private Sub Bank_zeigen(ByVal nBANK As BANK, ByVal nTitel As String)
        Dim frm As New FormWindow
        Dim dtl As New BANK_DTL
        dtl.BANK_DTL_show("", New BANK_Args(nBANK))
        frm.Controls.Add(dtl)
        frm.Text = nTitel
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' the dialog returns.
        frm.Dispose()
        ' Reloads only when the dialog left gCmdRC at "ok" and positions on column BLZ; for a new
        ' bank nBANK is Nothing and an empty key is passed.
        If gCmdRC = "ok" Then Liste_laden("BLZ", If(nBANK Is Nothing, "", nBANK.BLZblz))
    End Sub
End Class
