' Manages the detail view of a rental contract (Mietvertrag) beyond plain data binding. Selecting
' the deposit type (Kaution) changes which input fields are shown, and entering a term computes
' the end date. Three buttons clear three groups of fields. Public update handlers refresh unit
' addresses and audit fields from other views. A context menu edits the MVINDEX code table.
' Dropping a file on cmdVertragEdit stores it as the contract document through New_Record;
' dragging from that button exports the stored file. Bookmark helpers fill a Word document held in
' WordApp and WordDoc.
Imports Infragistics.Win.UltraWinEditors
Imports GBO

Partial Public Class Mvertrag_DTL
	Inherits UserControl

#Region "zusätzliche Feldverarbeitung nach Load"

	''' <summary>
	''' Each deposit type shows its own set of extra fields and sets the label text to match. Types
	''' 7 and 8 behave the same, and types 0 and 9 hide all three fields. A value not listed here
	''' leaves the current layout unchanged.
	''' </summary>
	Private Sub txtMVKkautionart_ValueChanged(sender As Object, e As EventArgs) Handles txtMVKkautionart.ValueChanged

		Select Case txtMVKkautionart.SelectedItem.DataValue
			Case "0"
				Me.lblMVKkaution.Text = "Kaution"
				Me.txtMVKkautionlfz.Visible = False
				Me.txtMVKanderkonto.Visible = False
				Me.txtMVKkautionBei.Visible = False
			Case "1", "2"
				Me.lblMVKkaution.Text = "Kaution / bei"
				Me.txtMVKkautionlfz.Visible = False
				Me.txtMVKanderkonto.Visible = False
				Me.txtMVKkautionBei.Visible = True
			Case "5", "6"
				Me.lblMVKkaution.Text = "Kaution / Laufzeit / bei"
				Me.txtMVKkautionlfz.Visible = True
				Me.txtMVKanderkonto.Visible = False
				Me.txtMVKkautionBei.Visible = True
			Case "7"
				Me.lblMVKkaution.Text = "Kaution / Konto"
				Me.txtMVKkautionlfz.Visible = False
				Me.txtMVKanderkonto.Visible = True
				Me.txtMVKkautionBei.Visible = False
			Case "8"
				Me.lblMVKkaution.Text = "Kaution / Konto"
				Me.txtMVKkautionlfz.Visible = False
				Me.txtMVKanderkonto.Visible = True
				Me.txtMVKkautionBei.Visible = False
			Case "9"
				Me.lblMVKkaution.Text = "Kaution"
				Me.txtMVKkautionlfz.Visible = False
				Me.txtMVKanderkonto.Visible = False
				Me.txtMVKkautionBei.Visible = False
		End Select

	End Sub

	Private Sub txtMVKlaufzeit_ValueChanged(sender As Object, e As EventArgs) Handles txtMVKlaufzeit.ValueChanged

		' Runs only while LoadData is set and a start date later than the 1901 cutoff exists.
		' Because it uses And, every condition is evaluated. For example, a start on 1 March with
		' a term of 5 gives the last day of February five years later.
		If LoadData And txtMVKlaufzeit.Value > 0 And txtMVKbeginn.Value > New Date(1901, 1, 1) Then

			Dim xTmpDate As Date
			xTmpDate = DateAdd(DateInterval.Year, txtMVKlaufzeit.Value, txtMVKbeginn.Value)
			xTmpDate = DateAdd(DateInterval.Day, -1, xTmpDate)
			txtMVKende.Value = xTmpDate

		End If

	End Sub

	''' <summary>
	''' Each of the three delete buttons clears one numbered field group: the two numeric fields go
	''' to 0 and the others to Nothing.
	''' </summary>
	Private Sub cmdDel1_Click(sender As Object, e As EventArgs) Handles cmdDel1.Click
		Me.txtMVKmm1b.Value = 0
		Me.txtMVKmm1p.Value = 0
		Me.txtMVKmm1vd.Value = Nothing
		Me.txtMVKmm1bd.Value = Nothing
		Me.txtMVKmm1k.Value = Nothing
	End Sub

	Private Sub cmdDel2_Click(sender As Object, e As EventArgs) Handles cmdDel2.Click
		Me.txtMVKmm2b.Value = 0
		Me.txtMVKmm2p.Value = 0
		Me.txtMVKmm2vd.Value = Nothing
		Me.txtMVKmm2bd.Value = Nothing
		Me.txtMVKmm2k.Value = Nothing
	End Sub

	Private Sub cmdDel3_Click(sender As Object, e As EventArgs) Handles cmdDel3.Click
		Me.txtMVKmm3b.Value = 0
		Me.txtMVKmm3p.Value = 0
		Me.txtMVKmm3vd.Value = Nothing
		Me.txtMVKmm3bd.Value = Nothing
		Me.txtMVKmm3k.Value = Nothing
	End Sub

#End Region

#Region "Update-Handler"

	Public Sub Anlagen_Update(sender As Object, e As EventArgs)

		' The cast throws if the caller passes event args of any other type.
		Dim args As Dokument_Anhänge_Args = CType(e, Dokument_Anhänge_Args)

		Dim sCount As Long = args.MIVILOR_Count_Get

	End Sub

	Public Sub Einheiten_Update(sender As Object, e As EventArgs)

		' Here sender carries the unit key as a String. The addresses are copied only where the
		' record has a nonzero address number, so an address of 0 leaves the current field values
		' in place.
		If sender IsNot Nothing Then

			Dim aTOPS As New TOPS
			aTOPS = aTOPS.Read_TOPS(rPJ.PJprojektnr, CType(sender, String), "")

			If aTOPS.TOPvkadnr <> 0 Then
				txtMVKadnr3.Value = aTOPS.TOPvkadnr
				txtSUBE3.Text = aTOPS._ADsube1
			End If

			If aTOPS.TOPvkadnr2 <> 0 Then
				txtMVKadnr4.Value = aTOPS.TOPvkadnr2
				txtSUBE4.Text = aTOPS._ADsube2
			End If

			' TopChanged records that unit data was applied.
			TopChanged = True

		End If

		' Exit and the form's control box are disabled even when sender is Nothing, so the user
		' cannot leave the dialog the normal way.
		Me.cmdExit.Enabled = False
		Me.ParentForm.ControlBox = False

	End Sub

	Public Sub Indexierung_Update(sender As Object, e As EventArgs)

		Dim aMvertrag As New GBO.MVERTRAG

		Dim args As MVERTRAG_Args = CType(e, MVERTRAG_Args)
		' The contract is read again by its number so that the audit fields show the stored values
		' rather than those in the passed object.
		aMvertrag = aMvertrag.Read_MVERTRAG(args.MVERTRAG_Get.MVKvertragsnr)

		If aMvertrag IsNot Nothing Then

			' A date at or before the 1900 cutoff counts as empty and leaves the text box
			' unchanged, but the user names are always copied.
			If aMvertrag.MVKaeda > New Date(1900, 1, 1) Then
				txtMVKaeda.Text = aMvertrag.MVKaeda
			End If
			txtMVKaeuser.Text = aMvertrag.MVKaeuser

			If aMvertrag.MVKerda > New Date(1900, 1, 1) Then
				txtMVKerda.Text = aMvertrag.MVKerda
			End If
			txtMVKeruser.Text = aMvertrag.MVKeruser

		End If

	End Sub

#End Region

#Region "Kontext-Menü (Code bearbeiten)"

	Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup

		Dim xWin As New FormWindow
		Dim xCodeView As New Code_pos_LST_CTPcodename

		Dim xTabelle As String
		Dim xCodeField As String
		Dim xCodeValue As String

		' Only txtMVKvpi has a code table here, and any other focused control ends the popup at
		' once. The current value is captured so it can be restored after the list is reloaded.
		Select Case True

			Case Me.ActiveControl.Name = "txtMVKvpi"

				xTabelle = "MVINDEX"
				xCodeValue = CType(txtMVKvpi.Value, String)

			Case Else

				Exit Sub

		End Select

		xCodeView.Code_pos_LST_CTPcodename_show(xTabelle)
		xCodeView.Dock = DockStyle.Fill
		VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
		VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
		' CalcWindowPos runs between setting and reading the mouse globals, so any change it makes
		' to them decides where the dialog opens.
		VELLENIA.syFunktionen.CalcWindowPos()

		With xWin
			.StartPosition = FormStartPosition.Manual
			.Top = VELLENIA.syKonstanten.gMousePosY
			.Left = VELLENIA.syKonstanten.gMousePosX
			.Controls.Add(xCodeView)
			.Height = 488
			.Width = 384
			.Text = "   Codetabelle verwalten - " & xTabelle
			.ShowDialog()
			.Dispose()
		End With

		' The cached code table is refreshed before the combo's data source is reloaded, so the
		' list reflects any edits made in the dialog.
		GBO.A_BO.RefreshCodetabelle(xTabelle)

		Select Case Me.ActiveControl.Name

			Case "txtMVKvpi"

				txtMVKvpi.DataSource = GBO.A_BO.LadeCodetabelle("MVINDEX", "A")
				txtMVKvpi.Value = xCodeValue

		End Select

	End Sub

#End Region

#Region "Datei-Handling"

	Private Sub cmdVertragEdit_DragEnter(sender As Object, e As DragEventArgs) Handles cmdVertragEdit.DragEnter

		' A copy effect is offered for normal file drops and for shell drops that provide a
		' FileGroupDescriptor.
		If e.Data.GetDataPresent(DataFormats.FileDrop) Then
			e.Effect = DragDropEffects.Copy

		ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
			e.Effect = DragDropEffects.Copy

		ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
			e.Effect = DragDropEffects.Copy

		Else
			e.Effect = DragDropEffects.None

		End If

	End Sub

	Private Sub cmdVertragEdit_DragDrop(sender As Object, e As DragEventArgs) Handles cmdVertragEdit.DragDrop

		Dim strArr() As String = Nothing
		Dim nFile As String

		Try
			If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then

				strArr = CType(e.Data.GetData(DataFormats.FileDrop), String())

				' Files are stored one by one. Processing stops at the first file that New_Record
				' rejects. After the first file is linked, each later file reaches the replace
				' prompt.
				For Each nFile In strArr
					If Not New_Record(nFile) Then Exit For
				Next

			ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then

				Dim streamDescriptor As IO.Stream = DirectCast(e.Data.GetData("FileGroupDescriptor"), IO.Stream)
				Dim fileGroupDescriptor(511) As Byte
				streamDescriptor.Read(fileGroupDescriptor, 0, 512)

				Dim fileName As New Text.StringBuilder("")
				' The name is read one byte per character, starting at offset 76 of the descriptor
				' and ending at the first zero byte.
				Dim i As Integer = 76

				Do While Not fileGroupDescriptor(i) = 0
					fileName.Append(Convert.ToChar(fileGroupDescriptor(i)))
					i = i + 1
				Loop
				streamDescriptor.Close()

				' Only the name part is kept, and it is written to the temp folder under the user
				' application path.
				nFile = VELLENIA.syKonstanten.gUserApplPath & "\temp\" & IO.Path.GetFileName(fileName.ToString)

				Dim memoryStreamContents As IO.MemoryStream = DirectCast(e.Data.GetData("FileContents", True), IO.MemoryStream)
				If Not (memoryStreamContents Is Nothing) Then

					Dim fileBytes(CInt(memoryStreamContents.Length() - 1)) As Byte
					memoryStreamContents.Position = 0
					memoryStreamContents.Read(fileBytes, 0, CInt(memoryStreamContents.Length))

					Dim outFile As New IO.FileStream(nFile, IO.FileMode.Create)
					outFile.Write(fileBytes, 0, fileBytes.Length)
					outFile.Close()

				End If

				Dim FTEMP As New IO.FileInfo(nFile)

				If FTEMP.Exists Then

					' The temp file is deleted only after New_Record succeeds. If New_Record
					' fails, the method exits and the file is kept.
					If Not New_Record(nFile) Then Exit Sub
					FTEMP.Delete()

				Else
					MsgBox("Fehler beim Erstellen der temp. Datei", MsgBoxStyle.OkOnly, "DragDrop")
				End If

			End If

		Catch ex As Exception
			MsgBox("Fehler beim Erstellen der temp. Datei: " & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
			Exit Sub
		End Try

	End Sub

	Private Function New_Record(nFile As String) As Boolean

		Dim aMIVILOR As New GBO.MIVILOR
		Dim xstoreID As Long
		' The target name is built from the contract number, SUBE1 and the project number, and
		' then cleaned. For example, contract 12 with SUBE1 "A/B 3" and project 7 becomes
		' Mietvertrag_12_A_B_3_7. The chained "__" replacements shorten runs of underscores.
		Dim xFileName As String = "Mietvertrag_" & txtMVKvertragsnr.Value & "_" & txtSUBE1.Text & "_" & txtMVKprojektnr.Value

		xFileName = xFileName.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
		xFileName = xFileName.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
		xFileName = xFileName.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")

		' A zero MVKgfnummer means no document is linked yet. In that case the code gets a new
		' storage ID, loads the file, creates the link and then saves the link numbers to the
		' contract.
		If mRec.MVKgfnummer = 0 Then

			xstoreID = A_BO.GetNewRecordID("ST")

			If Not A_BO.Datei_laden(CType(txtMVKprojektnr.Value, Long), "MV", xstoreID, "", xFileName, nFile) Then Return False

			Dim aGFALL_fremd As GFALL_verlinken_MV_ext
			aGFALL_fremd = New GFALL_verlinken_MV_ext("WV",
														CType(txtMVKprojektnr.Value, Long),
														CType(txtMVKadnr.Value, Long),
														CType(txtMVKvertragsnr.Value, Long),
														0,
														xstoreID)

			' A zero link number counts as failure, and nothing is written back to the contract.
			If aGFALL_fremd.aaGfnummer = 0 Then Return False

			txtMVKgfnummer.Value = aGFALL_fremd.aaGfnummer
			txtMVKgfnrpos.Value = aGFALL_fremd.aaGfnrpos

			cmdExit.Enabled = False

			'Speichern!!!
			mRec.MVKgfnummer = txtMVKgfnummer.Value
			mRec.MVKgfnrpos = txtMVKgfnrpos.Value

			mRec.Update_MVERTRAG_GF(mRec)

			Return True

		Else

			' When a document already exists, it is replaced only after the user answers Yes. The
			' existing storage ID is reused, and only the file type on the link record is updated.
			VELLENIA.syKonstanten.rC = CType(MessageBox.Show("Bestehendes Dokument ersetzen?", "Mietvertrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1), String)

			If VELLENIA.syKonstanten.rC = System.Windows.Forms.DialogResult.Yes Then

				Dim aGFALL As New GFALL
				aGFALL = aGFALL.Read_GFALL(mRec.MVKgfnummer)

				If A_BO.Datei_laden(CType(txtMVKprojektnr.Value, Long), "MV", aGFALL.GFAstoreid, "", "", nFile) Then

					Dim aMivilorNeu As New GBO.MIVILOR
					aMivilorNeu = aMivilorNeu.Read_MIVILOR(aGFALL.GFAstoreid)

					aGFALL.GFgfnummer = mRec.MVKgfnummer
					aGFALL.GFfiletype = aMivilorNeu.STfiletype

					aGFALL.Update_GFALL_GFfiletype(aGFALL)

					Return True

				Else

					Return False

				End If

			Else

				Return False

			End If

		End If

	End Function

	Private Sub cmdVertragEdit_MouseDown(sender As Object, e As MouseEventArgs) Handles cmdVertragEdit.MouseDown
		' The mouse-down event is kept so that MouseMove starts a drag only when the left button
		' was also pressed on this button.
		PrevMouse = e
	End Sub

	Private Sub cmdVertragEdit_MouseMove(sender As Object, e As MouseEventArgs) Handles cmdVertragEdit.MouseMove

		If PrevMouse.Button = MouseButtons.Left AndAlso e.Button = MouseButtons.Left Then

			Dim aGFALL As New GFALL
			Dim aMIVILOR As New GBO.MIVILOR
			Dim aDragdrop As New DataObject
			Dim arFiles As New ArrayList

			If mRec Is Nothing Then Exit Sub
			If mRec.MVKgfnummer = 0 Then Exit Sub

			aGFALL = aGFALL.Read_GFALL(mRec.MVKgfnummer)
			aMIVILOR = aMIVILOR.Read_MIVILOR(aGFALL.GFAstoreid)

			If aMIVILOR Is Nothing Then Exit Sub

			' Not binds looser than =, so this test passes only when the stored file exists. Only
			' then is its path added for dragging.
			If Not VELLENIA.syFunktionen.FileExists(VELLENIA.syKonstanten.gFilePath & aMIVILOR.STfilename) = False Then
				OutDrag = True
				arFiles.Add(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & aMIVILOR.STfilename))
			End If

			If OutDrag Then

				aDragdrop.SetData(DataFormats.FileDrop, CType(arFiles.ToArray(GetType(String)), String()))
				' DoDragDrop blocks until the drag ends, and OutDrag is then reset for the next
				' drag.
				cmdVertragEdit.DoDragDrop(aDragdrop, DragDropEffects.Copy)
				OutDrag = False

			End If

		End If

	End Sub

#End Region

#Region "Word-Textmarken"

	Private Sub Word_Textmarke(nBookmark As String, nText As String)

		Try
			If WordDoc.Bookmarks.Exists(nBookmark) Then
				' A failed Select is ignored so that the text can still be replaced below.
				Try
					WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
				Catch
				End Try
			End If

			If WordDoc.Bookmarks.Exists(nBookmark) Then
				Dim xRange As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
				xRange.Text = nText
				' Assigning Range.Text replaces the bookmark's content and removes the bookmark,
				' so it is added again over the new text. This lets the same bookmark be filled
				' again.
				WordApp.ActiveDocument.Bookmarks.Add(nBookmark, xRange)
			End If

		Catch ex As Exception
			MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
		End Try

	End Sub

	Private Sub Word_Baustein(nBookmark As String, nFile As String)

		Try
			' An empty path is skipped. Otherwise the file's content is inserted at the bookmark,
			' with ConfirmConversions set to False so Word does not ask about conversion.
			If nFile <> "" Then

				If WordDoc.Bookmarks.Exists(nBookmark) Then
					Dim xRange As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
					xRange.InsertFile(nFile, , False)
				End If

			End If

		Catch ex As Exception
			MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
		End Try

	End Sub

#End Region

End Class
