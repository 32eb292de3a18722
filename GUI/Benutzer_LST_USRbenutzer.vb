Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Benutzerliste der Firma: Suche in Anmeldename und Name. Neu, Doppelklick und Ändern öffnen
''' den Benutzerstamm (BENUTZER_DTL). Gelöscht wird hier nicht: ein Benutzer wird im Stamm inaktiv
''' gesetzt (dort werden seine Zuordnungen umgebucht).
''' </summary>
Public Class Benutzer_LST_USRbenutzer
    Inherits Liste_Basis

    Public Sub New()
        ' Same toolbar as the bank list, again without "Löschen", because users are set inactive
        ' in the master record instead.
        MyBase.New(New String() {"Neu", "Ändern", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    Public Sub Benutzer_LST_USRbenutzer_show(ByVal nAnfang As String)
        ' Rights are read for area BENUTZER; "0" leaves the list unloaded, and "1" later opens the
        ' record under the title "Anzeige".
        gSec = A_BO.GetSecurity(gWinUser, "BENUTZER")
        If gSec = "0" Then Exit Sub
        txtSUBE.Text = If(nAnfang, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' Rows marked '*' in USRloek are hidden, but inactive users stay listed and show their
        ' flag. The login name is matched only as a prefix (nSuche & "%"), while the name uses
        ' Muster; for example, "ad" finds the login "admin" but not "badmin" through the login
        ' column.
        Return Abfrage("SELECT USRbenutzer AS Benutzer, USRname AS Name, USRkurzz AS Kurzzeichen, USRemail AS EMail, USRabteilung AS Abteilung," &
                       " USRinaktiv AS Inaktiv, USRlastlogin AS Anmeldung FROM BENUTZER WHERE (USRloek IS NULL OR USRloek <> '*')" &
                       " AND (USRbenutzer LIKE ? OR USRname LIKE ?) ORDER BY USRbenutzer", nSuche & "%", Muster(nSuche))
    End Function

    Protected Overrides Sub Neu()
        Benutzer_zeigen(Nothing, "   Neuanlage")
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' The user is read again by the Benutzer column so the dialog edits the stored record.
        Benutzer_zeigen(New BENUTZER().Read_BENUTZER(CStr(nRow("Benutzer"))), If(gSec = "1", "   Anzeige", "   Ändern"))
    End Sub

    Private Sub Benutzer_zeigen(ByVal nUSR As BENUTZER, ByVal nTitel As String)
        Dim frm As New FormWindow
        Dim dtl As New BENUTZER_DTL
        dtl.BENUTZER_DTL_show("", New BENUTZER_Args(nUSR))
        frm.Controls.Add(dtl)
        frm.Text = nTitel
        frm.ShowDialog()
        frm.Dispose()
        ' After "ok" the list reloads on column Benutzer; a new user passes an empty key because
        ' nUSR is Nothing.
        If gCmdRC = "ok" Then Liste_laden("Benutzer", If(nUSR Is Nothing, "", nUSR.USRbenutzer))
    End Sub
End Class
