Imports GBO

''' <summary>
''' Mehrere Adressen auswählen (z.B. als Mitglieder einer Gruppe). ErgADlist hält die gewählten
''' Adressen (GBO.ADRESSE).
''' </summary>
Public Class Adresse_SLM_ADsube
    Inherits Auswahl_Basis

    ''' <summary>
    ''' Nothing here clears the list, so each chosen row that reads adds one entry, also across
    ''' later calls on the same instance.
    ''' </summary>
    Public ErgADlist As New ArrayList
    Private lFirma As String = ""

    Public Sub Adresse_SLM_ADsube_show(ByVal nAnfang As String, ByVal nFirma As String)
        ' lMehrfach is set before Anzeigen runs.
        lMehrfach = True
        lFirma = If(nFirma, "")
        Anzeigen(If(lFirma <> "", lFirma, If(nAnfang, "")))
    End Sub

    ''' <summary>
    ''' Unlike the single selection, this query does not search the AD_CI contacts.
    ''' </summary>
    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT ADadnr AS Nr, ADsube AS Suchbegriff, ADort AS Ort, ADemail AS EMail, ADtelf AS Telefon, ADadtype AS Typ" &
                       " FROM ADRESSE WHERE (ADloek IS NULL OR ADloek <> '*') AND (? = '' OR ADadtype = 'F')" &
                       " AND (ADsube LIKE ? OR ADemail LIKE ? OR ADort LIKE ?) ORDER BY ADsube",
                       lFirma, Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        Dim oAD As ADRESSE = ADRESSE.Read_ADRESSE(Zahl(nRow("Nr")))
        ' Rows whose address cannot be read are skipped.
        If oAD IsNot Nothing Then ErgADlist.Add(oAD)
    End Sub
End Class
