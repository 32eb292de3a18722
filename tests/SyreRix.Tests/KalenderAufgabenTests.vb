Imports Xunit
Imports Ol = Microsoft.Office.Interop.Outlook

''' <summary>
''' Termine im Kalender von Outlook, die das COM-Add-in (Connect) beim Anlegen liest: nur ein
''' Abrechnungstext "Firma|Adresse|0" aus Pelvetor wird zum Geschäftsfall.
''' </summary>
<Collection("Datenbank")>
Public Class KalenderAufgabenTests

    <Fact>
    Public Sub NeuerTermin_AbrechnungstextNichtNumerisch_WirdÜbergangen()
        Using u As New AddInUmgebung
            Dim t As Ol.AppointmentItem = CType(u.Outlook.CreateItem(Ol.OlItemType.olAppointmentItem), Ol.AppointmentItem)
            t.Subject = "SyreRixTest Termin"
            t.BillingInformation = "Projekt|Kunde|offen"

            t.Save()

            Assert.Equal("", String.Join(vbLf, u.Meldungen))
            Assert.Equal(0L, CLng(u.Wert("SELECT COUNT(*) FROM GFALL WHERE GFbezeichnung LIKE 'SyreRixTest%'")))
        End Using
    End Sub
End Class
