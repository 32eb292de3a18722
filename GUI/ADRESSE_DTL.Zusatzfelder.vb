' Manages the address editor's extra-field grid, its code-table context menus and its photo box,
' all keyed by the address number in txtADadnr. When a value cell is activated, its editor is
' chosen from the field definition (FLDREF) for the row's field number. Committed rows are
' checked, then saved by deleting, inserting or updating an AD_FLD record, and the grid is
' reloaded with Zusatzfelder_einlesen. The context menus open a code-table dialog at the mouse
' position, then refresh that code table and rebind the affected control. Picking a photo copies
' the file to gFilePath and stores a MIVILOR record whose id goes into txtADfoto.
Imports GBO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports Infragistics.Win

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only column index 2 gets a field-specific editor. The Feldname cell holds the field number,
    ''' so it must be numeric and greater than 0 before a definition is read.
    ''' </summary>
    Private Sub ZusatzFelder_BeforeCellActivate(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles ZusatzFelder.BeforeCellActivate
        If e.Cell.Column.Index = 2 Then
            If IsNumeric(CheckDBNull(ZusatzFelder.ActiveRow.Cells("Feldname").Value, enumObjectType.StrType)) Then
                If CheckDBNull(ZusatzFelder.ActiveRow.Cells("Feldname").Value, enumObjectType.LngType) > 0 Then
                    Dim xFLDREF As New FLDREF
                    xFLDREF = xFLDREF.Read_FLDREF(ZusatzFelder.ActiveRow.Cells("Feldname").Value)
                    If xFLDREF Is Nothing Then Exit Sub
                    ' FLDtyp picks the editor for the row's Feldwert cell: D uses ec_datum, N uses
                    ' ec_numerisch, C uses ec_combo, M uses a multiline ec_text, and any other
                    ' type uses a single-line ec_text.
                    Select Case xFLDREF.FLDtyp
                        Case "D"
                            ZusatzFelder.ActiveRow.Cells("Feldwert").EditorComponent = ec_datum
                            e.Cell.Column.CellMultiLine = DefaultableBoolean.False
                        Case "N"
                            ZusatzFelder.ActiveRow.Cells("Feldwert").EditorComponent = ec_numerisch
                            e.Cell.Column.CellMultiLine = DefaultableBoolean.False
                        Case "C"
                            ZusatzFelder.ActiveRow.Cells("Feldwert").EditorComponent = ec_combo
                            ' The combo's list is reloaded on every activation from the code table
                            ' named in FLDcodeart, because one ec_combo instance serves every
                            ' C-type field.
                            ec_combo.DataSource = A_BO.LadeCodetabelle(xFLDREF.FLDcodeart, "A")
                            e.Cell.Column.CellMultiLine = DefaultableBoolean.False
                        Case "M"
                            ' ec_text is shared by the M and default branches, so each branch sets
                            ' Multiline and ShowOverflowIndicator itself instead of relying on the
                            ' previous state.
                            ec_text.Multiline = True
                            ec_text.ShowOverflowIndicator = True
                            e.Cell.Column.EditorComponent = ec_text
                            e.Cell.Column.CellMultiLine = DefaultableBoolean.True
                        Case Else
                            ec_text.Multiline = False
                            ec_text.ShowOverflowIndicator = False
                            ZusatzFelder.ActiveRow.Cells("Feldwert").EditorComponent = ec_text
                            e.Cell.Column.CellMultiLine = DefaultableBoolean.False
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects rows that must not be written. A new row, with an empty original Feldname, needs
    ''' both a field name and a value. An existing row may not change its field name.
    ''' </summary>
    Private Sub ZusatzFelder_BeforeRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles ZusatzFelder.BeforeRowUpdate


        ' An empty OriginalValue marks a row that has not been saved before.
        If CheckDBNull(e.Row.Cells("Feldname").OriginalValue, enumObjectType.StrType) = "" Then
            If CheckDBNull(e.Row.Cells("Feldwert").Value, enumObjectType.StrType) = "" Then
                e.Cancel = True
            Else
                If CheckDBNull(e.Row.Cells("Feldname").Value, enumObjectType.StrType) = "" Then
                    e.Cancel = True
                End If
            End If
        Else
            ' The field name and address number together identify the stored AD_FLD record, so
            ' renaming would point the update at another record.
            If e.Row.Cells("Feldname").Value <> e.Row.Cells("Feldname").OriginalValue Then
                MsgBox("Feldname kann nicht geändert werden.", vbOKOnly, "Adresse - Zusatzfelder")
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after a row is committed. An empty value deletes the record, a Feldpos of 0 inserts a
    ''' new record and anything else updates the existing one. The grid is always reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub ZusatzFelder_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ZusatzFelder.AfterRowUpdate
        Dim xAD_FLD As New AD_FLD
        Dim xFLDREF As New FLDREF

        xFLDREF = xFLDREF.Read_FLDREF(e.Row.Cells("Feldname").Value)
        ' If no definition is found, an empty FLDREF is used so the later FLDtyp checks still have
        ' an object to read.
        If xFLDREF Is Nothing Then xFLDREF = New FLDREF

        If CheckDBNull(e.Row.Cells("Feldwert").Value, enumObjectType.StrType) = "" Then
            xAD_FLD.ADFadnr = txtADadnr.Value
            xAD_FLD.ADFnr = e.Row.Cells("Feldname").Value
            xAD_FLD.ADFpos = e.Row.Cells("Feldpos").Value
            Call xAD_FLD.Delete_AD_FLD(xAD_FLD)
            ' The row is also removed from the bound table dtF at its list index, so it leaves the
            ' grid at once.
            dtF.Rows.RemoveAt(e.Row.ListIndex)
        ElseIf CheckDBNull(e.Row.Cells("Feldpos").Value, enumObjectType.LngType) = 0 Then
            xAD_FLD.ADFadnr = txtADadnr.Value
            xAD_FLD.ADFnr = e.Row.Cells("Feldname").Value
            xAD_FLD.ADFpos = A_BO.ADF_GetPosnr(xAD_FLD.ADFadnr, xAD_FLD.ADFnr)
            Select Case xFLDREF.FLDtyp
                Case "D"
                    ' Date text in the form DD.MM.YYYY is stored as YYYYMMDD. For text
                    ' "ab.cd.efgh", Substring(6,4) gives "efgh", Substring(3,2) gives "cd" and
                    ' Substring(0,2) gives "ab", which yields "efghcdab".
                    xAD_FLD.ADFwert = e.Row.Cells("Feldwert").Text.Substring(6, 4) & e.Row.Cells("Feldwert").Text.Substring(3, 2) & e.Row.Cells("Feldwert").Text.Substring(0, 2)
                Case "N"
                    ' Numbers are zero-padded to ten integer digits and two decimals, so 12.5
                    ' becomes "0000000012.50" (the separator follows the current culture).
                    xAD_FLD.ADFwert = Format(ToDouble(e.Row.Cells("Feldwert").Text), "0000000000.00")
                Case "C"
                    ' For combo fields the cell's Value is stored rather than its display text.
                    xAD_FLD.ADFwert = e.Row.Cells("Feldwert").Value
                Case Else
                    xAD_FLD.ADFwert = e.Row.Cells("Feldwert").Text
            End Select
            Call xAD_FLD.Insert_AD_FLD(xAD_FLD)
        Else ' Update
            ' An update reuses the stored Feldpos so that it hits the existing record.
            xAD_FLD.ADFadnr = txtADadnr.Value
            xAD_FLD.ADFnr = e.Row.Cells("Feldname").Value
            xAD_FLD.ADFpos = e.Row.Cells("Feldpos").Value
            Select Case xFLDREF.FLDtyp
                Case "D"
                    xAD_FLD.ADFwert = e.Row.Cells("Feldwert").Text.Substring(6, 4) & e.Row.Cells("Feldwert").Text.Substring(3, 2) & e.Row.Cells("Feldwert").Text.Substring(0, 2)
                Case "N"
                    xAD_FLD.ADFwert = Format(ToDouble(e.Row.Cells("Feldwert").Text), "0000000000.00")
                Case "C"
                    xAD_FLD.ADFwert = e.Row.Cells("Feldwert").Value
                Case Else
                    xAD_FLD.ADFwert = e.Row.Cells("Feldwert").Text
            End Select
            Call xAD_FLD.Update_AD_FLD(xAD_FLD)
        End If
        ' Reloading rebuilds the grid from the database, so new positions and deleted rows show
        ' correctly.
        Zusatzfelder_einlesen()
    End Sub

    Private Sub cmdEFremoveALL_Click(sender As Object, e As EventArgs) Handles cmdEFremoveALL.Click
        If MsgBox("Alle eigenen Daten löschen?", vbYesNo + vbQuestion, "Eigene Daten entfernen") = vbNo Then Exit Sub
        ' Deletes every AD_FLD record of this address with the filter "ADFadnr = <address
        ' number>", then reloads the grid.
        A_BO.Delete_ALL("AD_FLD", "ADFadnr = " & txtADadnr.Value)
        Zusatzfelder_einlesen()
    End Sub

    Private Sub cmdADIremove_Click(sender As Object, e As EventArgs) Handles cmdADIremove.Click
        If MsgBox("Suchprofil für diesen Kontakt entfernen?", vbYesNo + vbQuestion, "Suchprofil löschen") = vbNo Then Exit Sub
        ' Deletes this address's AD_INT records and resets the Adresse_INT11 control.
        A_BO.Delete_ALL("AD_INT", "ADIadnr = " & txtADadnr.Value)
        Adresse_INT11.Reset()
    End Sub

    ''' <summary>
    ''' Maps the focused control to its code type and saves its current value before the dialog
    ''' opens. Kontaktinfos has no single value to save.
    ''' </summary>
    Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup
        Dim xFW As New FormWindow
        Dim xCodeListe As New Code_pos_LST_CTPcodename
        Dim xCodeart As String
        Dim xCodename As String
        Select Case ActiveControl.Name
            Case "txtADanrede"
                xCodeart = "ANREDE"
                xCodename = txtADanrede.Value
            Case "txtADtitel"
                xCodeart = "TITEL"
                xCodename = txtADtitel.Value
            Case "txtADtitelB"
                xCodeart = "TITELB"
                xCodename = txtADtitelB.Value
            Case "txtADland"
                xCodeart = "LAND"
                xCodename = txtADland.Value
            Case "txtADfunktion"
                xCodeart = "FUNKTION"
                xCodename = txtADfunktion.Value
            Case "txtADquelle"
                xCodeart = "ADRESSHERKUNFT"
                xCodename = txtADquelle.Value
            Case "txtADfamstand"
                xCodeart = "FAMILIENSTAND"
                xCodename = txtADfamstand.Value
            Case "txtADstaatsb"
                xCodeart = "STAATSBÜRGERSCH"
                xCodename = txtADstaatsb.Value
            Case "Kontaktinfos"
                xCodeart = "KONTAKTART"
        End Select
        ' Any other focused control leaves xCodeart unassigned. In VB, Nothing compares equal to
        ' "", so the menu does nothing.
        If xCodeart = "" Then Exit Sub

        xCodeListe.Code_pos_LST_CTPcodename_show(xCodeart)
        xCodeListe.Dock = DockStyle.Fill
        ' The mouse position goes into gMousePosX/Y before CalcWindowPos runs, and those globals
        ' are read only after it returns. Keep that order.
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        Call CalcWindowPos()
        xFW.StartPosition = FormStartPosition.Manual
        xFW.Top = gMousePosY
        xFW.Left = gMousePosX
        xFW.Controls.Add(xCodeListe)
        xFW.Height = 488
        xFW.Width = 384
        xFW.Text = "   Codetabelle verwalten - " & xCodeart
        ' The dialog is modal, so the refresh below runs only after the user has finished editing
        ' the code table.
        xFW.ShowDialog()
        xFW.Dispose()

        ' Refreshes the changed code table. ActiveControl is then read again, and the saved value
        ' is written back after the list is rebound.
        A_BO.RefreshCodetabelle(xCodeart)
        Select Case ActiveControl.Name
            Case "txtADanrede"
                txtADanrede.DataSource = A_BO.LadeCodetabelle("ANREDE", "A")
                txtADanrede.Value = xCodename
            Case "txtADtitel"
                txtADtitel.DataSource = A_BO.LadeCodetabelle("TITEL", "A")
                txtADtitel.Value = xCodename
            Case "txtADtitelB"
                txtADtitelB.DataSource = A_BO.LadeCodetabelle("TITELB", "A")
                txtADtitelB.Value = xCodename
            Case "txtADland"
                txtADland.DataSource = A_BO.LadeCodetabelle("LAND", "A")
                txtADland.Value = xCodename
            Case "txtADfunktion"
                txtADfunktion.DataSource = A_BO.LadeCodetabelle("FUNKTION", "A")
                txtADfunktion.Value = xCodename
            Case "txtADquelle"
                txtADquelle.DataSource = A_BO.LadeCodetabelle("ADRESSHERKUNFT", "A")
                txtADquelle.Value = xCodename
            Case "txtADfamstand"
                txtADfamstand.DataSource = A_BO.LadeCodetabelle("FAMILIENSTAND", "A")
                txtADfamstand.Value = xCodename
            Case "txtADstaatsb"
                txtADstaatsb.DataSource = A_BO.LadeCodetabelle("STAATSBÜRGERSCH", "A")
                txtADstaatsb.Value = xCodename
            Case "Kontaktinfos"
                ec_Kontaktart.DataSource = A_BO.LadeCodetabelle("KONTAKTART", "A")

                ' The contact grid is reloaded so its rows pick up the changed KONTAKTART list.
                Kontaktinfos_einlesen()

        End Select
    End Sub

    ''' <summary>
    ''' Opens code-table editing for the active extra-field row, but only when that row's value cell
    ''' uses ec_combo.
    ''' </summary>
    Private Sub context_Code_Zusatzfelder_Popup(sender As Object, e As EventArgs) Handles context_Code_Zusatzfelder.Popup
        Dim xFW As New FormWindow
        Dim xCodeListe As New Code_pos_LST_CTPcodename
        Dim xCodeart As String

        'Check - aktueller Zeile existiert?
        If ZusatzFelder.ActiveRow Is Nothing Then Exit Sub
        If ZusatzFelder.ActiveRow.Cells("Feldwert").EditorComponent Is Nothing Then Exit Sub

        If ZusatzFelder.ActiveRow.Cells("Feldwert").EditorComponent Is ec_combo Then
            Dim xD As New FLDREF
            xD = xD.Read_FLDREF(ZusatzFelder.ActiveRow.Cells("Feldname").Value)
            ' xCodeart is set only in this branch. Rows with other editors keep it unassigned and
            ' get the message below.
            xCodeart = xD.FLDcodeart
        End If
        If xCodeart = "" Then
            MsgBox("Dieses Datenfeld ist keine Auswahlliste", vbInformation, "Auswahlliste verwalten")
            Exit Sub
        End If

        xCodeListe.Code_pos_LST_CTPcodename_show(xCodeart)
        xCodeListe.Dock = DockStyle.Fill
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        Call CalcWindowPos()
        xFW.StartPosition = FormStartPosition.Manual
        xFW.Top = gMousePosY
        xFW.Left = gMousePosX
        xFW.Controls.Add(xCodeListe)
        xFW.Height = 488
        xFW.Width = 384
        xFW.Text = "   Codetabelle verwalten - " & xCodeart
        xFW.ShowDialog()
        xFW.Dispose()

        A_BO.RefreshCodetabelle(xCodeart)

        ' The grid is reloaded so the combo rows reflect the edited code table.
        Zusatzfelder_einlesen()
    End Sub

    Private Sub Fotobox_DoubleClick(sender As Object, e As EventArgs) Handles Fotobox.DoubleClick
        Dim xSS As New GBO.MIVILOR
        Dim xFN As String

        ' txtADfoto holds the storage id of the current photo. A value above 0 means a photo
        ' exists and replacing it must be confirmed.
        If txtADfoto.Value > 0 Then
            If MsgBox("Bestehendes Foto ersetzen?", vbOKCancel, "Bild auswählen") <> vbOK Then Exit Sub
        End If

        ' The loop lets the user choose again when the chosen file cannot be read as an image.
        Do
            OpenFileDialog.FileName = ""
            OpenFileDialog.ShowDialog()

            ' An empty file name means the dialog was cancelled. Skip then offers to delete the
            ' existing photo.
            If OpenFileDialog.FileName = "" Then GoTo Skip

            Try
                ' The image is copied into a new Bitmap, so the displayed picture does not depend
                ' on the stream or Image closed by the Using blocks.
                Using aaa As New IO.FileStream(OpenFileDialog.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                    Using img As System.Drawing.Image = System.Drawing.Image.FromStream(aaa)
                        Fotobox.Image = New System.Drawing.Bitmap(img)
                    End Using
                End Using
            Catch exp As Exception
                If MsgBox("Die ausgewählte Datei besitzt kein unterstütztes Bildformat", vbRetryCancel, "Bild auswählen") = vbRetry Then Continue Do Else Exit Sub
            End Try
            Exit Do
        Loop

        'Altes Bild löschen
        If txtADfoto.Value > 0 Then
            ' The old storage record is deleted and the photo id is reset before the new record is
            ' built.
            xSS = xSS.Read_MIVILOR(txtADfoto.Value)
            If xSS IsNot Nothing Then xSS.Delete_MIVILOR(xSS)
            txtADfoto.Value = 0
            ' If no old record was found, a new instance is needed for the property assignments
            ' below.
            If xSS Is Nothing Then xSS = New GBO.MIVILOR
        End If

        ' A fresh storage id from the "ST" sequence is used, and the stored file name is built
        ' from that id.
        xSS.STstoreid = A_BO.GetNewRecordID("ST")

        xSS.STfilename = CreateFileName(0, 0, xSS.STstoreid, "AD", "Foto")
        Dim xFileInfo As New System.IO.FileInfo(OpenFileDialog.FileName)
        xSS.STfileorig = OpenFileDialog.FileName
        xSS.STfiletype = xFileInfo.Extension.TrimStart("."c)
        ' The original extension is added to the file name and also stored, without its dot, as
        ' the file type.
        xSS.STfilename = xSS.STfilename & xFileInfo.Extension
        xFN = gFilePath & xSS.STfilename
        ' The chosen file is copied into gFilePath under the generated name.
        FileCopy(xSS.STfileorig, xFN)

        xSS.SThnr = 1
        xSS.STtitel = txtADsube.Value
        xSS.STdescription = "Foto"
        xSS.STdatum = Today

        ' txtADfoto gets the new id only if the insert reports success.
        If xSS.Insert_MIVILOR(xSS) = True Then
            txtADfoto.Value = xSS.STstoreid
        End If

        Exit Sub
Skip:
        ' Reached only after a cancelled file dialog. With confirmation, the existing photo's
        ' record is deleted and the box is cleared.
        If txtADfoto.Value > 0 Then
            If MsgBox("Bestehendes Foto löschen?", vbOKCancel, "Bild auswählen") <> vbOK Then Exit Sub
            xSS = xSS.Read_MIVILOR(txtADfoto.Value)
            If xSS IsNot Nothing Then xSS.Delete_MIVILOR(xSS)
            txtADfoto.Value = 0
            Fotobox.Image = Nothing
        End If
    End Sub

End Class
