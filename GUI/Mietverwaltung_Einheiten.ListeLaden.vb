' Loads the list of units for one project, or for all projects when the number is zero, into the
' grid, optionally narrowed by a search term. The method stores the project number and term in
' fields and resets the area selection and layout when the project differs from the last one
' shown. It then checks the user's right, builds the table columns on the first call, and writes
' the filter into shared globals. After that it loads the records through mTOPListe, turns each
' one into a row, binds the grid and adjusts the header fields.
Imports GBO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class Mietverwaltung_Einheiten
    Inherits System.Windows.Forms.UserControl

#Region "Declarations"
    Public Event Mietverwaltung_Einheiten_Click As Mietverwaltung_Einheiten_EventHandler
#End Region

    ''' <summary>
    ''' nAnfang is the project number, where 0 means no project filter and the "(alle)" header. An
    ''' empty or blank nSuchbegriff adds no text filter.
    ''' </summary>
    Public Sub Mietverwaltung_Einheiten_show(ByVal nAnfang As Long, Optional ByVal nSuchbegriff As String = "")
        lTOPprojektnr = nAnfang
        lSuchbegriff = nSuchbegriff
        If VELLENIA.syKonstanten.mProjektnr <> lTOPprojektnr Then
            Call txtBereich_ValueChanged(Nothing, Nothing)
            Call InitLayout()
        End If
        VELLENIA.syKonstanten.mProjektnr = lTOPprojektnr
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

        Try
            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "MVERTRAG")
            ' A right of "0" returns before dT.Clear, so the grid keeps whatever it showed before.
            If gSec = "0" Then Exit Sub

            ' Clear drops rows but keeps columns, so the column schema below is added only once
            ' per table.
            dT.Clear()
            xxProjektart = GBO.PROJEKT.GetF_PJprojektart(lTOPprojektnr)
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Bereich", GetType(System.String))
                dT.Columns.Add("Projekt", GetType(System.Int64))
                dT.Columns.Add("Projektcode", GetType(System.String))
                dT.Columns.Add("Projektbezeichnung", GetType(System.String))
                dT.Columns.Add("Vermieter", GetType(System.String))
                dT.Columns.Add("Baulos", GetType(System.String))
                dT.Columns.Add("Einheit", GetType(System.String))
                dT.Columns.Add("Art", GetType(System.String))
                dT.Columns.Add("Zi", GetType(System.Decimal))
                dT.Columns.Add("NFL m²", GetType(System.Decimal))
                dT.Columns.Add("Terasse m²", GetType(System.Decimal))
                dT.Columns.Add("Balkon m²", GetType(System.Decimal))
                dT.Columns.Add("Gartenanteil m²", GetType(System.Decimal))
                dT.Columns.Add("Geschoss", GetType(System.String))
                dT.Columns.Add("Bemerkung", GetType(System.String))
                dT.Columns.Add("Strasse", GetType(System.String))
                dT.Columns.Add("Plz", GetType(System.String))
                dT.Columns.Add("Ort", GetType(System.String))
                dT.Columns.Add("Beschreibung", GetType(System.String))
                dT.Columns.Add("Miete brutto", GetType(System.Decimal))
                dT.Columns.Add("Miete netto", GetType(System.Decimal))
                dT.Columns.Add("BK brutto", GetType(System.Decimal))
                dT.Columns.Add("BK netto", GetType(System.Decimal))
                dT.Columns.Add("Miete+BK brutto", GetType(System.Decimal))
                dT.Columns.Add("Miete+BK netto", GetType(System.Decimal))
                dT.Columns.Add("Mieter", GetType(System.String))
                dT.Columns.Add("Mietstatus", GetType(System.String))
                dT.Columns.Add("Schlüssel", GetType(System.String))
                dT.Columns.Add("Kostenstelle", GetType(System.String))
                dT.Columns.Add("Web", GetType(System.Boolean))
                dT.Columns.Add("gelöscht", GetType(System.String))
            End If

            VELLENIA.syKonstanten.gSQLlimit = ""
            ' The ORDER BY is appended to the same string, so Load_TOPS_Liste gets filter and sort
            ' together. For example, nAnfang 42 with no term gives "WHERE TOPmiete <> 0 AND
            ' TOPprojektnr = 42 ORDER BY PJname, ...".
            VELLENIA.syKonstanten.gSQLwhere = "WHERE TOPmiete <> 0 "
            If nAnfang <> 0 Then VELLENIA.syKonstanten.gSQLwhere += "AND TOPprojektnr = " & nAnfang

            If Len(Trim(nSuchbegriff)) > 0 Then
                ' Single quotes are doubled for the SQL literal and the term is wrapped for a
                ' substring match. For example, O'Neil becomes %O''Neil%, which is matched against
                ' the project name and four joined address fields.
                nSuchbegriff = "%" & nSuchbegriff.Trim().Replace("'", "''") & "%"
                VELLENIA.syKonstanten.gSQLwhere += " AND (PJname LIKE '" & nSuchbegriff & "' or ADRESSE1.ADsube LIKE '" & nSuchbegriff & "' or ADRESSE2.ADsube like '" & nSuchbegriff & "' or ADRESSE3.ADsube like '" & nSuchbegriff & "' or ADRESSE4.ADsube like '" & nSuchbegriff & "')"
            End If
            VELLENIA.syKonstanten.gSQLwhere += " ORDER BY PJname, TOPprojektnr, CTPtxt3 DESC, TOPeinheitennr"
            mTOPListe.Load_TOPS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, True)

            With mTOPListe
                ' Get_TOPS is indexed from 1 to Count_TOPS.
                For i As Integer = 1 To .Count_TOPS
                    Dim mTOPS As New TOPS
                    mTOPS = mTOPListe.Get_TOPS(i)
                    Dim dr As DataRow = dT.NewRow()
                    dr("Bereich") = mTOPS._PJbereich
                    dr("Projekt") = mTOPS.TOPprojektnr
                    dr("Projektcode") = mTOPS._PJkurzzeichen
                    dr("Projektbezeichnung") = mTOPS._PJname

                    ' When the fourth name is filled, both names are joined on two lines. For the
                    ' tenant, ADsube5 is the fallback only when both ADsube1 and ADsube2 are
                    ' empty. IIf evaluates both branches before choosing.
                    dr("Vermieter") = IIf(mTOPS._ADsube4 <> "", mTOPS._ADsube3 & vbNewLine & mTOPS._ADsube4, mTOPS._ADsube3)
                    dr("Mieter") = IIf(mTOPS._ADsube2 <> "", mTOPS._ADsube1 & vbNewLine & mTOPS._ADsube2, IIf(mTOPS._ADsube1 <> "", mTOPS._ADsube1, mTOPS._ADsube5))
                    dr("Baulos") = mTOPS.TOPbaulos

                    dr("Einheit") = mTOPS.TOPeinheitennr
                    ' Code values are turned into display texts through code tables, here
                    ' EINHEITENART, below GESCHOSS and EHSTATUS.
                    dr("Art") = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", mTOPS.TOPeinheitenart, "A")
                    dr("Zi") = mTOPS.TOPzimmer
                    dr("NFL m²") = mTOPS.TOPnutzflaeche
                    dr("Terasse m²") = mTOPS.TOPterasse
                    dr("Balkon m²") = mTOPS.TOPbalkon
                    dr("Gartenanteil m²") = mTOPS.TOPgarten
                    dr("Geschoss") = GBO.A_BO.LadeCodebezeichnung("GESCHOSS", mTOPS.TOPgeschoss, "A")
                    dr("Bemerkung") = mTOPS.TOPvkbemnetto
                    dr("Strasse") = mTOPS.TOPstrasse
                    ' A non-empty _BLanschrift replaces the unit's own street.
                    If mTOPS._BLanschrift <> "" Then dr("Strasse") = mTOPS._BLanschrift
                    dr("Plz") = mTOPS.TOPplz
                    dr("Ort") = mTOPS.TOPort
                    dr("Beschreibung") = mTOPS.TOPobjekt
                    dr("Miete brutto") = mTOPS.TOPmieteB
                    dr("BK brutto") = mTOPS.TOPbkB
                    ' The totals are computed here rather than loaded, for example a rent of 500
                    ' plus 120 costs gives 620.
                    dr("Miete+BK brutto") = mTOPS.TOPmieteB + mTOPS.TOPbkB
                    dr("Miete netto") = mTOPS.TOPmieteN
                    dr("BK netto") = mTOPS.TOPbkN
                    dr("Miete+BK netto") = mTOPS.TOPmieteN + mTOPS.TOPbkN
                    dr("Mietstatus") = GBO.A_BO.LadeCodebezeichnung("EHSTATUS", mTOPS.TOPehstatus2, "A")
                    dr("Schlüssel") = mTOPS.TOPschluessel
                    dr("Kostenstelle") = mTOPS.TOPkostst
                    dr("Web") = mTOPS.TOPweb
                    dr("gelöscht") = mTOPS.TOPloek
                    dT.Rows.Add(dr)
                Next
            End With

            Me.UltraGrid1.DataSource = dT
            Me.UltraGrid1.ActiveRow = Nothing

            ' Old conditions are cleared first so repeated calls do not stack filters. Rows whose
            ' gelöscht value is "*" are hidden.
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("gelöscht").FilterConditions.Clear()
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("gelöscht").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "*")

            Me.Toolbar.Tools("Neu").SharedProps.Visible = False
            Me.txtPROJEKTNR.Value = lTOPprojektnr
            Me.txtPROJEKTNR.Focus()

            ' Project 0 shows the area field and defaults it to the first entry of USRbereiche. A
            ' specific project shows its name and sets the area to "0".
            If Me.txtPROJEKTNR.Value = 0 Then
                Me.txtPJNAME.Text = "(alle)"
                Me.txtBereich.Visible = True
                Me.lblBereich.Visible = True
                If Me.txtBereich.Text = "" Then Me.txtBereich.Text = USRbereiche(0)
            Else
                Me.txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(Me.txtPROJEKTNR.Value)
                Me.txtBereich.Visible = False
                Me.lblBereich.Visible = False
                Me.txtBereich.Text = "0"
            End If

            ' When txtSUBE holds text, it takes the focus instead of txtPROJEKTNR.
            If txtSUBE.Text <> "" Then txtSUBE.Focus()
        Catch ex As Exception
            ' Any failure is shown with its full text and the method then returns normally,
            ' leaving the grid partly updated.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Mietverwaltung_Einheiten_show")
        End Try
    End Sub

End Class
