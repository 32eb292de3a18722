Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Gewerkvorlagen (Köpfe): Suche in Vorlage und Bezeichnung. Jede gewählte Vorlage meldet
''' Gewerk_vorlage_LST_GWKgwvorlage_Click (GEWERK_VORLAGE_Args); Neu, Doppelklick und Ändern öffnen
''' GEWERK_VORLAGE_DTL, Kopieren kopiert die Vorlage samt Positionen (GEWERK_VORLAGE_CPY).
''' </summary>
Public Class Gewerk_vorlage_LST_GWKgwvorlage
    Inherits Liste_Basis

    ''' <summary>
    ''' Raised from Zeile_aktiviert with a freshly read template. If the read returns Nothing, no
    ''' event is raised.
    ''' </summary>
    Public Event Gewerk_vorlage_LST_GWKgwvorlage_Click As Gewerk_vorlage_LST_GWKgwvorlage_EventHandler

    Public Sub New()
        ' Of these button keys, Werkzeug below acts only on "Kopieren".
        MyBase.New(New String() {"Neu", "Ändern", "Kopieren", "Löschen", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    Public Sub Gewerk_vorlage_LST_GWKgwvorlage_show(ByVal nAnfang As String)
        ' The access right goes into the shared gSec. "0" stops before the list is loaded, and
        ' Ändern later reads "1" to choose the display title.
        gSec = A_BO.GetSecurity(gWinUser, "GEWERK_VORLAGE")
        If gSec = "0" Then Exit Sub
        ' Nothing becomes an empty search text.
        txtSUBE.Text = If(nAnfang, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' Soft-deleted templates are hidden. The IS NULL test is needed because a NULL column
        ' never satisfies <> '*'. The pattern is passed twice, once for each positional ?
        ' placeholder.
        Return Abfrage("SELECT GWKgwvorlage AS Vorlage, GWKbezeichnung AS Bezeichnung, GWKland AS Variante, GWKbemerkung AS Bemerkung" &
                       " FROM GEWERK_VORLAGE WHERE (GWKloek IS NULL OR GWKloek <> '*') AND (GWKgwvorlage LIKE ? OR GWKbezeichnung LIKE ?)" &
                       " ORDER BY GWKgwvorlage", Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Zeile_aktiviert(ByVal nRow As DataRow)
        Dim oGWK As GEWERK_VORLAGE = New GEWERK_VORLAGE().Read_GEWERK_VORLAGE(CStr(nRow("Vorlage")))
        If oGWK IsNot Nothing Then RaiseEvent Gewerk_vorlage_LST_GWKgwvorlage_Click(Me, New GEWERK_VORLAGE_Args(oGWK))
    End Sub

    Protected Overrides Sub Neu()
        Vorlage_ändern(Nothing, "   Neuanlage")
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' With gSec "1" only the window title differs. The detail control receives the same
        ' arguments either way.
        Vorlage_ändern(CStr(nRow("Vorlage")), If(gSec = "1", "   Anzeige", "   Ändern"))
    End Sub

    Private Sub Vorlage_ändern(ByVal nVorlage As String, ByVal nTitel As String)
        Dim dtl As New GEWERK_VORLAGE_DTL
        ' For a new template, Vorlage_Args(Nothing) supplies arguments without a record.
        dtl.GEWERK_VORLAGE_DTL_show("", Vorlage_Args(nVorlage))
        Zeigen(dtl, nVorlage, nTitel)
    End Sub

    Protected Overrides Sub Werkzeug(ByVal nKey As String)
        If nKey <> "Kopieren" Then Exit Sub
        Dim r As DataRow = Aktive_Zeile()
        If r Is Nothing Then Exit Sub
        ' The key is read before the dialog opens because Zeigen needs it for the reload
        ' afterwards.
        Dim vorlage As String = CStr(r("Vorlage"))
        Dim cpy As New GEWERK_VORLAGE_CPY
        cpy.GEWERK_VORLAGE_CPY_show("", Vorlage_Args(vorlage))
        Zeigen(cpy, vorlage, "   Kopieren")
    End Sub

    Private Shared Function Vorlage_Args(ByVal nVorlage As String) As GEWERK_VORLAGE_Args
        Return New GEWERK_VORLAGE_Args(If(nVorlage Is Nothing, Nothing, New GEWERK_VORLAGE().Read_GEWERK_VORLAGE(nVorlage)))
    End Function

    Private Sub Zeigen(ByVal nCtl As UserControl, ByVal nVorlage As String, ByVal nTitel As String)
        Dim frm As New FormWindow
        frm.Controls.Add(nCtl)
        frm.Text = nTitel
        frm.ShowDialog()
        frm.Dispose()
        ' The list is reloaded only when the dialog left "ok" in gCmdRC. The column name and the
        ' template key are passed along with it.
        If gCmdRC = "ok" Then Liste_laden("Vorlage", nVorlage)
    End Sub

    Protected Overrides Sub Löschen(ByVal nRow As DataRow)
        Dim oGWK As GEWERK_VORLAGE = New GEWERK_VORLAGE().Read_GEWERK_VORLAGE(CStr(nRow("Vorlage")))
        If oGWK Is Nothing Then Exit Sub
        ' This is a soft delete: the row stays in the table, and the '*' mark makes the filter in
        ' Laden skip it. This method asks for no confirmation.
        oGWK.GWKloek = "*"
        oGWK.Update_GEWERK_VORLAGE(oGWK)
        Liste_laden()
    End Sub
End Class
