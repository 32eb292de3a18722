Partial Public Class Er_DTL
	Inherits System.Windows.Forms.UserControl

	''' <summary>
	''' Der Freigabebeleg der Rechnung: ist er schon abgelegt, wird er geöffnet; sonst entsteht er
	''' aus der Vorlage des Projekts (Freigabedokument_temporaer) als Geschäftsfall der Rechnung,
	''' wird mit den Werten der Rechnung befüllt, an der Rechnung vermerkt und geöffnet.
	''' </summary>
	Private Sub cmdZFDOC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdZFdoc.Click
		Try
			' A nonzero store id means a document is already linked, so the click only opens that
			' file and returns, even if no stored entry is found, and never creates a second
			' document.
			If txtERstoreid.Value <> 0 Then
				Dim rST As GBO.MIVILOR = New GBO.MIVILOR().Read_MIVILOR(CLng(txtERstoreid.Value))
				If rST IsNot Nothing Then VELLENIA.syFunktionen.P_OpenFile(VELLENIA.syKonstanten.gFilePath & rST.STfilename, "VIEW")
				Exit Sub
			End If
			' The invoice must already exist in storage under contract and position, because the
			' same record is read again and updated after the document is created.
			If New GBO.ER().Read_ER(CLng(txtERwvnr.Value), CLng(txtERposnr.Value)) Is Nothing Then
				MsgBox("Die Rechnung muss zuerst gespeichert werden", MsgBoxStyle.Information, "Freigabebeleg")
				Exit Sub
			End If
			Dim xVorlage As String = Freigabedokument_temporaer(CLng(txtERprojektnr.Value), "ZF")
			' An empty template path stops the flow before any Word or database work starts.
			If xVorlage = "" Then
				MsgBox("Keine Vorlage für den Freigabebeleg vorhanden", MsgBoxStyle.Information, "Freigabebeleg")
				Exit Sub
			End If
			Me.Cursor = Cursors.WaitCursor
			Dim rGFv As New GBO.GFALL_verlinken("ER", CLng(txtERprojektnr.Value), CLng(txtERadnr.Value), 0, CLng(txtERwvnr.Value), xVorlage)
			' A business case number of 0 ends the click with no document opened and no invoice
			' field changed.
			If rGFv.aaGfnummer = 0 Then
				Me.Cursor = Cursors.Default
				Exit Sub
			End If

			WordApp = CreateObject("Word.Application")
			IstGeladen = False
			WordDoc = WordApp.Documents.Open(rGFv.aaDocument)
			Word_Textmarke("Projektnummer", CStr(txtERprojektnr.Value))
			Word_Textmarke("Projekt", rPJ.PJname)
			Word_Textmarke("Lieferant", GBO.ADRESSE.GetF_ADsube(CLng(txtERadnr.Value), False))
			Word_Textmarke("Werkvertrag", CStr(txtERwvnr.Value))
			Word_Textmarke("Rechnungsnummer", CStr(txtERerechnungsnr.Value))
			Word_Textmarke("Rechnungsdatum", Format(txtERdatum.Value, VELLENIA.syKonstanten.gDatfmt))
			' Amounts are formatted with two decimals and group separators, so 1234.5 becomes
			' 1,234.50 under an English culture.
			Word_Textmarke("Netto", Format(txtERnetto.Value, "#,##0.00"))
			Word_Textmarke("Brutto", Format(txtERbrutto.Value, "#,##0.00"))
			Word_Textmarke("Zahlbetrag", Format(txtERzahlbetrag.Value, "#,##0.00"))
			Word_Textmarke("Datum", Format(Now, VELLENIA.syKonstanten.gDatfmt))
			Word_Textmarke("Benutzer", GBO.A_BO.gUSR.USRname)
			Word_Graphik("BenutzerUnterschrift", GBO.A_BO.gUSR.USRunterschrift)
			' The document is saved before the form changes, so the file opened at the end already
			' holds the filled values.
			WordDoc.Save()
			Word_Cleanup()

			' The form and the stored invoice receive the same store id, case number and position,
			' which makes the next click take the open-only path.
			txtERstoreid.Value = rGFv.aaStoreid
			txtERgfnummer.Value = rGFv.aaGfnummer
			txtERgfnrpos.Value = rGFv.aaGfnrpos
			txtERfreidat.Value = Now
			txtERfreivon.Value = VELLENIA.syKonstanten.gWinUser
			Dim rER As GBO.ER = New GBO.ER().Read_ER(CLng(txtERwvnr.Value), CLng(txtERposnr.Value))
			If rER IsNot Nothing Then
				rER.ERstoreid = rGFv.aaStoreid
				rER.ERgfnummer = rGFv.aaGfnummer
				rER.ERgfnrpos = rGFv.aaGfnrpos
				rER.ERfreidat = Now
				rER.ERfreivon = VELLENIA.syKonstanten.gWinUser
				rER.Update_ER_GF(rER)
			End If
			Me.Cursor = Cursors.Default
			VELLENIA.syFunktionen.P_OpenFile(rGFv.aaDocument, "VIEW")
		Catch ex As Exception
			' The wait cursor is also reset here, so a failure at any step does not leave it
			' showing.
			Me.Cursor = Cursors.Default
			MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdZFDOC_Click")
		End Try
	End Sub
End Class
