Imports System.IO
Imports System.Globalization

Partial Public Class FIBU_Stapel

    ''' <summary>
    ''' Die Auswahl für Übergabe: "---" (alle Mandanten) und je Mandant, der an einem Projekt steht
    ''' (PJmandant), seine Ausgangsrechnungen, Eingangsrechnungen und die des ER-Buchs.
    ''' </summary>
    Private Function LadeMandanten() As DataTable
        ' Each call builds a new table whose first row is the "---" entry for all Mandanten, so
        ' the table is never empty, even when the query fails.
        Dim dt As New DataTable
        dt.Columns.Add("Mandant", GetType(String))
        dt.Columns.Add("Bezeichnung", GetType(String))
        dt.Rows.Add("---", "--- alle Mandanten")
        Try
            ' DISTINCT and the filter drop NULL and empty PJmandant values, so each Mandant is
            ' read once, in PJmandant order. The query runs on the shared connection gCnn, which
            ' must already be open.
            Using cmd As New OleDb.OleDbCommand("SELECT DISTINCT PJmandant FROM PROJEKT WHERE PJmandant IS NOT NULL AND PJmandant <> '' ORDER BY PJmandant", VELLENIA.syKonstanten.gCnn)
                Using rr As OleDb.OleDbDataReader = cmd.ExecuteReader()
                    While rr.Read()
                        ' Each Mandant gives three rows with the same Mandant key and different
                        ' Bezeichnung. For example, "M1" gives "M1 Ausgangsrechnungen", "M1
                        ' Eingangsrechnungen" and "M1 Eingangsrechnungen [ER-Buch]", so a lookup
                        ' by Mandant alone matches three rows.
                        For Each sArt As String In {"Ausgangsrechnungen", "Eingangsrechnungen", "Eingangsrechnungen [ER-Buch]"}
                            dt.Rows.Add(CStr(rr(0)), CStr(rr(0)) & " " & sArt)
                        Next
                    End While
                End Using
            End Using
        Catch ex As Exception
            ' After an error, the rows already added stay in the table, so the caller still gets a
            ' usable list.
            MessageBox.Show(ex.Message, "Mandanten laden", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Legt die Rechnungsdaten der Eingangsrechnung als ZUGFeRD-XML (factur-x.xml, Profil BASIC WL)
    ''' in die PDF der Buchungsübergabe, damit die Buchhaltung sie ohne Abtippen übernimmt.
    ''' </summary>
    Private Shared Sub ER2zugferd(ByVal nER As GBO.ER, ByVal nPdf As String)
        Try
            ' A missing PDF ends the method without a message or log entry.
            If Not File.Exists(nPdf) Then Exit Sub
            ' The invariant culture always writes a point as the decimal separator. For example,
            ' 1234.5 becomes "1234.50" whatever the user's locale is.
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            ' If the supplier address can't be read, the seller name is left empty instead of
            ' raising an error.
            Dim lieferant As GBO.ADRESSE = GBO.ADRESSE.Read_ADRESSE(nER.ERadnr)
            Dim xml As New System.Text.StringBuilder
            xml.AppendLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
            xml.AppendLine("<rsm:CrossIndustryInvoice xmlns:rsm=""urn:un:unece:uncefact:data:standard:CrossIndustryInvoice:100"" xmlns:ram=""urn:un:unece:uncefact:data:standard:ReusableAggregateBusinessInformationEntity:100"" xmlns:udt=""urn:un:unece:uncefact:data:standard:UnqualifiedDataType:100"">")
            xml.AppendLine("<rsm:ExchangedDocumentContext><ram:GuidelineSpecifiedDocumentContextParameter><ram:ID>urn:factur-x.eu:1p0:basicwl</ram:ID></ram:GuidelineSpecifiedDocumentContextParameter></rsm:ExchangedDocumentContext>")
            ' SecurityElement.Escape keeps characters such as & or < in an invoice number or name
            ' from breaking the XML. The date is written as eight digits: year, month, day.
            xml.AppendLine("<rsm:ExchangedDocument><ram:ID>" & Security.SecurityElement.Escape(nER.ERerechnungsnr) & "</ram:ID><ram:TypeCode>380</ram:TypeCode>" &
                           "<ram:IssueDateTime><udt:DateTimeString format=""102"">" & nER.ERdatum.ToString("yyyyMMdd") & "</udt:DateTimeString></ram:IssueDateTime></rsm:ExchangedDocument>")
            xml.AppendLine("<rsm:SupplyChainTradeTransaction><ram:ApplicableHeaderTradeAgreement>" &
                           "<ram:SellerTradeParty><ram:Name>" & Security.SecurityElement.Escape(If(lieferant Is Nothing, "", lieferant.ADsube)) & "</ram:Name></ram:SellerTradeParty>" &
                           "<ram:BuyerTradeParty><ram:Name>" & Security.SecurityElement.Escape(VELLENIA.syKonstanten.gFirma1) & "</ram:Name></ram:BuyerTradeParty>" &
                           "</ram:ApplicableHeaderTradeAgreement><ram:ApplicableHeaderTradeDelivery/>")
            ' The currency is always EUR, and the due amount equals the gross total. For example,
            ' netto 100 and ust 19 with brutto 119 write 119.00 for both the grand total and the
            ' due amount.
            xml.AppendLine("<ram:ApplicableHeaderTradeSettlement><ram:InvoiceCurrencyCode>EUR</ram:InvoiceCurrencyCode>" &
                           "<ram:SpecifiedTradeSettlementHeaderMonetarySummation>" &
                           "<ram:TaxBasisTotalAmount>" & nER.ERnetto.ToString("0.00", inv) & "</ram:TaxBasisTotalAmount>" &
                           "<ram:TaxTotalAmount currencyID=""EUR"">" & nER.ERust.ToString("0.00", inv) & "</ram:TaxTotalAmount>" &
                           "<ram:GrandTotalAmount>" & nER.ERbrutto.ToString("0.00", inv) & "</ram:GrandTotalAmount>" &
                           "<ram:DuePayableAmount>" & nER.ERbrutto.ToString("0.00", inv) & "</ram:DuePayableAmount>" &
                           "</ram:SpecifiedTradeSettlementHeaderMonetarySummation></ram:ApplicableHeaderTradeSettlement>")
            xml.AppendLine("</rsm:SupplyChainTradeTransaction></rsm:CrossIndustryInvoice>")
            ' The PDF is opened in modify mode and saved to the same path, so the embedded XML is
            ' written into the file in place.
            Dim doc As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(nPdf, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Modify)
            ' The bytes are UTF-8 to match the encoding declared in the XML header.
            doc.AddEmbeddedFile("factur-x.xml", New MemoryStream(System.Text.Encoding.UTF8.GetBytes(xml.ToString())))
            doc.Save(nPdf)
            doc.Close()
        Catch ex As Exception
            ' Errors are only logged, together with the invoice number, so the caller carries on
            ' with the next step.
            GBO.A_BO.PelvetorLog("ZUGFeRD " & nER.ERerechnungsnr & ": " & ex.Message, "FIBU")
        End Try
    End Sub
End Class
