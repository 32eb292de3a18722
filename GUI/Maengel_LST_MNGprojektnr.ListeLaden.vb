' Fills the defect list for one project, or for every project when the number is 0, and loads the
' e-mail templates that go with it. A change of project resets the filter and layout and raises
' Maengel_LST_Init before anything is loaded. The stored project number in syKonstanten.mProjektnr
' is how the next call detects that change. Template texts and the version come from code tables,
' chosen by the project's country with a generic fallback. The rows come from mMAENGELListe
' through a WHERE string built from the text boxes. They are copied into dT, which is bound to
' UltraGrid1, and the Farbe column marks deadline state.
Imports GBO.clsUnec
Imports Infragistics.Win.UltraWinEditors
Imports GBO
Imports GBO.clsPOS
Imports GBO.A_BO
Imports GBO.clsPROJEKT
Imports GBO.clsMaenge
Imports GBO.Programmoptionen
Imports Infragistics.Documents.Excel
Imports Infragistics.Win
Imports GBO.MAENGELMAHN
Imports VELLENIA

Partial Public Class Maengel_LST_MNGprojektnr
    Inherits System.Windows.Forms.UserControl

#Region "Felder"

#End Region
#Region "Ereignisse"

#End Region
#Region "Prozeduren"
    ''' <summary>
    ''' nAnfang is the project number, and 0 lists defects across all projects. The same value
    ''' drives the template lookup, the SQL filter and the header fields further down.
    ''' </summary>
    Public Sub Maengel_LST_MNGprojektnr_show(ByVal nAnfang As Long, ByVal nSUBE As String)
        Trace.WriteLine("Maengel_LST_MNGprojektnr_show" & Now.ToLongTimeString)
        Dim nZ As Integer


        lMNGprojektnr = nAnfang
        ' The reset runs only when the requested project differs from the one stored at the
        ' previous call. Reloading the same project keeps the current filter and layout.
        If syKonstanten.mProjektnr <> lMNGprojektnr Then
            txtBereich_ValueChanged(Nothing, Nothing)
            Call InitLayout()
            RaiseEvent Maengel_LST_Init(Nothing, Nothing)
        End If
        ' The number must be stored after the comparison above, or every later call with the same
        ' project would reset the layout again.
        syKonstanten.mProjektnr = lMNGprojektnr
        ' Only a positive project number loads templates. For 0 or below, every template and the
        ' version are blanked so nothing from an earlier project carries over.
        If lMNGprojektnr > 0 Then
            rPJ = rPJ.Read_PROJEKT(lMNGprojektnr)
            If rPJ Is Nothing Then rPJ = New PROJEKT

            ' The country-specific record is tried first, for example "VORLAGEN_" & "DE" giving
            ' "VORLAGEN_DE". If it is missing, the generic "VORLAGEN" record is used, and failing
            ' that an empty CODE_POS, so the CTPtxt reads below never hit Nothing.
            Dim C As New CODE_POS
            C = C.Lade_CODE_POS("VORLAGEN_" & rPJ.PJland2, "MNG")
            If C Is Nothing Then
                C = New CODE_POS
                C = C.Lade_CODE_POS("VORLAGEN", "MNG")
                If C Is Nothing Then C = New CODE_POS
            End If
            EmailKundeAbgelehnt = C.CTPtxt3
            EmailKundeRückfrage = C.CTPtxt4
            EmailKundeAbschluss = C.CTPtxt2
            EmailUnternehmer = C.CTPtxt5
            EmailWeiterleitung = C.CTPtxt6

            ' The second template record "MN2" uses the same country-then-generic fallback as
            ' "MNG".
            C = New CODE_POS
            C = C.Lade_CODE_POS("VORLAGEN_" & rPJ.PJland2, "MN2")
            If C Is Nothing Then
                C = New CODE_POS
                C = C.Lade_CODE_POS("VORLAGEN", "MN2")
                If C Is Nothing Then C = New CODE_POS
            End If
            EmailUnternehmerNachfrist = C.CTPtxt1
            EmailKundeNachfrist = C.CTPtxt2
            EmailUnternehmerPdf = C.CTPtxt3

            Try
                ' The version is the fourth "|"-separated part of the area description. If there
                ' are fewer than four parts, or no description at all, the exception is caught and
                ' the version becomes empty.
                MängelVersion = A_BO.LadeCodebezeichnung_2("BEREICH", rPJ.PJbereich, "A").Split("|"c)(3)
            Catch ex As Exception
                MängelVersion = ""
            End Try
        Else
            EmailKundeAbgelehnt = ""
            EmailKundeRückfrage = ""
            EmailKundeAbschluss = ""
            EmailUnternehmer = ""
            EmailUnternehmerNachfrist = ""
            EmailKundeNachfrist = ""
            EmailUnternehmerPdf = ""
            EmailWeiterleitung = ""
            MängelVersion = ""
        End If

        Try
            grpHeader.Appearance = syKonstanten.gAppHeader

            ' A security value of "0" leaves the method before dT is cleared. The grid and header
            ' fields keep whatever the previous call showed.
            gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "MAENGEL")
            If gSec = "0" Then
                Exit Sub
            End If

            ' Clear removes only the rows. Columns are created once per instance, so the column
            ' set follows the option values in effect at the first call.
            dT.Clear()
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Farbe", GetType(String))
                dT.Columns.Add("Id", GetType(Long))
                dT.Columns.Add("Docs", GetType(Bitmap))
                dT.Columns.Add("Bereich", GetType(String))
                dT.Columns.Add("Projekt", GetType(Long))
                dT.Columns.Add("Projektcode", GetType(String))
                dT.Columns.Add("Projektbezeichnung", GetType(String))
                dT.Columns.Add("Einheit", GetType(String))
                dT.Columns.Add("Unternehmer", GetType(String))
                dT.Columns.Add("Unternehmer (weitere)", GetType(String))
                dT.Columns.Add("Arbeiten", GetType(String))
                dT.Columns.Add("Käufer", GetType(String))
                dT.Columns.Add("Kontakt", GetType(String))
                dT.Columns.Add("Art", GetType(String))
                ' The row loop checks the same x5 condition before writing Status, and the x6
                ' branches below are mirrored there too. If these drift apart, writing to a column
                ' that was never added throws.
                If Programmoptionen.PARMNG.x5 <> "N" Then
                    dT.Columns.Add("Status", GetType(String))
                End If
                dT.Columns.Add("Beschreibung", GetType(String))
                dT.Columns.Add("Bemerkungen", GetType(String))
                dT.Columns.Add("Weiterverrechnung", GetType(String))
                dT.Columns.Add("Zuständig", GetType(String))
                dT.Columns.Add("gemeldet am", GetType(DateTime))
                If Programmoptionen.PARMNG.x6 <> "J" Then
                    dT.Columns.Add("fällig bis", GetType(DateTime))
                    dT.Columns.Add("abgenommen am", GetType(DateTime))
                Else
                    dT.Columns.Add("Weiterleitung am", GetType(DateTime))
                    dT.Columns.Add("Mängelanzeige am", GetType(DateTime))
                    dT.Columns.Add("Frist-1", GetType(DateTime))
                    dT.Columns.Add("Nachfristsetzung am", GetType(DateTime))
                    dT.Columns.Add("Frist-2", GetType(DateTime))
                    dT.Columns.Add("Teilkündigung am", GetType(DateTime))
                    dT.Columns.Add("Freigabe AG am", GetType(DateTime))
                    dT.Columns.Add("Vers.meldung", GetType(DateTime))
                    dT.Columns.Add("Vers.zusage", GetType(DateTime))
                    dT.Columns.Add("Vers.erstattung", GetType(Decimal))
                End If
                dT.Columns.Add("RE offen", GetType(Decimal))
                dT.Columns.Add("erledigt", GetType(Boolean))
                dT.Columns.Add("geändert am", GetType(DateTime))
                dT.Columns.Add("geändert von", GetType(String))
            End If

            syKonstanten.gSQLlimit = ""
            syKonstanten.gSQLwhere = ""

            ' With a project, the text filter matches the contractor name or MNGweitere and is
            ' joined to the project condition. Any ID is appended with AND. Single quotes are
            ' doubled so the entered text stays inside the SQL literal.
            If nAnfang <> 0 Then
                If Len(txtLIEF.Text) > 0 Then
                    syKonstanten.gSQLwhere = "WHERE MNGprojektnr = " & nAnfang &
                    " AND (ADRESSE.ADSUBE like '%" & txtLIEF.Text.Replace("'", "''") & "%' OR MNGweitere like '%" & txtLIEF.Text.Replace("'", "''") & "%')"
                Else
                    syKonstanten.gSQLwhere = "WHERE MNGprojektnr = " & nAnfang
                End If
                If txtID.Value > 0 Then syKonstanten.gSQLwhere += " AND MNGid = " & txtID.Value
            Else
                If Len(txtLIEF.Text) > 0 Then
                    syKonstanten.gSQLwhere = "WHERE (ADRESSE.ADSUBE like '%" & txtLIEF.Text.Replace("'", "''") & "%' OR MNGweitere like '%" & txtLIEF.Text.Replace("'", "''") & "%')"
                End If
                ' Without a project, an ID replaces the whole filter rather than adding to it.
                ' Text "Bau" with ID 17 ends up as just "WHERE MNGid = 17".
                If txtID.Value > 0 Then syKonstanten.gSQLwhere = "WHERE MNGid = " & txtID.Value
            End If

            ' This condition needs WHERE when no filter exists yet and AND otherwise, so the
            ' string stays valid SQL in both cases.
            If syKonstanten.gDBsql = "A" Then
                If syKonstanten.gSQLwhere = "" Then
                    syKonstanten.gSQLwhere = " WHERE GEWERKE.GEWbaulos='' or GEWERKE.GEWbaulos is null"
                Else
                    syKonstanten.gSQLwhere = syKonstanten.gSQLwhere & " AND (GEWERKE.GEWbaulos='' or GEWERKE.GEWbaulos is null)"
                End If
            End If

            ' The sort order travels inside the WHERE string, so it must be appended last, after
            ' every condition.
            syKonstanten.gSQLwhere += " ORDER BY MNGerda DESC"
            mMAENGELListe.Load_MAENGEL_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)

            Dim dr As DataRow


            Dim rMängel As MAENGEL
            ' Defects are fetched by a 1-based index up to Count_MAENGEL.
            For nZ = 1 To mMAENGELListe.Count_MAENGEL
                rMängel = New MAENGEL
                rMängel = mMAENGELListe.Get_MAENGEL(nZ)
                dr = dT.NewRow()

                dr("Id") = rMängel.MNGid
                If rMängel._Docs > 0 Then
                    dr("Docs") = syKonstanten.gIconAtt
                End If
                dr("Bereich") = A_BO.LadeCodebezeichnung("BEREICH", rMängel._PJbereich, "A")
                dr("Projekt") = rMängel.MNGprojektnr
                dr("Projektcode") = rMängel._PJkurzzeichen
                dr("Projektbezeichnung") = rMängel._PJname
                dr("Einheit") = rMängel.MNGeinheitennr
                dr("Unternehmer") = rMängel._ADsubeU
                dr("Unternehmer (weitere)") = rMängel.MNGweitere
                ' A work group "03" with trade "12" and name "Rohbau" gives "03.12 - Rohbau".
                ' Without a group the cell is empty.
                dr("Arbeiten") = IIf(rMängel.MNGgewgruppe <> "", Trim(rMängel.MNGgewgruppe & "." & rMängel.MNGgewerknr) & " - " & rMängel._GEWbezeichnung, "")
                dr("Käufer") = rMängel._ADsubeK1 & vbCrLf & rMängel._ADsubeK2
                dr("Kontakt") = rMängel._ADsubeKO
                dr("Art") = A_BO.LadeCodebezeichnung("MÄNGELART", rMängel.MNGmangelart, "A")
                If Programmoptionen.PARMNG.x5 <> "N" Then
                    dr("Status") = A_BO.LadeCodebezeichnung("MÄNGELSTATUS", rMängel.MNGarchiviert, "A")
                End If
                dr("Beschreibung") = rMängel.MNGbeschreibung
                dr("Bemerkungen") = rMängel.MNGkurztext
                dr("Weiterverrechnung") = rMängel.MNGweiterv
                dr("Zuständig") = rMängel.MNGzustaendig
                ' Dates on or before 1 Jan 1900 count as unset and leave the cell DBNull. Format
                ' "d" drops the time of day before the DateTime column takes the value.
                If rMängel.MNGgemeldet_am > #1/1/1900# Then
                    dr("gemeldet am") = Format$(rMängel.MNGgemeldet_am, "d")
                End If
                If Programmoptionen.PARMNG.x6 <> "J" Then
                    If rMängel.MNGfaellig > #1/1/1900# Then
                        dr("fällig bis") = Format$(rMängel.MNGfaellig, "d")
                    End If
                    If rMängel.MNGabnahmedatum > #1/1/1900# Then
                        dr("abgenommen am") = Format$(rMängel.MNGabnahmedatum, "d")
                    End If
                Else
                    If rMängel.MNGfd7 > #1/1/1900# Then
                        dr("Weiterleitung am") = Format$(rMängel.MNGfd7, "d")
                    End If
                    If rMängel.MNGfd1 > #1/1/1900# Then
                        dr("Mängelanzeige am") = Format$(rMängel.MNGfd1, "d")
                    End If
                    If rMängel.MNGfr1 > #1/1/1900# Then
                        dr("Frist-1") = Format$(rMängel.MNGfr1, "d")
                    End If
                    If rMängel.MNGfd2 > #1/1/1900# Then
                        dr("Nachfristsetzung am") = Format$(rMängel.MNGfd2, "d")
                    End If
                    If rMängel.MNGfr2 > #1/1/1900# Then
                        dr("Frist-2") = Format$(rMängel.MNGfr2, "d")
                    End If
                    If rMängel.MNGfd3 > #1/1/1900# Then
                        dr("Teilkündigung am") = Format$(rMängel.MNGfd3, "d")
                    End If
                    If rMängel.MNGfd6 > #1/1/1900# Then
                        dr("Freigabe AG am") = Format$(rMängel.MNGfd6, "d")
                    End If
                    If rMängel.MNGvsdat > #1/1/1900# Then
                        dr("Vers.meldung") = Format$(rMängel.MNGvsdat, "d")
                    End If
                    If rMängel.MNGvsfreidat > #1/1/1900# Then
                        dr("Vers.zusage") = Format$(rMängel.MNGvsfreidat, "d")
                    End If
                    ' A zero refund stays empty instead of showing 0. The formatted text is
                    ' converted by the Decimal column.
                    If rMängel.MNGvserst <> 0 Then
                        dr("Vers.erstattung") = Format$(rMängel.MNGvserst, "###,###,##0.0#")
                    End If
                End If
                dr("erledigt") = rMängel.MNGerledigt
                If rMängel.MNGaeda > #1/1/1900# Then
                    dr("geändert am") = Format$(rMängel.MNGaeda, "d")
                End If
                dr("geändert von") = rMängel.MNGaeuser
                If rMängel._REoffen <> 0 Then
                    dr("RE offen") = syFunktionen.MathRound(rMängel._REoffen, 2)
                End If
                ' Farbe starts empty. Empty means no highlight, because none of the branches below
                ' matched or the defect is done.
                dr("Farbe") = ""
                If Programmoptionen.PARMNG.x6 = "J" Then
                    ' In this mode a defect counts as in progress once any step date or the short
                    ' text is set. A passed first deadline gives "2", and a passed second
                    ' deadline, checked later, overrides it with "3". With nothing recorded the
                    ' code is "0".
                    If (Not rMängel.MNGfd1 <= #1/1/1900#) Or (Not rMängel.MNGfd2 <= #1/1/1900#) Or (Not rMängel.MNGfd3 <= #1/1/1900#) Or (Not rMängel.MNGfd4 <= #1/1/1900#) Or (Not rMängel.MNGfd5 <= #1/1/1900#) Or (Not rMängel.MNGfd6 <= #1/1/1900#) Or (Not rMängel.MNGfd7 <= #1/1/1900#) Or (Not rMängel.MNGfd8 <= #1/1/1900#) Or (Not rMängel.MNGabnahmedatum <= #1/1/1900#) Or (rMängel.MNGkurztext <> "") Then
                        If (Not rMängel.MNGfr1 <= #1/1/1900#) And (Now > rMängel.MNGfr1) Then
                            dr("Farbe") = "2"
                        End If
                        If (Not rMängel.MNGfr2 <= #1/1/1900#) And (Now > rMängel.MNGfr2) Then
                            dr("Farbe") = "3"
                        End If
                    Else
                        dr("Farbe") = "0"
                    End If
                Else
                    ' For a due date of the 20th, "0" applies from the 7th, once Now passes 14
                    ' days before it. "1" applies once Now is after the 20th. Errors from the date
                    ' maths are ignored and leave the colour unchanged.
                    Try
                        If rMängel.MNGfaellig > #1/1/1900# Then
                            If Now > DateAdd(DateInterval.Day, -14, rMängel.MNGfaellig) Then
                                dr("Farbe") = "0"
                            End If
                            If Now > rMängel.MNGfaellig Then
                                dr("Farbe") = "1"
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If
                ' A completed defect is never highlighted, whatever the deadline checks above set.
                If rMängel.MNGerledigt Then
                    dr("Farbe") = ""
                End If
                dT.Rows.Add(dr)
            Next

            ' Binding between BeginUpdate and EndUpdate avoids a redraw for each change. Clearing
            ' ActiveRow leaves no row selected after the reload.
            UltraGrid1.BeginUpdate()
            UltraGrid1.DataSource = dT
            UltraGrid1.EndUpdate()
            UltraGrid1.ActiveRow = Nothing

            Txtprojektnr.Value = lMNGprojektnr
            txtPJNAME.Text = rPJ.GetF_PJname(Txtprojektnr.Value)

            ' The area filter is shown only for the all-projects view, defaulting to the user's
            ' standard area when empty. For a single project it is hidden and set to "0".
            If Txtprojektnr.Value = 0 Then
                txtPJNAME.Text = "(alle)"
                txtBereich.Visible = True
                lblBereich.Visible = True
                If txtBereich.Text = "" Then txtBereich.Text = gUSR.USRbereichStd
            Else
                txtPJNAME.Text = rPJ.GetF_PJname(
                    Txtprojektnr.Value)
                txtBereich.Visible = False
                lblBereich.Visible = False
                txtBereich.Text = "0"
            End If

            ' Both codes default to "0" and take "002" or "003" only when the MÄNGELZUSTÄNDIG code
            ' table holds an entry with that index.
            nCodeOEBA = "0"
            nCodeHV = "0"
            Dim gp = syKonstanten.gDTcodepos.Select("CodeName = 'MÄNGELZUSTÄNDIG'")
            For Each g In gp
                If g("CodeIndex") = "002" Then nCodeOEBA = "002"
                If g("CodeIndex") = "003" Then nCodeHV = "003"
            Next

            Txtprojektnr.Focus()

        Catch ex As Exception
            ' Any failure in the loading above shows the full exception text and the method then
            ' returns normally, leaving the grid as far as it got.
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in MAENGEL_LST_show")
        End Try

    End Sub
#End Region
End Class
