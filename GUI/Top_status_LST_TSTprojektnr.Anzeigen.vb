' Fills this control's grid with the status entries of one project, either all of them or those of
' a single unit. The show method stores its arguments in the control's fields and reloads the
' project record only when the number changes. It then checks the TOP_STATUS right, builds a SQL
' condition in shared globals, loads the list and copies each entry into the DataTable dT. After
' binding, filters and the Bindung column follow the area and project country. In CTL mode the
' first matching address row is activated and handed to SingleClick.
Imports Infragistics.Win.UltraWinGrid
Partial Public Class Top_status_LST_TSTprojektnr
    Inherits System.Windows.Forms.UserControl

    Public Sub Top_status_LST_TSTprojektnr_show(ByVal nAnfang As Long, ByVal nTSTeinheitennr As String, ByVal nBereich As String, Optional ByVal nCTL As String = "")

        Dim nctlvk, nctlmv As Integer

        ' These fields keep the current selection on the control; lBereich decides below whether
        ' the MV status filter is applied.
        lBereich = nBereich
        lTSTprojektnr = nAnfang
        lTSTeinheitennr = nTSTeinheitennr
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

        ' From here on, any runtime error jumps to L0, which resets the cursor and shows the error
        ' number and text.
        On Error GoTo L0

        ' rPJ is kept between calls and reread only for a different project number. If the read
        ' returns Nothing, an empty PROJEKT is used so that the later check of rPJ.PJland still
        ' has an object.
        If rPJ.PJprojektnr <> lTSTprojektnr Then
            rPJ = rPJ.Read_PROJEKT(lTSTprojektnr)
            If rPJ Is Nothing Then
                rPJ = New GBO.PROJEKT
            End If
        End If

        ' With right "0" the method ends before dT is cleared, so the grid keeps whatever it
        ' showed before.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "TOP_STATUS")
        If gSec = "0" Then
            'verlasse showe 
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Clear drops the rows but keeps the columns, so the schema below is built only on the
        ' first call; the grid filter and cell code further down addresses these column names.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("ADadnr", Type.GetType("System.Int64"))
            dT.Columns.Add("Einheit", Type.GetType("System.String"))
            dT.Columns.Add("Art", Type.GetType("System.String"))
            dT.Columns.Add("Zimmer", Type.GetType("System.Decimal"))
            dT.Columns.Add("Einheit Wunsch", Type.GetType("System.String"))
            dT.Columns.Add("Name", Type.GetType("System.String"))
            dT.Columns.Add("Status", Type.GetType("System.String"))
            dT.Columns.Add("Zusatzinformation", Type.GetType("System.String"))
            ' KV holds an image, set only for entries with a contract number above zero; otherwise
            ' the cell stays DBNull.
            dT.Columns.Add("KV", GetType(System.Drawing.Bitmap))
            dT.Columns.Add("Bemerkung", Type.GetType("System.String"))
            dT.Columns.Add("reserviert bis", Type.GetType("System.DateTime"))
            dT.Columns.Add("Bindung", Type.GetType("System.String"))
            dT.Columns.Add("Erstkontakt", Type.GetType("System.DateTime"))
            dT.Columns.Add("Löschkennzeichen", Type.GetType("System.String"))
            dT.Columns.Add("geändert am", Type.GetType("System.DateTime"))
            dT.Columns.Add("geändert von", Type.GetType("System.String"))
            dT.Columns.Add("Sprache", Type.GetType("System.String"))
            dT.Columns.Add("Anrede", Type.GetType("System.String"))
            dT.Columns.Add("Titel", Type.GetType("System.String"))
            dT.Columns.Add("Zuname", Type.GetType("System.String"))
            dT.Columns.Add("Vorname", Type.GetType("System.String"))
            dT.Columns.Add("Strasse", Type.GetType("System.String"))
            dT.Columns.Add("Land", Type.GetType("System.String"))
            dT.Columns.Add("Plz", Type.GetType("System.String"))
            dT.Columns.Add("Ort", Type.GetType("System.String"))
            dT.Columns.Add("Tel-Privat", Type.GetType("System.String"))
            dT.Columns.Add("Tel-Firma", Type.GetType("System.String"))
            dT.Columns.Add("Mobil Nummer 1", Type.GetType("System.String"))
            dT.Columns.Add("Mobil Nummer 2", Type.GetType("System.String"))
            dT.Columns.Add("eMail", Type.GetType("System.String"))
            dT.Columns.Add("VIP", Type.GetType("System.String"))
            dT.Columns.Add("Zuständig", Type.GetType("System.String"))
            dT.Columns.Add("Adressherkunft", Type.GetType("System.String"))
            dT.Columns.Add("Adresse geändert am", Type.GetType("System.DateTime"))
            dT.Columns.Add("Adresse geändert von", Type.GetType("System.String"))
        End If

        ' The limit and condition are passed through globals in syKonstanten, so their values stay
        ' set after this call.
        VELLENIA.syKonstanten.gSQLlimit = ""
        If lTSTprojektnr <> 0 Then
            If lTSTeinheitennr = "" Then
                ' With no unit given, all entries of the project are read, ordered by unit and
                ' then by the address sort name.
                VELLENIA.syKonstanten.gSQLwhere = "WHERE TSTprojektnr = " & nAnfang & " ORDER BY TSTeinheitennr, ADRESSE.ADsube"

                ' If the system parameter check yields "N", the always-false condition 1=2 loads
                ' no rows, but the grid is still bound with its columns.
                If VELLENIA.syFunktionen.PARstring(VELLENIA.syKonstanten.gPARSY9.x5, 3, 1) = "N" Then
                    VELLENIA.syKonstanten.gSQLwhere = "WHERE 1=2"
                End If
            Else
                ' Single quotes in the unit number are doubled. For example, unit A'1 becomes
                ' 'A''1' inside the condition.
                VELLENIA.syKonstanten.gSQLwhere = "WHERE TSTprojektnr = " & nAnfang & " and TSTeinheitennr = '" & Replace(lTSTeinheitennr, "'", "''") & "' ORDER BY TSTeinheitennr, ADRESSE.ADsube"
            End If
        Else
            ' Project number 0 gives an empty grid in the same way.
            VELLENIA.syKonstanten.gSQLwhere = "WHERE 1=2"
        End If
        mTOP_STATUSListe.Load_TOP_STATUS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, Nothing)
        Dim i As Integer
        ' The list is read with indexes from 1 to Count_TOP_STATUS.
        For i = 1 To mTOP_STATUSListe.Count_TOP_STATUS
            Dim r As New GBO.TOP_STATUS
            r = mTOP_STATUSListe.Get_TOP_STATUS(i)
            Dim nZeile As DataRow

            nZeile = dT.NewRow
            nZeile("ADadnr") = r.TSTadnr
            nZeile("Einheit") = r.TSTeinheitennr
            nZeile("Art") = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", r._TOPeinheitenart, "A")
            ' A room count of 0 or less leaves the Decimal cell DBNull, so it shows blank rather
            ' than 0.
            If r._TOPzimmer > 0 Then nZeile("Zimmer") = r._TOPzimmer
            nZeile("Einheit Wunsch") = GBO.A_BO.LadeCodebezeichnung("VKSTATUS_ART", r.TSTvkstatusEH, "A")
            nZeile("Name") = r._ADsube
            nZeile("Status") = GBO.A_BO.LadeCodebezeichnung("VKSTATUS", r.TSTvkstatus, "A")
            nZeile("Zusatzinformation") = GBO.A_BO.LadeCodebezeichnung("ZUSATZINFO", r.TSTbonitaet, "A")


            If r.TSTvertragsnr > 0 Then
                nZeile("KV") = VELLENIA.syKonstanten.gIconKV
            End If
            nZeile("Bemerkung") = r.TSTbemerkung
            ' Dates up to 1/1/1900 count as empty and leave the cell DBNull. Later dates are
            ' formatted as a short date string, which the DateTime column converts back when
            ' assigned.
            If r.TSTresdat > #1/1/1900# Then
                nZeile("reserviert bis") = Format(r.TSTresdat, "d")
            End If
            nZeile("Bindung") = GBO.A_BO.LadeCodebezeichnung("BINDUNG", r.TSTbindung, "A")
            If r.TSTerstdat > #1/1/1900# Then
                nZeile("Erstkontakt") = Format(r.TSTerstdat, "d")
            End If
            nZeile("Löschkennzeichen") = r.TSTloek
            If r.TSTaeda > #1/1/1900# Then
                nZeile("geändert am") = Format(r.TSTaeda, "d")
            End If
            nZeile("geändert von") = r.TSTaeuser

            nZeile("Sprache") = GBO.A_BO.LadeCodebezeichnung("SPRACHE", r._ADsprache, "A")
            nZeile("Anrede") = GBO.A_BO.LadeCodebezeichnung("ANREDE", r._ADanrede, "A")
            nZeile("Titel") = GBO.A_BO.LadeCodebezeichnung("TITEL", r._ADtitel, "A")
            nZeile("Zuname") = r._ADznf1
            nZeile("Vorname") = r._ADvnf2
            nZeile("Strasse") = r._ADstrasse
            nZeile("Land") = GBO.A_BO.LadeCodebezeichnung("LAND", r._ADland, "A")
            nZeile("Plz") = r._ADplz
            nZeile("Ort") = r._ADort
            nZeile("Tel-Privat") = r._ADtelp
            nZeile("Tel-Firma") = r._ADtelf
            nZeile("Mobil Nummer 1") = r._ADmobil1
            nZeile("Mobil Nummer 2") = r._ADmobil2
            nZeile("eMail") = r._ADemail
            ' Any non-empty VIP value shows as the text "VIP".
            nZeile("VIP") = IIf(r._VIP <> "", "VIP", "")
            nZeile("Zuständig") = r._ADzustaendig
            nZeile("Adressherkunft") = GBO.A_BO.LadeCodebezeichnung("ADRESSHERKUNFT", r._ADquelle, "A")
            If r._ADaeda > #1/1/1900# Then
                nZeile("Adresse geändert am") = Format(r._ADaeda, "d")
            End If

            nZeile("Adresse geändert von") = r._ADaeuser

            dT.Rows.Add(nZeile)
            ' The nctlvk = 0 test keeps only the first match. For example, status "4" entries with
            ' addresses 17 and then 23 leave nctlvk at 17. The MV check below works the same way
            ' with status "6".
            If nBereich = "VK" And nCTL = "CTL" And r.TSTvkstatus = "4" And nctlvk = 0 Then
                nctlvk = r.TSTadnr
            End If
            If nBereich = "MV" And nCTL = "CTL" And r.TSTvkstatus = "6" And nctlmv = 0 Then
                nctlmv = r.TSTadnr
            End If

        Next

        UltraGrid1.DataSource = dT
        'alle vorhergehenden FILTER löschen=aus
        UltraGrid1.ActiveRow = Nothing
        ' Only the Name filter is reset on every call; the Status filter is rebuilt only in the MV
        ' area.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Name").FilterConditions.Clear()

        'bereich MV?
        If lBereich = "MV" Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Clear()
            ' With Or, a row is shown if its Status text meets any one of the four conditions.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").LogicalOperator = Infragistics.Win.UltraWinGrid.FilterLogicalOperator.Or
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(FilterComparisionOperator.Contains, "Miete")
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(FilterComparisionOperator.Equals, "Mieter")
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(FilterComparisionOperator.Equals, "Käufer")
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(FilterComparisionOperator.Contains, "mieter")
            ' In the MV area the active-sale checkbox, its label and the Reservierung tool are
            ' hidden; this method never makes them visible again.
            lblvkaktiv.Visible = False
            CHKvkaktiv.Visible = False

            Toolbar.Tools("Reservierung").SharedProps.Visible = False

        End If

        ' The Bindung column is offered only for projects whose country is "IT"; for others it is
        ' hidden and removed from the column chooser.
        If rPJ.PJland <> "IT" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Bindung").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
            UltraGrid1.DisplayLayout.Bands(0).Columns("Bindung").Hidden = True
        Else
            ' Hidden above for a project of another country, it is shown again.
            If UltraGrid1.DisplayLayout.Bands(0).Columns("Bindung").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True Then UltraGrid1.DisplayLayout.Bands(0).Columns("Bindung").Hidden = False
            UltraGrid1.DisplayLayout.Bands(0).Columns("Bindung").ExcludeFromColumnChooser = ExcludeFromColumnChooser.False

        End If

        ' nBereich cannot be both "VK" and "MV", so at most one of nctlvk and nctlmv is non-zero.
        ' The VK case is tested first.
        If nctlvk > 0 Then
            Dim R1 As UltraGridRow
            For Each R1 In UltraGrid1.Rows
                If R1.Cells("Adadnr").Value = nctlvk Then
                    UltraGrid1.ActiveRow = R1
                    Exit For
                End If
            Next
            ' If no grid row matched, ActiveRow is still Nothing from the reset above when it is
            ' passed to SingleClick.
            SingleClick(UltraGrid1.ActiveRow)
        Else
            If nctlmv > 0 Then
                Dim R1 As UltraGridRow
                For Each R1 In UltraGrid1.Rows
                    If R1.Cells("Adadnr").Value = nctlmv Then
                        UltraGrid1.ActiveRow = R1
                        Exit For
                    End If
                Next
                SingleClick(UltraGrid1.ActiveRow)
            End If
        End If
        ' The wait cursor set before loading is reset only on this normal path and in the error
        ' handler.
        Me.Cursor = Cursors.Default

        Exit Sub
' Error handler: it resets the cursor and reports the error, leaving dT and the grid in whatever
' state they reached.
L0:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_STATUS_LST_show")

    End Sub

End Class
