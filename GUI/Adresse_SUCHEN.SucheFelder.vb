' Searches addresses against a grid of field criteria, an optional sales status and an optional
' project number, and stores each matching address number in the AD_SUC table under the Windows
' user's name. The first criterion row, together with any status and project subquery, yields a
' candidate list of addresses. Each candidate is then checked against every further criterion row
' by its own query, so all rows must match. The sign of xSQLint decides whether rows are inserted
' or updated, and whether the results are shown here or handed on to Search_Adressen_SQL_I.
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten

Partial Public Class Adresse_SUCHEN
    Inherits System.Windows.Forms.UserControl

#Region "Declarations"

#End Region

#Region "Methoden"

#Region "suchen"

#End Region

    ''' <summary>
    ''' Passing nDelete = False keeps the user's earlier AD_SUC rows, so new hits are added to the
    ''' previous result.
    ''' </summary>
    Private Sub Search_Adressen(Optional nDelete As Boolean = True)

        Dim BezugArt As Boolean

        Dim i As Long
        Dim z As Long
        Dim dwh As GBO.FLDREF = New GBO.FLDREF
        Dim adS As GBO.AD_SUC = New GBO.AD_SUC
        Dim lAdresse As Long
        Dim lFeldNr As Long
        Dim xSQLtyp As String
        Dim xSQLvon As String
        Dim xSQLbis As String
        Dim SQLstr As String

        Dim adFLDlst As New GBO.AD_FLDListe

        Try
            ' Clears the display table before AD_SUC is filled again.
            dT.Clear()

            If nDelete Then adS.Delete_AD_SUC(gWinUser)

            ' With no criteria at all, every address that has at least one field row in AD_FLD is
            ' stored, one per address because of the grouping.
            If dtF.Rows.Count = 0 And txtProjektnr.Value = 0 And TxtXXXvkstatus.SelectedIndex < 0 Then

                If lAufruf = "GF" Then
                End If

                adFLDlst.Load_AD_FLD_ListeSuch("", "GROUP BY ADFadnr", "", False)
                Dim iAnzahl = adFLDlst.Count_AD_FLD

                For i = 1 To iAnzahl

                    adS.ADSadnr = adFLDlst.Get_AD_FLD_such(i)
                    ' The user name gets a "+" suffix when xSQLint is positive, which keeps those
                    ' rows apart from the plain user's rows. Zero or positive inserts, negative
                    ' updates.
                    If xSQLint <= 0 Then adS.ADSbenutzer = gWinUser
                    If xSQLint > 0 Then adS.ADSbenutzer = gWinUser + "+"
                    If xSQLint < 0 Then adS.Update_AD_SUC(adS)
                    If xSQLint >= 0 Then adS.Insert_AD_SUC(adS)
                Next

            Else
                For i = 1 To dtF.Rows.Count
                    ' The Feldname column holds a field number, and FLDREF supplies its type. If a
                    ' field cannot be read, the whole search stops without a message and nothing
                    ' is shown.
                    dwh = dwh.Read_FLDREF(CLng(dtF.Rows(i - 1)("Feldname")))
                    If dwh Is Nothing Then Exit Sub
                    dtF.Rows(i - 1)("Feldtyp") = dwh.FLDtyp


                    ' Outside contains mode, and for types other than C, an empty upper bound
                    ' takes the lower bound, so the range becomes an exact match.
                    If dtF.Rows(i - 1)("contains") = False And dwh.FLDtyp <> "C" And CheckDBNull(dtF.Rows(i - 1)("FeldwertBis"), 0) = "" Then dtF.Rows(i - 1)("FeldwertBis") = CheckDBNull(dtF.Rows(i - 1)("FeldwertVon"), 0)

                    Select Case dwh.FLDtyp
                        Case "D" ' Datumbehandlung
                            If CheckDBNull(dtF.Rows(i - 1)("FeldwertVon"), 0) <> "" Then
                                ' Reorders dd.MM.yyyy into yyyyMMdd by taking characters 6–9, 3–4
                                ' and 0–1, so that text comparison follows date order. An empty
                                ' bound becomes a single space.
                                dtF.Rows(i - 1)("SuchVon") = dtF.Rows(i - 1)("FeldwertVon").substring(6, 4) & dtF.Rows(i - 1)("FeldwertVon").substring(3, 2) & dtF.Rows(i - 1)("FeldwertVon").substring(0, 2)
                            Else
                                dtF.Rows(i - 1)("SuchVon") = " "
                            End If
                            If CheckDBNull(dtF.Rows(i - 1)("FeldwertBis"), 0) <> "" Then
                                dtF.Rows(i - 1)("SuchBis") = dtF.Rows(i - 1)("FeldwertBis").substring(6, 4) & dtF.Rows(i - 1)("FeldwertBis").substring(3, 2) & dtF.Rows(i - 1)("FeldwertBis").substring(0, 2)
                            Else
                                dtF.Rows(i - 1)("SuchBis") = " "
                            End If

                        Case "N" 'Zahlenbehandlung
                            If CheckDBNull(dtF.Rows(i - 1)("FeldwertVon"), 0) <> "" Then
                                ' Zero-pads numbers so the stored text compares in numeric order.
                                ' For example, 12.5 becomes 0000000012.50, using the current
                                ' culture's decimal separator.
                                dtF.Rows(i - 1)("SuchVon") = Format(ToDouble(dtF.Rows(i - 1)("FeldwertVon")), "0000000000.00")
                            Else
                                dtF.Rows(i - 1)("SuchVon") = "0000000000.00"
                            End If
                            If CheckDBNull(dtF.Rows(i - 1)("FeldwertBis"), 0) <> "" Then
                                dtF.Rows(i - 1)("SuchBis") = Format(ToDouble(dtF.Rows(i - 1)("FeldwertBis")), "0000000000.00")
                            Else
                                dtF.Rows(i - 1)("SuchBis") = "0000000000.00"
                            End If
                        Case Else
                            ' Other types are compared exactly as the user typed them.
                            dtF.Rows(i - 1)("SuchVon") = dtF.Rows(i - 1)("FeldwertVon")
                            dtF.Rows(i - 1)("SuchBis") = dtF.Rows(i - 1)("FeldwertBis")
                    End Select
                Next

                ' Only the first criterion row builds the query that picks candidates. The
                ' remaining rows are checked per address in the loop below.
                gSQLwhere = ""
                If dtF.Rows.Count > 0 Then

                    lFeldNr = CheckDBNull(dtF.Rows(0)("Feldname"), 1)
                    xSQLtyp = CheckDBNull(dtF.Rows(0)("Feldtyp"), 0)
                    ' Single quotes are doubled so that a value cannot end the SQL string literal
                    ' early.
                    xSQLvon = Replace(CheckDBNull(dtF.Rows(0)("SuchVon"), 0), "'", "''")
                    xSQLbis = Replace(CheckDBNull(dtF.Rows(0)("SuchBis"), 0), "'", "''")

                    If xSQLbis = "" Then
                        gSQLwhere = "WHERE ADFnr = " & lFeldNr & " AND ADFwert >= '" & xSQLvon & "'"
                    Else
                        gSQLwhere = "WHERE ADFnr = " & lFeldNr & " AND ADFwert >= '" & xSQLvon & "' AND ADFwert <= '" & xSQLbis & "'"
                    End If
                    ' Contains mode replaces the range with a substring LIKE on the lower value.
                    If dtF.Rows(0)("contains") = True Then gSQLwhere = "WHERE ADFnr = " & lFeldNr & " AND ADFwert like '%" & xSQLvon & "%'"
                    ' Code fields match exactly. In contains mode the code texts are also
                    ' searched, and BezugArt tells the loader to include the code tables.
                    If xSQLtyp = "C" Then
                        If dtF.Rows(0)("contains") = True Then
                            'Codes berücksichtigen
                            BezugArt = True
                            gSQLwhere = "WHERE FLDREF.FLDcodeart = CODE_POS.CTPcodename and ADFnr = " & lFeldNr & " AND (ADFwert like '%" & xSQLvon & "%' OR CTPtxt1 like '%" & xSQLvon & "%')"
                        Else
                            gSQLwhere = "WHERE ADFnr = " & lFeldNr & " AND ADFwert = '" & xSQLvon & "'"
                        End If
                    End If

                End If

                SQLstr = ""
                Dim xSQLdatum As String
                ' Builds a subquery of address numbers from TOP_STATUS, limited to entries created
                ' or changed on or after the chosen date.
                If TxtXXXvkstatus.SelectedIndex >= 0 Or txtProjektnr.Value <> 0 Then

                    ' "S" gets a quoted short date string. Any other database gets a #MM/dd/yyyy#
                    ' literal in invariant format.
                    If gDBsql = "S" Then
                        xSQLdatum = "'" & txtXXXerda.DateTime.ToShortDateString & "'"
                    Else
                        xSQLdatum = txtXXXerda.DateTime.ToString("#MM/dd/yyyy#", System.Globalization.DateTimeFormatInfo.InvariantInfo)
                    End If

                    If TxtXXXvkstatus.SelectedItem Is Nothing Then
                        ' With no status item selected, only the date filter (and the project
                        ' filter, if set) applies.
                        SQLstr = "SELECT TSTadnr FROM TOP_STATUS WHERE (TSTerda >= " & xSQLdatum & " OR TSTaeda >= " & xSQLdatum & ")"
                    Else
                        SQLstr = "SELECT TSTadnr FROM TOP_STATUS WHERE TSTvkstatus = '" & Replace(CStr(TxtXXXvkstatus.Value), "'", "''") & "' " & "AND (TSTerda >= " & xSQLdatum & " OR TSTaeda >= " & xSQLdatum & ")"
                    End If

                    If txtProjektnr.Value <> 0 Then
                        SQLstr &= " AND TSTprojektnr = " & txtProjektnr.Value
                    End If

                    ' Grouping returns each address number once.
                    SQLstr &= " GROUP BY TSTadnr"

                End If

                ' A non-empty SQLstr is passed as the third argument, restricting the candidates
                ' to the addresses returned by the status subquery.
                If SQLstr <> "" Then
                    gSQLwhere &= " GROUP BY ADFadnr"
                    adFLDlst.Load_AD_FLD_ListeSuch("", gSQLwhere, SQLstr, BezugArt)

                Else
                    gSQLwhere &= " GROUP BY ADFadnr"
                    adFLDlst.Load_AD_FLD_ListeSuch("", gSQLwhere, "", BezugArt)


                End If

                ' Reset so the code-table join from the first row does not carry over into the
                ' per-address checks.
                BezugArt = False
                Dim amF As New GBO.AD_FLDListe

                If adFLDlst.Count_AD_FLD = 0 Then adFLDlst.Count_AD_FLD = 1

                For i = 1 To adFLDlst.Count_AD_FLD

                    lAdresse = adFLDlst.Get_AD_FLD_such(i)

                    ' Each further criterion row is checked with its own query limited to the
                    ' current address. The first row that finds nothing skips that address.
                    For z = 2 To dtF.Rows.Count
                        lFeldNr = CheckDBNull(dtF.Rows(z - 1)("Feldname"), 1)
                        xSQLtyp = CheckDBNull(dtF.Rows(z - 1)("Feldtyp"), 0)
                        xSQLvon = Replace(CheckDBNull(dtF.Rows(z - 1)("SuchVon"), 0), "'", "''")
                        xSQLbis = Replace(CheckDBNull(dtF.Rows(z - 1)("SuchBis"), 0), "'", "''")

                        If xSQLbis = "" Then
                            gSQLwhere = "WHERE ADFnr = " & lFeldNr & " AND ADFwert >= '" & xSQLvon & "'"
                        Else
                            gSQLwhere = "WHERE ADFnr = " & lFeldNr & " AND ADFwert >= '" & xSQLvon & "' AND ADFwert <= '" & xSQLbis & "'"
                        End If
                        If dtF.Rows(z - 1)("contains") = True Then gSQLwhere = "WHERE ADFnr = " & lFeldNr & " AND ADFwert like '%" & xSQLvon & "%'"
                        If xSQLtyp = "C" Then
                            gSQLwhere = "WHERE ADFnr = " & lFeldNr & " AND ADFwert = '" & xSQLvon & "'"
                            If dtF.Rows(z - 1)("contains") = True Then
                                'Codes berücksichtigen
                                BezugArt = True
                                gSQLwhere = "WHERE FLDREF.FLDcodeart = CODE_POS.CTPcodename and ADFnr = " & lFeldNr & " AND (ADFwert like '%" & xSQLvon & "%' OR CTPtxt1 like '%" & xSQLvon & "%')"
                            End If
                        End If

                        ' Restricts the check to the candidate address.
                        gSQLwhere &= " AND ADFadnr = " & lAdresse

                        amF.Load_AD_FLD_ListeSuch("", gSQLwhere, "", BezugArt)
                        ' Reset after every query, so only code criteria in contains mode use the
                        ' join.
                        BezugArt = False


                        ' A count of zero counts as False and jumps past the store step.
                        If amF.Count_AD_FLD Then
                        Else
                            GoTo nextAdresse
                        End If
                    Next

                    ' Reached only when the candidate passed every criterion row. Insert versus
                    ' update follows the same sign rule as the unfiltered branch.
                    adS.ADSadnr = lAdresse
                    If xSQLint <= 0& Then adS.ADSbenutzer = gWinUser
                    If xSQLint > 0& Then adS.ADSbenutzer = gWinUser + "+"
                    If xSQLint < 0& Then adS.Update_AD_SUC(adS)
                    If xSQLint >= 0& Then adS.Insert_AD_SUC(adS)
nextAdresse:

                Next


            End If

            ' In the positive-xSQLint mode, results go on to Search_Adressen_SQL_I with xSQLeig
            ' set to -1, and this method shows nothing itself.
            If xSQLint > 0 Then
                xSQLeig = -1
                Search_Adressen_SQL_I(False)
                Exit Sub
            End If

            ' Displays the stored matches.
            Show_Adressen()

        Catch ex As Exception
            ' Any error is shown with its full exception text in a critical message box.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Search_Adressen")
        End Try
    End Sub

#End Region

End Class
