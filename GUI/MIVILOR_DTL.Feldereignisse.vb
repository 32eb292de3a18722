' Handles field events of the MIVILOR_DTL document detail control and adds two helper classes.
' Choosing a document class shows or hides the cloud checkbox and the release button, based on
' flag characters in the class's code text. The file field can be filled by the editor button, by
' F4, or by dropping a file or a virtual file on the first tab; each of these derives an empty
' title from the file name. The code-table popup lets the user edit the class list and then
' rebinds the combo. CreateXmlForCloud writes old and new record values to a .ccl file in a sync
' folder, and Mivilor_DTL_show hosts the control in a modal window and hands back its result
' fields.
Imports System.IO
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Vintasoft.Imaging.Pdf
Imports Vintasoft.Imaging
Imports System.Text


Partial Public Class MIVILOR_DTL
	Inherits System.Windows.Forms.UserControl

	Private Sub txtSTklasse_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtSTklasse.ValueChanged
		If txtSTklasse.SelectedItem Is Nothing Then Exit Sub
		' The code text is fetched three times. Its first character controls the release button
		' and its second the cloud option, so texts shorter than three characters leave both
		' controls as they are. Example: "NJx" shows the cloud checkbox and hides cmdDocFreigabe.
		If Len(GBO.A_BO.LadeCodebezeichnung_2("DOKUMENTKLASSE", txtSTklasse.SelectedItem.DataValue, "A")) < 3 Then Exit Sub

		If GBO.A_BO.LadeCodebezeichnung_2("DOKUMENTKLASSE", txtSTklasse.SelectedItem.DataValue, "A").Substring(1, 1) = "J" Then
			lblChkSTcloud.Visible = True
			ChkSTcloud.Visible = True
		Else
			lblChkSTcloud.Visible = False
			ChkSTcloud.Visible = False
			' Hiding the cloud option also clears it, so a class without cloud support can't keep
			' a checked value from an earlier class.
			ChkSTcloud.Checked = False
		End If
		If GBO.A_BO.LadeCodebezeichnung_2("DOKUMENTKLASSE", txtSTklasse.SelectedItem.DataValue, "A").Substring(0, 1) = "J" Then
			cmdDocFreigabe.Visible = True
		Else
			cmdDocFreigabe.Visible = False
		End If

	End Sub

	''' <summary>
	''' F4 in the original-file field acts like its editor button, and the key is still passed to
	''' the base class afterwards, so normal key handling continues.
	''' </summary>
	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
		If keyData = Keys.F4 Then
			If TxtSTfileorig.Focused Then
				Call TxtSTfileorig_EditorButtonClick("", Nothing)
			End If
		End If
		Return MyBase.ProcessCmdKey(msg, keyData)
	End Function


	Private Sub TxtSTfileorig_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtSTfileorig.EditorButtonClick
		OpenFileDialog.ShowDialog()
		If OpenFileDialog.FileName <> "" Then
			TxtSTfileorig.Text = OpenFileDialog.FileName
			If Len(TxtSTtitel.Text) = 0 Then
				' The title is derived only when empty: the text after the last backslash, minus
				' the last extension. Example: for C:\docs\report.v1.pdf, LastIndexOf("\") is 7,
				' so Mid from position 9 yields report.v1.pdf, and cutting at the last dot (index
				' 9) leaves report.v1. A path without a backslash keeps its whole name.
				TxtSTtitel.Text = Mid(TxtSTfileorig.Text, TxtSTfileorig.Text.LastIndexOf("\") + 2)
				If TxtSTtitel.Text.LastIndexOf(".") >= 0 Then TxtSTtitel.Text = Mid(TxtSTtitel.Text, 1, TxtSTtitel.Text.LastIndexOf("."))
			End If
		End If

	End Sub
	''' <summary>
	''' Selecting the whole content on focus lets typing replace the old value; the same pattern
	''' follows for the other text fields.
	''' </summary>
	Private Sub txtSTdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSTdatum.GotFocus
		TxtSTdatum.SelectAll()
	End Sub

	Private Sub txtSTstoreid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSTstoreid.GotFocus
		TxtSTstoreid.SelectAll()
	End Sub
	Private Sub txtSThnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSThnr.GotFocus
		TxtSThnr.SelectAll()
	End Sub
	Private Sub txtSTfilesize_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSTfilesize.GotFocus
		TxtSTfilesize.SelectAll()
	End Sub
	Private Sub txtSTrevision_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSTrevision.GotFocus
		TxtSTrevision.SelectAll()
	End Sub


	''' <summary>
	''' Drops are accepted only while the control is in NEU mode; in any other mode the cursor shows
	''' no drop effect.
	''' </summary>
	Private Sub TabPage1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabPage1.DragEnter
		If Me.Tag = "NEU" Then
			e.Effect = DragDropEffects.Copy
		Else
			e.Effect = DragDropEffects.None
		End If
	End Sub


	Private Sub TabPage1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabPage1.DragDrop

		Dim holdNameArray() As String = Nothing
		Dim i As Long

		Try
			' For ordinary file drops only the first path is used; further dropped files are
			' counted but ignored.
			If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
				holdNameArray = e.Data.GetData(DataFormats.FileDrop)
				For Each holdName As String In holdNameArray
					i = i + 1
					If i = 1 Then TxtSTfileorig.Value = holdName
				Next
				If Len(TxtSTtitel.Text) = 0 Then
					TxtSTtitel.Text = Mid(TxtSTfileorig.Text, TxtSTfileorig.Text.LastIndexOf("\") + 2)
					If TxtSTtitel.Text.LastIndexOf(".") >= 0 Then TxtSTtitel.Text = Mid(TxtSTtitel.Text, 1, TxtSTtitel.Text.LastIndexOf("."))
				End If

			ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
				' Drags of virtual files deliver a descriptor stream instead of paths. The first
				' 512 bytes are read, and the name is collected from byte 76 onward, one character
				' per byte, up to the first zero byte.
				Dim memStream As IO.Stream = DirectCast(e.Data.GetData("FileGroupDescriptor"), IO.Stream)
				Dim fileGroupDescriptor As Byte() = New Byte(512 - 1) {}
				memStream.Read(fileGroupDescriptor, 0, 512)
				Dim fileName As New System.Text.StringBuilder("")
				Dim i1 As Integer = 76
				Do While fileGroupDescriptor(i1) <> 0
					fileName.Append(Convert.ToChar(fileGroupDescriptor(i1)))
					i1 = i1 + 1
				Loop
				memStream.Close()
				Dim tempDir As String = VELLENIA.syKonstanten.gUserApplPath & "\temp"
				' Only the file-name part is kept. The name is rejected if it is empty or only
				' dots and spaces, or if its resolved directory is not exactly the temp folder, so
				' the written file lands directly in gUserApplPath\temp.
				Dim tempName As String = Path.GetFileName(fileName.ToString())
				Dim tempPath As String = tempDir & "\" & tempName
				If tempName.Trim("."c, " "c) = "" OrElse
				   Not String.Equals(Path.GetDirectoryName(Path.GetFullPath(tempPath)), Path.GetFullPath(tempDir).TrimEnd("\"c), StringComparison.OrdinalIgnoreCase) Then
					MsgBox("Fehler beim Erstellen der temp. Datei", vbOKOnly, "DragDrop")
					Exit Sub
				End If
				' The content comes from the FileContents format as one memory stream;
				' FileMode.Create overwrites any earlier temp file of the same name.
				Dim memStream1 As MemoryStream = DirectCast(e.Data.GetData("FileContents", True), MemoryStream)
				Dim fileBytes As Byte() = New Byte(memStream1.Length - 1) {}
				memStream1.Position = 0
				memStream1.Read(fileBytes, 0, memStream1.Length)
				Dim fs As New FileStream(tempPath, FileMode.Create)
				fs.Write(fileBytes, 0, fileBytes.Length)
				fs.Close()

				' The file field is filled only once the temp file is found on disk; the title
				' then follows the same rule as for normal files.
				Dim fi As IO.FileInfo = New IO.FileInfo(tempPath)
				If fi.Exists Then
					TxtSTfileorig.Value = tempPath
					If Len(TxtSTtitel.Text) = 0 Then
						TxtSTtitel.Text = Mid(TxtSTfileorig.Text, TxtSTfileorig.Text.LastIndexOf("\") + 2)
						If TxtSTtitel.Text.LastIndexOf(".") >= 0 Then TxtSTtitel.Text = Mid(TxtSTtitel.Text, 1, TxtSTtitel.Text.LastIndexOf("."))
					End If
				Else
					MsgBox("Fehler beim Erstellen der temp. Datei", vbOKOnly, "DragDrop")
				End If
			End If

		Catch ex As Exception
			' Any failure in either branch, including a missing or unexpected data format, ends
			' here with the exception text shown.
			MsgBox("Fehler beim Erstellen der temp. Datei: " & vbNewLine & vbNewLine & ex.ToString, vbOKOnly, "DragDrop")
		End Try

	End Sub

	Private Sub context_Code_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles context_Code.Popup
		Dim rWindow As New FormWindow()
		Dim rView As New Code_pos_LST_CTPcodename
		Dim codename As String
		Dim xContent As String

		' Only the class combo has a code table. lBereich PJ edits DOKUMENTKLASSE and TO edits
		' DOKUMENTGRUPPE; any other control or area leaves codename empty and the popup does
		' nothing.
		Select Case Me.ActiveControl.Name
			Case "txtSTklasse"
				If lBereich = "PJ" Then codename = "DOKUMENTKLASSE"
				If lBereich = "TO" Then codename = "DOKUMENTGRUPPE"
				xContent = txtSTklasse.Value
		End Select
		If codename = "" Then
			Exit Sub
		End If

		rView.Code_pos_LST_CTPcodename_show(codename)
		rView.Dock = DockStyle.Fill
		' The mouse position is stored in the globals, CalcWindowPos runs, and the window is then
		' placed at the values read back from those globals.
		VELLENIA.syKonstanten.gMousePosX = MousePosition.X
		VELLENIA.syKonstanten.gMousePosY = MousePosition.Y
		VELLENIA.syFunktionen.CalcWindowPos()
		rWindow.StartPosition = FormStartPosition.Manual
		rWindow.Top = VELLENIA.syKonstanten.gMousePosY
		rWindow.Left = VELLENIA.syKonstanten.gMousePosX
		rWindow.Controls.Add(rView)
		rWindow.Height = 488
		rWindow.Width = 384
		rWindow.Text = "   Codetabelle verwalten - " & codename
		rWindow.ShowDialog()
		rWindow.Dispose()

		' After the modal editor closes, the cached code table is refreshed and the combo is
		' rebound, then given its earlier value again so the previous selection survives the
		' rebind.
		GBO.A_BO.RefreshCodetabelle(codename)

		'Nachladen und markieren
		Select Case Me.ActiveControl.Name
			Case "txtSTklasse"
				If lBereich = "PJ" Then txtSTklasse.DataSource = GBO.A_BO.LadeCodetabelle("DOKUMENTKLASSE", "A")
				If lBereich = "TO" Then txtSTklasse.DataSource = GBO.A_BO.LadeCodetabelle("DOKUMENTGRUPPE", "A")
				txtSTklasse.Value = xContent
		End Select

	End Sub

	''' <summary>
	''' aST is the record before the change and is read only when Tag is UPD, so it must be non-null
	''' in that mode; nST is the new state. The folder name comes from DOKFLR only for a positive
	''' STflrid and is otherwise empty.
	''' </summary>
	Private Sub CreateXmlForCloud(ByVal aST As GBO.MIVILOR, ByVal nST As GBO.MIVILOR)
		'call with aST = Nothing if only nST exists
		Dim rFlr As New GBO.DOKFLR
		If nST.STflrid > 0 Then
			rFlr = rFlr.Read_DOKFLR(rPJ.PJprojektnr, nST.STflrid)
		Else
			rFlr.FLRbezeichnung = ""
		End If


		Dim xmlObj As System.Xml.XmlTextWriter = Nothing
		Try
			Try
				' A leftover file from an earlier run is removed first; errors, such as the file
				' not existing, are ignored.
				Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(VELLENIA.syKonstanten.gTempPath & "\" & nST.STstoreid & ".ccl")
			Catch
			End Try

			xmlObj = New System.Xml.XmlTextWriter(VELLENIA.syKonstanten.gTempPath & "\" & nST.STstoreid & ".ccl", Encoding.UTF8)
			With xmlObj
				.Formatting = System.Xml.Formatting.Indented
				.WriteStartDocument(True)
				.WriteStartElement("Pelvetor")
				.WriteElementString("PC1x1", GBO.Programmoptionen.PARPC1.x1)
				.WriteElementString("PC1x2", GBO.Programmoptionen.PARPC1.x2)
				.WriteElementString("PC1x3", GBO.Programmoptionen.PARPC1.x3)
				.WriteElementString("PC1x4", GBO.Programmoptionen.PARPC1.x4)
				.WriteElementString("PC1x5", GBO.Programmoptionen.PARPC1.x5)
				.WriteElementString("PC1x6", GBO.Programmoptionen.PARPC1.x6)
				.WriteElementString("PC2x1", GBO.Programmoptionen.PARPC2.x1)
				.WriteElementString("PC2x2", GBO.Programmoptionen.PARPC2.x2)
				.WriteElementString("PC2x3", GBO.Programmoptionen.PARPC2.x3)
				.WriteElementString("PC2x4", GBO.Programmoptionen.PARPC2.x4)
				.WriteElementString("PC2x5", GBO.Programmoptionen.PARPC2.x5)
				.WriteElementString("PC2x6", GBO.Programmoptionen.PARPC2.x6)

				' DOKKL carries the same flag text that txtSTklasse_ValueChanged reads, while
				' STklasse1 and STklasse2 carry the plain class description.
				.WriteElementString("DOKKL", GBO.A_BO.LadeCodebezeichnung_2("DOKUMENTKLASSE", nST.STklasse, "A"))
				.WriteElementString("STstoreid", nST.STstoreid.ToString)
				.WriteElementString("STfiletype", nST.STfiletype)

				' Fields ending in 1 describe the old state and those ending in 2 the new one.
				' Outside UPD mode the old fields are written empty, with 0 for the two flags.
				If Me.Tag = "UPD" Then
					Dim rFlr1 As New GBO.DOKFLR
					If aST.STflrid > 0 Then
						rFlr1 = rFlr1.Read_DOKFLR(rPJ.PJprojektnr, aST.STflrid)
					Else
						rFlr1.FLRbezeichnung = ""
					End If
					.WriteElementString("STtitel1", VELLENIA.syFunktionen.CleanFileName(aST.STtitel))
					.WriteElementString("STklasse1", VELLENIA.syFunktionen.CleanFileName(GBO.A_BO.LadeCodebezeichnung("DOKUMENTKLASSE", aST.STklasse, "A")))
					.WriteElementString("STordner1", VELLENIA.syFunktionen.CleanFileName(rFlr1.FLRbezeichnung))
					.WriteElementString("STfilename1", VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & aST.STfilename))
					.WriteElementString("STcloud1", aST.STcloud.ToString)
					.WriteElementString("STinaktiv1", aST.STinaktiv.ToString)
					.WriteElementString("STfreiusr1", aST.STfreiusr)
				Else
					.WriteElementString("STtitel1", "")
					.WriteElementString("STklasse1", "")
					.WriteElementString("STordner1", "")
					.WriteElementString("STfilename1", "")
					.WriteElementString("STcloud1", "0")
					.WriteElementString("STinaktiv1", "0")
					.WriteElementString("STfreiusr1", "")
				End If

				.WriteElementString("STtitel2", VELLENIA.syFunktionen.CleanFileName(nST.STtitel))
				.WriteElementString("STklasse2", VELLENIA.syFunktionen.CleanFileName(GBO.A_BO.LadeCodebezeichnung("DOKUMENTKLASSE", nST.STklasse, "A")))
				.WriteElementString("STordner2", VELLENIA.syFunktionen.CleanFileName(rFlr.FLRbezeichnung))

				.WriteElementString("STfilename2", VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & nST.STfilename))
				.WriteElementString("STcloud2", nST.STcloud.ToString)
				.WriteElementString("STinaktiv2", nST.STinaktiv.ToString)
				.WriteElementString("STfreiusr2", nST.STfreiusr)
				.WriteElementString("STfreidat", nST.STfreidat.ToString)

				.WriteElementString("PJprojektnr", rPJ.PJprojektnr.ToString)
				.WriteElementString("PJname", rPJ.PJname)
				.WriteElementString("PJkurzzeichen", rPJ.PJkurzzeichen)
				.WriteElementString("PJdirCloud", rPJ.PJdirCloud)
				.WriteElementString("PJdirCQR", rPJ.PJdirCQR)

				.WriteEndElement()
				.WriteEndDocument()
				.Close()
			End With

			' The file is built in the temp path and then copied, overwriting, into the folder
			' held in PARPC1.x2, which is also written into the file as PC1x2. The temp copy is
			' deleted afterwards, ignoring errors.
			Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(VELLENIA.syKonstanten.gTempPath & "\" & nST.STstoreid & ".ccl", GBO.Programmoptionen.PARPC1.x2 & "\" & nST.STstoreid & ".ccl", overwrite:=True)
			Try
				Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(VELLENIA.syKonstanten.gTempPath & "\" & nST.STstoreid & ".ccl")
			Catch
			End Try

		Catch ex As Exception
			' On any failure the writer is closed and the record's cloud flag is reset to 0 and
			' saved, so the stored record no longer marks a sync that produced no file.
			If xmlObj IsNot Nothing Then xmlObj.Close()
			nST.STcloud = 0
			nST.Update_MIVILOR_Cloud(nST)

			MsgBox("Fehler beim Erstellen der Synchronisationsdatei.", MsgBoxStyle.Critical, "CreateXML4cloud")
		End Try

	End Sub

End Class

''' <summary>
''' Constructing this class opens the document editor modally and copies its result fields once the
''' window closes.
''' </summary>
Public Class Mivilor_DTL_show
	Dim xAnfang As Long
	Public ErgFilename As String
	Public ErgFileOrig As String
	Public ErgFileType As String
	Public ErgStoreid As Long

	Public Sub New(ByVal nBereich As String, ByVal nProjektnr As Long, ByVal nKeyLong As Long, ByVal nKeyString As String,
				   ByVal nTitel As String, ByVal nStoreId As Long, ByVal nFilename As String, ByVal nReplace As Long,
				   ByVal nFileOrig As String, ByVal nFolder As Long)

		Dim rST As New GBO.MIVILOR
		' When no stored record exists, no original file is given and nReplace is 0, the user must
		' pick a file first. Cancelling sets gCmdRC to exit and returns before any window opens,
		' leaving the result fields empty. A picked file also supplies the title when none was
		' passed, using the same rule as in the detail control.
		rST = rST.Read_MIVILOR(nStoreId)
		If rST Is Nothing Then
			If Len(nFileOrig) = 0 And nReplace = 0 Then
				Dim FileDialog As New OpenFileDialog
				FileDialog.ShowDialog()
				If FileDialog.FileName <> "" Then
					Dim xFileOrig As String
					xFileOrig = FileDialog.FileName
					nFileOrig = xFileOrig
					If Len(nTitel) = 0 Then
						nTitel = Mid(xFileOrig, xFileOrig.LastIndexOf("\") + 2)
						If nTitel.LastIndexOf(".") >= 0 Then nTitel = Mid(nTitel, 1, nTitel.LastIndexOf("."))
					End If
				Else
					VELLENIA.syKonstanten.gCmdRC = "exit"
					Exit Sub
				End If
			End If
		End If

		Dim rWindow As New FormWindow()
		Dim mView As New MIVILOR_DTL

		mView.MIVILOR_DTL_show(nBereich, nProjektnr, nKeyLong, nKeyString, nTitel, nStoreId, nFilename, nReplace, nFileOrig, nFolder)
		rWindow.Controls.Add(mView)
		rWindow.StartPosition = FormStartPosition.CenterScreen
		rWindow.Text = "  Dokument bearbeiten"
		rWindow.Activate()
		' With a preset original file the window is kept on top.
		If Len(nFileOrig) > 0 Then rWindow.TopMost = True
		rWindow.ShowDialog()

		rWindow.Dispose()

		' The results are read from the control after its window has closed and been disposed.
		ErgFilename = mView.ErgFilename
		ErgFileOrig = mView.ErgFileOrig
		ErgFileType = mView.ErgFileType
		ErgStoreid = mView.ErgStoreid
	End Sub

End Class

''' <summary>
''' Event data that carries one MIVILOR record. The record passed in replaces the default instance.
''' </summary>
Public Class MIVILOR_Args
	Inherits System.EventArgs

	' -------------------------------
	'   Ereignisdaten / Eigenschaften
	' -------------------------------
	Protected mMIVILOR As New GBO.MIVILOR

	Public Sub New(ByVal MIVILOR As GBO.MIVILOR)
		mMIVILOR = MIVILOR
	End Sub
	''' <summary>
	''' Returns the stored reference itself, so a handler that changes the record changes the one
	''' the raiser holds.
	''' </summary>
	Public Function MIVILOR_Get() As GBO.MIVILOR
		Return mMIVILOR
	End Function
End Class
