' Fills named Excel cells through a late-bound Excel object and builds an export table from the
' units currently shown in the main grid. Excel_Textmarke and Excel_Zahlmarke jump to a named
' reference on the shared ExcelApp, then overwrite or extend the active cell. Excel_Cleanup ends
' that session, so it belongs after the last write. LadeDatenExport rebuilds dT2 with dT's
' columns, adds one row for each unfiltered UltraGrid1 row from the matching mTOPListe entry, and
' binds the result to UltraGrid2. The price-per-area and buyer columns depend on the shared
' settings gCustOpt02 and lBereich.
Imports GBO
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Top_LST_TOPprojektnr
    Inherits System.Windows.Forms.UserControl


#Region " Excel-Export "
    '.........Bookmarks für Ergebnissausgabe nach Excel.........

    Private Sub Excel_Textmarke(ByVal nBookmark As String, ByVal nText As String, Optional ByVal nReplace As Boolean = False)
        ' Any failure, such as an unknown bookmark name, is swallowed, so the cell stays unchanged
        ' and the caller gets no signal.
        Try
            ExcelApp.goto(nBookmark)

            If nReplace Then
                ExcelApp.ActiveCell.Value = nText 'benötigt Bookmark
            Else
                ' Appending joins with a space: a cell holding "Haus" plus the text "A" becomes
                ' "Haus A", and an empty cell gets a leading space.
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value & " " & nText  'benötigt Bookmark
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same jump-and-write pattern as Excel_Textmarke, but for numbers, and reports
    ''' success so callers can react to a missing bookmark.
    ''' </summary>
    Private Function Excel_Zahlmarke(ByVal nBookmark As String, ByVal nZahl As Decimal, Optional ByVal nReplace As Boolean = False) As Boolean
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value = nZahl 'benötigt Bookmark
            Else
                ' Adds to the number already in the cell, so calls on one bookmark accumulate: 100
                ' followed by 50 leaves 150.
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value + nZahl  'benötigt Bookmark
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' When IstGeladen is set, Excel stays open and is made visible for the user; otherwise the
    ''' instance is closed. In both cases the reference is dropped and the cursor reset, so no Excel
    ''' call may follow without a new ExcelApp.
    ''' </summary>
    Private Sub Excel_Cleanup()
        Try
            If Not IstGeladen Then
                ExcelApp.Quit()
            Else
                ExcelApp.Visible = True
            End If
            ExcelApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub LadeDatenExport()

        ' The rows and columns are cleared and the grid unbound before the table is refilled
        ' below.
        dT2.Clear()
        dT2.Columns.Clear()
        UltraGrid2.DataSource = Nothing

        Dim i As Long

        If dT2.Columns.Count = 0 Then
            ' dT2 takes dT's column names and types, so every name assigned below must exist in
            ' dT, because DataRow.Item throws on an unknown column name.
            For Each dC As DataColumn In dT.Columns
                dT2.Columns.Add(dC.ColumnName, dC.DataType)
            Next
        End If

        ' Grid rows are zero-based, hence i - 1. Each shown row reads its own entry of mTOPListe
        ' by ListIndex, so a sorted grid exports the right units.
        For i = 1 To UltraGrid1.Rows.Count
            'falls angezeigt
            If Not UltraGrid1.Rows(i - 1).IsFilteredOut Then
                Dim mTOPS As New GBO.TOPS
                ' ListIndex is the row's position in the bound data and does not change with
                ' sorting; the +1 shifts it to the numbering Get_TOPS is called with.
                mTOPS = mTOPListe.Get_TOPS(UltraGrid1.Rows(i - 1).ListIndex + 1)

                Dim aRow As DataRow = dT2.NewRow
                aRow.Item("Projekt") = mTOPS.TOPprojektnr
                aRow.Item("Projektbezeichnung") = mTOPS._PJname
                aRow.Item("Projektcode") = mTOPS._PJkurzzeichen
                aRow.Item("Baulos") = mTOPS.TOPbaulos
                aRow.Item("Einheit") = mTOPS.TOPeinheitennr
                aRow.Item("Parifiz.") = mTOPS.TOPparifizierung
                aRow.Item("Einheit TG") = mTOPS.TOPeinheitennrTG
                aRow.Item("Einheit Keller") = mTOPS.TOPeinheitennrKE
                ' Code values are stored as their descriptions from the named code group, not as
                ' raw codes.
                aRow.Item("Art") = A_BO.LadeCodebezeichnung("EINHEITENART", mTOPS.TOPeinheitenart, "A")
                aRow.Item("Zi") = mTOPS.TOPzimmer
                aRow.Item("WFL m²") = mTOPS.TOPwohnflaeche
                aRow.Item("NFL m²") = mTOPS.TOPnutzflaeche
                aRow.Item("Terasse m²") = mTOPS.TOPterasse
                aRow.Item("Terr.box m²") = mTOPS.TOPterrbox
                aRow.Item("Balkon m²") = mTOPS.TOPbalkon
                aRow.Item("Loggia m²") = mTOPS.TOPloggia
                aRow.Item("Gartenanteil m²") = mTOPS.TOPgarten
                aRow.Item("Kellerabteil m²") = mTOPS.TOPkellerabteil
                aRow.Item("VK-Brutto") = mTOPS.TOPvkpreisbrutto
                aRow.Item("VK-Brutto +/-") = mTOPS.TOPvkMODbrutto
                aRow.Item("VK-Brutto IST") = mTOPS.TOPvkISTbrutto
                aRow.Item("VK-Netto") = mTOPS.TOPvkpreisnetto
                aRow.Item("VK-Netto +/-") = mTOPS.TOPvkMODnetto
                aRow.Item("VK-Netto IST") = mTOPS.TOPvkISTnetto

                ' A zero area leaves the price-per-m² cells empty instead of dividing by zero.
                ' With gCustOpt02 = "P" the TOPvkpreis values are used, otherwise the IST values:
                ' 300000 over 75 m² gives 4000.
                If mTOPS.TOPwohnflaeche <> 0 Then
                    If gCustOpt02 = "P" Then
                        aRow.Item("EUR/m² brutto") = mTOPS.TOPvkpreisbrutto / mTOPS.TOPwohnflaeche
                        aRow.Item("EUR/m² netto") = mTOPS.TOPvkpreisnetto / mTOPS.TOPwohnflaeche
                    Else
                        aRow.Item("EUR/m² brutto") = mTOPS.TOPvkISTbrutto / mTOPS.TOPwohnflaeche
                        aRow.Item("EUR/m² netto") = mTOPS.TOPvkISTnetto / mTOPS.TOPwohnflaeche
                    End If
                End If

                If mTOPS.TOPnutzflaeche <> 0 Then
                    If gCustOpt02 = "P" Then
                        aRow.Item("EUR/m² NFL brutto") = mTOPS.TOPvkpreisbrutto / mTOPS.TOPnutzflaeche
                        aRow.Item("EUR/m² NFL netto") = mTOPS.TOPvkpreisnetto / mTOPS.TOPnutzflaeche
                    Else
                        aRow.Item("EUR/m² NFL brutto") = mTOPS.TOPvkISTbrutto / mTOPS.TOPnutzflaeche
                        aRow.Item("EUR/m² NFL netto") = mTOPS.TOPvkISTnetto / mTOPS.TOPnutzflaeche
                    End If
                End If


                aRow.Item("Geschoss") = A_BO.LadeCodebezeichnung("GESCHOSS", mTOPS.TOPgeschoss, "A")


                aRow.Item("Ausrichtung") = mTOPS.TOPausrichtung
                aRow.Item("Ausführung") = A_BO.LadeCodebezeichnung("AUSFÜHRUNG", mTOPS.TOPausführung, "A")
                aRow.Item("Nutzwert") = mTOPS.TOPnutzwert
                aRow.Item("Grundbuchsanteile") = mTOPS.TOPgrundbuchsanteil
                aRow.Item("Sonstige Fläche") = A_BO.LadeCodebezeichnung("SONSTFLAECHE", mTOPS.TOPsonstflaeche, "A")
                aRow.Item("Sonstige Fläche m²") = mTOPS.TOPsonstige
                aRow.Item("Bemerkung") = mTOPS.TOPvkbemnetto
                aRow.Item("WBF") = mTOPS.TOPwbf

                ' The amount comes from the first non-zero source: TOPwbfauto, then the project's
                ' fixed _PJwbffix, then the project rate times the living area. That area is
                ' capped at _PJwbfmax when the cap is set and not above the area.
                If mTOPS.TOPwbf = True Then
                    If mTOPS.TOPwbfauto = 0 Then
                        If mTOPS._PJwbffix = 0 Then
                            If mTOPS._PJwbfmax = 0 Or mTOPS._PJwbfmax > mTOPS.TOPwohnflaeche Then
                                ' Subtracts 49 before rounding to hundreds: rate 500 at 80.5 m²
                                ' gives 40250, then (40250 - 49) / 100 = 402.01, rounded to 402,
                                ' for an amount of 40200.
                                aRow.Item("WBF Betrag") = syFunktionen.MathRound((((mTOPS._PJwbf * mTOPS.TOPwohnflaeche) - 49) / 100), 0) * 100
                            Else
                                aRow.Item("WBF Betrag") = syFunktionen.MathRound((mTOPS._PJwbf * mTOPS._PJwbfmax - 49) / 100, 0) * 100
                            End If
                        Else
                            aRow.Item("WBF Betrag") = mTOPS._PJwbffix
                        End If
                    Else
                        aRow.Item("WBF Betrag") = mTOPS.TOPwbfauto
                    End If
                    ' The other subsidy is exported only for units marked WBF; otherwise the cell
                    ' stays empty.
                    aRow.Item("Sonst.Förderung") = mTOPS.TOPwbfB
                End If

                aRow.Item("Status") = A_BO.LadeCodebezeichnung("EHSTATUS", mTOPS.TOPehstatus, "A")

                ' In the "MV" area the contract type, buyer and purchase-contract columns stay
                ' empty.
                If lBereich <> "MV" Then
                    aRow.Item("Vertragstyp") = A_BO.LadeCodebezeichnung("STEUERTYP", mTOPS._KVKsteuertyp, "A")

                    If mTOPS._ADsube1 <> "" Then
                        aRow.Item("Käufer") = mTOPS._ADsube1
                    End If
                    ' A second buyer replaces the single-buyer value with both names on separate
                    ' lines.
                    If mTOPS._ADsube2 <> "" Then
                        aRow.Item("Käufer") = mTOPS._ADsube1 & vbNewLine & mTOPS._ADsube2
                    End If

                    ' A date that is not after the sentinel counts as unset and leaves the cell
                    ' empty.
                    If mTOPS._KVKdatum > #01/01/1900# Then
                        aRow.Item("Kaufvertrag") = mTOPS._KVKdatum
                    End If
                End If

                aRow.Item("Objektart") = A_BO.LadeCodebezeichnung("OBJEKTART", mTOPS.TOPobjektart, "A")
                aRow.Item("Land") = mTOPS.TOPland
                aRow.Item("Plz") = mTOPS.TOPplz
                aRow.Item("Ort") = mTOPS.TOPort
                aRow.Item("Bezeichnung") = mTOPS.TOPobjektKurz
                aRow.Item("Beschreibung") = mTOPS.TOPobjekt
                aRow.Item("Auftraggeber") = mTOPS._ADsube
                aRow.Item("Miete brutto") = mTOPS.TOPmieteB
                aRow.Item("BK brutto") = mTOPS.TOPbkB
                aRow.Item("Miete netto") = mTOPS.TOPmieteN
                aRow.Item("BK netto") = mTOPS.TOPbkN
                aRow.Item("Miete+BK brutto") = (mTOPS.TOPmieteB + mTOPS.TOPbkB) 'Summe Miete + BK brutto
                aRow.Item("Miete+BK netto") = (mTOPS.TOPmieteN + mTOPS.TOPbkN) 'Summe Miete + BK netto
                aRow.Item("Mietstatus") = A_BO.LadeCodebezeichnung("EHSTATUS", mTOPS.TOPehstatus2, "A")
                aRow.Item("gelöscht") = mTOPS.TOPloek
                If mTOPS.TOPaeda > #01/01/1900# Then
                    ' Written as short-date text in the current culture.
                    aRow.Item("geändert am") = Format(mTOPS.TOPaeda, "d")
                End If
                aRow.Item("geändert von") = mTOPS.TOPaeuser

                dT2.Rows.Add(aRow)
            End If
        Next

        ' Binding only after all rows are added lets the grid load the finished table at once.
        UltraGrid2.DataSource = dT2

    End Sub

End Class
