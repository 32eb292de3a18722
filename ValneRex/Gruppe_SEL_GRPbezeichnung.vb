Imports GBO

''' <summary>
''' Gruppe auswählen. Die Wahl meldet Gruppe_SEL_GRPbezeichnung_Click mit der Gruppe
''' (GRUPPE_Args), im eigenen Fenster schließt sie es.
''' </summary>
Public Class Gruppe_SEL_GRPbezeichnung
    Inherits Auswahl_Basis

    ''' <summary>
    ''' Raised only from Übernehmen, and only when the chosen row can be read back as a group.
    ''' </summary>
    Public Event Gruppe_SEL_GRPbezeichnung_Click As Gruppe_SEL_GRPbezeichnung_EventHandler
    ''' <summary>
    ''' These fields keep the last chosen row's key and description between choices and are filled
    ''' before the event is raised.
    ''' </summary>
    Public ErgGRPhgruppe As String
    Public ErgGRPProjektnr As Long
    Public ErgGRPgruppe As String
    Public ErgGRPbezeichnung As String

    Public Sub Gruppe_SEL_GRPbezeichnung_show(ByVal nAnfang As String)
        Anzeigen(nAnfang)
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' Groups with GRPloek '*' are left out, and the same Muster(nSuche) value is bound to all
        ' three placeholders, so a match in any of the three columns lists the group.
        Return Abfrage("SELECT GRPhgruppe AS Hauptgruppe, GRPprojektnr AS Projekt, GRPgruppe AS Gruppe, GRPbezeichnung AS Bezeichnung" &
                       " FROM GRUPPE WHERE (GRPloek IS NULL OR GRPloek <> '*') AND (GRPbezeichnung LIKE ? OR GRPgruppe LIKE ? OR GRPhgruppe LIKE ?)" &
                       " ORDER BY GRPhgruppe, GRPprojektnr, GRPgruppe", Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ErgGRPhgruppe = nRow("Hauptgruppe")
        ErgGRPProjektnr = nRow("Projekt")
        ErgGRPgruppe = nRow("Gruppe")
        ' Only the description goes through CheckDBNull; the three key columns are assigned
        ' directly and form the key that Read_GRUPPE takes.
        ErgGRPbezeichnung = CheckDBNull(nRow("Bezeichnung"), enumObjectType.StrType)
        Dim oGRUPPE As GRUPPE = New GRUPPE().Read_GRUPPE(ErgGRPhgruppe, ErgGRPProjektnr, ErgGRPgruppe)
        ' If the group no longer reads back, no event is raised.
        If oGRUPPE IsNot Nothing Then RaiseEvent Gruppe_SEL_GRPbezeichnung_Click(Me, New GRUPPE_Args(oGRUPPE))
    End Sub
End Class
