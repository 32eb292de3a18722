''' <summary>
''' Benutzer auswählen (nur aktive Benutzer).
''' </summary>
Public Class Benutzer_SEL_USRname
    Inherits Auswahl_Basis

    Public ErgUSRbenutzer As String
    Public ErgUSRname As String

    Public Sub Benutzer_SEL_USRname_show(ByVal nAnfang As String)
        Anzeigen(nAnfang)
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' A user counts as active when USRinaktiv is NULL or 0, and any other value hides the
        ' user. The two patterns match the login or the name.
        Return Abfrage("SELECT USRbenutzer AS Benutzer, USRname AS Name, USRkurzz AS Kurzzeichen, USRabteilung AS Abteilung FROM BENUTZER" &
                       " WHERE (USRinaktiv IS NULL OR USRinaktiv = 0) AND (USRbenutzer LIKE ? OR USRname LIKE ?) ORDER BY USRname",
                       Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ' The login is taken from the row as it is. Only the name goes through CheckDBNull.
        ErgUSRbenutzer = nRow("Benutzer")
        ErgUSRname = CheckDBNull(nRow("Name"), enumObjectType.StrType)
    End Sub
End Class
