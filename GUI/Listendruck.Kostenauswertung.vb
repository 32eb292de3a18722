Imports GBO
Imports VELLENIA

Partial Public Class Listendruck
	Inherits System.Windows.Forms.UserControl

	''' <summary>
	''' Builds the cost evaluation report data: it loads the projects of a Bereich, optionally
	''' limited to Mandanten, and totals units, areas, costs and revenue for each one. Totals come
	''' from Einheiten_Summen and from the project's purchase contracts. Each project's figures go
	''' into ZREPORT18 as one row, with nJahr stored in the JAHR column.
	''' </summary>
	Public Sub Kostenauswertung_Ausgabe(ByVal nJahr As Long, ByVal nBereich As String, ByVal nProjektnr As Long, Optional ByVal nMandanten As String = "")
		Dim iCnt As Long
		Dim iCnt2 As Long
		Dim iZR18Cnt As Long
		Dim iZR18bCnt As Long
		Dim dPreis As Double

		Dim rZR18 As ZREPORT18
		Dim rZR18b As ZREPORT18b

		' The option code packs a sign and a size. For 10–12 the units digit becomes iBrutto and
		' picks the step: 10 gives 50, 11 gives 5, 12 gives 0.5. The 20–22 codes do the same with
		' negative steps, so 21 gives sBrutto -5 and iBrutto 1. Codes 0, 1, 2 and 4 keep iBrutto
		' and set the step to 0.
		Dim iBrutto As Integer = CInt(Programmoptionen.PARVK3.z2)
		Dim sBrutto As Double
		Select Case iBrutto
			Case 0, 1, 2, 4
				sBrutto = 0
			Case 12
				sBrutto = 0.5
				iBrutto = 2
			Case 11
				sBrutto = 5
				iBrutto = 1
			Case 10
				sBrutto = 50
				iBrutto = 0
			Case 22
				sBrutto = -0.5
				iBrutto = 2
			Case 21
				sBrutto = -5
				iBrutto = 1
			Case 20
				sBrutto = -50
				iBrutto = 0
			Case 3
			Case 5
			Case 6
			Case 7
			Case 8
			Case 9
		End Select

		Dim sLiegen As String
		sLiegen = Programmoptionen.PARVK4.x3
		' An empty option is read as "J".
		If sLiegen = "" Then sLiegen = "J"
		Dim sFlaeche As String = ""

		' Infile Tabelle löschen
		GBO.A_BO.Delete_ALL_user("ZREPORT18", "1=1")
		GBO.A_BO.Delete_ALL_user("ZREPORT18b", "1=1")
		' Detaillierte Daten aufbereiten
		Dim PJL As New PROJEKTListe
		' A Bereich of "0" selects projects of every Bereich.
		If nBereich = "0" Then
			PJL.Load_PROJEKT_Liste("", "WHERE PJrohliste <> 'N' ORDER BY PJbereich", False, True)
		Else
			If nMandanten = "" Then
				' Doubling single quotes keeps a quote in the Bereich value from ending the SQL
				' string literal.
				PJL.Load_PROJEKT_Liste("", "WHERE PJrohliste <> 'N' and PJbereich = '" & Replace(nBereich, "'", "''") & "' ORDER BY PJbereich", False, True)
			Else
				' nMandanten is placed into the IN list exactly as given, so the caller passes
				' values that are already quoted and comma-separated, such as '01','02'.
				PJL.Load_PROJEKT_Liste("", "WHERE PJrohliste <> 'N' and PJbereich = '" & Replace(nBereich, "'", "''") & "'  and PJmandant in (" & nMandanten & ") ORDER BY PJbereich", False, True)
			End If
		End If

		' On any error the cursor is reset, the message is shown and the method returns. Rows
		' inserted for earlier projects stay in ZREPORT18.
		Try

			For iCnt = 1 To PJL.Count_PROJEKT Step 1
				rPJ = PJL.Get_PROJEKT(iCnt)

				xSelect = txtSelBrutto.Text
				Dim nGU As Boolean = False
				If GBO.A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Or rPJ.PJland = "IT" Then nGU = True

				Dim rES As New GBO.Einheiten_Summen(rPJ.PJprojektnr, rPJ.PJland3, rPJ.PJprojektart, "1", "", txtSelBrutto.Text, True)

				' For projects that are not locked for sale, and for GU projects, unit counts and
				' areas come from the project master record instead of the computed sums.
				If rPJ.PJvksperre <> "J" Or GBO.A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Then
					rES.xxAnzahlWE = rPJ.PJeinheiten
					rES.xxAnzahlGS = rPJ.PJgewerbe
					rES.xxAnzahlAP = rPJ.PJtiefgarage + rPJ.PJparkplaetze + rPJ.PJabstellplaetze
					rES.vxWohn = rPJ.PJeinheitenM2
					rES.vxGesch = rPJ.PJgewerbeM2
				End If

				rZR18 = New ZREPORT18
				rZR18.PJbereich = GBO.A_BO.LadeCodebezeichnung("BEREICH", rPJ.PJbereich, "A")
				' The quotes are stripped for display, so '01','02' shows as the Bereich name
				' followed by "  |  01,02".
				If nMandanten <> "" Then rZR18.PJbereich = rZR18.PJbereich & "  |  " & nMandanten.Replace("'", "")

				rZR18.PJprojektnr = rPJ.PJprojektnr
				rZR18.PJname = rPJ.PJname
				rZR18.PJkurzzeichen = rPJ.PJkurzzeichen
				rZR18.PJort = rPJ.PJort

				Dim rA As New ADRESSE
				' The builder's name is read only when an address number is set, so otherwise the
				' field stays unset.
				If rPJ.PJadbauherr > 0 Then rZR18.PJbauherr = rA.Read_ADRESSE(rPJ.PJadbauherr, False).ADsube

				rZR18.JAHR = nJahr
				rZR18.SORT = rPJ.PJprojektstatus
				rZR18.PJstatus = GBO.A_BO.LadeCodebezeichnung("PROJEKTSTATUS", rPJ.PJprojektstatus, "A")
				rZR18.PJwährung = rPJ.PJwcd
				' Only the first character of the financing description is kept.
				rZR18.PJfinanzierung = Microsoft.VisualBasic.Strings.Left(GBO.A_BO.LadeCodebezeichnung("FINANZIERUNG", rPJ.PJfinanzierung, "A"), 1)
				rZR18.PJvksperre = rPJ.PJvksperre
				rZR18.PJanteil = rPJ.PJanteil

				rZR18.GSTflaeche = rPJ.PJgrundflaechenetto

				rZR18.Eigenkapital = rPJ.PJekap
				rZR18.Obligo = rPJ.PJoblg
				' Day and month only, with no year.
				rZR18.Stand = Format(rPJ.PJekapD, "dd.MM.")
				rZR18.Stand2 = Format(rPJ.PJoblgD, "dd.MM.")


				rZR18.WFstk = rES.xxAnzahlWE
				rZR18.WFstkvk = rES.xxAnzahlWEverkauft
				rZR18.WFges = rES.xxWohn
				rZR18.GWstk = rES.xxAnzahlGS
				rZR18.GWstkvk = rES.xxAnzahlGSverkauft
				rZR18.GWges = rES.xxBüro + rES.xxGesch
				' With no office or shop area, 100 per commercial unit is assumed, so 3 units give
				' 300.
				If rZR18.GWges = 0 Then rZR18.GWges = rZR18.GWstk * 100
				rZR18.APges = rES.xxAnzahlAP
				rZR18.APvk = rES.xxAnzahlAPverkauft
				rZR18.NWges = rES.xxNWges

				' For D, IT and CH projects, and whenever the usable value is zero, xxGBges is
				' used instead.
				If rZR18.NWges = 0 Or rPJ.PJland = "D" Or rPJ.PJland = "IT" Or rPJ.PJland = "CH" Then rZR18.NWges = rES.xxGBges

				' Written as month/year with no zero padding, so March gives "3/" followed by the
				' year.
				If rPJ.PJuegabe > #1/1/1900# Then rZR18.Uegabe = rPJ.PJuegabe.Month & "/" & rPJ.PJuegabe.Year

				' Subtracts the investors' share of the VAT. For example, costs of 100000 with VAT
				' of 20000 and a share of 50 give 100000 - 20000 * 50 / 100 = 90000.
				rZR18.Grundkosten = Math.Round(rES.xxGrundkosten - ((rES.xxGrundkostenUst * rES.xxAnteilAnleger) / 100), 2)
				rZR18.Errichtungskosten = Math.Round(rES.xxErrichtungskosten - ((rES.xxErrichtungskostenUst * rES.xxAnteilAnleger) / 100), 2)

				rZR18.PRust = rES.xxPRust
				rZR18.UstProz = rES.xxUstProz
				rZR18.ErlI = rES.xxErlösWE
				rZR18.KosA = rPJ.PJkostenRE * -1
				rZR18.KosP = rES.xxVorkalkulation * -1
				rZR18.KosI = rES.xxPrognose * -1

				' These assignments replace KosA and KosP from above, so the row carries the
				' negated BK and EK forecasts.
				rZR18.KosA = rES.xxPrognoseBK * -1
				rZR18.KosP = rES.xxPrognoseEK * -1

				' For projects not locked for sale, the planned and actual revenue and cost
				' columns are all copied from the A columns.
				If rPJ.PJvksperre <> "J" Then
					rZR18.ErlP = rZR18.ErlA
					rZR18.ErlI = rZR18.ErlA
					rZR18.KosP = rZR18.KosA
					rZR18.KosI = rZR18.KosA
				End If

				Dim KVKL As New KVERTRAGListe
				' Only contracts of type '1' for this project, ordered by signing date.
				KVKL.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & rPJ.PJprojektnr & " AND KVKvertragsart = '1' ORDER BY KVKunterschrift")
				For iCnt2 = 1 To KVKL.Count_KVERTRAG
					Dim rKVK As New KVERTRAG
					rKVK = KVKL.Get_KVERTRAG(iCnt2)
					' A contract counts when it has a signing date after 1900. When option
					' PARSY7.x3 is not "U", every contract counts.
					If rKVK.KVKunterschrift > #1/1/1900# Or Programmoptionen.PARSY7.x3 <> "U" Then
						' The net price is added for tax type "2" or when Netto is selected;
						' otherwise the gross price is added.
						If rKVK.KVKsteuertyp = "2" Or txtSelBrutto.Text = "Netto" Then
							rZR18.ErlI = rZR18.ErlI + rKVK.KVKnettoMP
						Else
							rZR18.ErlI = rZR18.ErlI + rKVK.KVKbruttoMP
						End If
					End If
				Next iCnt2

				' GU projects are reported as fully sold, with sold equal to total and both sales
				' levels at 100.
				If GBO.A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Then
					rZR18.WFvk = rZR18.WFges
					rZR18.WFstkvk = rZR18.WFstk
					rZR18.GWstkvk = rZR18.GWstk
					rZR18.APvk = rZR18.APges
					rZR18.VKstand = 100
					rZR18.VKstandAnl = 100
					rZR18.GWvk = rZR18.GWges
				End If


				' Dividing by 100, rounding to two places and multiplying back keeps whole area
				' units, so 1234.4 becomes 12.344, then 12.34, then 1234.
				rZR18.GWges = syFunktionen.MathRound(rZR18.GWges / 100, 2) * 100
				rZR18.GWvk = syFunktionen.MathRound(rZR18.GWvk / 100, 2) * 100
				rZR18.Insert_ZREPORT18(rZR18, "1")

			Next iCnt

			' Clears the shared filter that Mietvertrag_Status appends to.
			xWhere = ""

		Catch ex As Exception
			Me.Cursor = Cursors.Default
			MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Rohertragsliste")
			Exit Sub
		End Try
	End Sub

	''' <summary>
	''' For each project of the selected Bereich, the liquidity is recalculated and the project's
	''' PROJEKT_LQaw row is replaced. The new row holds eight quarterly balances starting with the
	''' current quarter, each cumulative and adjusted by the financing available at that point.
	''' </summary>
	Public Sub Liquiditätsvorschau()
		' Holds the first day of the current quarter and the seven following ones. In May, for
		' example, these are 1 April, 1 July, and so on.
		Dim vQuartal(7) As Date
		vQuartal(0) = SetQuartal(Now.Date)
		vQuartal(1) = SetQuartal(DateAdd(DateInterval.Quarter, 1, Now.Date))
		vQuartal(2) = SetQuartal(DateAdd(DateInterval.Quarter, 2, Now.Date))
		vQuartal(3) = SetQuartal(DateAdd(DateInterval.Quarter, 3, Now.Date))
		vQuartal(4) = SetQuartal(DateAdd(DateInterval.Quarter, 4, Now.Date))
		vQuartal(5) = SetQuartal(DateAdd(DateInterval.Quarter, 5, Now.Date))
		vQuartal(6) = SetQuartal(DateAdd(DateInterval.Quarter, 6, Now.Date))
		vQuartal(7) = SetQuartal(DateAdd(DateInterval.Quarter, 7, Now.Date))

		Dim PLL As New PROJEKTListe
		PLL.Load_PROJEKT_Liste("", String.Format("WHERE PJrohliste<>'N' and PJbereich ='{0}'", txtSelBereich.SelectedItem.DataValue), False, False)


		For f = 1 To PLL.Count_PROJEKT
			Dim rProjekt As New PROJEKT
			rProjekt = PLL.Get_PROJEKT(f)

			Dim rLq As New Liquidität
			rLq.Liquidität_Berechnen(rProjekt, True)

			' Removes the earlier summary so the insert below leaves one row per project.
			GBO.A_BO.Delete_ALL("PROJEKT_LQaw", "PQprojektnr =" & rProjekt.PJprojektnr)

			Dim rPQaw As New PROJEKT_LQaw
			rPQaw.PQprojektnr = rProjekt.PJprojektnr

			Dim rPQL As New PROJEKT_LQListe
			rPQL.Load_PROJEKT_LQ_Liste("", "WHERE PQprojektnr = " & rProjekt.PJprojektnr)

			Dim xQ1BDR As Double = 0
			Dim xQ2BDR As Double = 0
			Dim xQ3BDR As Double = 0
			Dim xQ4BDR As Double = 0
			Dim xQ5BDR As Double = 0
			Dim xQ6BDR As Double = 0
			Dim xQ7BDR As Double = 0
			Dim xQ8BDR As Double = 0
			Dim xVQ As Double = 0
			Dim xVZ As Double = 0

			For h = 1 To rPQL.Count_PROJEKT_LQ

				Dim rLq1 As New PROJEKT_LQ
				rLq1 = rPQL.Get_PROJEKT_LQ(h)
				' When PJlqbbf is 0, manual planned costs are zeroed for past quarters. From the
				' current quarter on they are reduced by actual costs, but never below 0: a plan
				' of 500 with 200 actual leaves 300, and 700 actual leaves 0. Otherwise manual
				' costs are ignored. These changes are never saved here.
				If rProjekt.PJlqbbf = 0 Then
					If rLq1.PQquartal < vQuartal(0) Then
						rLq1.PQplankostManuell = 0
					Else
						rLq1.PQplankostManuell -= rLq1.PQistkost
						If rLq1.PQplankostManuell < 0 Then rLq1.PQplankostManuell = 0
					End If
				Else
					rLq1.PQplankostManuell = 0
				End If
				' A running total of actual plus planned income percentages across the rows. Once
				' it reaches PJfinbauvk, construction financing is added to equity and land
				' financing. xVQ holds that sum negated.
				xQ1BDR = xQ1BDR + (rLq1.PQisteinnproz + rLq1.PQplaneinnproz)

				If xQ1BDR >= rProjekt.PJfinbauvk Then
					xVQ = (rProjekt.PJeigen + rProjekt.PJfingst + rProjekt.PJfinbau) * -1
				Else
					xVQ = (rProjekt.PJeigen + rProjekt.PJfingst) * -1
				End If

				' Rows up to the current quarter all sum into PQq1. Later rows must fall exactly
				' on a quarter's first day, and rows past the eighth quarter are ignored. With
				' PJlqbbf -1, quarters 2 to 8 take the value of their last matching row instead of
				' adding.
				Select Case rLq1.PQquartal
					Case Is <= vQuartal(0)
						If rProjekt.PJlqbbf = -1 Then
							rPQaw.PQq1 += rLq1.PQplaneinn - rLq1.PQplankost + rLq1.PQisteinn - rLq1.PQistkost
						Else
							rPQaw.PQq1 += (rLq1.PQistkost + rLq1.PQplankostManuell) * -1
						End If
						' Each quarter records the financing amount in force at its last matching
						' row.
						xVZ = xVQ
					Case vQuartal(1) 'Q2
						If rProjekt.PJlqbbf = -1 Then
							rPQaw.PQq2 = rLq1.PQplaneinn - rLq1.PQplankost + rLq1.PQisteinn - rLq1.PQistkost
						Else
							rPQaw.PQq2 += (rLq1.PQistkost + rLq1.PQplankostManuell) * -1
						End If
						xQ2BDR = xVQ
					Case vQuartal(2) 'Q3
						If rProjekt.PJlqbbf = -1 Then
							rPQaw.PQq3 = rLq1.PQplaneinn - rLq1.PQplankost + rLq1.PQisteinn - rLq1.PQistkost
						Else
							rPQaw.PQq3 += (rLq1.PQistkost + rLq1.PQplankostManuell) * -1
						End If
						xQ3BDR = xVQ
					Case vQuartal(3) 'Q4
						If rProjekt.PJlqbbf = -1 Then
							rPQaw.PQq4 = rLq1.PQplaneinn - rLq1.PQplankost + rLq1.PQisteinn - rLq1.PQistkost
						Else
							rPQaw.PQq4 += (rLq1.PQistkost + rLq1.PQplankostManuell) * -1
						End If
						xQ4BDR = xVQ
					Case vQuartal(4) 'Q5
						If rProjekt.PJlqbbf = -1 Then
							rPQaw.PQq5 = rLq1.PQplaneinn - rLq1.PQplankost + rLq1.PQisteinn - rLq1.PQistkost
						Else
							rPQaw.PQq5 += (rLq1.PQistkost + rLq1.PQplankostManuell) * -1
						End If
						xQ5BDR = xVQ
					Case vQuartal(5) 'Q6
						If rProjekt.PJlqbbf = -1 Then
							rPQaw.PQq6 = rLq1.PQplaneinn - rLq1.PQplankost + rLq1.PQisteinn - rLq1.PQistkost
						Else
							rPQaw.PQq6 += (rLq1.PQistkost + rLq1.PQplankostManuell) * -1
						End If
						xQ6BDR = xVQ
					Case vQuartal(6) 'Q7
						If rProjekt.PJlqbbf = -1 Then
							rPQaw.PQq7 = rLq1.PQplaneinn - rLq1.PQplankost + rLq1.PQisteinn - rLq1.PQistkost
						Else
							rPQaw.PQq7 += (rLq1.PQistkost + rLq1.PQplankostManuell) * -1
						End If
						xQ7BDR = xVQ
					Case vQuartal(7) 'Q8
						If rProjekt.PJlqbbf = -1 Then
							rPQaw.PQq8 = rLq1.PQplaneinn - rLq1.PQplankost + rLq1.PQisteinn - rLq1.PQistkost
						Else
							rPQaw.PQq8 += (rLq1.PQistkost + rLq1.PQplankostManuell) * -1
						End If
						xQ8BDR = xVQ
				End Select
			Next h

			' Makes the balances cumulative: q1 = 100 and q2 = -30 give a q2 of 70.
			With rPQaw
				.PQq2 += .PQq1
				.PQq3 += .PQq2
				.PQq4 += .PQq3
				.PQq5 += .PQq4
				.PQq6 += .PQq5
				.PQq7 += .PQq6
				.PQq8 += .PQq7

				' A quarter with no net movement takes the financing amount of the quarter before
				' it.
				If .PQq2 = .PQq1 Then xQ2BDR = xVZ
				If .PQq3 = .PQq2 Then xQ3BDR = xQ2BDR
				If .PQq4 = .PQq3 Then xQ4BDR = xQ3BDR
				If .PQq5 = .PQq4 Then xQ5BDR = xQ4BDR
				If .PQq6 = .PQq5 Then xQ6BDR = xQ5BDR
				If .PQq7 = .PQq6 Then xQ7BDR = xQ6BDR
				If .PQq8 = .PQq7 Then xQ8BDR = xQ7BDR

				' xVQ is negative, so subtracting it adds the financing back: a balance of -200
				' with 150 financing gives -50.
				.PQq1 -= xVZ
				.PQq2 -= xQ2BDR
				.PQq3 -= xQ3BDR
				.PQq4 -= xQ4BDR
				.PQq5 -= xQ5BDR
				.PQq6 -= xQ6BDR
				.PQq7 -= xQ7BDR
				.PQq8 -= xQ8BDR
			End With

			rPQaw.Insert_PROJEKT_LQaw(rPQaw)

		Next f

	End Sub


	Private Function SetQuartal(ByVal nDate As Date) As Date
		Dim tQuartal As Long

		Try
			' Month 8 gives Int(7 / 3) + 1 = 3, which maps to month 7, so the result is 1 July.
			tQuartal = Int((nDate.Month - 1) / 3) + 1
			SetQuartal = New Date(nDate.Year, (tQuartal - 1) * 3 + 1, 1)

		Catch ex As Exception
			SetQuartal = #1/1/1900#
		End Try

		Return SetQuartal
	End Function

	''' <summary>
	''' Opens the code table editor for the list control's table at the mouse position, then
	''' refreshes the cached codes and reloads the list choices so edits show at once.
	''' </summary>
	Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup
		Dim sTable As String

		Dim inputForm As New FormWindow
		Dim inputModule As New Code_pos_LST_CTPcodename
		Dim ctlName As String

		ctlName = context_Code.SourceControl.Name
		Select Case ctlName
			Case "txtListe"
				sTable = lListbereich
			Case Else
		End Select

		If sTable = "" Then Return
		inputModule.Code_pos_LST_CTPcodename_show(sTable)
		inputModule.Dock = DockStyle.Fill

		' Window coordinates go through these shared values and are read back after CalcWindowPos.
		syKonstanten.gMousePosX = Windows.Forms.Control.MousePosition.X
		syKonstanten.gMousePosY = Windows.Forms.Control.MousePosition.Y
		syFunktionen.CalcWindowPos()

		inputForm.StartPosition = FormStartPosition.Manual
		inputForm.Top = syKonstanten.gMousePosY
		inputForm.Left = syKonstanten.gMousePosX

		inputForm.Controls.Add(inputModule)
		inputForm.Height = 488
		inputForm.Width = 384

		inputForm.Text = "   Codetabelle verwalten - " & sTable
		' Blocks until the editor is closed, so the refresh below sees the edits.
		inputForm.ShowDialog()
		inputForm.Dispose()

		GBO.A_BO.RefreshCodetabelle(sTable)

		ctlName = context_Code.SourceControl.Name
		Select Case ctlName
			Case "txtListe"
				lDl = GBO.A_BO.LadeDrucklisten(lListbereich)
				txtListe.DataSource = lDl
				' Selection returns to the first list after the reload.
				txtListe.SelectedIndex = 0
			Case Else
		End Select

	End Sub

	''' <summary>
	''' Only appends a year condition to the shared xWhere. An empty filter becomes "WHERE Jahr = "
	''' plus the year text, and an existing filter gets " AND Jahr = " plus the year text.
	''' </summary>
	Public Sub Mietvertrag_Status()

		If xWhere = "" Then
			xWhere = "WHERE Jahr = " & txtSelJahr.Text
		Else
			xWhere = xWhere & " AND Jahr = " & txtSelJahr.Text
		End If


	End Sub


	''' <summary>
	''' Refills ZREPORT11 with the units of the entered project, or of all projects when the field
	''' is 0. Units with status '4' and projects of type "M" are left out.
	''' </summary>
	Public Sub Einheiten_Projekt3()
		' Infile Tabelle löschen
		GBO.A_BO.Delete_ALL_user("ZREPORT11", "1=1")

		Dim iCnt As Long

		' Detaillierte Daten aufbereiten
		Dim TOPL As New TOPSListe
		If txtSelProjektnr.Value > 0 Then
			TOPL.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & txtSelProjektnr.Value & " AND TOPehstatus <> '4'", False)
		Else
			TOPL.Load_TOPS_Liste("", "WHERE TOPehstatus <> '4'", False)
		End If

		For iCnt = 1 To TOPL.Count_TOPS
			Dim rTOP As New TOPS
			rTOP = TOPL.Get_TOPS(iCnt)

			If rTOP._PJprojektart <> "M" Then
				Dim rZR11 As New ZREPORT11
				rZR11.Verkauft = 0
				If rTOP.TOPehstatus = "4" Then rZR11.Verkauft = 1
				rZR11.PJprojektnr = rTOP.TOPprojektnr
				rZR11.PJname = rTOP._PJname
				rZR11.PJkurzzeichen = rTOP._PJkurzzeichen

				rZR11.TOPeinheitennr = rTOP.TOPeinheitennr
				rZR11.TOPeinheitenart = rTOP.TOPeinheitenart
				rZR11.TOPehstatus = GBO.A_BO.LadeCodebezeichnung("EHSTATUS", rTOP.TOPehstatus, "A")
				rZR11.TOPbaulos = rTOP.TOPbaulos
				rZR11.Einheitenart = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", rZR11.TOPeinheitenart, "A")
				' The distribution key comes from the fifth description of the unit type code.
				rZR11.VertSchlHKart = GBO.A_BO.LadeCodebezeichnung_5("EINHEITENART", rZR11.TOPeinheitenart)

				rZR11.Geschoss = GBO.A_BO.LadeCodebezeichnung("GESCHOSS", rTOP.TOPgeschoss, "A")
				rZR11.TOPzimmer = rTOP.TOPzimmer

				rZR11.TOPwohnflaeche = rTOP.TOPwohnflaeche
				rZR11.TOPnutzflaeche = rTOP.TOPnutzflaeche
				rZR11.TOPgarten = rTOP.TOPgarten
				rZR11.TOPbalkon = rTOP.TOPbalkon
				rZR11.TOPterasse = rTOP.TOPterasse
				rZR11.TOPkellerabteil = rTOP.TOPkellerabteil

				' Vk-Preis
				rZR11.TOPvkpreisbrutto = rTOP.TOPvkpreisbrutto
				' Nutzwert
				rZR11.TOPnutzwert = rTOP.TOPnutzwert
				' Bemerkung
				rZR11.TOPbemerkung = rTOP.TOPvkbemnetto

				rZR11.Insert_ZREPORT11(rZR11)

			End If

		Next iCnt

		xWhere = ""

	End Sub
End Class
