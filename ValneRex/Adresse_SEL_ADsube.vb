Imports GBO

''' <summary>
''' Adresse auswählen: Suche im Suchbegriff, in den E-Mails und im Ort. Die Wahl meldet
''' Adresse_SEL_ADsube_Click mit der Adresse (ADRESSE_Args), im eigenen Fenster schließt sie es.
''' </summary>
Public Class Adresse_SEL_ADsube
    Inherits Auswahl_Basis

    Public Event Adresse_SEL_ADsube_Click As Adresse_SEL_ADsube_EventHandler
    Public ErgADadnr As Long, ErgADsube As String, ErgADtelf As String, ErgADfaxf As String, ErgADmobil2 As String, ErgAdadtype As String
    Private lFirma As String = ""

    ''' <summary>
    ''' nAnfang ist der Suchtext; nFirma (Adressnummer einer Firma) zeigt nur deren Kontakte.
    ''' </summary>
    Public Sub Adresse_SEL_ADsube_show(ByVal nAnfang As String, ByVal nFirma As String)
        lFirma = nFirma
        Anzeigen(nAnfang)
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT ADadnr AS Nr, ADsube AS Suchbegriff, ADort AS Ort, ADemail AS [E-Mail], ADtelf AS Telefon," &
                       " ADadtype AS Typ, ADfaxf AS _ADfaxf, ADmobil2 AS _ADmobil2 FROM ADRESSE" &
                       " WHERE (ADloek IS NULL OR ADloek <> '*') AND (? = 0 OR ADfadnr = ?)" &
                       " AND (ADsube LIKE ? OR ADemail LIKE ? OR ADort LIKE ?" &
                       " OR ADadnr IN (SELECT ACIadnr FROM AD_CI WHERE ACIart IN ('003', '004') AND ACIkontakt LIKE ?))" &
                       " ORDER BY ADsube", Val(lFirma), Val(lFirma), Muster(nSuche), Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ErgADadnr = nRow("Nr")
        ErgADsube = CheckDBNull(nRow("Suchbegriff"), enumObjectType.StrType)
        ErgADtelf = CheckDBNull(nRow("Telefon"), enumObjectType.StrType)
        ErgADfaxf = CheckDBNull(nRow("_ADfaxf"), enumObjectType.StrType)
        ErgADmobil2 = CheckDBNull(nRow("_ADmobil2"), enumObjectType.StrType)
        ErgAdadtype = CheckDBNull(nRow("Typ"), enumObjectType.StrType)
        Dim oADRESSE As ADRESSE = ADRESSE.Read_ADRESSE(ErgADadnr)
        If oADRESSE IsNot Nothing Then RaiseEvent Adresse_SEL_ADsube_Click(Me, New ADRESSE_Args(oADRESSE))
    End Sub
End Class
