' Styles each row of UltraGrid1 as the grid initializes it, using the row's "Index" and "Art" cell
' values. Rows whose Index is 0, -1, -2, -3, -4 or -5, and rows whose Art is "1", "3", "4" or "5",
' get bold or italic fonts and background colours, and their cells Angebote, vergeben and
' abgerechnet are hidden. Rows with Art "2" get their twenty amount cells coloured by sign
' instead. These amount cells are five groups (PS-KS, KS-VS, KS-PR, KS-RE, RE-ZA), each with
' netto, USt, brutto and %. The checks are separate If blocks rather than ElseIf branches, so one
' row can match several of them, and a later block overwrites what an earlier one set. Any
' exception is shown in a message box together with the row's identifying cells.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

#Region "Grid - Methoden"

#Region "Initialize Row"
    ''' <summary>
    ''' Runs once for each row the grid initializes. Every cell value here is an Object, so each
    ''' comparison below is late-bound and converted at run time. A value that cannot be compared
    ''' with a number or a string throws, and the Catch at the end handles it. Formatting already
    ''' applied to the row before that point stays in place.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        Try
            ' Index 0 rows are also left out of both sign-colouring blocks further down. The first
            ' of those excludes 0 explicitly, and the second needs Index >= 1.
            If e.Row.Cells("Index").Value = 0 Then
                e.Row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' Hiding works cell by cell, so only this row loses these three cells and the
                ' columns stay visible for every other row. The same three lines recur in most of
                ' the marker blocks below.
                e.Row.Cells("Angebote").Hidden = True
                e.Row.Cells("vergeben").Hidden = True
                e.Row.Cells("abgerechnet").Hidden = True
            End If

            'Arten der Projekte
            If e.Row.Cells("Art").Value = "1" Or e.Row.Cells("Art").Value = "3" Or e.Row.Cells("Art").Value = "4" Or e.Row.Cells("Art").Value = "5" Then
                ' Art is compared with the strings "1", "3", "4" and "5". Because VB's Or does not
                ' short-circuit, all four comparisons are evaluated for every row. Art "2" is the
                ' only Art value that can reach the sign-colouring blocks further down.
                e.Row.Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                e.Row.Cells("Angebote").Hidden = True
                e.Row.Cells("vergeben").Hidden = True
                e.Row.Cells("abgerechnet").Hidden = True
            End If
            ' Art "4" and "5" rows have already gone through the previous block, so they end up
            ' italic, with the three cells hidden, and additionally in azure, blue and 7 point.
            If e.Row.Cells("Art").Value = "4" Or e.Row.Cells("Art").Value = "5" Then
                e.Row.Appearance.BackColor = Color.Azure
                e.Row.Appearance.ForeColor = Color.Blue
                ' Only these two Art values get the smaller font. Every other row keeps the grid's
                ' default size.
                e.Row.Appearance.FontData.SizeInPoints = 7
            End If

            ' This block comes after the Art blocks, so it can overwrite them. For example, a row
            ' with Index -1 and Art "4" first gets an Azure background at the Art block and then
            ' LightYellow here. It stays italic, blue and 7 point because nothing here resets
            ' those settings.
            If e.Row.Cells("Index").Value = -1 Then
                e.Row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                e.Row.Appearance.BackColor = Color.LightYellow
                e.Row.Cells("Angebote").Hidden = True
                e.Row.Cells("vergeben").Hidden = True
                e.Row.Cells("abgerechnet").Hidden = True
            End If
            ' Index -2 only hides the three cells and changes no colours or fonts. It is also
            ' excluded from the red and green colouring below.
            If e.Row.Cells("Index").Value = -2 Then
                e.Row.Cells("Angebote").Hidden = True
                e.Row.Cells("vergeben").Hidden = True
                e.Row.Cells("abgerechnet").Hidden = True
            End If
            ' Index -3 gets a PeachPuff background. Unlike 0, -2 and -5, this index still takes
            ' part in the red and green colouring further down when its Art is "2".
            If e.Row.Cells("Index").Value = -3 Then
                e.Row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                e.Row.Appearance.BackColor = Color.PeachPuff
                e.Row.Cells("Angebote").Hidden = True
                e.Row.Cells("vergeben").Hidden = True
                e.Row.Cells("abgerechnet").Hidden = True
            End If
            ' Index -4 works the same way as -3 but with Khaki. Since Index -4 is below 1, its
            ' zero values stay green instead of being blanked in white.
            If e.Row.Cells("Index").Value = -4 Then
                e.Row.Appearance.BackColor = Color.Khaki
                e.Row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                e.Row.Cells("Angebote").Hidden = True
                e.Row.Cells("vergeben").Hidden = True
                e.Row.Cells("abgerechnet").Hidden = True
            End If

            ' Index -5 looks like Index -1 at row level. It then also hides the contents of all
            ' twenty amount cells, which is why -5 is excluded from the red and green block
            ' further down.
            If e.Row.Cells("Index").Value = -5 Then
                e.Row.Appearance.BackColor = Color.LightYellow
                e.Row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                e.Row.Cells("Angebote").Hidden = True
                e.Row.Cells("vergeben").Hidden = True
                e.Row.Cells("abgerechnet").Hidden = True

                ' The cell text colour is set to the same LightYellow as the row background, which
                ' makes the values unreadable while the cells stay in place. The colour is set on
                ' each cell's own appearance, so the row-level ForeColor does not apply to these
                ' cells.
                e.Row.Cells("PS-KS netto").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("PS-KS USt").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("PS-KS brutto").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("PS-KS %").Appearance.ForeColor = Color.LightYellow

                e.Row.Cells("KS-VS netto").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("KS-VS USt").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("KS-VS brutto").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("KS-VS %").Appearance.ForeColor = Color.LightYellow

                e.Row.Cells("KS-PR netto").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("KS-PR USt").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("KS-PR brutto").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("KS-PR %").Appearance.ForeColor = Color.LightYellow


                e.Row.Cells("KS-RE netto").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("KS-RE USt").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("KS-RE brutto").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("KS-RE %").Appearance.ForeColor = Color.LightYellow

                e.Row.Cells("RE-ZA netto").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("RE-ZA USt").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("RE-ZA brutto").Appearance.ForeColor = Color.LightYellow
                e.Row.Cells("RE-ZA %").Appearance.ForeColor = Color.LightYellow

                ' The cell background is set explicitly to the same colour as the text. That way
                ' the values stay hidden whatever background these cells might otherwise draw.
                e.Row.Cells("PS-KS netto").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("PS-KS USt").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("PS-KS brutto").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("PS-KS %").Appearance.BackColor = Color.LightYellow

                e.Row.Cells("KS-VS netto").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("KS-VS USt").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("KS-VS brutto").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("KS-VS %").Appearance.BackColor = Color.LightYellow

                e.Row.Cells("KS-PR netto").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("KS-PR USt").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("KS-PR brutto").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("KS-PR %").Appearance.BackColor = Color.LightYellow


                e.Row.Cells("KS-RE netto").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("KS-RE USt").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("KS-RE brutto").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("KS-RE %").Appearance.BackColor = Color.LightYellow

                e.Row.Cells("RE-ZA netto").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("RE-ZA USt").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("RE-ZA brutto").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("RE-ZA %").Appearance.BackColor = Color.LightYellow

            End If

            ' Applies only to Art "2" rows whose Index is not -2, 0 or -5, which leaves -1, -3, -4
            ' and every positive Index. VB's And does not short-circuit, so all four tests run and
            ' Art is read even when Index has already failed. Each of the twenty cells ends up
            ' either red or green, because the tests < 0 and >= 0 cover every numeric value.
            If e.Row.Cells("Index").Value <> -2 And e.Row.Cells("Index").Value <> 0 And e.Row.Cells("Index").Value <> -5 And e.Row.Cells("Art").Value = "2" Then
                ' For example, a row with Index 3, Art "2" and PS-KS netto = -150 has that cell
                ' turned red here. The matching >= 0 test further down then does not fire, so the
                ' cell stays red.
                If e.Row.Cells("PS-KS netto").Value < 0 Then
                    e.Row.Cells("PS-KS netto").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("PS-KS USt").Value < 0 Then
                    e.Row.Cells("PS-KS USt").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("PS-KS brutto").Value < 0 Then
                    e.Row.Cells("PS-KS brutto").Appearance.ForeColor = Color.Red
                End If
                ' The percentage cells are tested against zero in exactly the same way as the
                ' amount cells.
                If e.Row.Cells("PS-KS %").Value < 0 Then
                    e.Row.Cells("PS-KS %").Appearance.ForeColor = Color.Red
                End If

                If e.Row.Cells("KS-VS netto").Value < 0 Then
                    e.Row.Cells("KS-VS netto").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("KS-VS USt").Value < 0 Then
                    e.Row.Cells("KS-VS USt").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("KS-VS brutto").Value < 0 Then
                    e.Row.Cells("KS-VS brutto").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("KS-VS %").Value < 0 Then
                    e.Row.Cells("KS-VS %").Appearance.ForeColor = Color.Red
                End If

                If e.Row.Cells("KS-PR netto").Value < 0 Then
                    e.Row.Cells("KS-PR netto").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("KS-PR USt").Value < 0 Then
                    e.Row.Cells("KS-PR USt").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("KS-PR brutto").Value < 0 Then
                    e.Row.Cells("KS-PR brutto").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("KS-PR %").Value < 0 Then
                    e.Row.Cells("KS-PR %").Appearance.ForeColor = Color.Red
                End If


                ' The KS-RE group follows the same pattern as the groups above. A change to one
                ' group's rule has to be repeated in all five groups to keep the row consistent.
                If e.Row.Cells("KS-RE netto").Value < 0 Then
                    e.Row.Cells("KS-RE netto").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("KS-RE USt").Value < 0 Then
                    e.Row.Cells("KS-RE USt").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("KS-RE brutto").Value < 0 Then
                    e.Row.Cells("KS-RE brutto").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("KS-RE %").Value < 0 Then
                    e.Row.Cells("KS-RE %").Appearance.ForeColor = Color.Red
                End If

                ' The RE-ZA group is the last of the five negative checks.
                If e.Row.Cells("RE-ZA netto").Value < 0 Then
                    e.Row.Cells("RE-ZA netto").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("RE-ZA USt").Value < 0 Then
                    e.Row.Cells("RE-ZA USt").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("RE-ZA brutto").Value < 0 Then
                    e.Row.Cells("RE-ZA brutto").Appearance.ForeColor = Color.Red
                End If
                If e.Row.Cells("RE-ZA %").Value < 0 Then
                    e.Row.Cells("RE-ZA %").Appearance.ForeColor = Color.Red
                End If

                'Grüne Spalte
                If e.Row.Cells("PS-KS netto").Value >= 0 Then
                    ' Zero counts as non-negative, so a 0 value turns green here. For rows with
                    ' Index >= 1, the next block then overwrites that with white. Rows with Index
                    ' -1, -3 or -4 keep their zeros green.
                    e.Row.Cells("PS-KS netto").Appearance.ForeColor = Color.Green
                End If

                If e.Row.Cells("PS-KS USt").Value >= 0 Then
                    e.Row.Cells("PS-KS USt").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("PS-KS brutto").Value >= 0 Then
                    e.Row.Cells("PS-KS brutto").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("PS-KS %").Value >= 0 Then
                    e.Row.Cells("PS-KS %").Appearance.ForeColor = Color.Green
                End If

                If e.Row.Cells("KS-VS netto").Value >= 0 Then
                    e.Row.Cells("KS-VS netto").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("KS-VS USt").Value >= 0 Then
                    e.Row.Cells("KS-VS USt").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("KS-VS brutto").Value >= 0 Then
                    e.Row.Cells("KS-VS brutto").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("KS-VS %").Value >= 0 Then
                    e.Row.Cells("KS-VS %").Appearance.ForeColor = Color.Green
                End If

                ' The red and green tests for the same cell are mutually exclusive, so their order
                ' relative to each other makes no difference to the result.
                If e.Row.Cells("KS-PR netto").Value >= 0 Then
                    e.Row.Cells("KS-PR netto").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("KS-PR USt").Value >= 0 Then
                    e.Row.Cells("KS-PR USt").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("KS-PR brutto").Value >= 0 Then
                    e.Row.Cells("KS-PR brutto").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("KS-PR %").Value >= 0 Then
                    e.Row.Cells("KS-PR %").Appearance.ForeColor = Color.Green
                End If


                If e.Row.Cells("KS-RE netto").Value >= 0 Then
                    e.Row.Cells("KS-RE netto").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("KS-RE USt").Value >= 0 Then
                    e.Row.Cells("KS-RE USt").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("KS-RE brutto").Value >= 0 Then
                    e.Row.Cells("KS-RE brutto").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("KS-RE %").Value >= 0 Then
                    e.Row.Cells("KS-RE %").Appearance.ForeColor = Color.Green
                End If

                ' This is the last of the green checks.
                If e.Row.Cells("RE-ZA netto").Value >= 0 Then
                    e.Row.Cells("RE-ZA netto").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("RE-ZA USt").Value >= 0 Then
                    e.Row.Cells("RE-ZA USt").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("RE-ZA brutto").Value >= 0 Then
                    e.Row.Cells("RE-ZA brutto").Appearance.ForeColor = Color.Green
                End If
                If e.Row.Cells("RE-ZA %").Value >= 0 Then
                    e.Row.Cells("RE-ZA %").Appearance.ForeColor = Color.Green
                End If
            End If

            ' This block must run after the green block so that its white overrides the green set
            ' there. For example, a row with Index 5, Art "2" and KS-RE % = 0 gets green at the
            ' KS-RE % check above, then white text here and a white background below, and so shows
            ' as an empty cell. Marker rows (Index 0 or negative) never reach this block.
            If e.Row.Cells("Index").Value >= 1 And e.Row.Cells("Art").Value = "2" Then
                If e.Row.Cells("PS-KS netto").Value = 0 Then
                    ' Only exact zeros are blanked, by comparing with = 0. A value such as 0.001
                    ' stays green.
                    e.Row.Cells("PS-KS netto").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("PS-KS USt").Value = 0 Then
                    e.Row.Cells("PS-KS USt").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("PS-KS brutto").Value = 0 Then
                    e.Row.Cells("PS-KS brutto").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("PS-KS %").Value = 0 Then
                    e.Row.Cells("PS-KS %").Appearance.ForeColor = Color.White
                End If

                If e.Row.Cells("KS-VS netto").Value = 0 Then
                    e.Row.Cells("KS-VS netto").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("KS-VS USt").Value = 0 Then
                    e.Row.Cells("KS-VS USt").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("KS-VS brutto").Value = 0 Then
                    e.Row.Cells("KS-VS brutto").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("KS-VS %").Value = 0 Then
                    e.Row.Cells("KS-VS %").Appearance.ForeColor = Color.White
                End If

                If e.Row.Cells("KS-PR netto").Value = 0 Then
                    e.Row.Cells("KS-PR netto").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("KS-PR USt").Value = 0 Then
                    e.Row.Cells("KS-PR USt").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("KS-PR brutto").Value = 0 Then
                    e.Row.Cells("KS-PR brutto").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("KS-PR %").Value = 0 Then
                    e.Row.Cells("KS-PR %").Appearance.ForeColor = Color.White
                End If


                ' The KS-RE and RE-ZA groups are blanked in the same way as the first three
                ' groups.
                If e.Row.Cells("KS-RE netto").Value = 0 Then
                    e.Row.Cells("KS-RE netto").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("KS-RE USt").Value = 0 Then
                    e.Row.Cells("KS-RE USt").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("KS-RE brutto").Value = 0 Then
                    e.Row.Cells("KS-RE brutto").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("KS-RE %").Value = 0 Then
                    e.Row.Cells("KS-RE %").Appearance.ForeColor = Color.White
                End If

                If e.Row.Cells("RE-ZA netto").Value = 0 Then
                    e.Row.Cells("RE-ZA netto").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("RE-ZA USt").Value = 0 Then
                    e.Row.Cells("RE-ZA USt").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("RE-ZA brutto").Value = 0 Then
                    e.Row.Cells("RE-ZA brutto").Appearance.ForeColor = Color.White
                End If
                If e.Row.Cells("RE-ZA %").Value = 0 Then
                    e.Row.Cells("RE-ZA %").Appearance.ForeColor = Color.White
                End If

                ' The zero cells also get a white background. With both text and background white,
                ' the value stays invisible whatever background the row would otherwise give those
                ' cells.
                If e.Row.Cells("PS-KS netto").Value = 0 Then
                    e.Row.Cells("PS-KS netto").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("PS-KS USt").Value = 0 Then
                    e.Row.Cells("PS-KS USt").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("PS-KS brutto").Value = 0 Then
                    e.Row.Cells("PS-KS brutto").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("PS-KS %").Value = 0 Then
                    e.Row.Cells("PS-KS %").Appearance.BackColor = Color.White
                End If

                If e.Row.Cells("KS-VS netto").Value = 0 Then
                    e.Row.Cells("KS-VS netto").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("KS-VS USt").Value = 0 Then
                    e.Row.Cells("KS-VS USt").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("KS-VS brutto").Value = 0 Then
                    e.Row.Cells("KS-VS brutto").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("KS-VS %").Value = 0 Then
                    e.Row.Cells("KS-VS %").Appearance.BackColor = Color.White
                End If

                If e.Row.Cells("KS-PR netto").Value = 0 Then
                    e.Row.Cells("KS-PR netto").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("KS-PR USt").Value = 0 Then
                    e.Row.Cells("KS-PR USt").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("KS-PR brutto").Value = 0 Then
                    e.Row.Cells("KS-PR brutto").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("KS-PR %").Value = 0 Then
                    e.Row.Cells("KS-PR %").Appearance.BackColor = Color.White
                End If


                ' The white background is repeated for KS-RE and RE-ZA so that the text and
                ' background rules match across all twenty cells.
                If e.Row.Cells("KS-RE netto").Value = 0 Then
                    e.Row.Cells("KS-RE netto").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("KS-RE USt").Value = 0 Then
                    e.Row.Cells("KS-RE USt").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("KS-RE brutto").Value = 0 Then
                    e.Row.Cells("KS-RE brutto").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("KS-RE %").Value = 0 Then
                    e.Row.Cells("KS-RE %").Appearance.BackColor = Color.White
                End If

                If e.Row.Cells("RE-ZA netto").Value = 0 Then
                    e.Row.Cells("RE-ZA netto").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("RE-ZA USt").Value = 0 Then
                    e.Row.Cells("RE-ZA USt").Appearance.BackColor = Color.White
                End If
                If e.Row.Cells("RE-ZA brutto").Value = 0 Then
                    e.Row.Cells("RE-ZA brutto").Appearance.BackColor = Color.White
                End If
                ' This is the last cell handled by the white-out. Any new amount column would need
                ' its own checks in the red, green and white sections.
                If e.Row.Cells("RE-ZA %").Value = 0 Then
                    e.Row.Cells("RE-ZA %").Appearance.BackColor = Color.White
                End If
            End If

        Catch ex As Exception
            ' The message shows the exception text, followed by the row's Index, Gewerk and
            ' Gew.Bezeichnung joined with "|", so the failing row can be identified. The box is
            ' modal and appears once for each row that fails. If one of these three cells cannot
            ' be read, the error is raised inside the Catch and leaves the handler.
            MsgBox(ex.ToString & vbNewLine & e.Row.Cells("Index").Value & "|" & e.Row.Cells("Gewerk").Value & "|" & e.Row.Cells("Gew.Bezeichnung").Value)
        End Try


    End Sub
#End Region

#End Region
End Class
