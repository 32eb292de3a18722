' Builds the fixed part of a summary table: its column schema and the heading, group, spacer and
' total rows that other code later fills with amounts. The Ctrl code picks the layout. "I" and "E"
' give only a spacer row and one total row. Every other code gives a heading, one row per trade
' group, an optional spacer and a total row. The group rows come either from a fixed list or from
' the rows of dtGWS, depending on PARSY1.x5. The row positions it records in IndexGesamt and
' IndexBaukosten rely on the exact order in which rows are added here.
Imports VELLENIA
Imports GCON.modMain
Imports GBO.A_BO
Imports GCON.EDV
Imports GCON.FBS
Imports GCON.Shekel
Imports System.Drawing.Printing
Imports GBO

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits UserControl


    ' Merker


    Private Sub Zusammenfassung_Init(ByVal Ctrl As String, ByVal dTsumme As DataTable)

        ' Clear removes only the rows, so a table passed in again keeps its columns and is rebuilt
        ' from an empty row set each time.
        dTsumme.Clear()

        With dTsumme.Columns
            ' The schema is created only when the table has no columns at all. A table that
            ' already has columns is used as it is. It must then contain every name written below,
            ' because indexing a DataRow by an unknown column name throws.
            If .Count = 0 Then
                .Add("Index", GetType(Decimal))
                .Add("Sort", GetType(String))
                .Add("Projektcode", GetType(String))
                .Add("Baulos", GetType(String))
                .Add("Gew.Grp.", GetType(String))
                .Add("Gew.Grp.Bezeichnung", GetType(String))
                .Add("Gew.Nr.", GetType(String))
                .Add("Gewerk", GetType(String))
                .Add("Gew.Bezeichnung", GetType(String))
                .Add("Unternehmer", GetType(String))
                .Add("USt-%", GetType(String))
                ' Most amount columns come in netto, USt and brutto groups. The difference groups
                ' (PS-KS, KS-VS, KS-PR, KS-RE, RE-ZA) add a "%" column. All are Decimal, so later
                ' arithmetic on them stays in decimal.
                .Add("Vorkalkulation netto", GetType(Decimal))
                .Add("Vorkalkulation USt", GetType(Decimal))
                .Add("Vorkalkulation brutto", GetType(Decimal))
                .Add("Preis netto", GetType(Decimal))
                .Add("Preis USt", GetType(Decimal))
                .Add("Preis brutto", GetType(Decimal))
                .Add("Kostenschätzung netto", GetType(Decimal))
                .Add("Kostenschätzung USt", GetType(Decimal))
                .Add("Kostenschätzung brutto", GetType(Decimal))
                .Add("PS-KS netto", GetType(Decimal))
                .Add("PS-KS USt", GetType(Decimal))
                .Add("PS-KS brutto", GetType(Decimal))
                .Add("PS-KS %", GetType(Decimal))
                .Add("Vergabe netto", GetType(Decimal))
                .Add("Vergabe USt", GetType(Decimal))
                .Add("Vergabe brutto", GetType(Decimal))
                .Add("Nachträge netto", GetType(Decimal))
                .Add("Nachträge USt", GetType(Decimal))
                .Add("Nachträge brutto", GetType(Decimal))
                .Add("Vergabesumme netto", GetType(Decimal))
                .Add("Vergabesumme USt", GetType(Decimal))
                .Add("Vergabesumme brutto", GetType(Decimal))
                .Add("KS-VS netto", GetType(Decimal))
                .Add("KS-VS USt", GetType(Decimal))
                .Add("KS-VS brutto", GetType(Decimal))
                .Add("KS-VS %", GetType(Decimal))
                .Add("Prognose netto", GetType(Decimal))
                .Add("Prognose USt", GetType(Decimal))
                .Add("Prognose brutto", GetType(Decimal))
                .Add("Prognose abzf", GetType(Decimal))
                .Add("KS-PR netto", GetType(Decimal))
                .Add("KS-PR USt", GetType(Decimal))
                .Add("KS-PR brutto", GetType(Decimal))
                .Add("KS-PR %", GetType(Decimal))
                .Add("Rechnungssumme netto", GetType(Decimal))
                .Add("Rechnungssumme USt", GetType(Decimal))
                .Add("Rechnungssumme brutto", GetType(Decimal))
                .Add("Rechnungssumme abzf", GetType(Decimal))
                .Add("KS-RE netto", GetType(Decimal))
                .Add("KS-RE USt", GetType(Decimal))
                .Add("KS-RE brutto", GetType(Decimal))
                .Add("KS-RE %", GetType(Decimal))
                .Add("bezahlt netto", GetType(Decimal))
                .Add("bezahlt USt", GetType(Decimal))
                .Add("bezahlt brutto", GetType(Decimal))
                .Add("RE-ZA netto", GetType(Decimal))
                .Add("RE-ZA USt", GetType(Decimal))
                .Add("RE-ZA brutto", GetType(Decimal))
                .Add("RE-ZA %", GetType(Decimal))
                .Add("DSm2-netto", GetType(Decimal))
                .Add("DSm2-brutto", GetType(Decimal))
                .Add("DSm3-netto", GetType(Decimal))
                .Add("DSm3-brutto", GetType(Decimal))
                .Add("DSeh-netto", GetType(Decimal))
                .Add("DSeh-brutto", GetType(Decimal))
                .Add("Bemerkungen", GetType(String))
                .Add("Angebote", GetType(Boolean))
                .Add("vergeben", GetType(Boolean))
                .Add("abgerechnet", GetType(Boolean))
                .Add("geändert am", GetType(Date))
                .Add("geändert von", GetType(String))
                .Add("erstellt am", GetType(Date))
                .Add("erstellt von", GetType(String))
                .Add("Art", GetType(String))
                .Add("KoGr", GetType(String))
                .Add("BKP-Nr.", GetType(String))
            End If
        End With

        ' Counts the dtGWS group rows as they are added, starting at 0. It is used only in the
        ' branch that reads groups from dtGWS.
        Dim lGew As Long

        ' "I" and "E" build the same two-row layout, a spacer with Index -2 followed by a total
        ' with Index -4. They differ only in the total row's label.
        If Ctrl = "I" Then

            ' Ergebniszeile (Zusammenfassung)
            dR = dTsumme.NewRow
            ' The Index value marks the kind of row. Here 0 is the heading, -2 a spacer, -3 a
            ' group line and -4 the overall total. With Ctrl "B" the total line also gets -3.
            dR("Index") = -2
            dR("Baulos") = "*"
            dR("Gew.Grp.") = ""
            dR("Gew.Grp.Bezeichnung") = ""
            dR("Gewerk") = ""
            dR("Gew.Nr.") = ""
            dR("Gew.Bezeichnung") = " "
            dR("Unternehmer") = " "

            dR("Art") = ""
            dR("KoGr") = ""
            dR("BKP-Nr.") = ""

            dTsumme.Rows.Add(dR)

            ' dR is reused as the working row. Each NewRow result has to be added with Rows.Add
            ' before dR is assigned again, or that row is lost.
            dR = dTsumme.NewRow
            ' Zeile_init is called with 0 only on rows that carry amounts. Spacer and heading rows
            ' skip it, so their other columns keep whatever NewRow gave them.
            Zeile_init(dR, 0)
            dR("Index") = -4
            dR("Projektcode") = ""
            dR("Baulos") = "*"
            dR("Gew.Grp.") = ""
            dR("Gew.Grp.Bezeichnung") = "*  G E S A M T  *   (bereinigt)"
            dR("Gewerk") = ""
            dR("Gew.Nr.") = ""
            ' Copied after the label is set, so both description columns show the same total text.
            dR("Gew.Bezeichnung") = dR("Gew.Grp.Bezeichnung")
            dR("Unternehmer") = ""
            dR("Art") = ""
            dR("KoGr") = ""
            dR("BKP-Nr.") = ""
            dTsumme.Rows.Add(dR)

        ElseIf Ctrl = "E" Then  ' Errichtungskosten

            ' Ergebniszeile (Zusammenfassung)
            dR = dTsumme.NewRow
            dR("Index") = -2
            dR("Baulos") = "*"
            dR("Gew.Grp.") = ""
            dR("Gew.Grp.Bezeichnung") = ""
            dR("Gewerk") = ""
            dR("Gew.Nr.") = ""
            dR("Gew.Bezeichnung") = " "
            dR("Unternehmer") = " "

            dR("Art") = ""
            dR("KoGr") = ""
            dR("BKP-Nr.") = ""

            dTsumme.Rows.Add(dR)

            ' Same shape as the "I" total row, but labelled as the Errichtungskosten line.
            dR = dTsumme.NewRow
            Zeile_init(dR, 0)
            dR("Index") = -4
            dR("Projektcode") = ""
            dR("Baulos") = "*"
            dR("Gew.Grp.") = ""
            dR("Gew.Grp.Bezeichnung") = "Errichtungskosten (intern für Berechnung)"
            dR("Gewerk") = ""
            dR("Gew.Nr.") = ""
            dR("Gew.Bezeichnung") = "Errichtungskosten (intern für Berechnung)"
            dR("Unternehmer") = ""
            dR("Art") = ""
            dR("KoGr") = ""
            dR("BKP-Nr.") = ""
            dTsumme.Rows.Add(dR)

        Else

            ' Any value other than "N" gives the fixed group list: 0, 1-6, 7, 8, 9 and a blank
            ' code. "N" reads the groups from dtGWS instead.
            If (PARSY1.x5 <> "N") Then
                ' Ergebniszeile (Zusammenfassung)
                dR = dTsumme.NewRow
                dR("Index") = 0
                dR("Baulos") = ""
                dR("Gew.Grp.") = ""

                ' "B" uses mixed-case labels and all other codes use capitals. The same split
                ' decides the total row's label and Index further down.
                If Ctrl = "B" Then
                    dR("Gew.Grp.Bezeichnung") = "Zusammenfassung"
                Else
                    dR("Gew.Grp.Bezeichnung") = "ZUSAMMENFASSUNG"
                End If

                dR("Gewerk") = ""
                dR("Gew.Nr.") = ""
                ' The heading row is added without Zeile_init, so it carries a label but no
                ' initialised amounts.
                dR("Gew.Bezeichnung") = dR("Gew.Grp.Bezeichnung")
                dR("Unternehmer") = ""

                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""

                dTsumme.Rows.Add(dR)

                dR = dTsumme.NewRow
                Zeile_init(dR, 0)
                dR("Index") = -3
                dR("Baulos") = ""
                dR("Gew.Grp.") = "0"
                ' The label for group 0 is looked up through LadeCodebezeichnung for code type
                ' "GEWGRUPPE", using rPJ.PJland3 as the third argument. Groups 7, 8 and 9 are
                ' labelled the same way.
                dR("Gew.Bezeichnung") = LadeCodebezeichnung("GEWGRUPPE", "0", rPJ.PJland3)
                dR("Unternehmer") = ""
                dR("Gewerk") = "0"
                dR("Gew.Nr.") = ""

                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""

                dTsumme.Rows.Add(dR)

                dR = dTsumme.NewRow
                Zeile_init(dR, 0)
                dR("Index") = -3
                dR("Baulos") = ""
                ' This row covers the range 1-6 in a single line with a fixed "Baukosten" label
                ' instead of a lookup.
                dR("Gew.Grp.") = "1-6"
                dR("Gew.Bezeichnung") = "Baukosten"
                dR("Unternehmer") = ""
                dR("Gewerk") = "1-6"
                dR("Gew.Nr.") = ""

                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""

                dTsumme.Rows.Add(dR)

                dR = dTsumme.NewRow
                Zeile_init(dR, 0)
                dR("Index") = -3
                dR("Baulos") = ""
                dR("Gew.Grp.") = "7"
                dR("Gew.Bezeichnung") = LadeCodebezeichnung("GEWGRUPPE", "7", rPJ.PJland3)
                dR("Unternehmer") = ""
                dR("Gewerk") = "7"
                dR("Gew.Nr.") = ""

                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""

                dTsumme.Rows.Add(dR)

                dR = dTsumme.NewRow
                Zeile_init(dR, 0)
                dR("Index") = -3
                dR("Baulos") = ""
                dR("Gew.Grp.") = "8"
                dR("Gew.Bezeichnung") = LadeCodebezeichnung("GEWGRUPPE", "8", rPJ.PJland3)
                dR("Unternehmer") = ""
                dR("Gewerk") = "8"
                dR("Gew.Nr.") = ""

                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""

                dTsumme.Rows.Add(dR)

                dR = dTsumme.NewRow
                Zeile_init(dR, 0)
                dR("Index") = -3
                dR("Baulos") = ""
                dR("Gew.Grp.") = "9"
                dR("Gew.Bezeichnung") = LadeCodebezeichnung("GEWGRUPPE", "9", rPJ.PJland3)
                dR("Unternehmer") = ""
                dR("Gewerk") = "9"
                dR("Gew.Nr.") = ""

                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""

                dTsumme.Rows.Add(dR)
                dR = dTsumme.NewRow
                Zeile_init(dR, 0)
                dR("Index") = -3
                dR("Baulos") = ""

                dR("Gew.Grp.") = " "
                ' This row's group and trade codes are a single space, but its label is looked up
                ' with code "A".
                dR("Gew.Bezeichnung") = LadeCodebezeichnung("GEWGRUPPE", "A", rPJ.PJland3)
                dR("Unternehmer") = ""
                dR("Gewerk") = " "
                dR("Gew.Nr.") = ""

                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""

                dTsumme.Rows.Add(dR)

                ' Leerzeile 
                If Ctrl = "S" Then      ' nur in der Summenzeile / Abstand von Ergebniszeile
                    ' The spacer row is added only for "S", which places the total row one
                    ' position lower.
                    dR = dTsumme.NewRow
                    dR("Index") = -2
                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    dR("Gew.Bezeichnung") = " "
                    dR("Unternehmer") = " "

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""
                    dTsumme.Rows.Add(dR)
                End If

                dR = dTsumme.NewRow
                Zeile_init(dR, 0)
                ' With "B" the total row shares Index -3 with the group lines, so -4 marks a total
                ' only for the other codes.
                If Ctrl = "B" Then
                    dR("Index") = -3
                Else
                    dR("Index") = -4
                End If
                dR("Projektcode") = ""
                dR("Baulos") = "*"
                dR("Gew.Grp.") = ""
                If Ctrl = "B" Then
                    dR("Gew.Grp.Bezeichnung") = "*  G e s a m t  *"

                Else
                    dR("Gew.Grp.Bezeichnung") = "*  G E S A M T  *"

                    ' Both options are checked in sequence, so when gCustOpt09 is "J" and
                    ' gCustOpt10 is positive, "Kosten Zwischensumme" wins.
                    If gCustOpt09 = "J" Then
                        dR("Gew.Grp.Bezeichnung") = "* Kosten Gesamt *"
                    End If

                    If gCustOpt10 > 0 Then
                        dR("Gew.Grp.Bezeichnung") = "Kosten Zwischensumme"
                    End If

                End If
                dR("Gewerk") = ""
                dR("Gew.Nr.") = ""
                dR("Gew.Bezeichnung") = dR("Gew.Grp.Bezeichnung")
                dR("Unternehmer") = ""

                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""
                dTsumme.Rows.Add(dR)

                ' Index Gesamtwert merken (bereinigter Glatstellung)
                If Ctrl = "S" Then
                    ' The layout here is fixed, so the position is a constant. The heading is row
                    ' 0, the six group rows are rows 1 to 6, the "S" spacer is row 7 and the total
                    ' is row 8. Adding or removing a fixed group row would make 8 wrong.
                    IndexGesamt = 8
                End If

            Else

                ' Ergebniszeile (Zusammenfassung)
                dR = dTsumme.NewRow
                dR("Index") = 0
                dR("Baulos") = ""
                dR("Gew.Grp.") = ""

                If Ctrl = "B" Then
                    dR("Gew.Grp.Bezeichnung") = "Zusammenfassung"
                Else
                    dR("Gew.Grp.Bezeichnung") = "ZUSAMMENFASSUNG"
                End If

                dR("Gewerk") = ""
                dR("Gew.Nr.") = ""
                dR("Gew.Bezeichnung") = dR("Gew.Grp.Bezeichnung")
                dR("Unternehmer") = ""

                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""

                dTsumme.Rows.Add(dR)

                ' One group line is added per dtGWS row, in that table's order. Each row's
                ' CodeText becomes both the group and the trade code, and CodeText2 becomes the
                ' label.
                For Each rgew As DataRow In dtGWS.Rows

                    ' Incremented before the row is added, so lGew equals the new row's position
                    ' in dTsumme, since the heading sits at position 0. For example, the third
                    ' dtGWS row lands at row 3 and lGew is 3.
                    lGew += 1

                    dR = dTsumme.NewRow
                    Zeile_init(dR, 0)
                    dR("Index") = -3
                    dR("Baulos") = ""
                    dR("Gew.Grp.") = rgew("CodeText")
                    dR("Gew.Bezeichnung") = rgew("CodeText2")
                    dR("Unternehmer") = ""
                    dR("Gewerk") = rgew("CodeText")
                    dR("Gew.Nr.") = ""
                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""
                    dTsumme.Rows.Add(dR)
                    ' A group marked "B" in CodeText3 stores its row position in IndexBaukosten.
                    ' With several marked groups the last one wins. With none, IndexBaukosten
                    ' keeps its previous value.
                    If rgew("CodeText3") = "B" Then
                        IndexBaukosten = lGew
                    End If

                Next

                ' A catch-all group with code "?" always follows the dtGWS groups. It is labelled
                ' as not assigned, so it takes amounts that match no listed group.
                dR = dTsumme.NewRow
                Zeile_init(dR, 0)
                dR("Index") = -3
                dR("Baulos") = ""
                dR("Gew.Grp.") = "?"
                dR("Gew.Bezeichnung") = "Sonstiges (nicht zugeordnet)"
                dR("Unternehmer") = ""
                dR("Gewerk") = "?"
                dR("Gew.Nr.") = ""

                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""

                dTsumme.Rows.Add(dR)

                ' Leerzeile 
                If Ctrl = "S" Then      ' nur in der Summenzeile / Abstand von Ergebniszeile
                    ' As in the fixed layout, the spacer row exists only for "S" and shifts the
                    ' total row down by one.
                    dR = dTsumme.NewRow
                    dR("Index") = -2
                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    dR("Gew.Bezeichnung") = " "
                    dR("Unternehmer") = " "

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dTsumme.Rows.Add(dR)
                End If

                dR = dTsumme.NewRow
                Zeile_init(dR, 0)
                If Ctrl = "B" Then
                    dR("Index") = -3
                Else
                    dR("Index") = -4
                End If
                dR("Projektcode") = ""
                dR("Baulos") = "*"
                dR("Gew.Grp.") = ""
                If Ctrl = "B" Then
                    dR("Gew.Grp.Bezeichnung") = "*  G e s a m t  *"

                Else
                    dR("Gew.Grp.Bezeichnung") = "*  G E S A M T  *"

                    If gCustOpt09 = "J" Then
                        dR("Gew.Grp.Bezeichnung") = "* Kosten Gesamt *"
                    End If

                    ' This is checked after gCustOpt09, so a positive gCustOpt10 overrides "*
                    ' Kosten Gesamt *" here as well.
                    If gCustOpt10 > 0 Then
                        dR("Gew.Grp.Bezeichnung") = "Kosten Zwischensumme"
                    End If

                End If
                dR("Gewerk") = ""
                dR("Gew.Nr.") = ""
                dR("Gew.Bezeichnung") = dR("Gew.Grp.Bezeichnung")
                dR("Unternehmer") = ""
                dR("Art") = ""
                dR("KoGr") = ""
                dR("BKP-Nr.") = ""
                dTsumme.Rows.Add(dR)

                ' Index Gesamtwert merken (bereinigter Glatstellung)
                If Ctrl = "S" Then
                    ' The total row was added last, so its position is Count - 1. For example,
                    ' with 4 dtGWS groups the rows are heading 0, groups 1 to 4, "?" at 5, spacer
                    ' at 6 and total at 7, so IndexGesamt becomes 7.
                    IndexGesamt = dTsumme.Rows.Count - 1
                End If
            End If

        End If

    End Sub


End Class
