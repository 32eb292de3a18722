Imports System.Math
Imports VELLENIA.syKonstanten
Imports GBO.A_BO
Imports System.Windows.Forms

Partial Public Class Mvertrag_LST_MVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Loads and shows the contract list; nAnfang is the project number, and 0 loads every project.
    ''' With a search term, the list is narrowed to matching project names and the four joined
    ''' address fields. Each contract becomes one DataTable row in list order, and the table is
    ''' bound to UltraGrid1.
    ''' </summary>
    Public Sub Mvertrag_LST_MVKvertragsnr_show(ByVal nAnfang As Long, Optional ByVal nSuchbegriff As String = "")
        lMVKprojektnr = nAnfang
        lSuchbegriff = nSuchbegriff
        ' The rebuild runs only when the project differs from the last one shown. lMVKprojektnr is
        ' set just above because InitLayout reads it to load the menu templates for this project.
        If mProjektnr <> lMVKprojektnr Then
            txtBereich_ValueChanged(Nothing, Nothing)
            InitLayout()
            RaiseEvent Mvertrag_LST_Init(Nothing, Nothing)
        End If
        ' Stored after the check, so the next call with the same project skips the menu rebuild
        ' and the Init event.
        mProjektnr = lMVKprojektnr
        Try
            grpHeader.Appearance = gAppHeader
            gSec = GBO.A_BO.GetSecurity(gWinUser, "MVERTRAG")
            ' A security value of "0" leaves before the table is cleared, so the grid keeps
            ' whatever it showed before.
            If gSec = "0" Then Exit Sub

            ' Clear drops only the rows. The columns are added on the first call alone, so the
            ' schema and the column keys used by the grid further down stay the same on every
            ' reload.
            dT.Clear()
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Bereich", GetType(String))
                dT.Columns.Add("MV", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("Docs", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("Projekt", GetType(Long))
                dT.Columns.Add("Projektcode", GetType(String))
                dT.Columns.Add("Projektbezeichnung", GetType(String))
                dT.Columns.Add("Vertragsnr.", GetType(Long))
                dT.Columns.Add("Vertragsart", GetType(String))
                dT.Columns.Add("Einheiten", GetType(String))
                dT.Columns.Add("Eigentümer", GetType(String))
                dT.Columns.Add("Mieter", GetType(String))
                dT.Columns.Add("Konto FIBU", GetType(String))
                dT.Columns.Add("Datum", GetType(Date))
                dT.Columns.Add("Beginn", GetType(Date))
                dT.Columns.Add("Ende", GetType(Date))

                dT.Columns.Add("Intervall", GetType(String))
                dT.Columns.Add("nächste VS", GetType(Date))
                dT.Columns.Add("Status", GetType(String))
                dT.Columns.Add("Indexanpassung", GetType(Date))
                dT.Columns.Add("BK abgerechnet", GetType(Date))
                dT.Columns.Add("Kündigung", GetType(Date))
                dT.Columns.Add("Miete netto", GetType(Decimal))
                dT.Columns.Add("Miete brutto", GetType(Decimal))
                dT.Columns.Add("BK netto", GetType(Decimal))
                dT.Columns.Add("BK brutto", GetType(Decimal))
                dT.Columns.Add("Miete+BK netto", GetType(Decimal))
                dT.Columns.Add("Miete+BK brutto", GetType(Decimal))
                dT.Columns.Add("Stromakonto", GetType(Decimal))
                dT.Columns.Add("Mietminderung netto", GetType(Decimal))
                dT.Columns.Add("Mietminderung brutto", GetType(Decimal))
                dT.Columns.Add("Bemerkungen", GetType(String))
                dT.Columns.Add("Kaution", GetType(Decimal))
                dT.Columns.Add("Kaution-Art", GetType(String))
                dT.Columns.Add("Kaution-bei", GetType(String))
                dT.Columns.Add("Bankgarantie bis", GetType(Date))
                dT.Columns.Add("geändert am", GetType(Date))
                dT.Columns.Add("geändert von", GetType(String))
            End If

            gSQLlimit = ""
            gSQLwhere = ""
            ' An empty or blank term filters by project only. With nAnfang 0 as well, no WHERE is
            ' built and all contracts load.
            If Len(Trim(nSuchbegriff)) = 0 Then 'keine konkrete Umkreissuche
                If nAnfang <> 0 Then gSQLwhere = "WHERE MVKprojektnr = " & nAnfang '0 bei nur Suchbegriff
            Else
                ' The term is wrapped in % for a substring match, and single quotes are doubled so
                ' they stay inside the SQL literal. For example, "O'Neil" becomes "%O''Neil%".
                nSuchbegriff = "%" & nSuchbegriff.Trim.Replace("'", "''") & "%"
                If nAnfang <> 0 Then
                    gSQLwhere = "WHERE MVKprojektnr = " & nAnfang & " AND " & _
                        "(PJname LIKE '" & nSuchbegriff & _
                        "' or ADRESSE.ADsube LIKE '" & nSuchbegriff & _
                        "' or ADRESSE2.Adsube like '" & nSuchbegriff & _
                        "' or ADRESSE3.ADsube like '" & nSuchbegriff & _
                        "' or ADRESSE4.ADsube like '" & nSuchbegriff & _
                        "')"
                Else
                    gSQLwhere = "WHERE (PJname LIKE '" & nSuchbegriff & _
                        "' or ADRESSE.ADsube LIKE '" & nSuchbegriff & _
                        "' or ADRESSE2.Adsube like '" & nSuchbegriff & _
                        "' or ADRESSE3.ADsube like '" & nSuchbegriff & _
                        "' or ADRESSE4.ADsube like '" & nSuchbegriff & _
                        "')"
                End If
            End If
            ' The ORDER BY is appended in every case, so with no filter gSQLwhere holds only this
            ' clause.
            gSQLwhere &= " ORDER BY PJname, AD1sube, MVKtops"

            mMvertragListe.Load_MVERTRAG_Liste(gSQLlimit, gSQLwhere)

            ' Get_MVERTRAG is 1-based. Rows are added in the same order, so the grid row with
            ' ListIndex i-1 belongs to list item i. The toolbar, click and cell handlers rely on
            ' this mapping.
            For i As Long = 1 To mMvertragListe.Count_MVERTRAG
                Dim mMvertrag As New GBO.MVERTRAG
                mMvertrag = mMvertragListe.Get_MVERTRAG(i)

                'Absicherung?: u.U. fehlerhafte Indexierung reparieren! >>
                If mMvertrag._UPDATE Then 'update wenn nötig
                    'eventuell notwendig für bereits fehlerhaft indexierte Mieten 
                    'bzw bei Ur-Indexierung in vorhergehendem AJ
                    mMvertrag = GBO.A_BO.Mietvertrag_indexieren(mMvertrag)
                    ' The indexed contract is written back, so later lookups by row index see the
                    ' updated values and not the loaded ones.
                    mMvertragListe.Set_MVERTRAG(i, mMvertrag)
                End If

                Dim dtr As System.Data.DataRow
                dtr = dT.NewRow
                ' Without a case number or documents, the image cell stays DBNull and shows no
                ' icon.
                If mMvertrag.MVKgfnummer > 0 Then dtr.Item("MV") = gIconKV
                If mMvertrag._Docs > 0 Then dtr.Item("Docs") = gIconAtt
                dtr.Item("Projekt") = mMvertrag.MVKprojektnr
                dtr.Item("Projektcode") = mMvertrag._PJkurzzeichen
                dtr.Item("Projektbezeichnung") = mMvertrag._PJname
                dtr.Item("Vertragsnr.") = mMvertrag.MVKvertragsnr
                ' MVKbenber 1 gives Benützungsberechtigung; every other value, including 0, gives
                ' Mietvertrag.
                dtr.Item("Vertragsart") = IIf(mMvertrag.MVKbenber = 1, "Benützungsberechtigung", "Mietvertrag")
                dtr.Item("Einheiten") = mMvertrag.MVKtops

                ' _ADsube4 is placed on a second line under _ADsube3 only when it is non-empty.
                ' The Mieter column below works the same way with _ADsube and _ADsube2.
                dtr.Item("Eigentümer") = IIf(mMvertrag._ADsube4 <> "", CType(mMvertrag._ADsube3 & vbCrLf & mMvertrag._ADsube4, String), mMvertrag._ADsube3)

                dtr.Item("Mieter") = IIf(mMvertrag._ADsube2 <> "", CType(mMvertrag._ADsube & vbCrLf & mMvertrag._ADsube2, String), mMvertrag._ADsube) 'ADsube2: wenn je Vertrag abzurechnen

                dtr.Item("Konto FIBU") = mMvertrag._ADkontoDeb
                ' Dates at or before 1/1/1900 count as unset and leave the cell DBNull. The same
                ' rule applies to every date column below.
                If mMvertrag.MVKdatum > #1/1/1900# Then dtr.Item("Datum") = Format(mMvertrag.MVKdatum, "d")
                If mMvertrag.MVKbeginn > #1/1/1900# Then dtr.Item("Beginn") = Format(mMvertrag.MVKbeginn, "d")
                If mMvertrag.MVKende > #1/1/1900# Then dtr.Item("Ende") = Format(mMvertrag.MVKende, "d")

                ' "M" leaves both Intervall and nächste VS blank. Q, H and J pass 3, 6 and 12
                ' months with today's date to NaechstesAbrechnungsdatum. Any other code leaves
                ' both columns empty.
                Select Case mMvertrag.MVKintervall
                    Case "M" : dtr.Item("Intervall") = ""
                    Case "Q"
                        dtr.Item("Intervall") = "quartal"
                        Dim dNaechste As Date = NaechstesAbrechnungsdatum(mMvertrag.MVKmietfaelligkeit, mMvertrag.MVKbeginn, mMvertrag.MVKende, 3, Now.Date)
                        If dNaechste > #1/1/1900# Then dtr.Item("nächste VS") = dNaechste.ToShortDateString
                    Case "H"
                        dtr.Item("Intervall") = "halbjährlich"
                        Dim dNaechste As Date = NaechstesAbrechnungsdatum(mMvertrag.MVKmietfaelligkeit, mMvertrag.MVKbeginn, mMvertrag.MVKende, 6, Now.Date)
                        If dNaechste > #1/1/1900# Then dtr.Item("nächste VS") = dNaechste.ToShortDateString
                    Case "J"
                        dtr.Item("Intervall") = "jährlich"
                        Dim dNaechste As Date = NaechstesAbrechnungsdatum(mMvertrag.MVKmietfaelligkeit, mMvertrag.MVKbeginn, mMvertrag.MVKende, 12, Now.Date)
                        If dNaechste > #1/1/1900# Then dtr.Item("nächste VS") = dNaechste.ToShortDateString
                End Select

                ' Only the string "0" counts as aktiv; every other value, including an empty one,
                ' shows beendet.
                If mMvertrag.MVKtopstatus = "0" Then dtr.Item("Status") = "aktiv" Else dtr.Item("Status") = "beendet"
                If mMvertrag.MVKindexanp2 > #1/1/1900# Then dtr.Item("Indexanpassung") = Format(mMvertrag.MVKindexanp2, "d")
                If mMvertrag.MVKbkabgerechnet > #1/1/1900# Then dtr.Item("BK abgerechnet") = Format(mMvertrag.MVKbkabgerechnet, "d")
                If mMvertrag.MVKkuendigung2 > #1/1/1900# Then dtr.Item("Kündigung") = Format(mMvertrag.MVKkuendigung2, "d")
                dtr.Item("Miete netto") = mMvertrag.MVKnetto
                dtr.Item("Miete brutto") = mMvertrag.MVKbrutto
                dtr.Item("BK netto") = mMvertrag.MVKnetto2
                dtr.Item("BK brutto") = mMvertrag.MVKbrutto2
                dtr.Item("Miete+BK netto") = mMvertrag.MVKnetto + mMvertrag.MVKnetto2
                ' The gross amounts are added as Double and then stored in the Decimal column.
                dtr.Item("Miete+BK brutto") = CType(mMvertrag.MVKbrutto, Double) + CType(mMvertrag.MVKbrutto2, Double)
                ' For example, an MVKstrom of 100 shows as 120.
                dtr.Item("Stromakonto") = CType(mMvertrag.MVKstrom, Double) * 1.2
                dtr.Item("Bemerkungen") = mMvertrag.MVKbemerkungen
                dtr.Item("Kaution") = mMvertrag.MVKkaution
                ' Codes not listed here leave Kaution-Art blank.
                Select Case mMvertrag.MVKkautionArt
                    Case "1" : dtr.Item("Kaution-Art") = "bar"
                    Case "2" : dtr.Item("Kaution-Art") = "Sparbuch"
                    Case "5" : dtr.Item("Kaution-Art") = "Bankgarantie"
                    Case "6" : dtr.Item("Kaution-Art") = "Behördengarantie"
                    Case "7" : dtr.Item("Kaution-Art") = "Anderkonto"
                    Case "8" : dtr.Item("Kaution-Art") = "Überweisung"
                End Select
                If mMvertrag.MVKkautionLfz > #1/1/1900# Then dtr.Item("Bankgarantie bis") = Format(mMvertrag.MVKkautionLfz, "d")
                dtr.Item("Kaution-bei") = mMvertrag.MVKkautionBei
                If mMvertrag.MVKaeda > #1/1/1900# Then dtr.Item("geändert am") = Format(mMvertrag.MVKaeda, "d")
                dtr.Item("geändert von") = mMvertrag.MVKaeuser

                'Mietminderung (Index-Indexanpassung):
                Dim m1 As Double = 0, m2 As Double = 0, t1 As Double = 0
                Dim m3 As Double = 0
                Dim m1b As Double = 0
                Dim m2b As Double = 0
                Dim m3b As Double = 0
                With mMvertrag
                    If (Now.Date >= .MVKmm1vd And Now.Date <= .MVKmm1bd) Then
                        ' Comparing a number with Nothing compares it with 0. A nonzero percentage
                        ' is taken of MVKbrutto, and otherwise the fixed gross amount is used. The
                        ' net value removes VAT: with brutto 1200, 10 % and _MwstProz 20, m1b is
                        ' 120 and m1 is 120 / 120 * 100 = 100.
                        If .MVKmm1p <> Nothing Then m1b = .MVKbrutto * .MVKmm1p / 100 Else m1b = .MVKmm1b
                        m1 = m1b / (100 + ._MwstProz) * 100
                    End If
                    If (Now.Date >= .MVKmm2vd And Now.Date <= .MVKmm2bd) Then
                        If .MVKmm2p <> Nothing Then m2b = .MVKbrutto * .MVKmm2p / 100 Else m2b = .MVKmm2b
                        m2 = m2b / (100 + ._MwstProz) * 100
                    End If
                    If (Now.Date >= .MVKmm3vd And Now.Date <= .MVKmm3bd) Then
                        If .MVKmm3p <> Nothing Then m3b = .MVKbrutto * .MVKmm3p / 100 Else m3b = .MVKmm3b
                        t1 = m3b / (100 + ._MwstProz) * 100
                    End If
                End With
                ' The three reductions are summed and negated, so they appear as negative amounts.
                dtr.Item("Mietminderung netto") = (m1 + m2 + t1) * -1
                dtr.Item("Mietminderung brutto") = (m1b + m2b + m3b) * -1

                dT.Rows.Add(dtr)
            Next

            ' Rebinding replaces the earlier rows. With no active row, the toolbar keeps
            ' "Indexierung zurücksetzen" disabled until the user selects a row.
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing
            txtPROJEKTNR.Value = nAnfang
            txtSUBE.Focus()

            ' With project 0 the Bereich filter is shown and falls back to the user's standard
            ' Bereich when empty. With a single project it is hidden and set to "0".
            If txtPROJEKTNR.Value = 0 Then
                txtPJNAME.Text = "(alle)"
                txtPROJEKTNR.Focus()
                txtBereich.Visible = True
                lblBereich.Visible = True
                If txtBereich.Text = "" Then txtBereich.Text = gUSR.USRbereichStd
            Else
                Dim mProjekt As New GBO.PROJEKT
                mProjekt = mProjekt.Read_PROJEKT(txtPROJEKTNR.Value)
                txtPJNAME.Text = mProjekt.PJname
                txtBereich.Visible = False
                lblBereich.Visible = False
                txtBereich.Text = "0"

                ' Only projects with PJland "DE" or "D" show the reduction columns and offer them
                ' in the column chooser. In the all-projects branch these column settings are not
                ' touched, so they stay as the previous load left them. This code must run after
                ' the DataSource is set, because the band columns exist only then.
                If mProjekt.PJland = "DE" Or mProjekt.PJland = "D" Then
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Mietminderung netto").Hidden = False
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Mietminderung netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[False]
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Mietminderung brutto").Hidden = False
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Mietminderung brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[False]
                Else
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Mietminderung netto").Hidden = True
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Mietminderung netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Mietminderung brutto").Hidden = True
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Mietminderung brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                End If
            End If
            If txtSUBE.Text <> "" Then txtSUBE.Focus()

        Catch ex As Exception
            ' Any failure shows the full exception text. Rows added before the failure stay in the
            ' table.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Mvertrag_LST_show")
        End Try
    End Sub

    ''' <summary>
    ''' Runs before any toolbar dropdown opens. DOKUMENTE is always enabled. The reset entry is
    ''' first disabled and is enabled only for an active row whose contract has an index adjustment
    ''' date other than 1/1/1900.
    ''' </summary>
    Private Sub Toolbar_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles Toolbar.BeforeToolDropdown
        Toolbar.Tools.Item("DOKUMENTE").SharedProps.Enabled = True
        Toolbar.Tools.Item("Indexierung zurücksetzen").SharedProps.Enabled = False
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        Dim mMVERTRAG As New GBO.MVERTRAG
        ' ListIndex is 0-based and the list is 1-based, hence the +1.
        mMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
        If mMVERTRAG.MVKindexanp2 = #1/1/1900# Then Exit Sub
        Toolbar.Tools.Item("Indexierung zurücksetzen").SharedProps.Enabled = True
    End Sub

End Class
