' Handles the contact area of the address detail control. The phone and mobile field buttons show
' a popup and pass the number to Systemfunktionen for dialling, and closing the popup cancels that
' call. When the search-name and letter-salutation fields are empty, they are filled on enter and
' on leave; BriefAnrede builds the salutation from code table entries. Edits in the Kontaktinfos
' grid are checked and inserted in BeforeRowUpdate, then updated or deleted in AfterRowUpdate,
' which reloads the grid through Kontaktinfos_einlesen. Zusatzfelder_einlesen fills the
' extra-fields grid with values formatted by field type, and the remaining handlers style its
' rows.
Imports VELLENIA
Imports GBO
Imports GBO.A_BO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

	''' <summary>
	''' An empty field does nothing. Otherwise the popup is shown first, then a "TAPI" log entry
	''' with Programmoptionen.PARTAP.x2 and the number is written, and only then is the dial call
	''' made.
	''' </summary>
	Private Sub txtADtelf_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtADtelf.EditorButtonClick
		If txtADtelf.Text.Length > 0 Then
			ShowNotifier(CStr(txtADtelf.Value))
			A_BO.PelvetorLog(">  " & Trim(Programmoptionen.PARTAP.x2) & " " & txtADtelf.Value, "TAPI")
			Systemfunktionen.TAPI3_wählen(Programmoptionen.PARTAP.x2, CStr(txtADtelf.Value))
		End If
	End Sub
	''' <summary>
	''' Same sequence as the landline handler, for the first mobile number.
	''' </summary>
	Private Sub txtADmobil1_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtADmobil1.EditorButtonClick
		If txtADmobil1.Text.Length > 0 Then
			ShowNotifier(CStr(txtADmobil1.Value))
			A_BO.PelvetorLog(">  " & Trim(Programmoptionen.PARTAP.x2) & " " & txtADmobil1.Value, "TAPI")
			Systemfunktionen.TAPI3_wählen(Programmoptionen.PARTAP.x2, CStr(txtADmobil1.Value))
		End If
	End Sub
	''' <summary>
	''' Same sequence as the landline handler, for the second mobile number.
	''' </summary>
	Private Sub txtADmobil2_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtADmobil2.EditorButtonClick
		If txtADmobil2.Text.Length > 0 Then
			ShowNotifier(CStr(txtADmobil2.Value))
			A_BO.PelvetorLog(">  " & Trim(Programmoptionen.PARTAP.x2) & " " & txtADmobil2.Value, "TAPI")
			Systemfunktionen.TAPI3_wählen(Programmoptionen.PARTAP.x2, CStr(txtADmobil2.Value))
		End If
	End Sub

	Private Sub ShowNotifier(ByVal xNummer As String)
		Dim b As Adresse_aufbereitet
		' The popup text takes its display name aaNameoA from this formatted address for the
		' current address number.
		b = New Adresse_aufbereitet(txtADadnr.Value, "P", False, True)
		'Initialize TaskBarNotifier
		If tbn Is Nothing Then
			' tbn is created once and then reused for every call. Because a handler uses Handles
			' tbn.CloseButtonClick, this assignment is also what connects the close event.
			tbn = New TaskBarNotifier()
		End If
		With tbn
			'the background bitmap
			.SetBackgroundBitmap(New Drawing.Bitmap(Me.GetType(), "skin.bmp"), Drawing.Color.FromArgb(255, 0, 255))
			'the close button bitmap and its transparent color
			.SetCloseBitmap(New Drawing.Bitmap(Me.GetType(), "close.bmp"), Drawing.Color.FromArgb(255, 0, 255), New Drawing.Point(127, 8))
			'the rectangle within which the title is drawn
			.TitleRectangle = New Drawing.Rectangle(50, 13, 70, 25)
			'the rectangle within which the text is drawn
			.TextRectangle = New Drawing.Rectangle(8, 30, 133, 68)
			'enable the close button
			.CloseButtonClickEnabled = True
			'disable the title and text click
			.TitleClickEnabled = False
			.TextClickEnabled = False
			.DrawTextFocusRect = False
			'keep the popup visible when mouse is over it
			.KeepVisibleOnMouseOver = True
			.ReShowOnMouseOver = True
			' The popup reads "<name> (<number>) wird angerufen ...", so a number 0123 gives
			' "<name> (0123) wird angerufen ...".
			.Show("Anruf", b.aaNameoA & " (" & xNummer & ") wird angerufen ...", Int32.Parse(300), Int32.Parse(8000), Int32.Parse(300))
		End With
	End Sub
	''' <summary>
	''' Clicking the popup's close button cancels the pending call through TAPI3_Cancel, whichever
	''' of the three fields started it.
	''' </summary>
	Private Sub Notifier_CloseButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles tbn.CloseButtonClick
		Dim NumberUserControl As TaskBarNotifier
		NumberUserControl = CType(sender, TaskBarNotifier)
		VELLENIA.Systemfunktionen.TAPI3_Cancel()
	End Sub

	''' <summary>
	''' Hands the entered internet text to P_OpenFile in "VIEW" mode; an empty field is ignored.
	''' </summary>
	Private Sub txtADinternet_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtADinternet.EditorButtonClick
		If txtADinternet.Text.Length > 0 Then
			syFunktionen.P_OpenFile(txtADinternet.Text, "VIEW")
		End If
	End Sub

  ''' <summary>
  ''' An empty txtADsube is filled from txtADznf1 and txtADvnf2, joined by a space and trimmed. For
  ''' example, parts X and Y with title T give "X Y, T".
  ''' </summary>
  Private Sub txtADsube_Enter(sender As Object, e As EventArgs) Handles txtADsube.Enter
    If txtADsube.Text = "" Then
      txtADsube.Text = Trim(txtADznf1.Text & " " & txtADvnf2.Text)
      ' A title counts only if its text is longer than one character. Its SelectedItem is then
      ' read, so the combo must have a selected item whenever its text is that long.
      If Len(txtADtitel.Text) > 1 Then
        txtADsube.Text = Trim(txtADsube.Text & ", " & txtADtitel.SelectedItem.DisplayText)
      End If
      ' The result is cut to 50 characters.
      If Len(txtADsube.Text) > 50 Then txtADsube.Text = txtADsube.Text.Substring(0, 50)
    End If
  End Sub
	''' <summary>
	''' Repeats the enter-time fill on leave, so a field cleared while editing is filled again when
	''' focus moves away.
	''' </summary>
	Private Sub txtADsube_Leave(sender As Object, e As EventArgs) Handles txtADsube.Leave
    If txtADsube.Text = "" Then
      txtADsube.Text = Trim(txtADznf1.Text & " " & txtADvnf2.Text)
      If Len(txtADtitel.Text) > 1 Then
        txtADsube.Text = Trim(txtADsube.Text & ", " & txtADtitel.SelectedItem.DisplayText)
      End If
      If Len(txtADsube.Text) > 50 Then txtADsube.Text = txtADsube.Text.Substring(0, 50)
    End If
  End Sub
	''' <summary>
	''' The salutation is filled only when the field is empty and option PARVK4.x2 equals "J".
	''' </summary>
	Private Sub txtADbriefa_Enter(sender As Object, e As EventArgs) Handles txtADbriefa.Enter
		If txtADbriefa.Text = "" And Programmoptionen.PARVK4.x2 = "J" Then
			txtADbriefa.Text = BriefAnrede(txtADanrede.Value, txtADtitelB.Value, txtADtitel.Value, txtADznf1.Text, txtADsprache.Value)
		End If
	End Sub
	''' <summary>
	''' Same fill on leave, so clearing the field and tabbing out restores the generated salutation.
	''' </summary>
	Private Sub txtADbriefa_Leave(sender As Object, e As EventArgs) Handles txtADbriefa.Leave
		If txtADbriefa.Text = "" And Programmoptionen.PARVK4.x2 = "J" Then
			txtADbriefa.Text = BriefAnrede(txtADanrede.Value, txtADtitelB.Value, txtADtitel.Value, txtADznf1.Text, txtADsprache.Value)
		End If
	End Sub
	''' <summary>
	''' Loads three code entries: the salutation, the TITELB entry and the TITEL entry. Any entry
	''' that is not found is replaced by a new CODE_POS, so later property reads never hit Nothing.
	''' The salutation's CTPtxt3 is a template in which every "&amp;" (binary, case-sensitive
	''' compare, count -1 means all) is replaced by the assembled name part. For example, template
	''' "Sehr geehrter Herr &amp;," with title prefix "Dr." and name X gives "Sehr geehrter Herr Dr.
	''' X,".
	''' </summary>
	Private Function BriefAnrede(ByVal xAnrede As String, ByVal xTitelB As String, ByVal xTitel As String, ByVal xName As String, ByVal xLand As String) As String
		Dim pos1 As New CODE_POS
		Dim posT As New CODE_POS
		Dim posTB As New CODE_POS

		' The language-specific code type is tried first. Language "DE" looks in "ANREDE_DE" and
		' falls back to plain "ANREDE".
		pos1 = pos1.Lade_CODE_POS("ANREDE_" & xLand, xAnrede)
		If pos1 Is Nothing Then
			pos1 = New CODE_POS
			pos1 = pos1.Lade_CODE_POS("ANREDE", xAnrede)
		End If
		If pos1 Is Nothing Then pos1 = New CODE_POS
		posTB = posTB.Lade_CODE_POS("TITELB", xTitelB)
		If posTB Is Nothing Then posTB = New CODE_POS
		posT = posT.Lade_CODE_POS("TITEL", xTitel)
		If posT Is Nothing Then posT = New CODE_POS

		' Outside NL and BE, the TITELB entry's CTPtxt3 flag can override the result. "J" puts
		' posTB.CTPtxt1 before the name, and "E" drops the name in favour of posTB.CTPtxt1.
		' Because each assignment overwrites the last, the flag checks win over the default.
		If xLand <> "NL" And xLand <> "BE" Then
			' A title applies only when its CTPtxt1 is longer than one character. Its CTPtxt2 then
			' goes before the name and its CTPtxt4 after it.
			If Len(posT.CTPtxt1) > 1 Then
				' If the title has no CTPtxt2, the default uses the bare name, and only the J and
				' E variants add CTPtxt4.
				If posT.CTPtxt2 <> "" Then
					BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", Trim(posT.CTPtxt2 & " " & xName & " " & posT.CTPtxt4), 1, -1, vbBinaryCompare))
					If posTB.CTPtxt3 = "J" Then
						BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", Trim(posTB.CTPtxt1 & " " & posT.CTPtxt2 & " " & xName & " " & posT.CTPtxt4), 1, -1, vbBinaryCompare))
					End If
					If posTB.CTPtxt3 = "E" Then
						BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", Trim(posTB.CTPtxt1 & " " & posT.CTPtxt4), 1, -1, vbBinaryCompare))
					End If
				Else
					BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", xName, 1, -1, vbBinaryCompare))
					If posTB.CTPtxt3 = "J" Then
						BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", Trim(posTB.CTPtxt1 & " " & xName & " " & posT.CTPtxt4), 1, -1, vbBinaryCompare))
					End If
					If posTB.CTPtxt3 = "E" Then
						BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", Trim(posTB.CTPtxt1 & " " & posT.CTPtxt4), 1, -1, vbBinaryCompare))
					End If
				End If
			End If

			' This is the complement of the block above. With no usable title, the "E" case uses
			' posTB.CTPtxt1 alone.
			If Not Len(posT.CTPtxt1) > 1 Then
				BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", xName, 1, -1, vbBinaryCompare))
				If posTB.CTPtxt3 = "J" Then
					BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", Trim(posTB.CTPtxt1 & " " & xName & " " & posT.CTPtxt4), 1, -1, vbBinaryCompare))
				End If
				If posTB.CTPtxt3 = "E" Then
					BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", Trim(posTB.CTPtxt1), 1, -1, vbBinaryCompare))
				End If
			End If

		Else
			' NL and BE ignore TITELB entirely and use only the title prefix and suffix around the
			' name.
			If Len(posT.CTPtxt1) > 1 Then
				BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", Trim(posT.CTPtxt2 & " " & xName & " " & posT.CTPtxt4), 1, -1, vbBinaryCompare))
			Else
				BriefAnrede = Trim(Replace(pos1.CTPtxt3, "&", xName, 1, -1, vbBinaryCompare))
			End If
		End If

		Return BriefAnrede
	End Function

	''' <summary>
	''' Ctrl+D replaces the remark with the result of CtrlDtext for option PARSY7.x4. The caret is
	''' moved only when that option is empty.
	''' </summary>
	Private Sub txtADbemerkung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtADbemerkung.KeyDown
		If e.Control And e.KeyCode = Keys.D Then
			txtADbemerkung.Text = A_BO.CtrlDtext(Programmoptionen.PARSY7.x4, txtADbemerkung.Text)
			If Programmoptionen.PARSY7.x4 = "" Then
				txtADbemerkung.SelectionStart = Len(gUSR.USRname) + 23
			End If
		End If
	End Sub

	''' <summary>
	''' An empty original Art marks a newly added row. Such a row needs both Art and Info, and its
	''' Art must not already exist for this address; otherwise it is inserted. An existing row may
	''' keep its Info edited but not its Art. Setting e.Cancel keeps the row in edit, while an
	''' exception only shows a message and lets the update proceed.
	''' </summary>
	Private Sub Kontaktinfos_BeforeRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles Kontaktinfos.BeforeRowUpdate
		Try
			If CheckDBNull(e.Row.Cells("Art").OriginalValue, enumObjectType.StrType) = "" Then
				If CheckDBNull(e.Row.Cells("Art").Value, enumObjectType.StrType) = "" Then
					e.Cancel = True
					Exit Sub
				End If
				If CheckDBNull(e.Row.Cells("Info").Value, enumObjectType.StrType) = "" Then
					e.Cancel = True
					Exit Sub
				End If

				Dim wAD_CI As New AD_CI
				' Read_AD_CI returning an object means this contact kind is already stored for the
				' address.
				wAD_CI = wAD_CI.Read_AD_CI(txtADadnr.Value, CStr(e.Row.Cells("Art").Value))
				If Not wAD_CI Is Nothing Then
					MsgBox("Kontaktart wird bereits verwendet", MsgBoxStyle.OkOnly, "Kontaktinformationen")
					e.Cancel = True
					Exit Sub
				End If

				If CheckDBNull(e.Row.Cells("Info").Value, enumObjectType.StrType) = "" Then
					e.Cancel = True
					Exit Sub
				Else
					wAD_CI = New AD_CI
					wAD_CI.ACIadnr = txtADadnr.Value
					wAD_CI.ACIart = CStr(e.Row.Cells("Art").Value)
					' The contact is stored lower-cased, so "Info@X" is saved as "info@x".
					' AfterRowUpdate then runs on the same row and writes the values again.
					wAD_CI.ACIkontakt = e.Row.Cells("Info").Text.ToLower
					wAD_CI.Insert_AD_CI(wAD_CI)
				End If
			Else
				' Art of an existing row is the record key used by update and delete, so a change
				' is refused.
				If e.Row.Cells("Art").Value <> e.Row.Cells("Art").OriginalValue Then
					MsgBox("Kontaktart kann nicht geändert werden.", MsgBoxStyle.OkOnly, "Kontaktinformationen")
					e.Cancel = True
					Exit Sub
				End If
			End If
		Catch ex As Exception
			MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Kontaktinfos_BeforeRowUpdate")
		End Try

	End Sub
	''' <summary>
	''' An Info cleared to empty deletes the record for this address and Art and removes the row
	''' from dt at its list index. Any other edit updates the lower-cased contact. In both cases the
	''' grid is rebuilt from the database.
	''' </summary>
	Private Sub Kontaktinfos_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles Kontaktinfos.AfterRowUpdate
		Try
			Dim wAD_CI As New AD_CI

			If CheckDBNull(e.Row.Cells("Info").Value, enumObjectType.StrType) = "" Then
				wAD_CI.ACIadnr = txtADadnr.Value
				wAD_CI.ACIart = CStr(e.Row.Cells("Art").Value)
				wAD_CI.Delete_AD_CI(wAD_CI)
				dt.Rows.RemoveAt(e.Row.ListIndex)
			Else
				wAD_CI.ACIadnr = txtADadnr.Value
				wAD_CI.ACIart = CStr(e.Row.Cells("Art").Value)
				wAD_CI.ACIkontakt = e.Row.Cells("Info").Text.ToLower
				wAD_CI.Update_AD_CI(wAD_CI)
			End If
			Kontaktinfos_einlesen()
		Catch ex As Exception
			MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Kontaktinfos_AfterRowUpdate")
		End Try
	End Sub
	''' <summary>
	''' Rows are cleared, and the two string columns are added only on the first call, so repeated
	''' reloads reuse the schema. Only kinds that compare above '000' as strings are loaded, sorted
	''' by ACIart. The list is indexed from 1 to Count_AD_CI.
	''' </summary>
	Private Sub Kontaktinfos_einlesen()
		Try
			dt.Clear()
			If dt.Columns.Count = 0 Then
				dt.Columns.Add("Art", GetType(String))
				dt.Columns.Add("Info", GetType(String))
			End If
			Dim wAD_CIListe As New AD_CIListe
			wAD_CIListe.Load_AD_CI_Liste("", "WHERE ACIadnr = " & txtADadnr.Value & " AND ACIart > '000' ORDER BY ACIart")
			For i As Long = 1 To wAD_CIListe.Count_AD_CI
				Dim w As New AD_CI
				w = wAD_CIListe.Get_AD_CI(i)
				Dim dr As DataRow = dt.NewRow
				dr("Art") = w.ACIart
				dr("Info") = w.ACIkontakt
				dt.Rows.Add(dr)
			Next
			Kontaktinfos.DataSource = dt
			Kontaktinfos.Refresh()
		Catch ex As Exception
			MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Kontaktinfos_einlesen")
		End Try
	End Sub
	''' <summary>
	''' Follows the same reload pattern as Kontaktinfos_einlesen, with three columns sorted by
	''' FLDsort and then ADFpos. There is no Try here, so load errors reach the caller.
	''' </summary>
	Private Sub Zusatzfelder_einlesen()
		dtF.Clear()
    If dtF.Columns.Count = 0 Then
      dtF.Columns.Add("Feldname", GetType(String))
      dtF.Columns.Add("Feldpos", GetType(Long))
      dtF.Columns.Add("Feldwert", GetType(String))
    End If

    Dim aFLDList As New AD_FLDListe
    aFLDList.Load_AD_FLD_Liste("", "WHERE ADFadnr = " & txtADadnr.Value & " ORDER BY FLDsort, ADFpos")
    For i As Long = 1 To aFLDList.Count_AD_FLD
      Dim aFLD As New AD_FLD
      aFLD = aFLDList.Get_AD_FLD(i)
      Dim dr As DataRow = dtF.NewRow
      dr("Feldname") = aFLD.ADFnr
      dr("Feldpos") = aFLD.ADFpos
      ' Type "D" rearranges ADFwert by position, so "12345678" becomes "78.56.1234". This needs at
      ' least eight characters.
      If aFLD._FLDtyp = "D" Then dr("Feldwert") = aFLD.ADFwert.Substring(6, 2) & "." & aFLD.ADFwert.Substring(4, 2) & "." & aFLD.ADFwert.Substring(0, 4)
      ' Type "N" becomes a rounded whole number with group separators, so 1234567.6 shows as
      ' "1,234,568" under comma grouping.
      If aFLD._FLDtyp = "N" Then dr("Feldwert") = Format(ToDouble(aFLD.ADFwert), "##,###,##0")
      If aFLD._FLDtyp = "C" Then
        ' Type "C" shows the code's description when LadeCodebezeichnung returns one, and
        ' otherwise the raw code.
        If A_BO.LadeCodebezeichnung(aFLD._FLDcodeart, aFLD.ADFwert, "A") <> "" Then dr("Feldwert") = A_BO.LadeCodebezeichnung(aFLD._FLDcodeart, aFLD.ADFwert, "A") Else dr("Feldwert") = aFLD.ADFwert
      End If
      ' "M" and "A" show the raw value. Any other type leaves Feldwert at its default of DBNull.
      If aFLD._FLDtyp = "M" Then dr("Feldwert") = aFLD.ADFwert
      If aFLD._FLDtyp = "A" Then dr("Feldwert") = aFLD.ADFwert
      dtF.Rows.Add(dr)
    Next

    ZusatzFelder.DataSource = dtF
    ZusatzFelder.Refresh()

	End Sub

	Private Sub ZusatzFelder_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ZusatzFelder.InitializeLayout
		' A clone is assigned so that setting the border colour does not change the shared
		' gAppTabClient.
		ZusatzFelder.DisplayLayout.Appearance = CType(gAppTabClient.Clone(), Infragistics.Win.Appearance)
		ZusatzFelder.DisplayLayout.Appearance.BorderColor = Color.Black
	End Sub
	Private Sub ZusatzFelder_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ZusatzFelder.InitializeRow
		' Each cell gets its own clone, so the elliptical gradient stays on that cell.
		e.Row.Cells("Feldname").Appearance = CType(gAppTabClient.Clone(), Infragistics.Win.Appearance)
		e.Row.Cells("Feldname").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
		e.Row.Cells("Feldwert").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
		e.Row.RowSpacingAfter = 8
		e.Row.Height = 20
	End Sub
	Private Sub ZusatzFelder_BeforeRowActivate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ZusatzFelder.BeforeRowActivate
		' On activation the shared gAppTabClient is assigned directly rather than a clone.
		e.Row.Cells("Feldname").Appearance = gAppTabClient
		e.Row.Cells("Feldwert").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
	End Sub
	''' <summary>
	''' Styles the template add row the same way InitializeRow styles data rows.
	''' </summary>
	Private Sub ZusatzFelder_InitializeTemplateAddRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs) Handles ZusatzFelder.InitializeTemplateAddRow
		e.TemplateAddRow.Cells("Feldname").Appearance = CType(gAppTabClient.Clone(), Infragistics.Win.Appearance)
		e.TemplateAddRow.Cells("Feldname").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
		e.TemplateAddRow.Cells("Feldwert").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
		e.TemplateAddRow.RowSpacingAfter = 8
		e.TemplateAddRow.Height = 20
	End Sub

End Class
