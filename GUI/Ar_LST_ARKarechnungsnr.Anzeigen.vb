' Fills an invoice list grid with outgoing invoices for one project, or for all projects, dated
' from a start date onward. The show method records the project and date and syncs the shared
' current project number. It then builds a WHERE clause, has the invoice list object load the
' matching records, and copies each record into a DataTable row. Finally it binds that table to
' the grid, resets the grid's filters, adjusts the header fields and raises a click event with no
' invoice selected.
Imports VELLENIA.syKonstanten

Partial Public Class Ar_LST_ARKarechnungsnr
    Inherits System.Windows.Forms.UserControl

#Region " Events "

#End Region

#Region " Get/Set "

#End Region

#Region "Eigene Variablen"

#End Region

#Region "LST_Show"

    Public Sub Ar_LST_ARKarechnungsnr_show(ByVal nProjektnr As Long, ByVal nAnfang As System.DateTime)

        Dim i As Integer
        Dim sDat As String
        Dim dr As DataRow
        Dim xAR As GBO.AR
        Dim nArgs As AR_Args

        lARKprojektnr = nProjektnr
        lARKdatum = nAnfang

        ' A change of project against the shared current project number triggers the range handler
        ' and raises the init event before the new number is stored on the next line. Once stored,
        ' a repeat call with the same project skips both.
        If VELLENIA.syKonstanten.mProjektnr <> lARKprojektnr Then
            txtBereich_ValueChanged(Nothing, Nothing)
            RaiseEvent Ar_LST_Init(Nothing, Nothing)
        End If

        VELLENIA.syKonstanten.mProjektnr = lARKprojektnr

        ' With no project and no usable date, the list starts one month before now. Called on the
        ' fifteenth of a month, it starts on the fifteenth of the month before.
        If lARKprojektnr = 0 And lARKdatum < #1/1/1901# Then
            nAnfang = DateAdd(DateInterval.Month, -1, Now)
            lARKdatum = nAnfang
        End If

        ' Errors from here on end in a message box and leave the method. The lines above are
        ' outside this handler.
        On Error GoTo FEHLER

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "AR")
        ' A security value of "0" leaves the method before the table is cleared, so whatever the
        ' grid already shows stays on screen.
        If gSec = "0" Then Exit Sub

        ' Fülle Datatable mit AR
        dT.Clear()
        ' The columns are created on the first call only. Later calls just clear the rows, so the
        ' schema and any grid layout built on it persist.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Bereich", GetType(System.String))
            dT.Columns.Add("AR", GetType(System.Drawing.Bitmap))
            dT.Columns.Add("ARdoc", GetType(System.Drawing.Bitmap))
            dT.Columns.Add("Docs", GetType(System.Drawing.Bitmap))
            dT.Columns.Add("Mandant", GetType(System.String))
            dT.Columns.Add("Projekt", GetType(System.Int64))
            dT.Columns.Add("Projektcode", GetType(System.String))
            dT.Columns.Add("Projektbezeichnung", GetType(System.String))
            dT.Columns.Add("Belegart", GetType(System.String))
            dT.Columns.Add("Rechnungsnr.", GetType(System.Int64))
            dT.Columns.Add("Belegnummer", GetType(System.String))
            dT.Columns.Add("Vertragsnr.", GetType(System.Int64))
            dT.Columns.Add("Rechnungsempfänger", GetType(System.String))
            dT.Columns.Add("Art", GetType(System.String))
            dT.Columns.Add("Datum", GetType(System.DateTime))
            dT.Columns.Add("Leistungszeitraum", GetType(System.String))
            dT.Columns.Add("Nettobetrag", GetType(System.Decimal))
            dT.Columns.Add("MwSt", GetType(System.Decimal))
            dT.Columns.Add("Bruttobetrag", GetType(System.Decimal))
            dT.Columns.Add("fällig", GetType(System.DateTime))
            dT.Columns.Add("bezahlt", GetType(System.Decimal))
            dT.Columns.Add("Datum bezahlt", GetType(System.DateTime))
            dT.Columns.Add("offen", GetType(System.Decimal))
            dT.Columns.Add("Status", GetType(System.String))
            dT.Columns.Add("Netto#", GetType(System.String))
            dT.Columns.Add("Mwst#", GetType(System.String))
            dT.Columns.Add("Brutto#", GetType(System.String))
            dT.Columns.Add("Bemerkung", GetType(System.String))
            dT.Columns.Add("Sachbearbeiter", GetType(System.String))
            dT.Columns.Add("geändert am", GetType(System.DateTime))
            dT.Columns.Add("geändert von", GetType(System.String))
        End If

        If Not lARKdatum.Date = Date.MinValue And lARKdatum > #1/1/1900# Then
            ' SQL Server gets the date in quotes, formatted by the current culture's short date.
            ' The other branch writes a #MM/dd/yyyy# literal with invariant formatting, so the
            ' month always comes first.
            If gDBsql = "S" Then
                sDat = "'" & lARKdatum.ToShortDateString & "'"
            Else
                sDat = lARKdatum.ToString("#MM/dd/yyyy#", System.Globalization.DateTimeFormatInfo.InvariantInfo)
            End If
        Else
            If gDBsql = "S" Then
                sDat = "'01.01.2005'"
            Else
                sDat = "#01/01/2005#"
            End If
        End If
        gSQLlimit = ""
        ' Project 0 means all projects, so only the date bound applies. Results are always sorted
        ' newest first.
        If nProjektnr = 0 Then
            gSQLwhere = "WHERE ARKdatum >= " & sDat
        Else
            gSQLwhere = "WHERE ARKprojektnr = " & nProjektnr & " AND ARKdatum >= " & sDat
        End If
        ' When gTHpgm is set, invoices without a contract number are left out.
        If gTHpgm Then gSQLwhere = gSQLwhere & " AND ARKvertragsnr <> 0 "
        gSQLwhere = gSQLwhere & " ORDER BY ARKdatum DESC"

        mARListe.Load_AR_Liste(gSQLlimit, gSQLwhere)

        ' The list is read with 1-based indexes, from 1 through Count_AR inclusive.
        For i = 1 To mARListe.Count_AR

            Dim AR As New GBO.AR
            AR = mARListe.Get_AR(i)

            ' mit Beträgen:
            dr = dT.NewRow
            dr.Item("Bereich") = AR._PJbereich
            If AR.ARKgfnummer <> 0 Then dr.Item("AR") = gIconAR
            If AR.ARKstoreid2 <> 0 Then dr.Item("ARdoc") = gIconDocument
            If AR._Docs > 0 Then dr.Item("Docs") = gIconAtt
            dr.Item("Rechnungsnr.") = AR.ARKarechnungsnr

            ' Rechart codes that are not listed leave Belegart empty. For "X" the contract type
            ' decides: "R" gives a plain invoice, and any other value gives a credit note.
            Select Case AR.ARKrechart
                Case "A"
                    dr.Item("Belegart") = "Anzahlung"
                Case "V"
                    dr.Item("Belegart") = "Zahlungsanforderung"
                Case "I"
                    dr.Item("Belegart") = "Rechnungsbeleg"
                Case "N"
                    dr.Item("Belegart") = "Mehrpreisrechnung"
                Case "G"
                    dr.Item("Belegart") = "Rechnung (GU)"
                Case "X"
                    If AR.ARKvertragsart = "R" Then
                        dr.Item("Belegart") = "Rechnung"
                    Else
                        dr.Item("Belegart") = "Gutschrift"
                    End If
                Case "GR"
                    dr.Item("Belegart") = "Gebührenrechnung"
                Case "TR"
                    dr.Item("Belegart") = "Teilrechnung"
                Case "SR"
                    dr.Item("Belegart") = "Schlussrechnung"
            End Select

            dr.Item("Belegnummer") = AR.ARKbelegnummer
            dr.Item("Vertragsnr.") = AR.ARKvertragsnr
            dr.Item("Mandant") = AR._PJmandant
            dr.Item("Projekt") = AR.ARKprojektnr
            dr.Item("Projektcode") = AR._PJkurzzeichen
            dr.Item("Projektbezeichnung") = AR._PJname
            dr.Item("Rechnungsempfänger") = AR._ADsube & vbNewLine & AR._ADsube2
            ' Type "X" invoices look up their type text in a different code table than all other
            ' types.
            If AR.ARKrechart <> "X" Then
                dr.Item("Art") = GBO.A_BO.LadeCodebezeichnung("VERTRAGSART", AR.ARKvertragsart, "A")
            Else
                dr.Item("Art") = GBO.A_BO.LadeCodebezeichnung("Rechnungstyp", AR.ARKvertragsart, "A")
            End If
            ' Dates at or before 1900 are treated as unset and stay empty. The formatted short
            ' date string is parsed back into the DateTime column.
            If AR.ARKdatum > #1/1/1900# Then dr.Item("Datum") = Format(AR.ARKdatum, "d")
            dr.Item("Leistungszeitraum") = AR.ARKleistungszeitraum
            dr.Item("Nettobetrag") = AR.ARKnetto
            dr.Item("MwSt") = AR.ARKmwst
            dr.Item("Bruttobetrag") = AR.ARKbrutto
            If AR.ARKfaellig > #1/1/1900# Then dr.Item("fällig") = Format(AR.ARKfaellig, "d")
            dr.Item("bezahlt") = AR.ARKbezahlt
            If AR.ARKdatbezahlt > #1/1/1900# Then dr.Item("Datum bezahlt") = Format(AR.ARKdatbezahlt, "d")
            dr.Item("offen") = AR.ARKoffen
            If AR.ARKstatus = "4" Then dr.Item("Status") = "storniert"
            ' Rechart "I" rows keep the Netto#, MwSt# and Brutto# columns empty. All other rows
            ' repeat their amounts there.
            If AR.ARKrechart <> "I" Then
                dr.Item("Netto#") = AR.ARKnetto
                dr.Item("MwSt#") = AR.ARKmwst
                dr.Item("Brutto#") = AR.ARKbrutto
            End If
            dr.Item("Bemerkung") = AR.ARKlzr
            dr.Item("Sachbearbeiter") = AR.ARKeruser
            dr.Item("geändert von") = AR.ARKaeuser
            If AR.ARKaeda > #1/1/1900# Then dr.Item("geändert am") = Format(AR.ARKaeda, "d")

            dT.Rows.Add(dr)
        Next

        UltraGrid1.DataSource = dT

        UltraGrid1.ActiveRow = Nothing
        ' Cancelled rows are hidden by default. The Datum and Rechnungsempfänger filters are reset
        ' on every call, but the "offen" filter is not.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Clear()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "storniert")
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Datum").FilterConditions.Clear()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Rechnungsempfänger").FilterConditions.Clear()

        txtPROJEKTNR.Value = lARKprojektnr
        If lARKdatum > #1/1/1901# Then txtREDAT.Value = lARKdatum

        ' For all projects, the range field is shown and defaults to the user's standard range.
        ' For a single project it is hidden and set to "0".
        If txtPROJEKTNR.Value = 0 Then
            txtPJNAME.Text = "(alle)"
            txtPROJEKTNR.Focus()
            txtBereich.Visible = True
            lblBereich.Visible = True
            If txtBereich.Text = "" Then txtBereich.Text = GBO.A_BO.gUSR.USRbereichStd
        Else
            txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(CLng(txtPROJEKTNR.Value))
            txtSUBE.Focus()
            txtBereich.Visible = False
            lblBereich.Visible = False
            txtBereich.Text = "0"
        End If

        ' A recipient entered in the search field becomes a "contains" filter on the recipient
        ' column.
        If txtSUBE.Value <> Nothing Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Rechnungsempfänger").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains, txtSUBE.Value)
        End If

        ' A surviving filter on open amounts checks the open-only box, so the checkbox matches the
        ' grid.
        If UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("offen").FilterConditions.Count > 0 Then
            CHKoffene.Checked = True
        End If

        ' An invoice number of 0 tells listeners that nothing is selected after a reload.
        xAR = New GBO.AR
        xAR.ARKarechnungsnr = 0
        nArgs = New AR_Args(xAR)
        RaiseEvent Ar_LST_ARKarechnungsnr_Click(Me, nArgs)

        Exit Sub
FEHLER:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in AR_LST_show")

    End Sub

#End Region

End Class
