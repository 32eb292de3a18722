''' <summary>
''' Shows and edits the extra fields of one address in an Infragistics grid. The show method stores
''' the address number, fills the field-name editor and loads the fields into the shared DataTable
''' dtF, which is bound to the grid. Each row holds the field number, its position and a display
''' value that depends on the field type. While the user edits, BeforeCellActivate picks an editor
''' by field type and BeforeRowUpdate rejects incomplete new rows and changed field names.
''' AfterRowUpdate deletes, inserts or updates the stored value and then reloads the whole table, so
''' Adresse_Zusatzfelder_show must run before any edit.
''' </summary>
Public Class Adresse_Zusatzfelder

    ''' <summary>
    ''' Address number shared by the load query and every write; it stays 0 until
    ''' Adresse_Zusatzfelder_show sets it.
    ''' </summary>
    Dim lADadnr As Long
    Dim gSec As String
    ''' <summary>
    ''' Kept for the lifetime of the form and refilled on each reload, so the grid stays bound to
    ''' the same table.
    ''' </summary>
    Dim dtF As New System.Data.DataTable

    Sub Adresse_Zusatzfelder_show(ByVal nAnfang As Long)

        lADadnr = nAnfang

        ' Binds the ec_Feldname editor to the list returned by LadeZusatzfelder.
        ec_Feldname.DataSource = GBO.A_BO.LadeZusatzfelder()

        Zusatzfelder_einlesen()
    End Sub

    Private Sub Zusatzfelder_einlesen()

        Dim row As System.Data.DataRow
        Dim iCount As Long

        ' Clear removes rows but keeps columns, so the columns below are only added on the first
        ' load.
        dtF.Clear()

        If dtF.Columns.Count = 0 Then
            dtF.Columns.Add("Feldname", GetType(System.String))
            dtF.Columns.Add("Feldpos", GetType(System.Int64))
            dtF.Columns.Add("Feldwert", GetType(System.String))
        End If

        Dim liAD_FLDlist As New GBO.AD_FLDListe
        ' The address number goes straight into the WHERE text, and the rows come sorted by
        ' FLDsort, then by ADFpos.
        liAD_FLDlist.Load_AD_FLD_Liste("", "WHERE ADFadnr = " & lADadnr & " ORDER BY FLDsort, ADFpos")


        ' The list is read with a 1-based index, from 1 to Count_AD_FLD.
        For iCount = 1 To liAD_FLDlist.Count_AD_FLD()

            Dim lAddress As New GBO.AD_FLD
            lAddress = liAD_FLDlist.Get_AD_FLD(iCount)

            row = dtF.NewRow
            row("Feldname") = lAddress.ADFnr
            row("Feldpos") = lAddress.ADFpos

            If lAddress._FLDtyp = "D" Then
                ' A date is stored as JJJJMMTT and shown as TT.MM.JJJJ, from characters 7-8, 5-6
                ' and 1-4. A stored value shorter than 8 characters throws here.
                row("Feldwert") = lAddress.ADFwert.Substring(6, 2) + "." + lAddress.ADFwert.Substring(4, 2) + "." + lAddress.ADFwert.Substring(0, 4)
            End If

            If lAddress._FLDtyp = "N" Then
                ' A number is shown rounded to a whole number with group separators taken from the
                ' current culture. For example, 1234567.6 becomes 1,234,568 under an English
                ' culture.
                row("Feldwert") = Format(VELLENIA.syFunktionen.ToDouble(lAddress.ADFwert), "##,###,##0")
            End If

            If lAddress._FLDtyp = "C" Then
                ' For a code field the label of the code is shown; if the lookup returns an empty
                ' label, the raw code is shown. A type other than D, N, C, M or A leaves Feldwert
                ' as DBNull.
                If GBO.A_BO.LadeCodebezeichnung(lAddress._FLDcodeart, lAddress.ADFwert, "A") <> "" Then
                    row("Feldwert") = GBO.A_BO.LadeCodebezeichnung(lAddress._FLDcodeart, lAddress.ADFwert, "A")
                Else
                    row("Feldwert") = lAddress.ADFwert
                End If
            End If

            If lAddress._FLDtyp = "M" Then
                row("Feldwert") = lAddress.ADFwert
            End If

            If lAddress._FLDtyp = "A" Then
                row("Feldwert") = lAddress.ADFwert
            End If


            dtF.Rows.Add(row)

        Next

        ZusatzFelder.DataSource = dtF
        ZusatzFelder.Refresh()
    End Sub

    ''' <summary>
    ''' The grid and its rows, active rows and add-row all get the same shared appearance for the
    ''' field-name cell and a centred value cell.
    ''' </summary>
    Private Sub ZusatzFelder_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ZusatzFelder.InitializeLayout
        ZusatzFelder.DisplayLayout.Appearance = VELLENIA.syKonstanten.gAppTabClient
        ZusatzFelder.DisplayLayout.Appearance.BorderColor = Color.Black
    End Sub

    Private Sub ZusatzFelder_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ZusatzFelder.InitializeRow
        e.Row.Cells("Feldname").Appearance = VELLENIA.syKonstanten.gAppTabClient
        e.Row.Cells("Feldname").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        e.Row.Cells("Feldwert").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Row.RowSpacingAfter = 8
        e.Row.Height = 20
    End Sub

    Private Sub ZusatzFelder_BeforeRowActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ZusatzFelder.BeforeRowActivate
        e.Row.Cells("Feldname").Appearance = VELLENIA.syKonstanten.gAppTabClient
        e.Row.Cells("Feldwert").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
    End Sub

    Private Sub ZusatzFelder_InitializeTemplateAddRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs) Handles ZusatzFelder.InitializeTemplateAddRow
        e.TemplateAddRow.Cells("Feldname").Appearance = VELLENIA.syKonstanten.gAppTabClient
        e.TemplateAddRow.Cells("Feldname").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        e.TemplateAddRow.Cells("Feldwert").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.TemplateAddRow.RowSpacingAfter = 8
        e.TemplateAddRow.Height = 20
    End Sub

    Private Sub ZusatzFelder_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles ZusatzFelder.BeforeCellActivate
        Dim lResult As Object
        ' Index 2 is the Feldwert column, the third column added to dtF. The editor is chosen per
        ' row because each row may hold a field of a different type.
        If e.Cell.Column.Index = 2 Then

            lResult = VELLENIA.syFunktionen.CheckDBNull(ZusatzFelder.ActiveRow.Cells("Feldname").Value, VELLENIA.syKonstanten.enumObjectType.Zeichen)

            If VELLENIA.syFunktionen.IsNumeric(lResult) = True Then


                ' An editor is only chosen when a field number is entered and it is greater than
                ' zero.
                If VELLENIA.syFunktionen.CheckDBNull(ZusatzFelder.ActiveRow.Cells("Feldname").Value, VELLENIA.syKonstanten.enumObjectType.ZahlLng) > 0 Then
                    Dim oFLDREF As New GBO.FLDREF
                    oFLDREF = oFLDREF.Read_FLDREF(ZusatzFelder.ActiveRow.Cells("Feldname").Value)

                    ' An unknown field number keeps whatever editor the cell already has.
                    If oFLDREF Is Nothing Then Exit Sub

                    Select Case oFLDREF.FLDtyp
                        Case "D"
                            ZusatzFelder.ActiveRow.Cells("Feldwert").EditorComponent = ec_datum
                            e.Cell.Column.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
                        Case "N"
                            ZusatzFelder.ActiveRow.Cells("Feldwert").EditorComponent = ec_numerisch
                            e.Cell.Column.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
                        Case "C"
                            ZusatzFelder.ActiveRow.Cells("Feldwert").EditorComponent = ec_combo
                            ' The combo is reloaded with the codes of this field's code type on
                            ' every activation.
                            ec_combo.DataSource = GBO.A_BO.LadeCodetabelle(oFLDREF.FLDcodeart, "A")
                            e.Cell.Column.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
                        Case "M"
                            ' Only the M case sets the editor on the whole column; the other cases
                            ' set it on the active cell. CellMultiLine is column-wide, so each
                            ' case sets it again.
                            ec_text.Multiline = True
                            ec_text.ShowOverflowIndicator = True
                            e.Cell.Column.EditorComponent = ec_text
                            e.Cell.Column.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
                        Case Else
                            ec_text.Multiline = False
                            ec_text.ShowOverflowIndicator = False
                            ZusatzFelder.ActiveRow.Cells("Feldwert").EditorComponent = ec_text
                            e.Cell.Column.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
                    End Select
                End If
            End If
        End If
    End Sub

    Private Sub ZusatzFelder_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles ZusatzFelder.BeforeRowUpdate

        ' An empty original field name marks a new row. Such a row is cancelled when either the
        ' value or the field name is empty.
        If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Feldname").OriginalValue, VELLENIA.syKonstanten.enumObjectType.Zeichen) = "" Then
            If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Feldwert").Value, VELLENIA.syKonstanten.enumObjectType.Zeichen) = "" Then
                e.Cancel = True
            Else
                If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Feldname").Value, VELLENIA.syKonstanten.enumObjectType.Zeichen) = "" Then
                    e.Cancel = True
                Else
                End If

            End If
        Else
            ' On an existing row the field number is part of the stored key, so changing it is
            ' refused.
            If e.Row.Cells("Feldname").Value <> e.Row.Cells("Feldname").OriginalValue Then
                MsgBox("Feldname kann nicht geändert werden.", , "Adresse - Zusatzfelder")
                e.Cancel = True
            Else

            End If
        End If

    End Sub

    Private Sub ZusatzFelder_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ZusatzFelder.AfterRowUpdate
        Dim lAD_FLD As New GBO.AD_FLD
        Dim oFLDREF As New GBO.FLDREF
        oFLDREF = oFLDREF.Read_FLDREF(e.Row.Cells("Feldname").Value)
        ' An unknown field falls back to an empty FLDREF, so its value is stored as plain text
        ' through Case Else.
        If oFLDREF Is Nothing Then oFLDREF = New GBO.FLDREF

        ' Clearing the value deletes the stored field, keyed by address, field number and
        ' position.
        If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Feldwert").Value, VELLENIA.syKonstanten.enumObjectType.Zeichen) = "" Then 'delete
            lAD_FLD.ADFadnr = lADadnr
            lAD_FLD.ADFnr = e.Row.Cells("Feldname").Value
            lAD_FLD.ADFpos = e.Row.Cells("Feldpos").Value
            lAD_FLD.Delete_AD_FLD(lAD_FLD)
            dtF.Rows.RemoveAt(e.Row.ListIndex)

        Else
            ' A Feldpos of 0 or null means the row is not stored yet; its position then comes from
            ' ADF_GetPosnr.
            If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Feldpos").Value, VELLENIA.syKonstanten.enumObjectType.ZahlLng) = 0 Then 'Insert
                lAD_FLD.ADFadnr = lADadnr
                lAD_FLD.ADFnr = e.Row.Cells("Feldname").Value
                lAD_FLD.ADFpos = GBO.A_BO.ADF_GetPosnr(lAD_FLD.ADFadnr, lAD_FLD.ADFnr)

                Select Case oFLDREF.FLDtyp
                    Case "D"
                        ' Converts the shown TT.MM.JJJJ back to JJJJMMTT. Text shorter than 10
                        ' characters throws here.
                        lAD_FLD.ADFwert = e.Row.Cells("Feldwert").Text.Substring(6, 4) + e.Row.Cells("Feldwert").Text.Substring(3, 2) + e.Row.Cells("Feldwert").Text.Substring(0, 2)
                    Case "N"
                        ' Numbers are stored zero-padded with two decimals, so 1234.5 becomes
                        ' 0000001234.50, with the culture's decimal separator.
                        lAD_FLD.ADFwert = Format(VELLENIA.syFunktionen.ToDouble(e.Row.Cells("Feldwert").Text), "0000000000.00")
                    Case "C"
                        ' Value, not Text, so the code is stored rather than its shown label.
                        lAD_FLD.ADFwert = e.Row.Cells("Feldwert").Value
                    Case Else
                        lAD_FLD.ADFwert = e.Row.Cells("Feldwert").Text
                End Select

                lAD_FLD.Insert_AD_FLD(lAD_FLD)

            Else
                lAD_FLD.ADFadnr = lADadnr
                lAD_FLD.ADFnr = e.Row.Cells("Feldname").Value
                lAD_FLD.ADFpos = e.Row.Cells("Feldpos").Value
                Select Case oFLDREF.FLDtyp
                    Case "D"
                        lAD_FLD.ADFwert = e.Row.Cells("Feldwert").Text.Substring(6, 4) + e.Row.Cells("Feldwert").Text.Substring(3, 2) + e.Row.Cells("Feldwert").Text.Substring(0, 2)
                    Case "N"
                        lAD_FLD.ADFwert = Format(VELLENIA.syFunktionen.ToDouble(e.Row.Cells("Feldwert").Text), "0000000000.00")
                    Case "C"
                        lAD_FLD.ADFwert = e.Row.Cells("Feldwert").Value
                    Case Else
                        lAD_FLD.ADFwert = e.Row.Cells("Feldwert").Text
                End Select
                lAD_FLD.Update_AD_FLD(lAD_FLD)
            End If
        End If
        ' Reloading shows the stored values in display format again and gives new rows the
        ' position assigned on insert.
        Zusatzfelder_einlesen()
    End Sub


End Class
