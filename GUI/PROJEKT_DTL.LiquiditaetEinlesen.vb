' Builds and shows a project's quarterly liquidity table. LiqTabelleAufbauen checks the form
' inputs and the revenue and cost totals, trims and re-dates the PROJEKT_LQ rows for the project
' number, then calls Liquidität_Berechnen. Liquidität_einlesen reloads those rows into the shared
' DataTable dTlq and binds it to the LIQ grid. Both methods key their rows on txtPJprojektnr.
Imports System.Data
Imports VELLENIA.syFunktionen

Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub LiqTabelleAufbauen()

        Dim aText As String = Nothing
        Dim verkaufssperre As Boolean = False

        ' A quarter count of zero leaves the table untouched, with no message.
        If txtPJlq.Value = 0 Then Exit Sub


        ' An out-of-range count aborts at once instead of being collected with the other errors.
        ' aText is still Nothing here, and VB compares Nothing equal to "", so the field gets
        ' focus.
        If txtPJlq.Value < 1 Or txtPJlq.Value > 20 Then
            If aText = "" Then txtPJlq.Focus()
            MsgBox("Anzahl Quartale ungültig (1-20)", MsgBoxStyle.Exclamation, "Tabelle aufbauen")
            Exit Sub
        End If
        If txtPJliquid.Value < #1/1/1901# Then
            If aText = "" Then txtPJliquid.Focus()
            aText = aText & "- Startdatum fehlt." & vbNewLine
        End If
        If txtPJland.SelectedItem Is Nothing Then
            If aText = "" Then txtPJland.Focus()
            aText = aText & "- Land ungültig" & vbNewLine
        End If
        If txtPJland2.SelectedItem Is Nothing Then
            If aText = "" Then txtPJland2.Focus()
            aText = aText & "- Verkaufssterung ungültig" & vbNewLine
        End If
        If txtPJzahlplan.SelectedItem Is Nothing Then
            If aText = "" Then txtPJzahlplan.Focus()
            aText = aText & "- Standard-Zahlplan ist nicht angegeben" & vbNewLine
        Else
            If txtPJzahlplan.SelectedItem.DataValue = " " Then
                If aText = "" Then txtPJzahlplan.Focus()
                aText = aText & "- Standard-Zahlplan ist nicht angegeben" & vbNewLine
            End If
        End If
        If txtPJland3.SelectedItem Is Nothing Then
            If aText = "" Then txtPJland3.Focus()
            aText = aText & "- Kostengliederung ungültig" & vbNewLine
            MsgBox("Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & aText, MsgBoxStyle.OkOnly, "Liquidität berechnen")
            Exit Sub
        End If

        Dim xB As New GBO.Einheiten_Summen(txtPJprojektnr.Value, txtPJland3.SelectedItem.DataValue, txtPJprojektart.SelectedItem.DataValue, "2", "", "Brutto", True)

        If txtPJvksperre.SelectedItem.DataValue = "J" Then verkaufssperre = True
        Dim plgu As Boolean = False
        ' plgu is set when the project type's code maps to "GU" or the country text is IT or CH.
        If GBO.A_BO.LadeCodebezeichnung_3("PROJEKTART", txtPJprojektart.SelectedItem.DataValue, "A") = "GU" Or txtPJland.Text = "IT" Or txtPJland.Text = "CH" Then plgu = True

        Dim eP As Double
        Dim eL As Double
        ' With a sales lock, plan revenue comes from xB; otherwise it comes from the form.
        ' Liquidity revenue eL always comes from xB.
        If verkaufssperre Then
            eP = xB.xxErlösPlan
            eL = xB.xxErlösLiq
        Else
            eP = txtPJerloesRE.Value
            eL = xB.xxErlösLiq
        End If

        Dim kP, kL As Double
        ' Without plgu, kL is the forecast minus the investor share of PRust, rounded to 2 places.
        ' Example: Prognose 1000, PRust 200, AnteilAnleger 50 gives -1000 + 100 = -900, then 900
        ' after the sign flip.
        If plgu = False Then
            kL = xB.xxPrognose * -1 + xB.xxPRust * xB.xxAnteilAnleger / 100 : kL = MathRound(kL, 2) * -1
        Else
            kL = xB.xxPrognose
        End If

        If verkaufssperre Then
            kP = xB.xxKostenschaetzung
        Else
            kP = txtPJkostenRE.Value + txtPJkostenREvvk.Value
        End If
        ' And binds tighter than Or, so each test reads (unlocked and plan value zero) or (locked
        ' and liquidity value zero).
        If verkaufssperre = False And eP = 0 Or verkaufssperre And eL = 0 Then aText = aText & "- Gesamt Erlös fehlt" & vbNewLine
        If verkaufssperre = False And kP = 0 Or verkaufssperre And kL = 0 Then aText = aText & "- Gesamt Kosten fehlen" & vbNewLine

        If Len(aText) > 0 Then
            aText = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & aText
            MsgBox(aText, MsgBoxStyle.OkOnly, "Liquidität berechnen")
            Exit Sub
        End If

        ' Rows numbered beyond the new quarter count are deleted so the table holds at most
        ' txtPJlq rows.
        GBO.A_BO.Delete_ALL("PROJEKT_LQ", "PQprojektnr = " & txtPJprojektnr.Value & " AND PQlfd > " & txtPJlq.Value)
        ' The start date is passed through SetQuartal and written back to the field, and every
        ' quarter date below is offset from it.
        txtPJliquid.Value = SetQuartal(txtPJliquid.Value)

        Dim bL As GBO.PROJEKT_LQ

        For L As Long = 1 To txtPJlq.Value

            bL = New GBO.PROJEKT_LQ
            bL = bL.Read_PROJEKT_LQ(txtPJprojektnr.Value, L)
            ' Existing rows keep their plan and actual figures; only their quarter date is
            ' rewritten. Missing rows are inserted empty.
            If bL Is Nothing Then
                bL = New GBO.PROJEKT_LQ
                bL.PQprojektnr = txtPJprojektnr.Value
                bL.PQlfd = L
                ' Row L lies L-1 quarters after the start, so L = 3 is two quarters later.
                bL.PQquartal = DateAdd(DateInterval.Quarter, L - 1, txtPJliquid.Value)
                bL.Insert_PROJEKT_LQ(bL)
            Else
                bL.PQquartal = DateAdd(DateInterval.Quarter, L - 1, txtPJliquid.Value)
                bL.Update_PROJEKT_LQ(bL)
            End If

        Next

        Liquidität_Berechnen(False)
        MsgBox("Liquiditätstabelle wurde aktualisiert.", MsgBoxStyle.OkOnly, "Liquidität")

    End Sub

    Private Sub Liquidität_einlesen()

        ' Clear drops only the rows, so the columns are added on the first call only.
        dTlq.Clear()

        If dTlq.Columns.Count = 0 Then
            dTlq.Columns.Add("lfd", GetType(Long))
            dTlq.Columns.Add("Datum", GetType(Date))
            dTlq.Columns.Add("Quartal", GetType(String))
            dTlq.Columns.Add("VK-Stand%", GetType(Decimal))
            dTlq.Columns.Add("VK-Stand% Ist", GetType(Decimal))
            dTlq.Columns.Add("EH", GetType(Long))
            dTlq.Columns.Add("EH Ist", GetType(Long))
            dTlq.Columns.Add("Kosten%", GetType(Decimal))
            dTlq.Columns.Add("Kosten% Ist", GetType(Decimal))
            dTlq.Columns.Add("VK-Stand% SUM", GetType(Decimal))
            dTlq.Columns.Add("EH SUM", GetType(Long))
            dTlq.Columns.Add("Kosten% SUM", GetType(Decimal))
            dTlq.Columns.Add("Kosten Ist", GetType(Decimal))
        End If

        lPQ.Load_PROJEKT_LQ_Liste("", "WHERE PQprojektnr = " & txtPJprojektnr.Value)

        ' Rows are fetched by a 1-based index up to Count_PROJEKT_LQ.
        For i As Long = 1 To lPQ.Count_PROJEKT_LQ

            Dim b As New GBO.PROJEKT_LQ
            b = lPQ.Get_PROJEKT_LQ(i)

            Dim row As DataRow = dTlq.NewRow
            row.Item("lfd") = b.PQlfd
            row.Item("Datum") = b.PQquartal
            ' Gives the last two year digits and the quarter number, e.g. 24-Q2.
            row.Item("Quartal") = DatePart(DateInterval.Year, b.PQquartal).ToString.Substring(2, 2) & "-Q" & DatePart(DateInterval.Quarter, b.PQquartal).ToString
            ' Zero values stay DBNull so their cells show empty, while the SUM columns are always
            ' filled.
            If b.PQplaneinnproz <> 0 Then row.Item("VK-Stand%") = b.PQplaneinnproz

            If b.PQisteinnproz <> 0 Then row.Item("VK-Stand% Ist") = b.PQisteinnproz
            If b.PQplanEH <> 0 Then row.Item("EH") = b.PQplanEH
            If b.PQistEH <> 0 Then row.Item("EH Ist") = b.PQistEH
            If b.PQplankostproz <> 0 Then row.Item("Kosten%") = b.PQplankostproz
            If b.PQistkostproz <> 0 Then row.Item("Kosten% Ist") = b.PQistkostproz
            row.Item("VK-Stand% SUM") = b.PQplaneinnproz + b.PQisteinnproz
            row.Item("EH SUM") = b.PQplanEH + b.PQistEH
            row.Item("Kosten% SUM") = b.PQplankostproz + b.PQistkostproz
            If b.PQplankostManuell <> 0 Then row.Item("Kosten Ist") = b.PQplankostManuell

            dTlq.Rows.Add(row)

        Next

        Me.LIQ.DataSource = dTlq
        Me.LIQ.Refresh()

    End Sub

End Class
