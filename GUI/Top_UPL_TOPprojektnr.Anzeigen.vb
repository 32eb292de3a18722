' Fills this control's grid with one row per unit of a project and handles its toolbar and row
' edits. Top_UPL_TOPprojektnr_show reads rounding and VAT options into fields and checks the
' user's access. It then loads the lookup lists for the drop-down columns, builds the DataTable
' columns once, loads the unit records through mTOPListe with a filter chosen by area and project
' number, and binds the table to UltraGrid1. Toolbar_ToolClick uses xxProjektart and lBereich,
' which the show method sets, to choose the saved layout file to delete, so the show method must
' run first.
Imports VELLENIA.Systemfunktionen
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.A_BO
Imports OleDb

Partial Public Class Top_UPL_TOPprojektnr
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' nAnfang is the project number, and 0 lists the units of all projects. nBereich "VK" lists
    ''' every unit that is not deleted; any other value lists only units flagged TOPmiete. When the
    ''' columns are first built, "MV" also leaves out the Parifiz. and TG/Keller unit columns.
    ''' </summary>
    Public Sub Top_UPL_TOPprojektnr_show(nAnfang As Long, nBereich As String)

        ' Kept in fields because the toolbar handler and the WBF lookups read them after this
        ' method returns.
        lTOPprojektnr = nAnfang
        lBereich = nBereich

        nRunden = CInt(GBO.Programmoptionen.PARVK3.z2)
        ' The option code is mapped onto a factor and a decimal count. For example, 12 gives
        ' nFaktor 0.5 with 2 places and 21 gives -5 with 1 place. Codes 0, 1, 2 and 4 keep their
        ' own value as the decimal count with factor 0. Codes 3 and 5 to 9 change neither field,
        ' so nFaktor keeps its earlier value.
        Select Case nRunden
            Case 0, 1, 2, 4
                nFaktor = 0
            Case 12
                nFaktor = 0.5
                nRunden = 2
            Case 11
                nFaktor = 5
                nRunden = 1
            Case 10
                nFaktor = 50
                nRunden = 0
            Case 22
                nFaktor = -0.5
                nRunden = 2
            Case 21
                nFaktor = -5
                nRunden = 1
            Case 20
                nFaktor = -50
                nRunden = 0
            Case 3
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
        End Select

        nMwstEnthalten = GBO.Programmoptionen.PARVK4.x3
        ' An empty option falls back to "J".
        If nMwstEnthalten = "" Then nMwstEnthalten = "J"

        Try



            ' When the access level is "0", the method returns before the table is cleared, so any
            ' rows already shown stay in the grid.
            gSec = GetSecurity(gWinUser, "TOP")
            If gSec = "0" Then
                Exit Sub
            End If

            ' Clear removes rows only, so the columns added below survive a reload.
            dT.Clear()

            ec_art.DataSource = LadeCodetabelle("EINHEITENART", "A")
            ec_geschoss.DataSource = LadeCodetabelle("GESCHOSS", "A")
            ec_baulos.DataSource = LadeBaulose_alle(lTOPprojektnr, False)
            xxProjektart = GBO.PROJEKT.GetF_PJprojektart(lTOPprojektnr)
            rPJ = rPJ.Read_PROJEKT(lTOPprojektnr)

            ' Columns are added only on the first call. Their set is therefore fixed by the
            ' lBereich of that call, and later calls with another area keep it. The row loop tests
            ' for "Parifiz." instead of lBereich for this reason.
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Status", GetType(String))
                dT.Columns.Add("Baulos", GetType(String))
                dT.Columns.Add("Einheit", GetType(String))
                dT.Columns.Add("StatusText", GetType(String))
                If lBereich <> "MV" Then
                    dT.Columns.Add("Parifiz.", GetType(String))
                    dT.Columns.Add("Einheit TG", GetType(String))
                    dT.Columns.Add("Einheit Keller", GetType(String))
                End If
                dT.Columns.Add("Art", GetType(String))
                dT.Columns.Add("Zi", GetType(Decimal))
                dT.Columns.Add("Geschoss", GetType(String))
                dT.Columns.Add("Ausrichtung", GetType(String))
                dT.Columns.Add("Nutzwert", GetType(Long))
                dT.Columns.Add("Grundbuchsanteile", GetType(Decimal))

                dT.Columns.Add("WBF", GetType(Boolean))
                dT.Columns.Add("WBF Betrag", GetType(Decimal))
                dT.Columns.Add("PJWBF", GetType(Decimal))
                dT.Columns.Add("Sonst.Förderung", GetType(Decimal))
                dT.Columns.Add("Rate", GetType(Decimal))

                dT.Columns.Add("VK-Brutto", GetType(Decimal))
                dT.Columns.Add("VK-Brutto +/-", GetType(Decimal))
                dT.Columns.Add("VK-Brutto IST", GetType(Decimal))
                dT.Columns.Add("VK-Brutto Portal", GetType(Decimal))
                dT.Columns.Add("Zubehör Brutto", GetType(Decimal))

                dT.Columns.Add("VK-Netto", GetType(Decimal))
                dT.Columns.Add("VK-Netto +/-", GetType(Decimal))
                dT.Columns.Add("VK-Netto IST", GetType(Decimal))
                dT.Columns.Add("VK-Netto Portal", GetType(Decimal))
                dT.Columns.Add("Zubehör Netto", GetType(Decimal))

                dT.Columns.Add("WFL m²", GetType(Decimal))
                dT.Columns.Add("NFL m²", GetType(Decimal))
                dT.Columns.Add("Gartenanteil m²", GetType(Decimal))
                dT.Columns.Add("Kellerabteil m²", GetType(Decimal))
                dT.Columns.Add("Terasse m²", GetType(Decimal))
                dT.Columns.Add("Terr.box m²", GetType(Decimal))
                dT.Columns.Add("Balkon m²", GetType(Decimal))
                dT.Columns.Add("Loggia m²", GetType(Decimal))

                dT.Columns.Add("Web", GetType(Boolean))
                dT.Columns.Add("Mietverwaltung", GetType(Boolean))

                dT.Columns.Add("Bemerkung", GetType(String))
                dT.Columns.Add("Übergabe", GetType(Decimal))
            End If

            gSQLlimit = ""

            ' With a project number the filter limits the list to that project. Without one it
            ' lists all projects, ordered by project number first, then CTPtxt3 descending and the
            ' unit number.
            If lBereich = "VK" Then
                If nAnfang <> 0 Then
                    gSQLwhere = "WHERE TOPprojektnr = " & nAnfang & " AND TOPloek <> '*' ORDER BY CTPtxt3 DESC, TOPeinheitennr"
                End If
                If nAnfang = 0 Then
                    gSQLwhere = "WHERE TOPloek <> '*' ORDER BY TOPprojektnr, CTPtxt3 DESC, TOPeinheitennr"
                End If
            Else
                If nAnfang <> 0 Then
                    gSQLwhere = "WHERE TOPprojektnr = " & nAnfang & " AND TOPmiete = true AND TOPloek <> '*' ORDER BY CTPtxt3 DESC, TOPeinheitennr"
                End If
                If nAnfang = 0 Then
                    gSQLwhere = "WHERE TOPmiete = true AND TOPloek <> '*' ORDER BY TOPprojektnr, CTPtxt3 DESC, TOPeinheitennr"
                End If
            End If

            ' The limit string is set to empty just above, so the listing is bounded only by the
            ' WHERE clause.
            mTOPListe.Load_TOPS_Liste(gSQLlimit, gSQLwhere, False)

            ' Items in mTOPListe are fetched by a 1-based index up to Count_TOPS. An empty result
            ' leaves the table with no rows but still binds it.
            For i As Integer = 1 To CInt(mTOPListe.Count_TOPS)
                Dim rTOP As New GBO.TOPS
                rTOP = mTOPListe.Get_TOPS(i)
                Dim dr As DataRow = dT.NewRow()
                dr("Status") = rTOP.TOPehstatus
                dr("Baulos") = rTOP.TOPbaulos
                dr("Einheit") = rTOP.TOPeinheitennr
                dr("StatusText") = LadeCodebezeichnung("EHSTATUS", rTOP.TOPehstatus, "A")

                ' Present only when the table was first built for an area other than "MV".
                If dT.Columns.Contains("Parifiz.") Then
                    dr("Parifiz.") = rTOP.TOPparifizierung
                    dr("Einheit TG") = rTOP.TOPeinheitennrTG
                    dr("Einheit Keller") = rTOP.TOPeinheitennrKE
                End If

                dr("Art") = rTOP.TOPeinheitenart
                dr("Zi") = rTOP.TOPzimmer
                dr("WFL m²") = rTOP.TOPwohnflaeche
                dr("NFL m²") = rTOP.TOPnutzflaeche
                dr("Terasse m²") = rTOP.TOPterasse
                dr("Terr.Box m²") = rTOP.TOPterrbox
                dr("Balkon m²") = rTOP.TOPbalkon
                dr("Loggia m²") = rTOP.TOPloggia
                dr("Gartenanteil m²") = rTOP.TOPgarten
                dr("Kellerabteil m²") = rTOP.TOPkellerabteil

                dr("VK-Brutto") = rTOP.TOPvkpreisbrutto
                dr("VK-Brutto +/-") = rTOP.TOPvkMODbrutto
                dr("VK-Brutto IST") = rTOP.TOPvkISTbrutto
                dr("VK-Brutto Portal") = rTOP.TOPvkSOLbrutto
                dr("Zubehör Brutto") = rTOP.TOPvkZUBbrutto

                dr("VK-Netto") = rTOP.TOPvkpreisnetto
                dr("VK-Netto +/-") = rTOP.TOPvkMODnetto
                dr("VK-Netto IST") = rTOP.TOPvkISTnetto
                dr("VK-Netto Portal") = rTOP.TOPvkSOLnetto
                dr("Zubehör Netto") = rTOP.TOPvkZUBnetto

                dr("Geschoss") = rTOP.TOPgeschoss
                dr("Ausrichtung") = rTOP.TOPausrichtung
                dr("Nutzwert") = rTOP.TOPnutzwert
                dr("Grundbuchsanteile") = rTOP.TOPgrundbuchsanteil

                dr("PJWBF") = rTOP._PJwbf

                dr("WBF") = rTOP.TOPwbf
                ' A non-zero TOPwbfauto overrides the computation. Otherwise the project rate is
                ' multiplied by the living area, or by _PJwbfmax when that cap is set and does not
                ' exceed the area, and 0 means no cap.
                If rTOP.TOPwbf = True Then
                    If rTOP.TOPwbfauto = 0 Then
                        If rTOP._PJwbfmax = 0 Or rTOP._PJwbfmax > rTOP.TOPwohnflaeche Then
                            ' 49 is subtracted, then the result is divided by 100, rounded to 0
                            ' places and multiplied back, so the amount lands on a multiple of
                            ' 100. Example: rate 300 × 75.4 m² = 22620, minus 49 gives 22571, /100
                            ' gives 225.71, rounded 226, × 100 gives 22600.
                            dr("WBF Betrag") = MathRound(((rTOP._PJwbf * rTOP.TOPwohnflaeche) - 49) / 100, 0) * 100
                        Else
                            dr("WBF Betrag") = MathRound(((rTOP._PJwbf * rTOP._PJwbfmax) - 49) / 100, 0) * 100
                        End If
                        ' A positive fixed project amount replaces the computed one.
                        If rTOP._PJwbffix > 0 Then dr("WBF Betrag") = rTOP._PJwbffix
                    Else
                        dr("WBF Betrag") = rTOP.TOPwbfauto
                    End If
                End If
                ' Rate and other funding are set only when positive. Otherwise these cells stay
                ' empty (DBNull), just like WBF Betrag for units without WBF.
                If rTOP.TOPwbfB > 0 Then dr("Sonst.Förderung") = rTOP.TOPwbfB
                If rTOP.TOPrzrate > 0 Then dr("Rate") = rTOP.TOPrzrate

                dr("Web") = rTOP.TOPweb
                dr("Mietverwaltung") = rTOP.TOPmiete
                dr("Bemerkung") = rTOP.TOPvkbemnetto
                dr("Übergabe") = rTOP.TOPuegabe

                dT.Rows.Add(dr)
            Next

            ' The ActiveRow reset clears any active row left from an earlier load.
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing

            ' Users flagged by gSecVKpreise get the price columns hidden. Those columns are also
            ' excluded from the column chooser, so they cannot be shown again from the grid.
            If gSecVKpreise = True Then
                With UltraGrid1.DisplayLayout.Bands(0)
                    .Columns("VK-Brutto").Hidden = True
                    .Columns("VK-Brutto +/-").Hidden = True
                    .Columns("VK-Brutto IST").Hidden = True
                    .Columns("VK-Brutto Portal").Hidden = True
                    .Columns("Zubehör Brutto").Hidden = True

                    .Columns("VK-Netto").Hidden = True
                    .Columns("VK-Netto +/-").Hidden = True
                    .Columns("VK-Netto IST").Hidden = True
                    .Columns("VK-Netto Portal").Hidden = True
                    .Columns("Zubehör Netto").Hidden = True

                    .Columns("EUR/m² brutto").Hidden = True
                    .Columns("EUR/m² netto").Hidden = True
                    .Columns("EUR/m² NFL brutto").Hidden = True
                    .Columns("EUR/m² NFL netto").Hidden = True

                    .Columns("VK-Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("VK-Brutto +/-").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("VK-Brutto IST").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("VK-Brutto Portal").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("Zubehör Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True

                    .Columns("VK-Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("VK-Netto +/-").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("VK-Netto IST").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("VK-Netto Portal").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("Zubehör Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True

                    .Columns("EUR/m² brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("EUR/m² netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("EUR/m² NFL brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    .Columns("EUR/m² NFL netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                End With
            End If

            With UltraGrid1.DisplayLayout.Bands(0)
                ' A non-empty customer option renames the terrace-box column in both the header
                ' and the column chooser. The column name used in the code stays unchanged.
                If gCustOpt23 <> "" Then
                    .Columns("Terr.box m²").Header.Caption = gCustOpt23
                    .Columns("Terr.box m²").ColumnChooserCaption = gCustOpt23
                End If
            End With
        Catch ex As Exception
            ' The exception is shown but not passed on. Any rows added before the error stay in
            ' the table, and the method simply returns.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in TOP_UPL_show")
        End Try
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' Any error in either tool is reported with its number and description, and the handler
        ' then ends.
        On Error GoTo Err_

        Select Case e.Tool.Key
            Case "Spalten"
                ' Lets the user choose which grid columns are visible.
                ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)

            Case "Ansicht zurücksetzen"
                Dim xmyLayoutFile As String
                ' Each project type and area keeps its own saved layout: a default file, a "_M"
                ' file for project type "M", and a "_MV" file for area "MV". The area check comes
                ' second, so "MV" wins over the project type.
                If xxProjektart <> "M" Then
                    xmyLayoutFile = gUserApplPath & "\" & "Top_UPL_TOPprojektnr.layout"
                Else
                    xmyLayoutFile = gUserApplPath & "\" & "Top_UPL_TOPprojektnr_M.layout"
                End If
                If lBereich = "MV" Then
                    xmyLayoutFile = gUserApplPath & "\" & "Top_UPL_TOPprojektnr_MV.layout"
                End If

                ' With no saved layout there is nothing to reset, and the grid stays as it is.
                ' Otherwise the file is deleted before the layout initialization runs again, so
                ' that run cannot pick up the old saved layout.
                If FileExists(xmyLayoutFile) Then
                    System.IO.File.Delete(xmyLayoutFile)
                    UltraGrid1_InitializeLayout(UltraGrid1, Nothing)
                End If
        End Select

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub UltraGrid1_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        ' After an edited row is committed, its height is resized to fit the new cell contents,
        ' such as a longer remark.
        e.Row.PerformAutoSize()
    End Sub


End Class
