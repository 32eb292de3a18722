' Fills the work-contract list grid, either for one project or, when the start number is zero, for
' every project. The routine first remembers the project. It shows or hides the currency field
' according to a parameter, and resets the layout only when the project differs from the globally
' remembered one. After an access check it builds the DataTable columns once and loads the
' contracts through the shared list object with a WHERE/ORDER clause. It then turns each contract
' into a row, converting amounts into the chosen reference currency where needed, and binds the
' table to the grid.
Imports Infragistics.Win.UltraWinGrid
Imports GBO.A_BO
Imports GBO.Programmoptionen
Imports GBO.PROJEKT
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class Wvertrag_LST_WVprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' nAnfang is the project number to list; zero means all projects ordered by project, lot and
    ''' trade.
    ''' </summary>
    Public Sub Wvertrag_LST_WVprojektnr_show(ByVal nAnfang As Long)

        lWVprojektnr = nAnfang

        ' The currency selector is shown only when PARKM5.x1 is "J"; any other value hides it.
        If PARKM5.x1 <> "J" Then
            lblWCD.Visible = False
            txtWCD.Visible = False
        Else
            lblWCD.Visible = True
            txtWCD.Visible = True
        End If


        ' The comparison has to run before mProjektnr is overwritten below, otherwise the area
        ' reset, layout init and Wvertrag_LST_Init event would never fire on a project change. The
        ' handler is called with Nothing for sender and args.
        If VELLENIA.syKonstanten.mProjektnr <> lWVprojektnr Then
            Call txtBereich_ValueChanged(Nothing, Nothing)
            Call InitLayout()
            RaiseEvent Wvertrag_LST_Init(Nothing, Nothing)

        End If

        VELLENIA.syKonstanten.mProjektnr = lWVprojektnr

        Try
            ' A security value of "0" leaves the routine before the table is cleared, so the grid
            ' keeps its previous rows, while mProjektnr has already been updated.
            gSec = GetSecurity(VELLENIA.syKonstanten.gWinUser, "WVERTRAG")
            If gSec = "0" Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            ' Clear drops only the rows, so the schema block below runs only on the first call,
            ' when no columns exist yet.
            dT.Clear()
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Bereich", GetType(String))
                dT.Columns.Add("WV", GetType(Bitmap))
                dT.Columns.Add("NT", GetType(Bitmap))
                dT.Columns.Add("Docs", GetType(Bitmap))
                dT.Columns.Add("Projekt", GetType(Long))
                dT.Columns.Add("Projektcode", GetType(String))
                dT.Columns.Add("Projektbezeichnung", GetType(String))
                dT.Columns.Add("Baulos", GetType(String))
                dT.Columns.Add("Gewerk", GetType(String))
                dT.Columns.Add("Gew.Bezeichnung", GetType(String))
                dT.Columns.Add("Werkvertrag", GetType(Long))
                dT.Columns.Add("Datum", GetType(Date))
                dT.Columns.Add("Unternehmer", GetType(String))
                dT.Columns.Add("Arbeiten", GetType(String))
                dT.Columns.Add("Angebotsnummer", GetType(String))
                dT.Columns.Add("Angebotsdatum", GetType(Date))
                dT.Columns.Add("WCD", GetType(String))


                ' These column names are used as string keys in every row assignment and in the
                ' "abgerechnet" filter check after binding, so renaming one means changing all its
                ' uses.
                dT.Columns.Add("Vergabesumme Netto", GetType(Decimal))  'VP+NVP
                dT.Columns.Add("USt-%", GetType(Decimal))
                dT.Columns.Add("Vergabesumme Brutto", GetType(Decimal))   'VP+NVP
                dT.Columns.Add("Nachträge Netto", GetType(Decimal))
                dT.Columns.Add("Nachträge Brutto", GetType(Decimal))
                dT.Columns.Add("Prognose Netto", GetType(Decimal))
                dT.Columns.Add("Prognose Brutto", GetType(Decimal))
                dT.Columns.Add("Rechnungssumme Netto", GetType(Decimal))
                dT.Columns.Add("Rechnungssumme Brutto", GetType(Decimal))
                dT.Columns.Add("Bezahlt Netto", GetType(Decimal))
                dT.Columns.Add("Bezahlt Brutto", GetType(Decimal))
                dT.Columns.Add("Offen Netto", GetType(Decimal))  'VP+NVP
                dT.Columns.Add("Offen Brutto", GetType(Decimal)) 'VP+NVP
                dT.Columns.Add("abgerechnet", GetType(Boolean))
                dT.Columns.Add("Haftrücklass", GetType(Decimal)) '18.07.17
                dT.Columns.Add("Weiterverrechnung", GetType(Decimal)) '18.07.17
                dT.Columns.Add("Abnahmedatum", GetType(Date))
                dT.Columns.Add("Garantie bis", GetType(Date))
                dT.Columns.Add("Bemerkungen", GetType(String))
                dT.Columns.Add("geändert am", GetType(Date))
                dT.Columns.Add("geändert von", GetType(String))
            End If

            ' gSQLlimit and gSQLwhere are shared globals handed to the loader; for example,
            ' nAnfang 4711 yields "WHERE WVprojektnr = 4711 ORDER BY WVbaulos, WVgewgruppe,
            ' WVgewerknr".
            gSQLlimit = ""
            If nAnfang = 0 Then
                gSQLwhere = "ORDER BY WVprojektnr, WVbaulos, WVgewgruppe, WVgewerknr"
            Else
                gSQLwhere = "WHERE WVprojektnr = " & nAnfang & " ORDER BY WVbaulos, WVgewgruppe, WVgewerknr"
            End If


            mWVERTRAGListe.Load_WVERTRAG_Liste(gSQLlimit, gSQLwhere)

            ' The list is read with 1-based indexes; a count of zero adds no rows and still binds
            ' an empty table.
            For i As Integer = 1 To mWVERTRAGListe.Count_WVERTRAG

                Dim aWV As New GBO.WVERTRAG

                aWV = mWVERTRAGListe.Get_WVERTRAG(i)

                Dim dR As DataRow
                dR = dT.NewRow

                dR("Bereich") = aWV._PJbereich

                ' Icon cells stay DBNull unless the referenced number or document count is
                ' non-zero.
                If aWV.WVgfnummer <> 0 Then dR("WV") = gIconWV
                If aWV.WVgfnummer2 <> 0 Then dR("NT") = gIconNT

                If aWV._Docs > 0 Then dR("Docs") = gIconAtt

                dR("Projekt") = aWV.WVprojektnr
                dR("Projektcode") = aWV._PJkurzzeichen

                dR("Projektbezeichnung") = aWV._PJname
                dR("Baulos") = aWV.WVbaulos
                ' Both parts are trimmed before joining, so group " 12 " and number "3 " give
                ' "12.3".
                dR("Gewerk") = Trim(aWV.WVgewgruppe) & "." & Trim(aWV.WVgewerknr)
                dR("Gew.Bezeichnung") = aWV._GEWbezeichnung
                dR("Werkvertrag") = aWV.WVwvnr
                ' Dates up to 1.1.1900 count as empty and leave the cell null; the short-date
                ' string is converted back into the Date column.
                If aWV.WVvertragsdat > CDate("1.1.1900") Then dR("Datum") = Format(aWV.WVvertragsdat, "d")
                dR("Unternehmer") = aWV._ADsube
                dR("Arbeiten") = aWV.WVarbeiten
                dR("Angebotsnummer") = aWV.WVangebotnr
                If aWV.WVangebotdat > CDate("1.1.1900") Then dR("Angebotsdatum") = Format(aWV.WVangebotdat, "d")
                dR("USt-%") = aWV.WVustproz

                ' With no reference currency, or when the contract already uses it, amounts are
                ' copied unchanged in the contract's own currency.
                If lWCD = "" Or aWV.WVwcode = lWCD Then

                    dR("WCD") = aWV.WVwcode   'Währung Originaldaten

                    ' PARKM1.x2 picks the source for the award and supplement columns. With "J",
                    ' 120000 VP and 20000 NVP net show as 100000 award and 20000 supplements. A
                    ' value other than J, N or A leaves these four cells null.
                    Select Case PARKM1.x2   '"Nettodarstellung für alle Wertstellungen:"
                        Case "J" ' VP & NVP

                            dR("Vergabesumme Netto") = aWV.WVvp_netto - aWV.WVnvp_netto '18.03.16 VP+NVP
                            dR("Vergabesumme Brutto") = aWV.WVvp_brutto - aWV.WVnvp_brutto '18.03.16 VP+NVP
                            dR("Nachträge Netto") = aWV.WVnvp_netto
                            dR("Nachträge Brutto") = aWV.WVnvp_brutto
                        Case "N" ' Netto
                            dR("Vergabesumme Netto") = aWV.WVvs_netto
                            dR("Vergabesumme Brutto") = aWV.WVvs_brutto
                            dR("Nachträge Netto") = aWV.WVnt_netto
                            dR("Nachträge Brutto") = aWV.WVnt_brutto
                        Case "A" 'Auftrag
                            dR("Vergabesumme Netto") = aWV.WVpr_netto - aWV.WVnpr_netto '18.03.16 VP+NVP
                            dR("Vergabesumme Brutto") = aWV.WVpr_brutto - aWV.WVnpr_brutto '18.03.16 VP+NVP
                            dR("Nachträge Netto") = aWV.WVnpr_netto
                            dR("Nachträge Brutto") = aWV.WVnpr_brutto

                    End Select


                    ' The forecast defaults to the projected total, but a settled contract (status
                    ' "*") shows its invoiced sum instead.
                    dR("Prognose Netto") = aWV.WVpr_netto   '=VS+NT
                    dR("Prognose Brutto") = aWV.WVpr_brutto   '=VS+NT
                    If aWV.WVstatus = "*" Then
                        dR("Prognose Netto") = aWV.WVre_netto
                        dR("Prognose Brutto") = aWV.WVre_brutto
                    End If
                    dR("Rechnungssumme Netto") = aWV.WVre_netto
                    dR("Rechnungssumme Brutto") = aWV.WVre_brutto
                    dR("Bezahlt Netto") = aWV.WVza_netto
                    dR("Bezahlt Brutto") = aWV.WVza_brutto
                    ' The open amount is always projected minus paid, even for settled contracts:
                    ' 100000 projected and 80000 paid give 20000.
                    dR("Offen Netto") = aWV.WVpr_netto - aWV.WVza_netto
                    dR("Offen Brutto") = aWV.WVpr_brutto - aWV.WVza_brutto

                    ' And binds tighter than Or, so this reads (not released And retention
                    ' non-zero) Or deductions non-zero. With WVhaftrlbez "J", retention 500 and
                    ' deductions 200, the cell still shows 700.
                    If aWV.WVhaftrlbez <> "J" And aWV.WVhaftrl <> 0 Or aWV.WVeinbehalte <> 0 Then dR("Haftrücklass") = aWV.WVhaftrl + aWV.WVeinbehalte '18.07.17
                    If aWV._SumVerr <> 0 Then dR("Weiterverrechnung") = aWV._SumVerr '18.07.17

                Else

                    ' Every amount in this branch is divided by WK, taken at the contract date,
                    ' and rounded to two decimals; with WK 1.25, 1000 becomes 800.
                    Dim WK As Double = GetWährungskurs(aWV.WVwcode, lWCD, aWV.WVvertragsdat) 'holt den Wechselkurs zw. 2 Währungen

                    ' Here the currency column names the reference currency, since the figures are
                    ' converted.
                    dR("WCD") = lWCD   'Währung Referenzwährung

                    Select Case PARKM1.x2   '"Nettodarstellung für alle Wertstellungen:"
                        Case "J" ' VP & NVP
                            ' Differences are formed in the original type, converted to Double for
                            ' the division, and the rounded result is stored in a Decimal column.
                            dR("Vergabesumme Netto") = MathRound(CDbl(aWV.WVvp_netto - aWV.WVnvp_netto) / WK, 2) '18.03.16 VP+NVP
                            dR("Vergabesumme Brutto") = MathRound(CDbl(aWV.WVvp_brutto - aWV.WVnvp_brutto) / WK, 2) '18.03.16 VP+NVP
                            dR("Nachträge Netto") = MathRound(CDbl(aWV.WVnvp_netto) / WK, 2)
                            dR("Nachträge Brutto") = MathRound(CDbl(aWV.WVnvp_brutto) / WK, 2)
                        Case "N" ' Netto
                            dR("Vergabesumme Netto") = MathRound(CDbl(aWV.WVvs_netto) / WK, 2)
                            dR("Vergabesumme Brutto") = MathRound(CDbl(aWV.WVvs_brutto) / WK, 2)
                            dR("Nachträge Netto") = MathRound(CDbl(aWV.WVnt_netto) / WK, 2)
                            dR("Nachträge Brutto") = MathRound(CDbl(aWV.WVnt_brutto) / WK, 2)
                        Case "A" 'Auftrag
                            dR("Vergabesumme Netto") = MathRound(CDbl(aWV.WVpr_netto - aWV.WVnpr_netto) / WK, 2) '18.03.16 VP+NVP
                            dR("Vergabesumme Brutto") = MathRound(CDbl(aWV.WVpr_brutto - aWV.WVnpr_brutto) / WK, 2) '18.03.16 VP+NVP
                            dR("Nachträge Netto") = MathRound(CDbl(aWV.WVnpr_netto) / WK, 2)
                            dR("Nachträge Brutto") = MathRound(CDbl(aWV.WVnpr_brutto) / WK, 2)
                    End Select


                    dR("Prognose Netto") = MathRound(CDbl(aWV.WVpr_netto) / WK, 2)
                    dR("Prognose Brutto") = MathRound(CDbl(aWV.WVpr_brutto) / WK, 2)
                    If aWV.WVstatus = "*" Then
                        dR("Prognose Netto") = MathRound(CDbl(aWV.WVre_netto) / WK, 2)
                        dR("Prognose Brutto") = MathRound(CDbl(aWV.WVre_brutto) / WK, 2)
                    End If
                    dR("Rechnungssumme Netto") = MathRound(CDbl(aWV.WVre_netto) / WK, 2)
                    dR("Rechnungssumme Brutto") = MathRound(CDbl(aWV.WVre_brutto) / WK, 2)
                    dR("Bezahlt Netto") = MathRound(CDbl(aWV.WVza_netto) / WK, 2)
                    dR("Bezahlt Brutto") = MathRound(CDbl(aWV.WVza_brutto) / WK, 2)
                    dR("Offen Netto") = MathRound(CDbl(aWV.WVpr_netto - aWV.WVza_netto) / WK, 2)
                    dR("Offen Brutto") = MathRound(CDbl(aWV.WVpr_brutto - aWV.WVza_brutto) / WK, 2)
                    If aWV.WVhaftrlbez <> "J" And aWV.WVhaftrl <> 0 Or aWV.WVeinbehalte <> 0 Then dR("Haftrücklass") = MathRound(CDbl(aWV.WVhaftrl + aWV.WVeinbehalte) / WK, 2) '18.07.17
                    If aWV._SumVerr <> 0 Then dR("Weiterverrechnung") = MathRound(CDbl(aWV._SumVerr) / WK, 2) '18.07.17

                End If

                ' The flag is set outside the currency branches, so it is filled for every row;
                ' the grid filter on this column is what the open-only checkbox mirrors.
                dR("abgerechnet") = False
                If aWV.WVstatus = "*" Then dR("abgerechnet") = True
                If aWV.WVabnahmedatum > CDate("1.1.1900") Then dR("Abnahmedatum") = Format(aWV.WVabnahmedatum, "d")
                If aWV.WVgarantie > CDate("1.1.1900") Then dR("Garantie bis") = Format(aWV.WVgarantie, "d")
                dR("Bemerkungen") = aWV.WVbemerkung
                If aWV.WVaeda > CDate("1.1.1900") Then dR("geändert am") = Format(aWV.WVaeda, "d")
                dR("geändert von") = aWV.WVaeuser

                dT.Rows.Add(dR)
            Next

            ' The table is bound only after all rows are added; clearing ActiveRow leaves no row
            ' preselected.
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing '26.08.14
            ' A filter kept on "abgerechnet" in the grid layout ticks the open-only checkbox.
            If UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("abgerechnet").FilterConditions.Count > 0 Then CHKoffene.Checked = True

            'Währungsbehandlung----------------

            txtWCD.DataSource = LadeCodetabelle("WÄHRUNG", "A")
            ' The reference currency is written after the code list is bound so the text matches
            ' an entry of that list.
            txtWCD.Text = lWCD  'Parameter anzeigen


            '-----------------------
            txtPROJEKTNR.Value = nAnfang
            ' The name lookup here is redone or replaced below, depending on whether a single
            ' project is shown.
            txtPJNAME.Text = GetF_PJname(txtPROJEKTNR.Value)
            txtGEWERK.Focus()

            ' For all projects the area selector appears and defaults to the user's standard area
            ' when empty. For one project it is hidden and set to "0", and focus stays on the
            ' trade field.
            If txtPROJEKTNR.Value = 0 Then
                txtPJNAME.Text = "(alle)"
                txtPROJEKTNR.Focus()
                txtBereich.Visible = True
                lblBereich.Visible = True
                If txtBereich.Text = "" Then txtBereich.Text = gUSR.USRbereichStd
            Else
                txtPJNAME.Text = GetF_PJname(txtPROJEKTNR.Value)
                txtBereich.Visible = False
                lblBereich.Visible = False
                txtBereich.Text = "0"
            End If


            ' The cursor is reset on both the normal and the error path.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' The full exception text is shown; rows added before the failure stay in dT, but the
            ' grid may not have been rebound.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Wvertrag_LST_WVprojektnr_show")
        End Try

    End Sub



End Class
