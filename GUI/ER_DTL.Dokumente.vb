' Handles the document buttons of this user control: choosing the template for a release document,
' deleting or replacing a linked release document, and attaching, viewing, replacing or deleting
' the document the dialogs call Eingangsrechnung. Each link is held in three form fields (store
' id, business case number, position); the fields with suffix 2 hold the second document, and a
' non-zero store id means a document is linked. The delete and replace handlers ask for
' confirmation, delete the business case through GBO.A_BO.Geschäftsfall_löschen, zero the fields
' and write the reset back. The replace and print handlers then continue in cmdZFDOC_Click or
' cmdERdoc_Click. cmdERdoc_Click chooses between an existing ELO link, the ER-Buch dialog in
' cmdERdoc_erbuch_Click (selected by the ERmitERB field), a fresh upload, or opening the stored
' file.
Partial Public Class Er_DTL
	Inherits System.Windows.Forms.UserControl

	'externe Parameter
	#Region " Parameter "
	#End Region

	'Freigabebelege
	Private Function Freigabedokument_temporaer(ByVal nPROJEKT As Long, ByVal nDOKTYP As String) As String
		' The new instance is needed only to call Lade_CODE_POS, which returns the loaded entry or
		' Nothing.
		Dim rCP As New GBO.CODE_POS
		Dim rDVL As New GBO.DOKVL

		' For ZFSR, template code ZF2 is tried first in the project's country group (VORLAGEN_
		' plus PJland2) and then in the generic VORLAGEN group. A file recorded for the project
		' under ZF2 overrides the template text.
		If nDOKTYP = "ZFSR" Then
			'Progressbericht
			rCP = rCP.Lade_CODE_POS("VORLAGEN_" & Me.rPJ.PJland2, "ZF2")
			If rCP Is Nothing Then
				rCP = New GBO.CODE_POS
				rCP = rCP.Lade_CODE_POS("VORLAGEN", "ZF2")
			End If
			If rCP Is Nothing Then rCP = New GBO.CODE_POS
			' If Read_DOKVL_Bereich returns Nothing, the .DVLfile access throws; the exception is
			' swallowed, so the template value stays.
			Try
				Dim rDVL_file As String
				rDVL_file = rDVL.Read_DOKVL_Bereich(nPROJEKT, "ZF2").DVLfile
				If Len(rDVL_file) > 0 Then
					rCP.CTPtxt1 = rDVL_file
				End If
			Catch ex As Exception

			End Try
		End If
		' ZFGK uses the same lookup order with code ZF3.
		If nDOKTYP = "ZFGK" Then
			'Progressbericht
			rCP = rCP.Lade_CODE_POS("VORLAGEN_" & Me.rPJ.PJland2, "ZF3")
			If rCP Is Nothing Then
				rCP = New GBO.CODE_POS
				rCP = rCP.Lade_CODE_POS("VORLAGEN", "ZF3")
			End If
			If rCP Is Nothing Then rCP = New GBO.CODE_POS
			Try
				Dim rDVL_file As String
				rDVL_file = rDVL.Read_DOKVL_Bereich(nPROJEKT, "ZF3").DVLfile
				If Len(rDVL_file) > 0 Then
					rCP.CTPtxt1 = rDVL_file
				End If
			Catch ex As Exception

			End Try
		End If

		' Every other type goes straight to ZF1. ZFSR and ZFGK also fall back to ZF1 when neither
		' the template nor the project file gave text. In this branch a non-empty PJzfdokument on
		' the project wins over the template. Example: ZFSR with no ZF2 entry in either group and
		' no project file leaves CTPtxt1 empty, so this branch runs.
		If (nDOKTYP <> "ZFSR" And nDOKTYP <> "ZFGK") Or Len(rCP.CTPtxt1) = 0 Then
			rCP = rCP.Lade_CODE_POS("VORLAGEN_" & Me.rPJ.PJland2, "ZF1")
			If rCP Is Nothing Then
				rCP = New GBO.CODE_POS
				rCP = rCP.Lade_CODE_POS("VORLAGEN", "ZF1")
			End If
			If rCP Is Nothing Then rCP = New GBO.CODE_POS
			If rPJ.PJzfdokument.Length > 0 Then rCP.CTPtxt1 = rPJ.PJzfdokument
		End If

		Return rCP.CTPtxt1
	End Function
	Private Sub cmdZFdoc_ersetzen_Click(sender As Object, e As EventArgs) Handles cmdZFdoc_ersetzen.Click
		Try
			' Only an existing release needs confirmation and deletion; with store id 0 the
			' handler goes straight to creating one.
			If txtERstoreid.Value <> 0 Then
				VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehende Freigabe löschen und neu erstellen ?", "Freigabebeleg bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
				Select Case VELLENIA.syKonstanten.rC
					Case vbYes
						' The business case is deleted before the fields are zeroed because its
						' number is read from txtERgfnummer.
						GBO.A_BO.Geschäftsfall_löschen(CLng(txtERgfnummer.Value), 0)
						txtERstoreid.Value = 0
						txtERgfnummer.Value = 0
						txtERgfnrpos.Value = 0
						' Any value other than "N" clears the first release date; "2" also clears
						' the second.
						If ERPrüfenUndFreigeben <> "N" Then
							txtERfbDatum.Value = Nothing
						End If
						If ERPrüfenUndFreigeben = "2" Then
							txtERfbDatum2.Value = Nothing
						End If
						' The record is built from form values rather than read from storage, and
						' only the link fields and both dates are written, via Update_ER_GF_only.
						Dim rER As New GBO.ER With {.ERwvnr = txtERwvnr.Value, .ERposnr = txtERposnr.Value, .ERstoreid = 0, .ERgfnummer = 0, .ERgfnrpos = 0, .ERfbDatum = txtERfbDatum.Value, .ERfbDatum2 = txtERfbDatum2.Value}
						rER.Update_ER_GF_only(rER)
					Case Else
						Exit Sub
				End Select
			End If

			' Reached after a confirmed delete or when nothing was linked; a No answer exits
			' before this call.
			Call Me.cmdZFDOC_Click(sender, e)
		Catch ex As Exception
			MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdZFdoc_ersetzen")
		End Try
	End Sub
	Private Sub cmdZFdoc_löschen_Click(sender As Object, e As EventArgs) Handles cmdZFdoc_löschen.Click
		Try
			If txtERstoreid.Value <> 0 Then
				VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehende Freigabe löschen ?", "Freigabebeleg bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
				Select Case VELLENIA.syKonstanten.rC
					Case vbYes
						GBO.A_BO.Geschäftsfall_löschen(CLng(txtERgfnummer.Value), 0)
						txtERstoreid.Value = 0
						txtERgfnummer.Value = 0
						txtERgfnrpos.Value = 0
						' Unlike the replace handler, this also clears the release date and the
						' releaser, and always clears the first check date. Nothing is recreated
						' afterwards.
						txtERfreidat.Value = Nothing
						txtERfreivon.Value = Nothing
						txtERfbDatum.Value = Nothing
						If ERPrüfenUndFreigeben <> "N" Then
							txtERfbDatum2.Value = Nothing
						End If
						Dim rER As New GBO.ER
						' If the stored record is missing, only the form fields are reset.
						rER = rER.Read_ER(CLng(txtERwvnr.Value), CLng(txtERposnr.Value))
						If Not rER Is Nothing Then
							rER.ERfreidat = Nothing
							rER.ERfreivon = Nothing
							rER.ERstoreid = 0
							rER.ERgfnummer = 0
							rER.ERgfnrpos = 0
							If ERPrüfenUndFreigeben <> "N" Then
								rER.ERfbDatum2 = Nothing
							End If
							rER.ERfbDatum = Nothing
							rER.ERbuchkz = ""
							rER.Update_ER_GF(rER)
						End If
					Case Else
						Exit Sub
				End Select
			End If
		Catch ex As Exception
			MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdZFdoc_löschen")
		End Try
	End Sub
	Private Sub cmdZFdoc_printtemp_Click(sender As Object, e As EventArgs) Handles cmdZFdoc_print.Click
		Try
			If txtERstoreid.Value <> 0 Then
				' The OK/Cancel answer is not evaluated; both end the handler without creating
				' anything.
				MessageBox.Show("Freigabebeleg wurde bereits erstellt.", "Vorläufigen Freigabebeleg erstellen", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
				Exit Sub
			End If

			Call Me.cmdZFDOC_Click(sender, e)
		Catch ex As Exception
			MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdZFdoc_printtemp")
		End Try
	End Sub

	Private Function HaftbriefVorhanden(ByVal rWVB As GBO.WVERTRAG_BG, ByVal nEindat As Date, ByVal nFreidat As Date) As String

		' Returns "vorhanden" when the issue date is on or before the release date or, failing
		' that, on or before the entry date. Otherwise, or with no record, it returns "fehlt".
		Trace.WriteLine("Ein=" & nEindat & " | Frei=" & nFreidat)

		' An unset or very early date is replaced by a far-future limit, so an unset release date
		' accepts any earlier issue date as vorhanden.
		If nEindat = Nothing Or nEindat < #1/2/1900# Then nEindat = #12/30/2100#
		If nFreidat = Nothing Or nFreidat < #1/2/1900# Then nFreidat = #12/30/2100#

		If Not rWVB Is Nothing Then
			Trace.WriteLine("Ein=" & nEindat & " | Frei=" & nFreidat & " | " & rWVB.WVBdatausgestellt)
			If rWVB.WVBdatausgestellt <= nFreidat Then
				Return "vorhanden"
			Else
				If rWVB.WVBdatausgestellt <= nEindat Then
					Return "vorhanden"
				Else
					Return "fehlt"
				End If
			End If
		Else
			Return "fehlt"
		End If
	End Function

	Private Sub cmdERdoc_ersetzen_Click(sender As Object, e As EventArgs) Handles cmdERdoc_ersetzen.Click
		Try
			' Same confirm, delete and reset sequence as the release replace, but on the suffix-2
			' fields and the stored record, which also loses ERbuchkz.
			If txtERstoreid2.Value <> 0 Then
				VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Eingangsrechnung bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
				Select Case VELLENIA.syKonstanten.rC
					Case vbYes
						GBO.A_BO.Geschäftsfall_löschen(CLng(txtERgfnummer2.Value), 0)
						txtERstoreid2.Value = 0
						txtERgfnummer2.Value = 0
						txtERgfnrpos2.Value = 0
						Dim rER As New GBO.ER
						rER = rER.Read_ER(CLng(txtERwvnr.Value), CLng(txtERposnr.Value))
						If Not rER Is Nothing Then
							rER.ERstoreid2 = 0
							rER.ERgfnummer2 = 0
							rER.ERgfnrpos2 = 0
							rER.ERbuchkz = ""
							rER.Update_ER_GF(rER)
						End If
					Case Else
						Exit Sub
				End Select
			End If
			Call Me.cmdERdoc_Click(sender, e)
		Catch ex As Exception
			MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdERdoc_ersetzen")
		End Try
	End Sub
	Private Sub cmdERdoc_Click(sender As Object, e As EventArgs) Handles cmdERdoc.Click
		' ERmitERB is recomputed on every click: option PARKM8.x6 = "J" together with a positive
		' txtERprojektlfd sends unlinked documents to the ER-Buch dialog.
		If GBO.Programmoptionen.PARKM8.x6 = "J" And txtERprojektlfd.Value > 0 Then
			ERmitERB = True
		Else
			ERmitERB = False
		End If
		Dim rST As GBO.MIVILOR
		Try
			rST = New GBO.MIVILOR
			' Example: numbers 12 and 3, text "A/B Co", project 99 become
			' Eingangsrechnung_12-3_A/B Co_99, then Eingangsrechnung_12-3_A_B_Co_99 after the
			' replacements below.
			Dim nFilename As String = "Eingangsrechnung_" & txtERwvnr.Value & "-" & txtERposnr.Value & "_" & txtSUBE1.Text & "_" & txtERprojektnr.Value
			' Characters that Windows file names forbid, plus space, comma and apostrophe, are
			' replaced by underscores or brackets, or dropped.
			nFilename = nFilename.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
			nFilename = nFilename.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
			' Each Replace roughly halves a run of underscores, so five passes reduce runs of up
			' to 32 to a single one.
			nFilename = nFilename.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")
' Jump target for a link whose stored record no longer exists; the store id is zero by then, so
' the upload path runs and the loop repeats at most once.
AGAIN:
			If txtERstoreid2.Value = 0 Then
				'Dokument noch nicht zugeordnet
				'ELO ?
				Dim rER_ELO As New GBO.ER_ELO
				' An existing ELO link takes precedence; it is displayed and nothing is uploaded.
				rER_ELO = rER_ELO.Read_ER_ELO_ER(CLng(txtERwvnr.Value), CLng(txtERposnr.Value))
				If Not rER_ELO Is Nothing Then
					Call GBO.ELO.ShowELOdoc(rER_ELO.ELOid)
					Exit Sub
				End If
				'angemeldet
				If ERmitERB Then
					' With ERmitERB set, the ER-Buch dialog handles the document instead of a
					' direct upload.
					Call cmdERdoc_erbuch_Click(sender, e)
					Exit Sub
				End If
				Dim lngStoreid As Long
				' A new "ST" id is reserved before loading. If Datei_laden returns False, the form
				' is left unchanged.
				lngStoreid = GBO.A_BO.GetNewRecordID("ST")
				If GBO.A_BO.Datei_laden(CLng(txtERprojektnr.Value), "ER", lngStoreid, "", nFilename, "") Then
					' Linking the stored file creates the business case whose number and position
					' fill the suffix-2 fields.
					Dim rGFALL_verlinken_ER As New GBO.GFALL_verlinken_ER("ER", txtERprojektnr.Value, txtERadnr.Value, txtERwvnr.Value, txtERposnr.Value, lngStoreid, "", txtERerechnungsnr.Text)
					txtERgfnummer2.Value = rGFALL_verlinken_ER.aaGfnummer
					txtERgfnrpos2.Value = rGFALL_verlinken_ER.aaGfnrpos
					txtERstoreid2.Value = lngStoreid
					'Nutzung der Funktion im Dialog "EinkaufsRechnungsListe
					If Me.Tag = "UPD" Then
						' With Tag "UPD" the link is saved to the stored record at once, rather
						' than left in the form only.
						Dim rER As New GBO.ER
						rER = rER.Read_ER(CLng(txtERwvnr.Value), CLng(txtERposnr.Value))
						If Not rER Is Nothing Then
							rER.ERstoreid2 = lngStoreid
							rER.ERgfnummer2 = rGFALL_verlinken_ER.aaGfnummer
							rER.ERgfnrpos2 = rGFALL_verlinken_ER.aaGfnrpos
							rER.ERbuchkz = ""
							rER.Update_ER_GF(rER)
						End If
					End If
					cmdExit.Enabled = False
				End If
			Else
				'ansehen / ersetzen
				rST = rST.Read_MIVILOR(txtERstoreid2.Value)
				If Not rST Is Nothing Then
					Call VELLENIA.syFunktionen.P_OpenFile(VELLENIA.syKonstanten.gFilePath & rST.STfilename, "VIEW")
				Else
					'alten Geschäftsfall löschen
					txtERstoreid2.Value = 0
					txtERgfnummer2.Value = 0
					txtERgfnrpos2.Value = 0
					GoTo AGAIN
				End If
			End If
		Catch ex As Exception
			MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdERdoc_click")
		End Try
	End Sub
	Private Sub cmdERdoc_delete_Click(sender As Object, e As EventArgs) Handles cmdERdoc_delete.Click
		Try
			' Same reset as cmdERdoc_ersetzen_Click, without creating a new document afterwards.
			If txtERstoreid2.Value <> 0 Then
				VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Eingangsrechnung bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
				Select Case VELLENIA.syKonstanten.rC
					Case vbYes
						GBO.A_BO.Geschäftsfall_löschen(CLng(txtERgfnummer2.Value), 0)
						txtERstoreid2.Value = 0
						txtERgfnummer2.Value = 0
						txtERgfnrpos2.Value = 0
						Dim rER As New GBO.ER
						rER = rER.Read_ER(CLng(txtERwvnr.Value), CLng(txtERposnr.Value))
						If Not rER Is Nothing Then
							rER.ERstoreid2 = 0
							rER.ERgfnummer2 = 0
							rER.ERgfnrpos2 = 0
							rER.ERbuchkz = ""
							rER.Update_ER_GF(rER)
						End If
					Case Else
						Exit Sub
				End Select
			End If
		Catch ex As Exception
			MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdERdoc_delete")
		End Try
	End Sub
	Private Sub cmdERdoc_erbuch_Click(sender As Object, e As EventArgs) Handles cmdERdoc_erbuch.Click
		Dim rOF As New OpenFileDialog
		Dim rER_BUCH As New GBO.ER_BUCH
		' Looks up the ER-Buch entry by the barcode in txtERprojektlfd together with both numbers,
		' then by the barcode alone; with neither found, it stops with a message.
		rER_BUCH = rER_BUCH.Read_ER_BUCH_Barcode(CLng(txtERprojektlfd.Value), CLng(txtERwvnr.Value), CLng(txtERposnr.Value))
		If rER_BUCH Is Nothing Then
			'filter only
			rER_BUCH = New GBO.ER_BUCH
			rER_BUCH = rER_BUCH.Read_ER_BUCH_Barcode(CLng(txtERprojektlfd.Value))
			If rER_BUCH Is Nothing Then
				MessageBox.Show("Barcode nicht in ER-Buch gefunden", "Dokument laden", MessageBoxButtons.OK)
				Exit Sub
			End If
		End If
		' Yes takes the entry's file, No lets the user pick a PDF, and Cancel ends. The chosen
		' path is kept in the ERBimportfile field.
		VELLENIA.syKonstanten.rC = MessageBox.Show("Beleg aus ER-Buch importieren:" & vbCrLf & "JA" & vbTab & "= Beleg aus ER-Buch übernehmen" & vbCrLf & "NEIN" & vbTab & "= neuen Beleg in ER-Buch importieren", "Dokument laden", MessageBoxButtons.YesNoCancel)
		Select Case VELLENIA.syKonstanten.rC
			Case CStr(vbYes)
				' Beleg aus ER-Buch übernehmen
				ERBimportfile = rER_BUCH.ERBfile
			Case CStr(vbNo)
				' neuen Beleg in ER-Buch importieren
				rOF.Filter = "PDF|*.pdf"
				rOF.Title = "Bitte Datei auswählen"
				rOF.Multiselect = False
				Dim rDR As DialogResult = rOF.ShowDialog
				If rDR = System.Windows.Forms.DialogResult.OK And rOF.FileName <> "" Then
					ERBimportfile = rOF.FileName
					' The extension is checked again after the dialog, case-insensitively.
					If Not ERBimportfile.ToLower.EndsWith(".pdf") Then
						MessageBox.Show("Nur PDF-Dokumente sind unterstützt", "Dokument laden", MessageBoxButtons.OK)
						Exit Sub
					End If
				Else
					Exit Sub
				End If
			Case CStr(vbCancel)
				Exit Sub
		End Select
	End Sub
	Private Sub ERBimport(ByVal nBarcode As Long, ByVal nFile As String)
		Dim C_ER_BUCH As GBO.ER_BUCH
		Dim rER_BUCH_liste As New GBO.ER_BUCHListe

		' The barcode is a Long, so it is inserted into the WHERE clause as a plain number.
		rER_BUCH_liste.Load_ER_BUCH_Liste("", "WHERE ERBbarcode = " & nBarcode)

		' Entries are fetched by 1-based index up to Count_ER_BUCH.
		For ierb As Long = 1 To rER_BUCH_liste.Count_ER_BUCH
			C_ER_BUCH = rER_BUCH_liste.Get_ER_BUCH(ierb)
			With C_ER_BUCH
				'vorhandenen Beleg löschen = Duplikat
				Try
					' An entry's old file is deleted unless the status is "0" or it is the very
					' file being imported. Delete errors are ignored so that the copy still runs.
					If .ERBstatus <> "0" And nFile.ToLower <> .ERBfile.ToLower Then
						' nur löschen, wenn nicht in status 0
						VELLENIA.syFunktionen.FileDelete(.ERBfile)
					End If
				Catch
				End Try
				' The copy overwrites the target and is skipped when source and target are the
				' same path, compared ignoring case.
				If nFile.ToLower <> .ERBfile.ToLower Then FileIO.FileSystem.CopyFile(nFile, .ERBfile, True)

				'Datum in Bemerkungen
				If Len(.ERBbemerkungen) = 0 Then
					' The first timestamp starts the remarks; later ones are added on a new line.
					.ERBbemerkungen = Now.ToShortDateString & " | " & Now.ToShortTimeString
				Else
					.ERBbemerkungen = .ERBbemerkungen & vbCrLf & Now.ToShortDateString & " | " & Now.ToShortTimeString
				End If
				'Dokumenttyp
				Select Case .ERBstatus
					'für ER buchen
					Case "0", "1", "2"
						'ER-Zuordnung
						If .ERBmandant = "" And .ERBposnr <> 0 Then
							'Eingangsrechnung
							If GBO.A_BO.ERB_ER_zuordnen(C_ER_BUCH) Then
								' The remark is chosen from the status before it is set to 2. So
								' "1" records a first assignment, "2" a repeat, and "0" gets no
								' extra text.
								If .ERBstatus = "1" Then .ERBbemerkungen = .ERBbemerkungen & " - Import - mit ER-Zuordnung"
								If .ERBstatus = "2" Then .ERBbemerkungen = .ERBbemerkungen & " - Import - Wiederholung"
								.ERBstatus = "2"
							Else
								' On failure the status stays unchanged, so the entry is tried
								' again on the next import.
								.ERBbemerkungen = .ERBbemerkungen & " - Fehler beim Pelvetor-Upload"
							End If
						End If

						'FiBu-Zuordnung
						If .ERBmandant <> "" And .ERBposnr = 0 Then
							'ganzer ERB
							If GBO.A_BO.ERB_FIBU_zuordnen(C_ER_BUCH) Then
								' An entry with a mandant and no position is assigned as a whole,
								' following the same status rules as above.
								If .ERBstatus = "1" Then .ERBbemerkungen = .ERBbemerkungen & " - Import - ER für FIBU freigegeben"
								If .ERBstatus = "2" Then .ERBbemerkungen = .ERBbemerkungen & " - Import - Wiederholung"
								.ERBstatus = "2"
							Else
								.ERBbemerkungen = .ERBbemerkungen & " - Fehler beim Pelvetor-Upload"
							End If
						End If

						' Saved for statuses 0 to 2 even after a failed assignment. Other
						' statuses, including "-1", get the copied file, but their new remark is
						' not written back.
						.Update_ER_BUCH(C_ER_BUCH)

					Case "-1" 'abgelehnt
				End Select

			End With

		Next
	End Sub

	Private Sub cmdERdoc_DragEnter(sender As Object, e As DragEventArgs) Handles cmdERdoc.DragEnter
		' Drops are refused while txtERfbUser2 is disabled.
		If Me.txtERfbUser2.Enabled = False Then
			e.Effect = DragDropEffects.None
		Else
			If e.Data.GetDataPresent(DataFormats.FileDrop) Then
				e.Effect = DragDropEffects.Copy
			ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
				e.Effect = DragDropEffects.Copy
			ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
				e.Effect = DragDropEffects.Copy
			Else
				e.Effect = DragDropEffects.None
			End If
		End If
	End Sub

End Class
