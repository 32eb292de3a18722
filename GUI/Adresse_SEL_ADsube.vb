Imports GBO

''' <summary>
''' Adresse auswählen: Suche im Suchbegriff, in den E-Mails und im Ort. Die Wahl meldet
''' Adresse_SEL_ADsube_Click mit der Adresse (ADRESSE_Args), im eigenen Fenster schließt sie es.
''' </summary>
Public Class Adresse_SEL_ADsube
    Inherits Auswahl_Basis

    Public Event Adresse_SEL_ADsube_Click As Adresse_SEL_ADsube_EventHandler
    ''' <summary>
    ''' The Erg fields are filled in Übernehmen. When the read returns Nothing they keep their
    ''' earlier values.
    ''' </summary>
    Public ErgADadnr As Long
    Public ErgADsube As String
    Public ErgADtelf As String
    Public ErgADfaxf As String
    Public ErgADmobil2 As String
    Public ErgADadtype As String
    Public ErgReverseCharge As Boolean
    Public ErgZuskennz As String
    Public ErgSprache As String
    Public ErgNomail As Boolean
    Public ErgBank As String
    Public ErgBankBIC As String
    Public ErgBankIBAN As String
    ''' <summary>
    ''' A non-empty value restricts Laden to addresses of type 'F'.
    ''' </summary>
    Private lFirma As String = ""

    ''' <summary>
    ''' nAnfang ist der Suchtext; ein Firmenname in nFirma zeigt nur Firmen zu diesem Namen.
    ''' </summary>
    Public Sub Adresse_SEL_ADsube_show(ByVal nAnfang As String, ByVal nFirma As String)
        lFirma = If(nFirma, "")
        ' A firm name takes precedence over nAnfang as the search text.
        Anzeigen(If(lFirma <> "", lFirma, If(nAnfang, "")))
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' An address is also found through an AD_CI entry whose ACIkontakt matches the search. The
        ' arguments follow the order of the ? placeholders.
        Return Abfrage("SELECT ADadnr AS Nr, ADsube AS Suchbegriff, ADort AS Ort, ADemail AS EMail, ADtelf AS Telefon, ADadtype AS Typ" &
                       " FROM ADRESSE WHERE (ADloek IS NULL OR ADloek <> '*') AND (? = '' OR ADadtype = 'F')" &
                       " AND (ADsube LIKE ? OR ADemail LIKE ? OR ADort LIKE ?" &
                       " OR ADadnr IN (SELECT ACIadnr FROM AD_CI WHERE ACIkontakt LIKE ?))" &
                       " ORDER BY ADsube", lFirma, Muster(nSuche), Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        Dim oAD As ADRESSE = ADRESSE.Read_ADRESSE(Zahl(nRow("Nr")))
        If oAD Is Nothing Then Exit Sub
        ErgADadnr = oAD.ADadnr
        ErgADsube = oAD.ADsube
        ErgADtelf = oAD.ADtelf
        ErgADfaxf = oAD.ADfaxf
        ErgADmobil2 = oAD.ADmobil2
        ErgADadtype = oAD.ADadtype
        ' Both "J" and "1" count as reverse charge. Any other value gives False.
        ErgReverseCharge = (oAD.ADrevCharge = "J" Or oAD.ADrevCharge = "1")
        ErgZuskennz = oAD.ADzuskennz
        ErgSprache = oAD.ADsprache
        ' Any non-zero ADnomail value gives True.
        ErgNomail = (oAD.ADnomail <> 0)
        ErgBank = oAD.ADbank
        ErgBankBIC = oAD.ADbankbic
        ErgBankIBAN = oAD.ADbankiban
        ' The event is raised only after every Erg field has been set, so handlers can read them.
        RaiseEvent Adresse_SEL_ADsube_Click(Me, New ADRESSE_Args(oAD))
    End Sub
End Class
