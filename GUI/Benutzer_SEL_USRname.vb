''' <summary>
''' Benutzer auswählen (nur aktive Benutzer). Die Selektion "ERPRUF" zeigt nur Benutzer mit dem
''' Recht, Eingangsrechnungen zu prüfen (USRberERctl), "ERFREI" nur die, die sie freigeben (USRberERfrei).
''' </summary>
Public Class Benutzer_SEL_USRname
    Inherits Auswahl_Basis

    Public ErgUSRbenutzer As String
    Public ErgUSRname As String
    ''' <summary>
    ''' Keeps the selection between show and Laden, since the base class calls Laden without it.
    ''' </summary>
    Private lSelektion As String = ""

    Public Sub Benutzer_SEL_USRname_show(ByVal nAnfang As String, Optional ByVal nSelektion As String = "")
        lSelektion = If(nSelektion, "")
        Anzeigen(If(nAnfang, ""))
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' Only users whose USRinaktiv is NULL or 0 are listed, ordered by name.
        Dim dt As DataTable = Abfrage("SELECT USRbenutzer AS Benutzer, USRname AS Name FROM BENUTZER" &
                       " WHERE (USRinaktiv IS NULL OR USRinaktiv = 0) AND (USRbenutzer LIKE ? OR USRname LIKE ?) ORDER BY USRname",
                       Muster(nSuche), Muster(nSuche))
        Dim recht As String = ""
        ' Any other selection leaves recht empty, so every active user found stays in the list.
        If lSelektion = "ERPRUF" Then recht = "USRberERctl"
        If lSelektion = "ERFREI" Then recht = "USRberERfrei"
        If recht <> "" Then
            ' dt.Select() returns an array snapshot, so rows can be deleted during the loop
            ' without changing the collection being enumerated.
            For Each r As DataRow In dt.Select()
                ' Each user's own right is looked up with one GetSecurity call per row; "0" marks
                ' the row for deletion.
                If GBO.A_BO.GetSecurity(Text(r("Benutzer")), recht) = "0" Then r.Delete()
            Next
            ' AcceptChanges removes the rows marked Deleted, so the returned table holds only
            ' users with the right.
            dt.AcceptChanges()
        End If
        Return dt
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ErgUSRbenutzer = Text(nRow("Benutzer"))
        ErgUSRname = Text(nRow("Name"))
    End Sub
End Class
