' Holds four ways of filling the current Windows user's search-result entries (GBO.AD_SUC) for
' this address control. Most of them first delete that user's entries, build or fetch a filter,
' load the matching records, write one AD_SUC entry per hit (address number plus user name) and
' then call Show_Adressen. Search_Adressen_SQL_A turns up to three free-text terms into LIKE
' conditions. Search_Adressen_SQL_S combines postcode, date, source and responsibility fields.
' Search_Adressen_SQL_I takes its filter from Adresse_INT11.Suchen, and Search_Adressen_SQL_D
' loads through Load_ADRESSE_Liste_DSGVO. The A and S searches leave the filter they built in
' gSQLwhere after they return.
Option Explicit On
Imports System
Imports System.Globalization
Imports VELLENIA.syKonstanten

Partial Public Class Adresse_SUCHEN
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Free-text search over address columns. The text in xAnfang is split on spaces into one to
    ''' three terms, and each term is wrapped as %term%. Every term must match at least one column
    ''' of the chosen column set, but two terms may match different columns.
    ''' </summary>
    Private Sub Search_Adressen_SQL_A()
        Dim i, n As Long

        Dim oSUC As New GBO.AD_SUC
        Dim anfText As String

        Dim oAD As New GBO.ADRESSEListe
        Try
            dT.Clear()

            ' The user's old result entries are removed before any validation. After an early exit
            ' (more than three terms) or an exception, the user is left with no entries, and
            ' Show_Adressen is not called on those paths.
            oSUC.Delete_AD_SUC(VELLENIA.syKonstanten.gWinUser)                  'Suchdatei löschen

            ' The order of the replacements matters. Literal % is stripped first, so only a *
            ' typed by the user becomes a wildcard; for example Mül*er becomes Mül%er and 50%
            ' becomes 50. Single quotes are doubled for the SQL literal, so O'Neil becomes
            ' O''Neil, and double quotes are dropped.
            anfText = Me.xAnfang.Text.Replace("%", "").Replace("*", "%").Replace("'", "''").Replace("""", "")
            gSQLwhere = ""
            ' Blank or space-only input builds no filter and inserts nothing. Show_Adressen still
            ' runs, with this user's entries already deleted.
            If Len(Trim(anfText)) > 0 Then

                'Suche nach einen oder zwei Suchbegriffen???
                Dim strSpl As String() = anfText.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

                'Suche nach einen Suchbegriff
                If strSpl.Length = 1 Then
                    'Suche nach Vor/Nachnamen/Straße

                    Me.xGebdV.Value = Nothing         '21.02.11
                    Me.xGebdB.Value = Nothing
                    ' Only the single-term branch clears both birthday fields, using this line and
                    ' the two above it. Input with leading or trailing spaces is trimmed here, so
                    ' "  meier " becomes %meier%.
                    anfText = "%" & Trim(anfText) & "%"
                    ' A DataValue of "A" selects the narrow column set of nine columns: both
                    ' ADsube columns, ADznf1, ADvnf2, ADstrasse, ADstrobjekt, ADland, ADplz and
                    ' ADort. Any other value also searches the letter, phone, fax, mobile, e-mail,
                    ' internet and remark columns.
                    If Me.optSearch.CheckedItem.DataValue = "A" Then    '20.01.22
                        ' The ORDER BY travels inside gSQLwhere, so Load_ADRESSE_Liste receives
                        ' filter and sort as one string. Anything appended to gSQLwhere later
                        ' would come after the sort clause.
                        gSQLwhere = "WHERE ADRESSE.ADsube like '" & anfText & "' OR ADRESSE1.ADsube like '" & anfText & "' OR ADRESSE.ADznf1 like '" & anfText & "' OR ADRESSE.ADvnf2 like '" & anfText & "' " & _
                                                         "OR ADRESSE.ADstrasse like '" & anfText & "' OR ADRESSE.ADstrobjekt like '" & anfText & "' OR ADRESSE.ADland like '" & anfText & "' OR ADRESSE.ADplz like '" & anfText & "' " & _
                                                         "OR ADRESSE.ADort like '" & anfText & "' ORDER BY ADRESSE.ADsube"
                    Else
                        gSQLwhere = "WHERE ADRESSE.ADsube like '" & anfText & "' OR ADRESSE1.ADsube like '" & anfText & "' OR ADRESSE.ADznf1 like '" & anfText & "' OR ADRESSE.ADvnf2 like '" & anfText & "' " & _
                                                         "OR ADRESSE.ADstrasse like '" & anfText & "' OR ADRESSE.ADstrobjekt like '" & anfText & "' OR ADRESSE.ADland like '" & anfText & "' OR ADRESSE.ADplz like '" & anfText & "' " & _
                                                         "OR ADRESSE.ADort like '" & anfText & "' OR ADRESSE.ADbriefa like '" & anfText & "' OR ADRESSE.ADledname like '" & anfText & "' OR ADRESSE.ADberuf like '" & anfText & "' OR ADRESSE.ADtelp like '" & anfText & "' " & _
                                                         "OR ADRESSE.ADfaxp like '" & anfText & "' OR ADRESSE.ADtelf like '" & anfText & "' OR ADRESSE.ADfaxf like '" & anfText & "' OR ADRESSE.ADmobil1 like '" & anfText & "' OR ADRESSE.ADmobil2 like '" & anfText & "' " & _
                                                         "OR ADRESSE.ADemail like '" & anfText & "' OR ADRESSE.ADinternet like '" & anfText & "' OR ADRESSE.ADbemerkung like '" & anfText & "' ORDER BY ADRESSE.ADsube"
                    End If
                ElseIf strSpl.Length = 2 Then
                    'Suche nach Vor/Nachnamen/Straße
                    strSpl(0) = "%" & strSpl(0) & "%"
                    ' Two terms become two OR groups joined by AND. For example, "Hans München"
                    ' finds a row whose ADsube contains Hans and whose ADort contains München, but
                    ' not a row that contains only one of the two words.
                    strSpl(1) = "%" & strSpl(1) & "%"
                    If Me.optSearch.CheckedItem.DataValue = "A" Then    '20.01.22
                        gSQLwhere = "WHERE (ADRESSE.ADsube like '" & strSpl(0) & "' OR ADRESSE1.ADsube like '" & strSpl(0) & "' OR ADRESSE.ADznf1 like '" & strSpl(0) & "' OR ADRESSE.ADvnf2 like '" & strSpl(0) & "' " & _
                                          "OR ADRESSE.ADstrasse like '" & strSpl(0) & "' OR ADRESSE.ADstrobjekt like '" & strSpl(0) & "' OR ADRESSE.ADland like '" & strSpl(0) & "' OR ADRESSE.ADplz like '" & strSpl(0) & "' OR ADRESSE.ADort like '" & strSpl(0) & "') " & _
                              "AND    (ADRESSE.ADsube like '" & strSpl(1) & "' OR ADRESSE1.ADsube like '" & strSpl(1) & "' OR ADRESSE.ADznf1 like '" & strSpl(1) & "' OR ADRESSE.ADvnf2 like '" & strSpl(1) & "' " & _
                              "OR ADRESSE.ADstrasse like '" & strSpl(1) & "' OR ADRESSE.ADstrobjekt like '" & strSpl(1) & "' OR ADRESSE.ADland like '" & strSpl(1) & "' OR ADRESSE.ADplz like '" & strSpl(1) & "' OR ADRESSE.ADort like '" & strSpl(1) & "') " & _
                              "ORDER BY ADRESSE.ADsube"
                    Else
                        ' In the wide mode, the groups for two and three terms do not list ADland,
                        ' whereas the single-term wide filter and every narrow group do include
                        ' it.
                        gSQLwhere = "WHERE (ADRESSE.ADsube like '" & strSpl(0) & "' OR ADRESSE1.ADsube like '" & strSpl(0) & "' OR ADRESSE.ADznf1 like '" & strSpl(0) & "' OR ADRESSE.ADvnf2 like '" & strSpl(0) & "' " & _
                                  "OR ADRESSE.ADstrasse like '" & strSpl(0) & "' OR ADRESSE.ADstrobjekt like '" & strSpl(0) & "' OR ADRESSE.ADplz like '" & strSpl(0) & "' OR ADRESSE.ADort like '" & strSpl(0) & "' OR ADRESSE.ADbriefa like '" & strSpl(0) & "' OR ADRESSE.ADledname like '" & strSpl(0) & "' OR ADRESSE.ADberuf like '" & strSpl(0) & "' OR ADRESSE.ADtelp like '" & strSpl(0) & "' " & _
                                  "OR ADRESSE.ADfaxp like '" & strSpl(0) & "' OR ADRESSE.ADtelf like '" & strSpl(0) & "' OR ADRESSE.ADfaxf like '" & strSpl(0) & "' OR ADRESSE.ADmobil1 like '" & strSpl(0) & "' OR ADRESSE.ADmobil2 like '" & strSpl(0) & "' OR ADRESSE.ADemail like '" & strSpl(0) & "' OR ADRESSE.ADinternet like '" & strSpl(0) & "' OR ADRESSE.ADbemerkung like '" & strSpl(0) & "') " & _
                              "AND    (ADRESSE.ADsube like '" & strSpl(1) & "' OR ADRESSE1.ADsube like '" & strSpl(1) & "' OR ADRESSE.ADznf1 like '" & strSpl(1) & "' OR ADRESSE.ADvnf2 like '" & strSpl(1) & "' " & _
                              "OR ADRESSE.ADstrasse like '" & strSpl(1) & "' OR ADRESSE.ADstrobjekt like '" & strSpl(1) & "' OR ADRESSE.ADplz like '" & strSpl(1) & "' OR ADRESSE.ADort like '" & strSpl(1) & "' OR ADRESSE.ADbriefa like '" & strSpl(1) & "' OR ADRESSE.ADledname like '" & strSpl(1) & "' OR ADRESSE.ADberuf like '" & strSpl(1) & "' OR ADRESSE.ADtelp like '" & strSpl(1) & "' " & _
                              "OR ADRESSE.ADfaxp like '" & strSpl(1) & "' OR ADRESSE.ADtelf like '" & strSpl(1) & "' OR ADRESSE.ADfaxf like '" & strSpl(1) & "' OR ADRESSE.ADmobil1 like '" & strSpl(1) & "' OR ADRESSE.ADmobil2 like '" & strSpl(1) & "' OR ADRESSE.ADemail like '" & strSpl(1) & "' OR ADRESSE.ADinternet like '" & strSpl(1) & "' OR ADRESSE.ADbemerkung like '" & strSpl(1) & "') " & _
                              "ORDER BY ADRESSE.ADsube"
                    End If
                ElseIf strSpl.Length = 3 Then
                    'Suche nach Vor/Nachnamen/Straße
                    strSpl(0) = "%" & strSpl(0) & "%"
                    strSpl(1) = "%" & strSpl(1) & "%"
                    strSpl(2) = "%" & strSpl(2) & "%"
                    If Me.optSearch.CheckedItem.DataValue = "A" Then    '20.01.22
                        gSQLwhere = "WHERE (ADRESSE.ADsube like '" & strSpl(0) & "' OR ADRESSE1.ADsube like '" & strSpl(0) & "' OR ADRESSE.ADznf1 like '" & strSpl(0) & "' OR ADRESSE.ADvnf2 like '" & strSpl(0) & "' " & _
                                          "OR ADRESSE.ADstrasse like '" & strSpl(0) & "' OR ADRESSE.ADstrobjekt like '" & strSpl(0) & "' OR ADRESSE.ADland like '" & strSpl(0) & "' OR ADRESSE.ADplz like '" & strSpl(0) & "' OR ADRESSE.ADort like '" & strSpl(0) & "') " & _
                              "AND    (ADRESSE.ADsube like '" & strSpl(1) & "' OR ADRESSE1.ADsube like '" & strSpl(1) & "' OR ADRESSE.ADznf1 like '" & strSpl(1) & "' OR ADRESSE.ADvnf2 like '" & strSpl(1) & "' " & _
                              "OR ADRESSE.ADstrasse like '" & strSpl(1) & "' OR ADRESSE.ADstrobjekt like '" & strSpl(1) & "' OR ADRESSE.ADland like '" & strSpl(1) & "' OR ADRESSE.ADplz like '" & strSpl(1) & "' OR ADRESSE.ADort like '" & strSpl(1) & "') " & _
                              "AND    (ADRESSE.ADsube like '" & strSpl(2) & "' OR ADRESSE1.ADsube like '" & strSpl(2) & "' OR ADRESSE.ADznf1 like '" & strSpl(2) & "' OR ADRESSE.ADvnf2 like '" & strSpl(2) & "' " & _
                              "OR ADRESSE.ADstrasse like '" & strSpl(2) & "' OR ADRESSE.ADstrobjekt like '" & strSpl(2) & "' OR ADRESSE.ADland like '" & strSpl(2) & "' OR ADRESSE.ADplz like '" & strSpl(2) & "' OR ADRESSE.ADort like '" & strSpl(2) & "') " & _
                              "ORDER BY ADRESSE.ADsube"
                    Else
                        gSQLwhere = "WHERE (ADRESSE.ADsube like '" & strSpl(0) & "' OR ADRESSE1.ADsube like '" & strSpl(0) & "' OR ADRESSE.ADznf1 like '" & strSpl(0) & "' OR ADRESSE.ADvnf2 like '" & strSpl(0) & "' " & _
                                  "OR ADRESSE.ADstrasse like '" & strSpl(0) & "' OR ADRESSE.ADstrobjekt like '" & strSpl(0) & "' OR ADRESSE.ADplz like '" & strSpl(0) & "' OR ADRESSE.ADort like '" & strSpl(0) & "' OR ADRESSE.ADbriefa like '" & strSpl(0) & "' OR ADRESSE.ADledname like '" & strSpl(0) & "' OR ADRESSE.ADberuf like '" & strSpl(0) & "' OR ADRESSE.ADtelp like '" & strSpl(0) & "' " & _
                                  "OR ADRESSE.ADfaxp like '" & strSpl(0) & "' OR ADRESSE.ADtelf like '" & strSpl(0) & "' OR ADRESSE.ADfaxf like '" & strSpl(0) & "' OR ADRESSE.ADmobil1 like '" & strSpl(0) & "' OR ADRESSE.ADmobil2 like '" & strSpl(0) & "' OR ADRESSE.ADemail like '" & strSpl(0) & "' OR ADRESSE.ADinternet like '" & strSpl(0) & "' OR ADRESSE.ADbemerkung like '" & strSpl(0) & "') " & _
                              "AND    (ADRESSE.ADsube like '" & strSpl(1) & "' OR ADRESSE1.ADsube like '" & strSpl(1) & "' OR ADRESSE.ADznf1 like '" & strSpl(1) & "' OR ADRESSE.ADvnf2 like '" & strSpl(1) & "' " & _
                              "OR ADRESSE.ADstrasse like '" & strSpl(1) & "' OR ADRESSE.ADstrobjekt like '" & strSpl(1) & "' OR ADRESSE.ADplz like '" & strSpl(1) & "' OR ADRESSE.ADort like '" & strSpl(1) & "' OR ADRESSE.ADbriefa like '" & strSpl(1) & "' OR ADRESSE.ADledname like '" & strSpl(1) & "' OR ADRESSE.ADberuf like '" & strSpl(1) & "' OR ADRESSE.ADtelp like '" & strSpl(1) & "' " & _
                              "OR ADRESSE.ADfaxp like '" & strSpl(1) & "' OR ADRESSE.ADtelf like '" & strSpl(1) & "' OR ADRESSE.ADfaxf like '" & strSpl(1) & "' OR ADRESSE.ADmobil1 like '" & strSpl(1) & "' OR ADRESSE.ADmobil2 like '" & strSpl(1) & "' OR ADRESSE.ADemail like '" & strSpl(1) & "' OR ADRESSE.ADinternet like '" & strSpl(1) & "' OR ADRESSE.ADbemerkung like '" & strSpl(1) & "') " & _
                              "AND    (ADRESSE.ADsube like '" & strSpl(2) & "' OR ADRESSE1.ADsube like '" & strSpl(2) & "' OR ADRESSE.ADznf1 like '" & strSpl(2) & "' OR ADRESSE.ADvnf2 like '" & strSpl(2) & "' " & _
                              "OR ADRESSE.ADstrasse like '" & strSpl(2) & "' OR ADRESSE.ADstrobjekt like '" & strSpl(2) & "' OR ADRESSE.ADplz like '" & strSpl(2) & "' OR ADRESSE.ADort like '" & strSpl(2) & "' OR ADRESSE.ADbriefa like '" & strSpl(2) & "' OR ADRESSE.ADledname like '" & strSpl(2) & "' OR ADRESSE.ADberuf like '" & strSpl(2) & "' OR ADRESSE.ADtelp like '" & strSpl(2) & "' " & _
                              "OR ADRESSE.ADfaxp like '" & strSpl(2) & "' OR ADRESSE.ADtelf like '" & strSpl(2) & "' OR ADRESSE.ADfaxf like '" & strSpl(2) & "' OR ADRESSE.ADmobil1 like '" & strSpl(2) & "' OR ADRESSE.ADmobil2 like '" & strSpl(2) & "' OR ADRESSE.ADemail like '" & strSpl(2) & "' OR ADRESSE.ADinternet like '" & strSpl(2) & "' OR ADRESSE.ADbemerkung like '" & strSpl(2) & "') " & _
                              "ORDER BY ADRESSE.ADsube"
                    End If
                ElseIf strSpl.Length > 3 Then
                    ' Only spaces separate terms, and empty entries are dropped, so "a  b   c d"
                    ' counts as four terms and ends the search here.
                    MsgBox("max. 3 Suchbegriffe sind unterstützt", vbOKOnly, "Suchbegriff")
                    Exit Sub
                End If

                'Adressdaten laden
                oAD.Load_ADRESSE_Liste("", gSQLwhere, #1/1/1900#)

                n = oAD.Count_ADRESSE
                ' Records are read by 1-based index up to Count_ADRESSE. One AD_SUC object is
                ' reused, with its two fields overwritten before each insert, so each hit produces
                ' exactly one insert.
                For i = 1 To n
                    oSUC.ADSadnr = oAD.Get_ADRESSE(i).ADadnr
                    oSUC.ADSbenutzer = VELLENIA.syKonstanten.gWinUser
                    oSUC.Insert_AD_SUC(oSUC)
                Next i
            End If
            ' This line also runs for blank input, so the list is refreshed to show the emptied
            ' result.
            Me.Show_Adressen()                                             'Liste ausgeben
        Catch ex As Exception
            ' Any failure in the loading or inserting above ends here, after entries may already
            ' have been partly inserted.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Search_Adressen_SQL")
        End Try
    End Sub

    ''' <summary>
    ''' Structured search. Each filled input adds one condition, and the conditions are joined with
    ''' AND. Birthday ranges are checked in memory after loading, because they compare day and month
    ''' regardless of birth year.
    ''' </summary>
    Private Sub Search_Adressen_SQL_S()
        Dim i, n As Long

        Dim oSUC As New GBO.AD_SUC
        Dim Datum As Date, strSQL As String

        Dim oAD As New GBO.ADRESSEListe
        Try
            dT.Clear()
            oSUC.Delete_AD_SUC(VELLENIA.syKonstanten.gWinUser)                  'Suchdatei löschen

            ' gSQLwhere is reset so that a filter left over from the free-text search cannot leak
            ' into this one.
            gSQLwhere = ""
            If Len(Trim(xPlzV.Text)) > 0 Or Len(Trim(xPlzB.Text)) > 0 Then
                ' The lower bound goes in as soon as either is filled; an empty one is compared as ''.
                ' The upper bound goes in only when it is filled.
                ' This is a text comparison, so '80000' to '89999' covers five-digit codes
                ' starting with 8.
                gSQLwhere = "WHERE ADRESSE.ADplz >= '" & Replace(xPlzV.Text, "'", "''") & "'"
                If Len(Trim(xPlzB.Text)) > 0 Then
                    gSQLwhere = gSQLwhere & " and ADRESSE.ADplz <= '" & Replace(xPlzB.Text, "'", "''") & "'"
                End If
            End If

            strSQL = ""
            ' When both birthday fields are set, the database only excludes rows whose ADgebdatum
            ' is not after 1900-01-01. The actual range test happens in the loop below. When
            ' gDBsql is "S" the date literal is quoted text; otherwise it uses the #…# date form.
            If Not xGebdV.Value = Nothing And Not xGebdB.Value = Nothing Then
                If gDBsql = "S" Then     '10.05.19
                    strSQL = "'01.01.1900'"
                Else
                    strSQL = "#1/1/1900#"
                End If
                If Len(gSQLwhere) > 0 Then
                    gSQLwhere = gSQLwhere & "and ADRESSE.ADgebdatum > " & strSQL
                Else
                    gSQLwhere = "WHERE ADRESSE.ADgebdatum > " & strSQL
                End If
            End If

            ' xDatum gives an upper bound that is exclusive on ADaeda, and xDatumÄnd below gives a
            ' lower bound that is inclusive. When both are set, only rows changed from the second
            ' date up to, but not including, the first are kept.
            If Not xDatum.Value = Nothing Then
                '21.10.20 genauer vergleichen...
                If gDBsql = "S" Then     '10.05.19
                    ' ToShortDateString follows the current culture, so the literal text depends
                    ' on the machine's regional settings.
                    strSQL = "'" & xDatum.DateTime.ToShortDateString & "'"
                Else
                    ' The invariant culture keeps the slashes, and the # signs are copied
                    ' literally, so 5 March 2020 becomes #03/05/2020#.
                    strSQL = xDatum.DateTime.ToString("#MM/dd/yyyy#", DateTimeFormatInfo.InvariantInfo)
                End If
                If Len(gSQLwhere) > 0 Then
                    gSQLwhere = gSQLwhere & "and ADRESSE.ADaeda < " & strSQL
                Else
                    gSQLwhere = "WHERE ADRESSE.ADaeda < " & strSQL
                End If
            End If

            If Not xDatumÄnd.Value = Nothing Then
                If gDBsql = "S" Then     '10.05.19
                    strSQL = "'" & xDatumÄnd.DateTime.ToShortDateString & "'"
                Else
                    strSQL = xDatumÄnd.DateTime.ToString("#MM/dd/yyyy#", DateTimeFormatInfo.InvariantInfo)
                End If
                If Len(gSQLwhere) > 0 Then
                    gSQLwhere = gSQLwhere & "and ADRESSE.ADaeda >= " & strSQL
                Else
                    gSQLwhere = "WHERE ADRESSE.ADaeda >= " & strSQL
                End If
            End If

            ' ADerda is compared inclusively: a row created on the chosen day itself is kept.
            If Not xDatumNeu.Value = Nothing Then
                If gDBsql = "S" Then     '10.05.19
                    strSQL = "'" & xDatumNeu.DateTime.ToShortDateString & "'"
                Else
                    strSQL = xDatumNeu.DateTime.ToString("#MM/dd/yyyy#", DateTimeFormatInfo.InvariantInfo)
                End If
                If Len(gSQLwhere) > 0 Then
                    gSQLwhere = gSQLwhere & "and ADRESSE.ADerda >= " & strSQL
                Else
                    gSQLwhere = "WHERE ADRESSE.ADerda >= " & strSQL
                End If
            End If

            ' The selected item's DataValue is compared as text, with quotes doubled. No selection
            ' adds no condition.
            If Not xADquelle.SelectedItem Is Nothing Then
                If Len(gSQLwhere) > 0 Then
                    gSQLwhere = gSQLwhere & " and ADRESSE.ADquelle = '" & Replace(CStr(xADquelle.SelectedItem.DataValue), "'", "''") & "'"
                Else
                    gSQLwhere = "WHERE ADRESSE.ADquelle = '" & Replace(CStr(xADquelle.SelectedItem.DataValue), "'", "''") & "'"
                End If
            End If

            ' Unlike the postcode check, this test uses Len without Trim, so a field that holds
            ' only spaces still adds an equality condition on ADzustaendig.
            If Len(xZustaendig.Text) > 0 Then
                If Len(gSQLwhere) > 0 Then
                    gSQLwhere = gSQLwhere & " and ADRESSE.ADzustaendig = '" & Replace(xZustaendig.Text, "'", "''") & "'"
                Else
                    gSQLwhere = "WHERE ADRESSE.ADzustaendig = '" & Replace(xZustaendig.Text, "'", "''") & "'"
                End If
            End If

            ' With no criteria at all, the filter compares ADadnr with itself using <>, which
            ' matches no row. An empty form therefore yields an empty list instead of every
            ' address, and ORDER BY is added only when real conditions exist.
            If Len(gSQLwhere) = 0 Then
                gSQLwhere = "WHERE ADRESSE.ADadnr <> ADRESSE.ADadnr"
            Else
                gSQLwhere = gSQLwhere & " ORDER BY ADRESSE.ADsube"     '22.10.20
            End If

            'Adressdaten laden
            If xDatum.DateTime > CDate("01/01/1900") Then
                ' The third argument is xDatum's date when it lies after 1900-01-01, and the 1900
                ' constant otherwise, as in the free-text search.
                oAD.Load_ADRESSE_Liste("", gSQLwhere, xDatum.DateTime)
            Else
                oAD.Load_ADRESSE_Liste("", gSQLwhere, #1/1/1900#)
            End If

            n = oAD.Count_ADRESSE
            For i = 1 To n
                'Geburtstag?
                Datum = oAD.Get_ADRESSE(i).ADgebdatum
                ' Shifts the birth date into the current year by adding the difference in years,
                ' so only day and month remain relevant. A 29 February lands on 28 February in a
                ' non-leap year, because DateAdd clamps to the end of the month.
                Datum = DateAdd(DateInterval.Year, Now.Year - Datum.Year, Datum)
                ' And binds tighter than Or, so a row is kept when both birthday fields are empty
                ' or when the shifted date lies inclusively between the two field dates.
                If xGebdV.Value = Nothing And xGebdB.Value = Nothing Or (Datum >= xGebdV.DateTime And Datum <= xGebdB.DateTime) Then    '21.02.11
                    oSUC.ADSadnr = oAD.Get_ADRESSE(i).ADadnr
                    oSUC.ADSbenutzer = VELLENIA.syKonstanten.gWinUser
                    oSUC.Insert_AD_SUC(oSUC)
                End If
            Next i

            Me.Show_Adressen()                                             'Liste ausgeben
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Search_Adressen_SQL")
        End Try
    End Sub
    ''' <summary>
    ''' Result entries come from AD_INT records filtered by Adresse_INT11.Suchen. Passing False for
    ''' nDelete keeps the user's existing entries. This method has no error handler, so exceptions
    ''' reach the caller.
    ''' </summary>
    Private Sub Search_Adressen_SQL_I(Optional nDelete As Boolean = True)
        Dim i, n As Long

        Dim oADI As New GBO.AD_INTListe
        Dim oSUC As New GBO.AD_SUC
        Dim strSQL As String

        If nDelete Then
            oSUC.Delete_AD_SUC(VELLENIA.syKonstanten.gWinUser)                  'Suchdatei löschen
        End If

        'Suchstring bereitstellen
        strSQL = Adresse_INT11.Suchen
        'Adressdaten laden
        oADI.Load_AD_INT_Liste("", strSQL)

        n = oADI.Count_AD_INT
        For i = 1 To n
            oSUC.ADSadnr = oADI.Get_AD_INT(i).ADIadnr
            ' xSQLeig selects one of three modes. A negative value uses the plain user name and
            ' updates entries; zero uses the plain user name and inserts; a positive value inserts
            ' under the user name with "+" appended.
            If xSQLeig <= 0 Then                                    '09.10.23
                oSUC.ADSbenutzer = VELLENIA.syKonstanten.gWinUser
            End If
            If xSQLeig > 0 Then                                     '09.10.23
                oSUC.ADSbenutzer = VELLENIA.syKonstanten.gWinUser & "+"
            End If
            ' The Update and Insert conditions overlap only in the wording of their tests: for any
            ' one value of xSQLeig, exactly one of the two calls runs.
            If xSQLeig < 0 Then
                oSUC.Update_AD_SUC(oSUC)
            End If
            If xSQLeig >= 0 Then
                oSUC.Insert_AD_SUC(oSUC)
            End If
        Next i
        ' A positive xSQLeig sets xSQLint to -1 and hands over to Search_Adressen(False) instead
        ' of showing the list directly.
        If xSQLeig > 0 Then                                         '09.10.23
            xSQLint = -1
            Me.Search_Adressen(False)
        Else
            Me.Show_Adressen()                                             'Liste ausgeben
        End If
    End Sub

    ''' <summary>
    ''' Loads addresses through Load_ADRESSE_Liste_DSGVO, using the project number in txtProjektnr2
    ''' and the date in xDatum2. It then writes the hits as the user's result entries in the same
    ''' way as the other searches.
    ''' </summary>
    Private Sub Search_Adressen_SQL_D()
        Dim i, n As Long

        Dim oSUC As New GBO.AD_SUC

        Dim oAD As New GBO.ADRESSEListe
        Try
            dT.Clear()
            oSUC.Delete_AD_SUC(VELLENIA.syKonstanten.gWinUser)                  'Suchdatei löschen

            'Adressdaten laden
            oAD.Load_ADRESSE_Liste_DSGVO(txtProjektnr2.Value, xDatum2.DateTime)

            ' Entries are inserted one per loaded address, by 1-based index, with the reused
            ' AD_SUC object.
            n = oAD.Count_ADRESSE
            For i = 1 To n
                oSUC.ADSadnr = oAD.Get_ADRESSE(i).ADadnr
                oSUC.ADSbenutzer = VELLENIA.syKonstanten.gWinUser
                oSUC.Insert_AD_SUC(oSUC)
            Next i

            Me.Show_Adressen()                                             'Liste ausgeben
            ' The delete button is only ever made visible here, when dT has rows after
            ' Show_Adressen has run. Nothing in this method hides it again when the result is
            ' empty.
            If dT.Rows.Count > 0 Then
                Me.cmdDelete.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Search_Adressen_SQL_D")
        End Try
    End Sub
End Class
