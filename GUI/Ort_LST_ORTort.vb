Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Ortsliste: Suche in Ort und Postleitzahl. Neu und Ändern (auch Doppelklick) öffnen den
''' Ort (Schlüssel Land und Postleitzahl); gelöscht wird hier nicht.
''' </summary>
Public Class Ort_LST_ORTort
    Inherits Liste_Basis

    Public Sub New()
        MyBase.New(New String() {"Neu", "Ändern", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    Public Sub Ort_LST_ORTort_show(ByVal nAnfang As String)
        ' The security level for "ORT" lands in the shared gSec; at "0" the method ends before the
        ' search text is set or the list is loaded, and Ändern later reads gSec to pick its window
        ' title.
        gSec = A_BO.GetSecurity(gWinUser, "ORT")
        If gSec = "0" Then Exit Sub
        ' A Nothing start value becomes an empty search text.
        txtSUBE.Text = If(nAnfang, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The same search pattern is passed twice because the placeholders are filled in order,
        ' first for ORTort and then for ORTplz.
        Dim dt As DataTable = Abfrage("SELECT ORTland AS _Land, ORTland AS Land, ORTplz AS PLZ, ORTort AS Ort FROM ORT" &
                                      " WHERE ORTort LIKE ? OR ORTplz LIKE ? ORDER BY ORTland, ORTplz", Muster(nSuche), Muster(nSuche))
        ' Land als Text der Codetabelle, der Code bleibt in _Land
        dt.Columns("Land").MaxLength = -1
        ' Each row's Land is overwritten with the code's description from the LAND table, looked
        ' up with "A", while _Land keeps the code.
        For Each r As DataRow In dt.Rows
            r("Land") = A_BO.LadeCodebezeichnung("LAND", r("_Land"), "A")
        Next
        ' Accepting the changes keeps the rewritten Land values from counting as pending edits.
        dt.AcceptChanges()
        Return dt
    End Function

    Protected Overrides Sub Neu()
        Ort_zeigen(Nothing, "   Neuanlage")
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' The place is read back by its key, the country code from _Land and the postcode; with
        ' gSec "1" the window is titled as a display.
        Ort_zeigen(New ORT().Read_ORT(CStr(nRow("_Land")), CStr(nRow("PLZ"))), If(gSec = "1", "   Anzeige", "   Ändern"))
    End Sub

    Private Sub Ort_zeigen(ByVal nORT As ORT, ByVal nTitel As String)
        Dim frm As New FormWindow
        Dim dtl As New ORT_DTL
        dtl.ORT_DTL_show("", New ORT_Args(nORT))
        frm.Controls.Add(dtl)
        frm.Text = nTitel
        frm.ShowDialog()
        frm.Dispose()
        ' Only an "ok" return code reloads the list, positioned on the postcode; a new entry
        ' passes an empty postcode because nORT is Nothing.
        If gCmdRC = "ok" Then Liste_laden("PLZ", If(nORT Is Nothing, "", nORT.ORTplz))
    End Sub
End Class
