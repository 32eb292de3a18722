' Recomputes a project's quarterly liquidity plan and writes it back to the project's PROJEKT_LQ
' quarter records, then refreshes the liquidity view. It first validates the form's inputs and
' derives total revenue, total cost and unit counts from GBO.Einheiten_Summen. It then books
' actual figures into the quarters: sales-contract and add-on-order revenue, paid supplier
' invoices, and expected customer payments. It converts those figures to percentages of the
' totals. When the BBF option is checked, it also spreads the remaining revenue and cost over open
' quarters and turns those percentages back into planned amounts per payment milestone. Most
' passes reload the quarter list, because the previous pass wrote through separately read records.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports GBO.Kernel
Imports GCON.crDatenquelle
Imports VELLENIA.syFunktionen

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GBO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports VELLENIA
Imports GUI.VVKdtl
Imports GUI.PROJEKTMDI
Imports GBO.PROJEKT_DETAILListe
Imports GUI.MwSt
Imports GBO.GRUPPEN

Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

#Region " Funktionen für den Vorkalkulationsreiter "

    ''' <summary>
    ''' Returns False when required data is missing, when validation fails with nPruef set, or when
    ''' the user cancels the unit-count warning. It returns True after writing all quarters and
    ''' calling Liquidität_einlesen. With nPruef False, collected error texts are never shown, and
    ''' processing continues past every check except the missing cost structure.
    ''' </summary>
    Friend Function Liquidität_Berechnen(ByVal nPruef As Boolean) As Boolean

        'Liquidität berechnen und Übernehmen in den Projekt-Liquiditäten

        Dim ERROR_TEXT As String = ""
        Dim xxLQ As Long
        Dim xxLQpr As PROJEKT_LQ
        ' When True, totals come from the planned figures of Einheiten_Summen instead of the
        ' invoice fields on the form; it is set when txtPJvksperre holds "J".
        Dim xxLayout As Boolean = False
        Dim xxProzEH As Long
        Dim xxProzBetrag As Double
        Dim xxSumme As Double
        Dim xxErlös As Double
        Dim xxKosten As Double
        ' Has two uses: first the sum of cost percentages in the BBF check, then, from the block
        ' after it onward, the total cost used in planned mode.
        Dim xxProzPlan As Double
        '==================================================================================================
        Dim xxLQplan As PROJEKT_LQ = New PROJEKT_LQ
        ' Only changes how the total planned cost is derived in the block after the revenue and
        ' cost assignments.
        Dim xxLQIndiv As Boolean = False
        '********************************************************
        ' Prüfung ob Vorkalkulation oder Verkaufsstart
        '********************************************************
        If A_BO.LadeCodebezeichnung_3("PROJEKTART", txtPJprojektart.SelectedItem.DataValue, "A") = "GU" Or
           txtPJland.Text = "IT" Or txtPJland.Text = "CH" Then

            ' Set for project type code "GU" or country IT or CH; with it, the total planned cost
            ' is xxPrognose unchanged.
            xxLQIndiv = True
        End If

        Dim xxLQliste As PROJEKT_LQListe = New PROJEKT_LQListe
        ' The quarter records of the project define the liquidity periods; every later step reads
        ' and writes these rows.
        xxLQliste.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)

        ' Leaves silently, without any message, when there are no quarter rows and no start date
        ' is set.
        If xxLQliste.Count_PROJEKT_LQ = 0 And txtPJliquid.Value < #1/1/1901# Then
            Return False
        End If

        '********************************************************
        ' Prüfung ob Vorkalkulation oder Verkaufsstart
        '********************************************************
        If txtPJvksperre.SelectedItem.DataValue = "J" Then
            ' A locked sale ("J") switches every later total from form invoice values to planned
            ' values.
            xxLayout = True
        End If

        '********************************************************
        ' Alle Erfordernisse vorhanden?
        '********************************************************
        If txtPJlq.Value = 0 Or xxLQliste.Count_PROJEKT_LQ = 0 Then
            ' Both a quarter count and existing quarter rows are required; this exit also shows no
            ' message.
            Return False
        End If

        ' Reports a start date earlier than 1901 as missing. Messages accumulate, and only the
        ' first failing control gets the focus because of the ERROR_TEXT = "" test.
        If xxLQliste.Count_PROJEKT_LQ = 0 Or txtPJliquid.Value < #1/1/1901# Then
            If ERROR_TEXT = "" Then txtPJliquid.Focus()
            ERROR_TEXT = ERROR_TEXT & "- Startdatum fehlt." & vbCrLf
        End If
        ' An empty country selection is collected as an error but does not stop the checks.
        If txtPJland.SelectedItem Is Nothing Then
            If ERROR_TEXT = "" Then txtPJland.Focus()
            ERROR_TEXT = ERROR_TEXT & "- Land ungültig" & vbCrLf
        End If

        If txtPJland2.SelectedItem Is Nothing Then
            If ERROR_TEXT = "" Then txtPJland2.Focus()
            ERROR_TEXT = ERROR_TEXT & "- Verkaufssterung ungültig" & vbCrLf
        End If

        ' A missing payment plan and a selected blank entry (" ") are both reported with the same
        ' message.
        If txtPJzahlplan.SelectedItem Is Nothing Then
            If ERROR_TEXT = "" Then txtPJzahlplan.Focus()
            ERROR_TEXT = ERROR_TEXT & "- Standard-Zahlplan ist nicht angegeben" & vbCrLf
        Else
            If txtPJzahlplan.SelectedItem.DataValue = " " Then
                If ERROR_TEXT = "" Then txtPJzahlplan.Focus()
                ERROR_TEXT = ERROR_TEXT & "- Standard-Zahlplan ist nicht angegeben" & vbCrLf
            End If
        End If
        '========================================================

        If txtPJland3.SelectedItem Is Nothing Then
            If ERROR_TEXT = "" Then txtPJland3.Focus()
            ERROR_TEXT = ERROR_TEXT & "- Kostengliederung ungültig" & vbCrLf
            If nPruef = True Then
                MsgBox("Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & ERROR_TEXT, MsgBoxStyle.OkOnly, "Liquidität berechnen")
            End If
            Return False
        End If

        ' Supplies unit counts, planned revenue, liquidity revenue, cost estimate, forecast, tax
        ' and investor share for the whole calculation.
        Dim xxProjekt As New GBO.Einheiten_Summen(txtPJprojektnr.Value, txtPJland3.SelectedItem.DataValue, txtPJprojektart.SelectedItem.DataValue, "2", "", "Brutto", True)
        ' Total units are WE plus GS. The sold and open counts are stored in form fields for
        ' display and for the BBF unit check.
        xxxEinheiten.Value = xxProjekt.xxAnzahlWE + xxProjekt.xxAnzahlGS
        xxxEinheitenVerkauft.Value = xxProjekt.xxAnzahlWEverkauft + xxProjekt.xxAnzahlGSverkauft
        xxxEinheitenOffen.Value = xxxEinheiten.Value - xxxEinheitenVerkauft.Value

        '*** BBF-Liquidität *************************************************************************************
        '********************************************************************************************************
        If chkPJlqbbf.Checked = True Then
            'EH-Anzahl prüfen
            For PQ As Long = 1 To xxLQliste.Count_PROJEKT_LQ
                ' Sums actual plus planned units, and actual plus planned cost percentages, over
                ' all quarters.
                xxLQpr = xxLQliste.Get_PROJEKT_LQ(PQ)

                xxProzEH = xxProzEH + (xxLQpr.PQistEH + xxLQpr.PQplanEH)
                xxProzPlan = xxProzPlan + (xxLQpr.PQistkostproz + xxLQpr.PQplankostproz)
            Next
            ' A mismatch only warns. OK continues with the inconsistent counts, and Cancel aborts
            ' with False.
            If xxProzEH <> xxxEinheiten.Value Then

                'Wenn die Anzahlen korrigiert wurden, unbedingt nach "berechnen" noch einmal
                'Verkaufserlöse und Kosten aufteilen
                '--------------------------------------------------
                Dim sucess = MsgBox("Anzahl EH Plan+Ist ist ungleich Anzahl EH Gesamt", MsgBoxStyle.OkCancel, "Liquidität berechnen")
                If sucess = MsgBoxResult.Cancel Then
                    Return False
                End If
            End If
            ' The rounded percentage sum may deviate by up to 0.04 points; for example, 99.97
            ' passes and 99.95 adds an error.
            If MathRound(xxProzPlan, 2) < 99.96 Or MathRound(xxProzPlan, 2) > 100.04 Then
                ERROR_TEXT = ERROR_TEXT & "- Summe Plankosten ist nicht 100%" & vbCrLf
            End If
        End If
        '********************************************************************************************************
        '********************************************************************************************************

        '********************************************************
        ' Gesamterlös, Kosten ermitteln
        '********************************************************
        If xxLayout Then
            ' In planned mode, xxErlös holds the planned revenue but the percentages later use
            ' xxSumme. In invoice mode, xxErlös is the form's invoice revenue.
            xxErlös = xxProjekt.xxErlösPlan
            xxSumme = xxProjekt.xxErlösLiq
        Else
            xxErlös = txtPJerloesRE.Value
            xxSumme = xxProjekt.xxErlösLiq
        End If
        If xxLayout Then
            ' Invoice-mode cost is the form's invoice cost plus the VVK cost field.
            xxKosten = xxProjekt.xxKostenschaetzung
        Else
            xxKosten = txtPJkostenRE.Value + txtPJkostenREvvk.Value
        End If
        If Not xxLQIndiv Then
            ' The forecast is negated, the tax amount times the investor share is added, and the
            ' rounded result is negated again. For example, xxPrognose -500000, xxPRust 20000 and
            ' xxAnteilAnleger 50 give 500000 + 10000 = 510000, then -510000.
            xxProzPlan = MathRound((xxProjekt.xxPrognose * -1) + ((xxProjekt.xxPRust * xxProjekt.xxAnteilAnleger) / 100), 2) * -1
        Else
            xxProzPlan = xxProjekt.xxPrognose
        End If


        ' And binds tighter than Or, so this reads (not planned and xxErlös = 0) or (planned and
        ' xxSumme = 0).
        If xxLayout = False And xxErlös = 0 Or xxLayout And xxSumme = 0 Then
            ERROR_TEXT = ERROR_TEXT & "- Gesamt Erlös fehlt" & vbCrLf
        End If

        ' Same grouping as the revenue check: invoice mode tests xxKosten, and planned mode tests
        ' xxProzPlan as total cost.
        If xxLayout = False And xxKosten = 0 Or xxLayout And xxProzPlan = 0 Then
            ERROR_TEXT = ERROR_TEXT & "- Gesamt Kosten fehlen" & vbCrLf
        End If

        ' Errors are only shown and enforced when nPruef is True.
        If Len(ERROR_TEXT) > 0 And nPruef = True Then
            ERROR_TEXT = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & ERROR_TEXT
            '************************************************
            MsgBox(ERROR_TEXT, MsgBoxStyle.OkOnly, "Liquidität berechnen")
            '************************************************
            Return False
        End If

        If xxLQliste.Count_PROJEKT_LQ <> 0 Then

            ' Accumulates the actual-cost percentages of all quarters for the rounding correction
            ' in step 2.
            Dim xxProzSummeKosten As Decimal

            xxLQpr = New PROJEKT_LQ
            ' Called on a fresh record before any actual amounts are added to the quarters, with
            ' the manual-liquidity flag passed through.
            xxLQpr.Update_PROJEKT_LQ_plan(txtPJprojektnr.Value, chkPJlqman.Checked)

            '********************************************************
            ' IST-Verkauf / Kosten
            '********************************************************
            'Verkaufserlöse und Kosten aufteilen
            Dim xxKliste As KVERTRAGListe = New KVERTRAGListe
            ' Sales contracts (KVKvertragsart '1') add their revenue and unit count to the quarter
            ' of signing, or of the contract date when unsigned.
            Dim xxKauf As KVERTRAG
            Dim xxBetrag As Double
            Dim xxQuartal As DateTime
            Dim xxQuartalRE As PROJEKT_LQ
            Dim xxAnz_Verk_einheiten As Long

            '----------------------------------------------------------------------------------------------------
            xxKliste.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & txtPJprojektnr.Value & " AND KVKvertragsart='1'")
            '----------------------------------------------------------------------------------------------------
            For KV As Long = 1 To xxKliste.Count_KVERTRAG

                xxKauf = New KVERTRAG
                xxKauf = xxKliste.Get_KVERTRAG(KV)
                ' Unsigned contracts are included only when program option PARSY7.x3 is not "U".
                If xxKauf.KVKunterschrift > #1/1/1900# Or GBO.Programmoptionen.PARSY7.x3 <> "U" Then
                    '== ERLÖSE verteilen ==========================================================================

                    '*** in eigenem KV-Buchungsdatum an den Erlös schreiben wg. quertalsweiser Berechnung ********
                    If xxKauf.KVKsteuertyp <> "2" Then
                        ' Tax type "2" uses net amounts (top net plus net MP); every other type
                        ' uses gross.
                        xxBetrag = xxKauf._TopBrutto + xxKauf.KVKbruttoMP
                    Else
                        xxBetrag = xxKauf._TopNetto + xxKauf.KVKnettoMP
                    End If

                    ' Counts the contract's positions whose unit kind is W or G and whose gross is
                    ' positive; contracts with none add revenue but no units.
                    xxAnz_Verk_einheiten = 0
                    Dim xxTOPliste As KVERTRAG_TOPListe = New KVERTRAG_TOPListe
                    xxTOPliste.Load_KVERTRAG_TOP_Liste("", "WHERE KVTvertragsnr = " & xxKauf.KVKvertragsnr, True)
                    For TOP As Long = 1 To xxTOPliste.Count_KVERTRAG_TOP
                        If (xxTOPliste.Get_KVERTRAG_TOP(TOP)._TOPeinheitenart5 = "W" Or xxTOPliste.Get_KVERTRAG_TOP(TOP)._TOPeinheitenart5 = "G") And
                       xxTOPliste.Get_KVERTRAG_TOP(TOP).KVTbrutto > 0 Then
                            xxAnz_Verk_einheiten = xxAnz_Verk_einheiten + 1
                        End If

                    Next

                    If xxKauf.KVKunterschrift > #1/1/1900# Then
                        xxQuartal = SetQuartal(xxKauf.KVKunterschrift)
                    Else
                        xxQuartal = SetQuartal(xxKauf.KVKdatum)
                    End If

                    ' Clamps the quarter into the plan range: not before the first record's
                    ' quarter, and not after start date plus txtPJlq - 1 quarters. For example,
                    ' txtPJlq = 8 caps it seven quarters after the start.
                    If xxQuartal < xxLQliste.Get_PROJEKT_LQ(1).PQquartal Then
                        xxQuartal = xxLQliste.Get_PROJEKT_LQ(1).PQquartal
                    End If
                    If xxQuartal > DateAdd(DateInterval.Quarter, txtPJlq.Value - 1, txtPJliquid.Value) Then
                        xxQuartal = DateAdd(DateInterval.Quarter, txtPJlq.Value - 1, txtPJliquid.Value)
                    End If


                    xxQuartalRE = New PROJEKT_LQ
                    ' Read_PROJEKT_LQ returns Nothing when no record exists for that quarter. Then
                    ' the amount is dropped, with no fallback here.
                    xxQuartalRE = xxQuartalRE.Read_PROJEKT_LQ(txtPJprojektnr.Value, xxQuartal)
                    If Not xxQuartalRE Is Nothing Then
                        xxQuartalRE.PQistverkauft = xxQuartalRE.PQistverkauft + xxBetrag
                        xxQuartalRE.PQistEH = xxQuartalRE.PQistEH + xxAnz_Verk_einheiten
                        xxQuartalRE.Update_PROJEKT_LQ(xxQuartalRE)
                    End If

                End If

            Next
            '----------------------------------------------------------------------------------------------------
            xxKliste.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & txtPJprojektnr.Value & " AND KVKvertragsart='2'")
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            'Zusatzaufträge
            '----------------------------------------------------------------------------------------------------
            For ZA As Long = 1 To xxKliste.Count_KVERTRAG
                xxKauf = New KVERTRAG
                ' Add-on orders (KVKvertragsart '2') are booked per position, by request date and
                ' net amount only, and never add units.
                xxKauf = xxKliste.Get_KVERTRAG(ZA)

                '== ERLÖSE verteilen ==========================================================================
                Dim xxPOSliste As KVERTRAG_POSListe = New KVERTRAG_POSListe
                Dim xxZA As KVERTRAG_POS

                xxPOSliste.Load_KVERTRAG_POS_Liste("", "WHERE KVPvertragsnr = " & xxKauf.KVKvertragsnr)

                For pos As Long = 1 To xxPOSliste.Count_KVERTRAG_POS
                    xxZA = New KVERTRAG_POS
                    xxZA = xxPOSliste.Get_KVERTRAG_POS(pos)

                    ' Positions without a request date after 1900 are skipped.
                    If xxZA.KVPangefordert > #1/1/1900# Then
                        xxBetrag = xxZA.KVPnetto
                        xxQuartal = SetQuartal(xxZA.KVPangefordert)

                        If xxQuartal < xxLQliste.Get_PROJEKT_LQ(1).PQquartal Then
                            xxQuartal = xxLQliste.Get_PROJEKT_LQ(1).PQquartal
                        End If
                        If xxQuartal > DateAdd(DateInterval.Quarter, txtPJlq.Value - 1, txtPJliquid.Value) Then
                            xxQuartal = DateAdd(DateInterval.Quarter, txtPJlq.Value - 1, txtPJliquid.Value)
                        End If

                        xxQuartalRE = New PROJEKT_LQ
                        xxQuartalRE = xxQuartalRE.Read_PROJEKT_LQ(txtPJprojektnr.Value, xxQuartal)
                        If Not xxQuartalRE Is Nothing Then
                            xxQuartalRE.PQistverkauft = xxQuartalRE.PQistverkauft + xxBetrag
                            xxQuartalRE.Update_PROJEKT_LQ(xxQuartalRE)
                        End If
                    End If
                Next
            Next
            '----------------------------------------------------------------------------------------------------
            '== erhaltene ZAHLUNGEN ========================================================================
            xxLQliste.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)

            For LQ As Long = 1 To xxLQliste.Count_PROJEKT_LQ
                xxLQpr = xxLQliste.Get_PROJEKT_LQ(LQ)

                If Not xxLayout = True Then
                    ' Actual-revenue share of the total. For example, 250000 sold against 1000000
                    ' gives 25; planned mode divides by xxSumme instead of xxErlös.
                    xxLQpr.PQisteinnproz = (xxLQpr.PQistverkauft / xxErlös) * 100
                Else
                    xxLQpr.PQisteinnproz = (xxLQpr.PQistverkauft / xxSumme) * 100
                End If

                xxLQpr.Update_PROJEKT_LQ(xxLQpr)
            Next
            '28.8.2019 -nKosten um nSumme ergänzen (xxSumme=xxLiqErlös) 
            '-----------------------------------------------------------
            xxLQliste.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)
            '== AUSZAHLUNGEN -nLieferanten ==========================================================================
            Dim xxERliste As ERListe = New ERListe
            ' Paid supplier invoices, excluding group 'SF', become the actual cost of the quarter
            ' they were paid in.
            xxERliste.Load_ER_Liste("", "WHERE ERprojektnr = " & txtPJprojektnr.Value & " AND ERgewgruppe <> 'SF'", False)
            For K As Long = 1 To xxERliste.Count_ER

                Dim xxER As ER = New ER
                xxER = xxERliste.Get_ER(K)

                If xxER.ERdatbezahlt > #1/1/1900# Then
                    ' Payment minus the notional tax share of the investors. For example, 1000
                    ' paid at 19 percent with a 50 percent investor share gives -1000 + 190 * 50 /
                    ' 100 = -905, and then 905 after the sign flip.
                    xxBetrag = (xxER.ERzahlbetrag * -1) + MathRound((xxER.ERzahlbetrag / 100 * xxER.ERustfikt), 2) * xxProjekt.xxAnteilAnleger / 100
                    xxBetrag = MathRound(xxBetrag, 2) * -1
                    xxQuartal = SetQuartal(xxER.ERdatbezahlt)

                    If xxQuartal < xxLQliste.Get_PROJEKT_LQ(1).PQquartal Then
                        xxQuartal = xxLQliste.Get_PROJEKT_LQ(1).PQquartal
                    End If
                    If xxQuartal > DateAdd(DateInterval.Quarter, txtPJlq.Value - 1, txtPJliquid.Value) Then
                        xxQuartal = DateAdd(DateInterval.Quarter, txtPJlq.Value - 1, txtPJliquid.Value)
                    End If

                    xxQuartalRE = New PROJEKT_LQ
                    xxQuartalRE = xxQuartalRE.Read_PROJEKT_LQ(txtPJprojektnr.Value, xxQuartal)
                    If Not xxQuartalRE Is Nothing Then
                        xxQuartalRE.PQistkost = xxQuartalRE.PQistkost + xxBetrag
                        xxQuartalRE.Update_PROJEKT_LQ(xxQuartalRE)
                    Else
                        '*** Bezahlte Rechnungen, die nicht in 1.Jahr (Vorkalkulation) vorhanden ********
                        xxQuartalRE = New PROJEKT_LQ
                        ' When no record matches the clamped quarter, the amount is booked on the
                        ' record read with key 1. If that is also Nothing, the payment is lost.
                        xxQuartalRE = xxQuartalRE.Read_PROJEKT_LQ(txtPJprojektnr.Value, 1)
                        If Not xxQuartalRE Is Nothing Then
                            xxQuartalRE.PQistkost = xxQuartalRE.PQistkost + xxBetrag
                            xxQuartalRE.Update_PROJEKT_LQ(xxQuartalRE)
                        End If
                    End If
                End If
            Next


            '28.8.2019 -nKosten um nSumme ergänzen (xxSumme=xxLiqErlös) 
            '-----------------------------------------------------------
            xxLQliste.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)
            For LQ As Long = 1 To xxLQliste.Count_PROJEKT_LQ
                xxLQpr = xxLQliste.Get_PROJEKT_LQ(LQ)

                If Not xxLayout = True Then
                    ' Actual-cost share of total cost. For example, 30000 of 1000000 is 3; planned
                    ' mode uses xxProzPlan as the total.
                    xxLQpr.PQistkostproz = (xxLQpr.PQistkost / xxKosten) * 100
                Else
                    xxLQpr.PQistkostproz = (xxLQpr.PQistkost / xxProzPlan) * 100
                End If
                ' Summed across all quarters and compared with the planned remainder in step 2.
                xxProzSummeKosten = xxProzSummeKosten + xxLQpr.PQistkostproz

                xxLQpr.Update_PROJEKT_LQ(xxLQpr)
            Next


            '********************************************************
            ' Zu erwartenden Verkaufserlöse
            '********************************************************
            xxLQliste.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)


            '********************************************************
            ' Zu erwartenden Zahlungsbestände
            '********************************************************
            xxKliste.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & txtPJprojektnr.Value & " And KVKvertragsart ='1'")

            ' Expected customer payments: each included sales contract adds its payment
            ' instalments to PQisteinn in the quarter derived for each instalment.
            For KV As Long = 1 To xxKliste.Count_KVERTRAG
                '**************************************************************************************************

                xxKauf = New KVERTRAG
                xxKauf = xxKliste.Get_KVERTRAG(KV)

                ' Same inclusion rule for unsigned contracts as in the actual-revenue pass.
                If xxKauf.KVKunterschrift > #1/1/1900# Or GBO.Programmoptionen.PARSY7.x3 <> "U" Then

                    ' Outside Italy, the contract's own payment positions and SWP rows are used;
                    ' for IT, the project's milestone percentages are applied to the contract's
                    ' net amount.
                    If Not txtPJland.Text = "IT" Then

                        '== ERLÖSE in der Zahlungssituation verteilen ================================================
                        Dim xxLiqListe As KVERTRAG_POSListe = New KVERTRAG_POSListe
                        xxLiqListe.Load_KVERTRAG_POS_Liste("", "WHERE KVPvertragsnr = " & xxKauf.KVKvertragsnr)
                        For L As Long = 1 To xxLiqListe.Count_KVERTRAG_POS
                            Dim xxLiqPos As KVERTRAG_POS = New KVERTRAG_POS
                            xxLiqPos = xxLiqListe.Get_KVERTRAG_POS(L)
                            ' Position 1 is skipped; only positions numbered 2 and up are spread
                            ' as payments.
                            If xxLiqPos.KVPposnr > 1 Then
                                If xxKauf.KVKsteuertyp <> "2" Then
                                    xxBetrag = xxLiqPos.KVPbrutto
                                Else
                                    xxBetrag = xxLiqPos.KVPnetto
                                End If
                                ' The quarter comes from GetQuartal, given the quarter of the
                                ' contract date, the position's payment code and the contract's
                                ' project country; unlike the passes above, it is not clamped to
                                ' the plan range.
                                xxQuartal = GetQuartal(SetQuartal(xxKauf.KVKdatum), xxLiqPos.KVPzahlung, xxKauf._PJland)
                                xxQuartalRE = New PROJEKT_LQ
                                xxQuartalRE = xxQuartalRE.Read_PROJEKT_LQ(txtPJprojektnr.Value, xxQuartal)
                                If Not xxQuartalRE Is Nothing Then
                                    xxQuartalRE.PQisteinn = xxQuartalRE.PQisteinn + xxBetrag
                                    xxQuartalRE.Update_PROJEKT_LQ(xxQuartalRE)
                                Else
                                    '*** Bezahlte Rechnungen, die nicht in 1.Jahr (Vorkalkulation) vorhanden ********
                                    xxQuartalRE = New PROJEKT_LQ
                                    ' Same key-1 fallback as for supplier invoices when the
                                    ' derived quarter has no record.
                                    xxQuartalRE = xxQuartalRE.Read_PROJEKT_LQ(txtPJprojektnr.Value, 1)
                                    If Not xxQuartalRE Is Nothing Then
                                        xxQuartalRE.PQisteinn = xxQuartalRE.PQisteinn + xxBetrag
                                        xxQuartalRE.Update_PROJEKT_LQ(xxQuartalRE)
                                    End If
                                End If
                            End If
                        Next
                        '=============================================================================================
                        Dim xxSWPliste As KVERTRAG_SWPListe = New KVERTRAG_SWPListe
                        ' SWP rows of the contract are spread like positions, but with no
                        ' position-number filter.
                        xxSWPliste.Load_KVERTRAG_SWP_Liste("", "WHERE KSPvertragsnr = " & xxKauf.KVKvertragsnr)
                        For L As Long = 1 To xxSWPliste.Count_KVERTRAG_SWP
                            Dim xxSWP As KVERTRAG_SWP = New KVERTRAG_SWP
                            xxSWP = xxSWPliste.Get_KVERTRAG_SWP(L)
                            If xxKauf.KVKsteuertyp <> "2" Then
                                xxBetrag = xxSWP.KSPbrutto
                            Else
                                xxBetrag = xxSWP.KSPnetto
                            End If
                            ' As for positions, the quarter is derived from the contract date's
                            ' quarter and the row's payment code.
                            xxQuartal = GetQuartal(SetQuartal(xxKauf.KVKdatum), xxSWP.KSPzahlung, xxKauf._PJland)
                            xxQuartalRE = New PROJEKT_LQ
                            xxQuartalRE = xxQuartalRE.Read_PROJEKT_LQ(txtPJprojektnr.Value, xxQuartal)
                            If Not xxQuartalRE Is Nothing Then
                                xxQuartalRE.PQisteinn = xxQuartalRE.PQisteinn + xxBetrag
                                xxQuartalRE.Update_PROJEKT_LQ(xxQuartalRE)
                            Else
                                '*** Bezahlte Rechnungen, die nicht in 1.Jahr (Vorkalkulation) vorhanden ********
                                xxQuartalRE = New PROJEKT_LQ
                                xxQuartalRE = xxQuartalRE.Read_PROJEKT_LQ(txtPJprojektnr.Value, 1)
                                If Not xxQuartalRE Is Nothing Then
                                    xxQuartalRE.PQisteinn = xxQuartalRE.PQisteinn + xxBetrag
                                    xxQuartalRE.Update_PROJEKT_LQ(xxQuartalRE)
                                End If
                            End If
                        Next
                    Else

                        ' VERKAUFEN an BAUBEGINN nach ZB Bestimmen
                        xxBetrag = xxKauf.KVKnetto + xxKauf.KVKnettoMP

                        ' Each milestone is skipped when its percentage is 0, and each uses its
                        ' own milestone date rather than the contract date.
                        If przPQbaubeginn.Value > 0 Then
                            xxProzBetrag = (xxBetrag * przPQbaubeginn.Value) / 100
                            xxQuartal = GetQuartal(SetQuartal(txtPQbaubeginn.DateTime), "BB", txtPJland.Text)
                            UpdatePQIsteinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                        End If
                        If przPQrohbau.Value > 0 Then
                            xxProzBetrag = (xxBetrag * przPQrohbau.Value) / 100
                            xxQuartal = GetQuartal(SetQuartal(txtPQrohbau.DateTime), "RD", txtPJland.Text)
                            UpdatePQIsteinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                        End If
                        If przPQdach.Value > 0 Then
                            xxProzBetrag = (xxBetrag * przPQdach.Value) / 100
                            xxQuartal = GetQuartal(SetQuartal(txtPQdach.DateTime), "DA", txtPJland.Text)
                            UpdatePQIsteinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                        End If
                        If przPQinstall.Value > 0 Then
                            xxProzBetrag = (xxBetrag * przPQinstall.Value) / 100
                            xxQuartal = GetQuartal(SetQuartal(txtPQinstall.DateTime), "RI", txtPJland.Text)
                            UpdatePQIsteinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                        End If
                        If przPQfenster.Value > 0 Then
                            xxProzBetrag = (xxBetrag * przPQfenster.Value) / 100
                            xxQuartal = GetQuartal(SetQuartal(txtPQfenster.DateTime), "FF", txtPJland.Text)
                            UpdatePQIsteinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)

                        End If
                        If przPQfliesen.Value > 0 Then
                            xxProzBetrag = (xxBetrag * przPQfliesen.Value) / 100
                            xxQuartal = GetQuartal(SetQuartal(txtPQfliesen.DateTime), "EF", txtPJland.Text)
                            UpdatePQIsteinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                        End If
                        If przPQbezug.Value > 0 Then
                            xxProzBetrag = (xxBetrag * przPQbezug.Value) / 100
                            xxQuartal = GetQuartal(SetQuartal(txtPQbezug.DateTime), "BF", txtPJland.Text)
                            UpdatePQIsteinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)

                        End If
                        If przPQfertigdat.Value > 0 Then
                            xxProzBetrag = (xxBetrag * przPQfertigdat.Value) / 100
                            xxQuartal = GetQuartal(SetQuartal(txtPQfertigdat.DateTime), "GF", txtPJland.Text)
                            UpdatePQIsteinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                        End If
                    End If

                End If
            Next

            ' Reloaded so the BBF pass below works on the quarters with all actual values in
            ' place.
            xxLQliste.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)

            '********************************************************
            ' Zu erwartenden Zahlungsbestände
            '********************************************************
            If chkPJlqbbf.Checked = True Then

                'BBF-Liquidität 

                'Projektweite Anzahl an EH, Gesamterlös und Gesamtkosten ermitteln
                Dim nSumme As Long = xxProjekt.xxAnzahlWE + xxProjekt.xxAnzahlGS
                ' IIf evaluates both branches, which is harmless here because both are plain
                ' variables.
                Dim nErlös As Double = IIf(xxLayout, xxSumme, xxErlös)
                Dim xTotalErloese As Double = nErlös
                Dim nKosten As Double = IIf(xxLayout, xxProzPlan, xxKosten)
                Dim xTotalKosten As Double = nKosten

                '********************************************************
                ' 1. Berechnung mit alten Soll ZB
                '********************************************************

                Dim xxRest As Decimal

                'Schleife 1
                '******************************************************************
                'zuerst immer die permanente Berechnung
                'wenn Definierte EH verkauft sind, können manuell geändert werden
                'Wert bleibt erhalten, WENN das Quartal noch nicht vorbei ist

                'wobei die ...MAN-Berechnungen verkaufte Einheiten umrechnen ... old KF
                'wobei die permanenten Berechnungen verkaufte einheiten entfernen ... old KVK

                For LQ As Long = 1 To xxLQliste.Count_PROJEKT_LQ
                    xxLQpr = xxLQliste.Get_PROJEKT_LQ(LQ)

                    With xxLQpr

                        ' A quarter whose last day is before today is closed. Its plan percentages
                        ' are zeroed, and its actual units, sales and costs are removed from the
                        ' remaining pools.
                        If LastDayQuartal(.PQquartal) < Now.Date Then
                            .PQplaneinnproz = 0
                            .PQplankostproz = 0

                            'alle Verkaufszahlen verkauften Wohnungen abziehen
                            nSumme = nSumme - .PQistEH
                            nErlös = nErlös - .PQistverkauft
                            nKosten = nKosten - .PQistkost

                        Else

                            'für jedes Quartal im Quartal, oder später verkauft
                            If .PQquartal > Now.Date Then
                                ' Without the manual flag, both revenue and cost plans are
                                ' recomputed; with it, only the revenue share is recomputed, and
                                ' the stored cost percentage stays.
                                If chkPJlqman.Checked = False Then

                                    'im späteren Quartal wird der LQ direkt abgezogen
                                    If nSumme > 0 Then
                                        ' Revenue per remaining unit times the planned units. For
                                        ' example, 1000000 left over 10 units with 2 planned gives
                                        ' 200000. When nSumme is 0 or less, the previous
                                        ' PQplaneinn value is kept.
                                        .PQplaneinn = .PQplanEH * (nErlös / nSumme)
                                    End If
                                    .PQplaneinnproz = (.PQplaneinn / xTotalErloese) * 100
                                    nSumme = nSumme - .PQplanEH
                                    nErlös = nErlös - .PQplaneinn
                                    ' Only the percentage is kept; step 3 rebuilds the amounts
                                    ' from it.
                                    .PQplaneinn = 0
                                    ' Remaining cost is spread evenly over this and all later
                                    ' quarters. For example, 900000 with 9 quarters left gives
                                    ' 100000 here.
                                    .PQplankost = nKosten / (xxLQliste.Count_PROJEKT_LQ - LQ + 1)

                                    ' Actual cost already above the equal share leaves no plan
                                    ' cost. Otherwise the plan is the share minus the actual, for
                                    ' example 100000 - 30000 = 70000, which is 7 percent of
                                    ' 1000000.
                                    If .PQistkost > .PQplankost Then
                                        .PQplankost = 0
                                        .PQplankostproz = 0
                                    Else
                                        .PQplankost = .PQplankost - .PQistkost
                                        .PQplankostproz = (.PQplankost / xTotalKosten) * 100
                                    End If
                                    nKosten = nKosten - (.PQistkost + .PQplankost)
                                    ' Cleared so that step 3 can add the recomputed amount onto
                                    ' zero with +=.
                                    .PQplankost = 0
                                Else
                                    'im späteren Quartal bleibt PQPlanEH bestehen, die Einnahme wird übertragen
                                    If nSumme > 0 Then
                                        .PQplaneinn = .PQplanEH * (nErlös / nSumme)
                                    End If
                                    .PQplaneinnproz = (.PQplaneinn / xTotalErloese) * 100
                                    nSumme = nSumme - .PQplanEH
                                    nErlös = nErlös - .PQplaneinn
                                    .PQplaneinn = 0
                                End If
                            Else

                                ' nicht früheres Datum                 
                                'für das aktuelle Quartal
                                'Einnahme wird PQplaneinnproz 
                                'wird auch entnommene LQ dem nächsten Quartal abgezogen
                                If chkPJlqman.Checked = False Then
                                    ' In the current quarter, the actual sales and units are also
                                    ' removed from the pools, in addition to the planned ones.
                                    If nSumme > 0 Then
                                        .PQplaneinn = .PQplanEH * (nErlös / nSumme)
                                    End If
                                    .PQplaneinnproz = (.PQplaneinn / xTotalErloese) * 100
                                    nSumme = nSumme - (.PQistEH + .PQplanEH)
                                    nErlös = nErlös - (.PQistverkauft + .PQplaneinn)

                                    .PQplaneinn = 0

                                    .PQplankost = nKosten / (xxLQliste.Count_PROJEKT_LQ - LQ + 1)
                                    If .PQistkost > .PQplankost Then
                                        .PQplankost = 0
                                        .PQplankostproz = 0
                                    Else
                                        .PQplankost = .PQplankost - .PQistkost
                                        .PQplankostproz = (.PQplankost / xTotalKosten) * 100
                                    End If
                                    nKosten = nKosten - (.PQistkost + .PQplankost)
                                    .PQplankost = 0
                                Else
                                    If nSumme > 0 Then
                                        .PQplaneinn = .PQplanEH * (nErlös / nSumme)
                                    End If
                                    .PQplaneinnproz = (.PQplaneinn / xTotalErloese) * 100
                                    nSumme = nSumme - (.PQistEH + .PQplanEH)

                                    nErlös = nErlös - (.PQistverkauft + .PQplaneinn)

                                    .PQplaneinn = 0
                                End If
                            End If

                        End If
                        'unberechnete Restkosten addieren, und in die LQ schreiben
                        xxRest = xxRest + .PQplankostproz
                        .Update_PROJEKT_LQ(xxLQpr)
                    End With
                    '****************************************************************
                Next

                '********************************************************
                ' 2. Position der Nachkommastellen Planung auffüllen
                '********************************************************
                If xxRest + xxProzSummeKosten > 100 Then
                    Dim xxDiff As Decimal = xxRest + xxProzSummeKosten - 100
                    xxLQliste.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)

                    For LQ As Long = 1 To xxLQliste.Count_PROJEKT_LQ
                        xxLQpr = xxLQliste.Get_PROJEKT_LQ(LQ)

                        With xxLQpr
                            If .PQplankostproz > 0 Then
                                ' A quarter large enough absorbs the rest and ends the correction;
                                ' a smaller one is zeroed and the remainder moves on.
                                If .PQplankostproz >= xxDiff Then
                                    .PQplankostproz = .PQplankostproz - xxDiff
                                    .Update_PROJEKT_LQ(xxLQpr)
                                    xxDiff = 0
                                Else
                                    xxDiff = xxDiff - .PQplankostproz
                                    .PQplankostproz = 0
                                    .Update_PROJEKT_LQ(xxLQpr)
                                End If
                            End If
                        End With
                    Next
                End If

                '********************************************************
                ' 3. Zahlungsbestände in die LQ
                '********************************************************
                xxLQliste.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)
                For LQ As Long = 1 To xxLQliste.Count_PROJEKT_LQ
                    xxLQpr = xxLQliste.Get_PROJEKT_LQ(LQ)

                    'Verkäufe nach quartal
                    If Not xxLayout = True Then
                        ' The quarter's planned sales amount, rounded to cents. For example, 5
                        ' percent of 1000000 is 50000.
                        xxBetrag = (xxErlös * xxLQliste.Get_PROJEKT_LQ(LQ).PQplaneinnproz) / 100
                        xxBetrag = MathRound(xxBetrag, 2)
                    Else
                        xxBetrag = (xxSumme * xxLQliste.Get_PROJEKT_LQ(LQ).PQplaneinnproz) / 100
                        xxBetrag = MathRound(xxBetrag, 2)
                    End If

                    'richtige gestaffelte Zahlen nach Zahlungsbestaenden 03.06.2019
                    'alle verkauften plan weh abziehen
                    'plankosten nach quartal
                    '------------------------------------------------------

                    xxProzBetrag = (xxBetrag * przPQbaubeginn.Value) / 100
                    ' Unlike the Italian actual pass, milestone quarters here come from the sales
                    ' quarter itself and not from the milestone dates.
                    xxQuartal = GetQuartal(xxLQpr.PQquartal, "BB", txtPJland.Text)
                    UpdatePQPlaneinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)

                    If przPQrohbau.Value > 0 Then
                        xxProzBetrag = (xxBetrag * przPQrohbau.Value) / 100
                        xxQuartal = GetQuartal(xxLQpr.PQquartal, "RD", txtPJland.Text)
                        UpdatePQPlaneinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                    End If
                    If przPQdach.Value > 0 Then
                        xxProzBetrag = (xxBetrag * przPQdach.Value) / 100
                        xxQuartal = GetQuartal(xxLQpr.PQquartal, "DA", txtPJland.Text)
                        UpdatePQPlaneinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                    End If
                    If przPQinstall.Value > 0 Then
                        xxProzBetrag = (xxBetrag * przPQinstall.Value) / 100
                        xxQuartal = GetQuartal(xxLQpr.PQquartal, "RI", txtPJland.Text)
                        UpdatePQPlaneinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                    End If
                    If przPQfenster.Value > 0 Then
                        xxProzBetrag = (xxBetrag * przPQfenster.Value) / 100
                        xxQuartal = GetQuartal(xxLQpr.PQquartal, "FF", txtPJland.Text)
                        UpdatePQPlaneinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                    End If
                    If przPQfliesen.Value > 0 Then
                        xxProzBetrag = (xxBetrag * przPQfliesen.Value) / 100
                        xxQuartal = GetQuartal(xxLQpr.PQquartal, "EF", txtPJland.Text)
                        UpdatePQPlaneinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                    End If
                    If przPQbezug.Value > 0 Then
                        xxProzBetrag = (xxBetrag * przPQbezug.Value) / 100
                        xxQuartal = GetQuartal(xxLQpr.PQquartal, "BF", txtPJland.Text)
                        UpdatePQPlaneinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                    End If
                    If przPQfertigdat.Value > 0 Then
                        xxProzBetrag = (xxBetrag * przPQfertigdat.Value) / 100
                        xxQuartal = GetQuartal(xxLQpr.PQquartal, "GF", txtPJland.Text)
                        UpdatePQPlaneinn(txtPJprojektnr.Value, xxQuartal, xxProzBetrag)
                    End If
                    'richtige gestaffelte Zahlen nach Zahlungsbestaenden 03.06.2019
                    '------------------------------------------------------

                    If Not xxLayout = True Then
                        ' The planned cost amount is the total cost times this quarter's planned
                        ' percentage, rounded.
                        xxBetrag = (xxKosten * xxLQliste.Get_PROJEKT_LQ(LQ).PQplankostproz) / 100
                        xxBetrag = MathRound(xxBetrag, 2)
                    Else
                        xxBetrag = (xxProzPlan * xxLQliste.Get_PROJEKT_LQ(LQ).PQplankostproz) / 100
                        xxBetrag = MathRound(xxBetrag, 2)
                    End If
                    xxLQplan = New PROJEKT_LQ
                    ' Re-read so the addition works on the stored record rather than the list
                    ' copy, which may be stale after the milestone updates.
                    xxLQplan = xxLQplan.Read_PROJEKT_LQ(txtPJprojektnr.Value, xxLQpr.PQquartal)
                    If Not xxLQplan Is Nothing Then
                        xxLQplan.PQplankost = xxLQplan.PQplankost + xxBetrag
                        xxLQplan.Update_PROJEKT_LQ(xxLQplan)
                    End If

                Next
            End If
        End If

        ' The unit correction runs whether or not the liquidity block above ran.
        Dim xxEH As Long = xxLQliste.SumEH_PROJEKT_LQ(txtPJprojektnr.Value)
        Dim xxDiffEH As Long = 0
        '*** Differenz korrigieren ***************************************
        If xxEH > xxxEinheiten.Value Then
            xxDiffEH = xxEH - xxxEinheiten.Value

            xxLQliste.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & txtPJprojektnr.Value)
            For xxLQ = 1 To xxLQliste.Count_PROJEKT_LQ
                If xxDiffEH > 0 Then
                    xxLQpr = xxLQliste.Get_PROJEKT_LQ(xxLQ)

                    With xxLQpr
                        ' Never drives PQplanEH below 0; whatever a quarter cannot absorb carries
                        ' over to the next one.
                        If .PQplanEH >= xxDiffEH Then
                            .PQplanEH = .PQplanEH - xxDiffEH
                            xxDiffEH = 0
                        Else
                            xxDiffEH = xxDiffEH - .PQplanEH
                            .PQplanEH = 0
                        End If
                        ' Every quarter is written back while the excess is still positive,
                        ' including those that had no planned units to remove.
                        .Update_PROJEKT_LQ(xxLQpr)
                    End With
                End If
            Next
        End If
        '*****************************************************************
        Liquidität_einlesen()

        Return True

    End Function

#End Region

End Class
