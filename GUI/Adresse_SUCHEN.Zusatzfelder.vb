' Runs a user control's address search grid and its grid of extra-field search criteria.
' Show_Adressen loads the current Windows user's address hits, flattens each address and its
' extra-field values into one row of the table dT, and binds that table to Ultragrid1.
' Update_Record maps the active grid row back to the same loaded list and opens the matching
' address in a modal detail window. Zusatzfelder_einlesen prepares the table dtF behind the
' ZusatzFelder grid. The grid's handlers read the field definition whose number sits in a row's
' Feldname cell, then pick editors, lock cells and drop rows that hold no values.
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten

Partial Public Class Adresse_SUCHEN
    Inherits System.Windows.Forms.UserControl


    Private Sub Show_Adressen()

        ' The Windows user name is inserted into the SQL text with each single quote doubled, so a
        ' name containing an apostrophe still yields a valid string literal. Rows whose ADloek is
        ' '*' are left out in the query itself.
        mADRESSEListe.Load_AD_SUC_Liste("", "WHERE (ADRESSE.ADadnr is not Null) AND ADSbenutzer ='" & Replace(VELLENIA.syKonstanten.gWinUser, "'", "''") & "' AND ADRESSE.ADloek<>'*'")

        ' The hit count shown is the size of the loaded list, not the number of rows left visible
        ' after grid filters.
        lblListanfang.Text = CStr(mADRESSEListe.Count_AD_SUC) & " Treffer"
        ' dT's rows are cleared but its columns stay, so the fixed columns and the "_"-prefixed
        ' extra-field columns written below must already exist on dT.
        dT.Clear()

        ' The list is indexed from 1. When no address matches, the loop does not run and the grid
        ' is bound to an empty table.
        For i As Long = 1 To mADRESSEListe.Count_AD_SUC
            Dim mAd_Suc As New GBO.AD_SUC
            mAd_Suc = mADRESSEListe.Get_AD_SUC(i)

            Dim mDTrow As DataRow
            mDTrow = dT.NewRow()
            mDTrow.Item("Nr.") = mAd_Suc.ADadnr
            mDTrow.Item("Suchbegriff") = mAd_Suc.ADsube
            mDTrow.Item("Firma") = mAd_Suc._ADsube
            ' FUNKTION and LAND are stored as codes; LadeCodebezeichnung turns each code into its
            ' description for display.
            mDTrow.Item("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", mAd_Suc.ADfunktion, "A")
            mDTrow.Item("Strasse") = mAd_Suc.ADstrasse
            mDTrow.Item("Land") = GBO.A_BO.LadeCodebezeichnung("LAND", mAd_Suc.ADland, "A")
            mDTrow.Item("Plz") = mAd_Suc.ADplz
            mDTrow.Item("Ort") = mAd_Suc.ADort
            mDTrow.Item("Zuname") = mAd_Suc.ADznf1
            mDTrow.Item("Vorname") = mAd_Suc.ADvnf2
            mDTrow.Item("Tel-Privat") = mAd_Suc.ADtelp
            mDTrow.Item("Tel-Firma") = mAd_Suc.ADtelf
            mDTrow.Item("Mobil Nummer 1") = mAd_Suc.ADmobil1
            mDTrow.Item("Mobil Nummer 2") = mAd_Suc.ADmobil2
            mDTrow.Item("eMail") = mAd_Suc.ADemail

            mDTrow.Item("Bemerkungen") = mAd_Suc.ADbemerkung
            mDTrow.Item("Zuständig") = mAd_Suc.ADzustaendig

            ' Dates not later than the cutoff literal are treated as unset, so the cell stays
            ' DBNull instead of showing a placeholder date. The same rule applies to the change
            ' date below.
            If mAd_Suc.ADgebdatum > #1/1/1900# Then  mDTrow.Item("Geburtsdatum") = Format(mAd_Suc.ADgebdatum, gDatfmt)
            mDTrow.Item("gelöscht") = mAd_Suc.ADloek
            mDTrow.Item("geändert von") = mAd_Suc.ADaeuser
            If mAd_Suc.ADaeda > #1/1/1900# Then mDTrow.Item("geändert am") = Format(mAd_Suc.ADaeda, "d")

            Dim mFLDListe As New GBO.AD_FLDListe
            ' The address's extra-field values are ordered by FLDsort and then ADFpos, which fixes
            ' the order in which several values of the same field appear in one cell.
            mFLDListe.Load_AD_FLD_Liste("", "WHERE ADFadnr = " & CStr(mAd_Suc.ADadnr) & " ORDER BY FLDsort, ADFpos")

            For p As Long = 1 To mFLDListe.Count_AD_FLD
                Dim mFLD As New GBO.AD_FLD
                mFLD = mFLDListe.Get_AD_FLD(p)
                ' Several values can belong to one field name. When the "_" column already holds
                ' text, a line break is appended first, so the values end up one per line. For a
                ' type not handled below, the line break alone is added.
                If Len(CheckDBNull(mDTrow.Item("_" & mFLD._FLDname), enumObjectType.Text)) > 0 Then mDTrow.Item("_" & mFLD._FLDname) = mDTrow.Item("_" & mFLD._FLDname) & vbCrLf
                ' Date values are stored as YYYYMMDD text and are rearranged to DD.MM.YYYY. A
                ' stored value shorter than eight characters makes Substring throw.
                If mFLD._FLDtyp = "D" Then mDTrow.Item("_" & mFLD._FLDname) = CheckDBNull(mDTrow.Item("_" & mFLD._FLDname), enumObjectType.Text) & mFLD.ADFwert.Substring(6, 2) & "." & mFLD.ADFwert.Substring(4, 2) & "." & mFLD.ADFwert.Substring(0, 4)
                If mFLD._FLDtyp = "N" Then mDTrow.Item("_" & mFLD._FLDname) = CheckDBNull(mDTrow.Item("_" & mFLD._FLDname), enumObjectType.Text) & Format(ToDouble(mFLD.ADFwert), "#######0")
                If mFLD._FLDtyp = "C" Then
                    ' When the code table has a description for the stored value, the description
                    ' is shown; otherwise the raw stored value is kept so the cell is not left
                    ' blank.
                    If GBO.A_BO.LadeCodebezeichnung(mFLD._FLDcodeart, mFLD.ADFwert, "A") <> "" Then
                        mDTrow.Item("_" & mFLD._FLDname) = CheckDBNull(mDTrow.Item("_" & mFLD._FLDname), enumObjectType.Text) & GBO.A_BO.LadeCodebezeichnung(mFLD._FLDcodeart, mFLD.ADFwert, "A")
                    Else
                        mDTrow.Item("_" & mFLD._FLDname) = CheckDBNull(mDTrow.Item("_" & mFLD._FLDname), enumObjectType.Text) & mFLD.ADFwert
                    End If

                End If
                ' Types M and A are copied unchanged.
                If mFLD._FLDtyp = "M" Then mDTrow.Item("_" & mFLD._FLDname) = CheckDBNull(mDTrow.Item("_" & mFLD._FLDname), enumObjectType.Text) & mFLD.ADFwert
                If mFLD._FLDtyp = "A" Then mDTrow.Item("_" & mFLD._FLDname) = CheckDBNull(mDTrow.Item("_" & mFLD._FLDname), enumObjectType.Text) & mFLD.ADFwert
            Next p

            ' The row is added only after all its extra fields are filled, so each address appears
            ' exactly once in dT.
            dT.Rows.Add(mDTrow)

        Next
        Ultragrid1.DataSource = dT
        ' Clearing the active row means Update_Record in "UPD" mode reports "no record selected"
        ' until the user clicks a row.
        Ultragrid1.ActiveRow = Nothing
        ' A grid-side filter also hides rows whose gelöscht value is "*", on top of the ADloek
        ' condition in the query.
        Ultragrid1.DisplayLayout.Bands(0).ColumnFilters("gelöscht").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "*")

    End Sub


    ''' <summary>
    ''' Opens the address detail editor in a modal window. "UPD" edits the address under the active
    ''' grid row; any other mode passes address number 0.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        '---------------------------nMODUS=auto / NEW / UPD------------------------------
        Dim mAD As New GBO.ADRESSE, Nummer As Long, mAdSuc As New GBO.AD_SUC

        If nModus = "UPD" Then 'Anzeigen eines angeklickten Datensatzes
            If Ultragrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record") : Exit Sub
            ' ListIndex is 0-based while the list is 1-based, so grid row 0 maps to list entry 1.
            ' This relies on the grid row order matching the order of mADRESSEListe.
            Nummer = Ultragrid1.ActiveRow.ListIndex + 1
            mAdSuc = mADRESSEListe.Get_AD_SUC(Nummer)
            ' The search entry carries the address number in ADSadnr. The full ADRESSE record is
            ' read to get its ADadnr, which is then read again below for all modes.
            mAD = mAD.Read_ADRESSE(mAdSuc.ADSadnr, False)
            Nummer = mAD.ADadnr
        Else
            Nummer = 0
        End If

        mAD = mAD.Read_ADRESSE(Nummer, False)
        Dim args As New ADRESSE_Args(mAD)

        Dim mWindow_Update As New FormWindow
        Dim mADDetail As New ADRESSE_DTL
        ' The detail control is filled with the address arguments before it is placed on the
        ' window.
        mADDetail.ADRESSE_DTL_show("", args, 0, False)
        mWindow_Update.Controls.Add(mADDetail)

        If nModus = "NEW" Then mWindow_Update.Text = "   Neuanlage"
        If nModus = "UPD" Then mWindow_Update.Text = "   Änderung"
        ' This test runs last, so when gSec is "1" the title "Anzeige" replaces the NEW or UPD
        ' title.
        If gSec = "1" Then mWindow_Update.Text = "   Anzeige"

        ' ShowDialog blocks until the window closes, so Dispose runs only after editing ends. The
        ' search list is not reloaded here.
        mWindow_Update.ShowDialog() ' statt Show()
        mWindow_Update.Dispose()

    End Sub

    ''' <summary>
    ''' Empties the criteria table and defines its columns only on the first call, so the columns
    ''' are never added twice. The handlers below test grid column indexes 3, 4–7 and 5, which
    ''' correspond to contains, FeldwertVon through SuchBis, and FeldwertBis in this column order.
    ''' </summary>
    Private Sub Zusatzfelder_einlesen()

        dtF.Clear()

        If dtF.Columns.Count = 0 Then
            dtF.Columns.Add("Feldtyp", GetType(System.String))
            dtF.Columns.Add("Feldname", GetType(System.String))
            dtF.Columns.Add("Feldpos", GetType(System.Int64))
            dtF.Columns.Add("contains", GetType(System.Boolean))
            dtF.Columns.Add("FeldwertVon", GetType(System.String))
            dtF.Columns.Add("FeldwertBis", GetType(System.String))
            dtF.Columns.Add("Suchvon", GetType(System.String))
            dtF.Columns.Add("SuchBis", GetType(System.String))
        End If

        ' Binding again after Clear shows an empty criteria grid ready for new entries.
        ZusatzFelder.DataSource = dtF
        ZusatzFelder.Refresh()
    End Sub


    ''' <summary>
    ''' Value cells are centred vertically when a row is created and again before it is activated,
    ''' so the layout holds after an editor is swapped in.
    ''' </summary>
    Private Sub ZusatzFelder_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ZusatzFelder.InitializeRow
        e.Row.Cells("FeldwertVon").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Row.Cells("FeldwertBis").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
    End Sub
    Private Sub ZusatzFelder_BeforeRowActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ZusatzFelder.BeforeRowActivate
        e.Row.Cells("FeldwertVon").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Row.Cells("FeldwertBis").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
    End Sub

    Private Sub ZusatzFelder_InitializeTemplateAddRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs) Handles ZusatzFelder.InitializeTemplateAddRow
        e.TemplateAddRow.Cells("FeldwertVon").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.TemplateAddRow.Cells("FeldwertBis").Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        ' A new criteria row starts with contains unchecked. The comparisons with True in
        ' BeforeCellActivate and AfterCellUpdate therefore see a Boolean rather than an empty
        ' value.
        e.TemplateAddRow.Cells("contains").Value = False
    End Sub

    ''' <summary>
    ''' Before a cell becomes active, the field-definition number in the row's Feldname cell decides
    ''' how the cell may be edited. Each block runs only when that value is numeric and above zero.
    ''' A missing definition exits the whole handler, so the later blocks do not run either.
    ''' </summary>
    Private Sub ZusatzFelder_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles ZusatzFelder.BeforeCellActivate
        ' Column 3 is contains. Only text-like types M, A and C may use a contains search; dates
        ' and numbers get the column disabled. CellActivation is set on the whole column, so the
        ' setting lasts until another row's activation changes it.
        If e.Cell.Column.Index = 3 Then
            If VELLENIA.syFunktionen.IsNumeric(CStr(CheckDBNull(Me.ZusatzFelder.ActiveRow.Cells("Feldname").Value, enumObjectType.Text))) Then
                If CheckDBNull(Me.ZusatzFelder.ActiveRow.Cells("Feldname").Value, enumObjectType.Numeric) > 0 Then
                    Dim mFeldDef As New GBO.FLDREF
                    mFeldDef = mFeldDef.Read_FLDREF(CLng(Me.ZusatzFelder.ActiveRow.Cells("Feldname").Value))
                    If IsNothing(mFeldDef) Then Exit Sub
                    Select Case mFeldDef.FLDtyp
                        Case "M", "A", "C"
                            e.Cell.Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                        Case Else
                            e.Cell.Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    End Select
                End If
            End If
        End If


        ' Columns from 4 on hold the search values. Each field type gets a matching editor for
        ' both the from and the to cell.
        If e.Cell.Column.Index > 3 Then
            If VELLENIA.syFunktionen.IsNumeric(CStr(CheckDBNull(Me.ZusatzFelder.ActiveRow.Cells("Feldname").Value, enumObjectType.Text))) Then
                If CheckDBNull(Me.ZusatzFelder.ActiveRow.Cells("Feldname").Value, enumObjectType.Numeric) > 0 Then
                    Dim mFeldDef As New GBO.FLDREF
                    mFeldDef = mFeldDef.Read_FLDREF(CLng(Me.ZusatzFelder.ActiveRow.Cells("Feldname").Value))
                    If IsNothing(mFeldDef) Then Exit Sub
                    Select Case mFeldDef.FLDtyp

                        Case "D"
                            Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_datum
                            Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_datum
                            e.Cell.Column.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
                        Case "N"
                            Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_numerisch
                            Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_numerisch
                            e.Cell.Column.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
                        Case "C"

                            ' Each code-field number from 1 to 15 has its own combo editor, so
                            ' different code tables can stay loaded side by side. A field number
                            ' outside 1–15 assigns no editor, and the cells keep whatever editor
                            ' they had before.
                            Select Case mFeldDef.FLDnr
                                Case 1
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo
                                    Me.ec_combo.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 2
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo2
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo2
                                    Me.ec_combo2.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 3
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo3
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo3
                                    Me.ec_combo3.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 4
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo4
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo4
                                    Me.ec_combo4.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 5
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo5
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo5
                                    Me.ec_combo5.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 6
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo6
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo6
                                    Me.ec_combo6.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 7
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo7
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo7
                                    Me.ec_combo7.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 8
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo8
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo8
                                    Me.ec_combo8.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 9
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo9
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo9
                                    Me.ec_combo9.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 10
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo10
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo10
                                    Me.ec_combo10.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 11
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo11
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo11
                                    Me.ec_combo11.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 12
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo12
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo12
                                    Me.ec_combo12.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 13
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo13
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo13
                                    Me.ec_combo13.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 14
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo14
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo14
                                    Me.ec_combo14.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                                Case 15
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = Me.ec_combo15
                                    Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = Me.ec_combo15
                                    Me.ec_combo15.DataSource = GBO.A_BO.LadeCodetabelle(mFeldDef.FLDcodeart, "A")
                            End Select
                            e.Cell.Column.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
                        ' Memo fields get the multiline text editor on the whole column rather
                        ' than on the two cells. Because ec_text is shared, its Multiline setting
                        ' is switched on every activation.
                        Case "M"
                            ec_text.Multiline = True
                            ec_text.ShowOverflowIndicator = True
                            e.Cell.Column.EditorComponent = ec_text
                            e.Cell.Column.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                        Case Else
                            ec_text.Multiline = False
                            ec_text.ShowOverflowIndicator = False
                            Me.ZusatzFelder.ActiveRow.Cells("FeldwertVon").EditorComponent = ec_text
                            Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").EditorComponent = ec_text
                            e.Cell.Column.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
                    End Select
                End If
            End If

        End If

        ' Column 5 is FeldwertBis. A contains search or a code field uses only the from value, so
        ' the to value is disabled for them and editable for the other types.
        If e.Cell.Column.Index = 5 Then
            If VELLENIA.syFunktionen.IsNumeric(CStr(CheckDBNull(Me.ZusatzFelder.ActiveRow.Cells("Feldname").Value, enumObjectType.Text))) Then
                If CheckDBNull(Me.ZusatzFelder.ActiveRow.Cells("Feldname").Value, enumObjectType.Numeric) > 0 Then

                    Dim mFeldDef As New GBO.FLDREF
                    mFeldDef = mFeldDef.Read_FLDREF(CLng(Me.ZusatzFelder.ActiveRow.Cells("Feldname").Value))
                    If IsNothing(mFeldDef) Then Exit Sub

                    If Me.ZusatzFelder.ActiveRow.Cells("contains").Value = True Or mFeldDef.FLDtyp = "C" Then
                        e.Cell.Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    Else
                        e.Cell.Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit

                    End If

                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' After a row is committed, a row whose from and to values are both empty is removed from dtF,
    ''' so criteria rows without values do not stay in the grid.
    ''' </summary>
    Private Sub ZusatzFelder_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ZusatzFelder.AfterRowUpdate
        If CheckDBNull(e.Row.Cells("FeldwertVon").Value, enumObjectType.Text) = "" And CheckDBNull(e.Row.Cells("FeldwertBis").Value, enumObjectType.Text) = "" Then
            dtF.Rows.RemoveAt(e.Row.ListIndex)
        End If
    End Sub
    ''' <summary>
    ''' When contains is switched on, any to value already entered is cleared. This matches
    ''' BeforeCellActivate, which disables that cell while contains is set.
    ''' </summary>
    Private Sub ZusatzFelder_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ZusatzFelder.AfterCellUpdate
        If e.Cell.Column.Index = 3 Then
            If Me.ZusatzFelder.ActiveRow.Cells("contains").Value = True Then
                Me.ZusatzFelder.ActiveRow.Cells("FeldwertBis").Value = ""
            End If


        End If
    End Sub

End Class
