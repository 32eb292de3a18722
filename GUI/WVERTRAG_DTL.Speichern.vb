' Validates and saves a work contract entered in this detail control, then closes the hosting
' container. cmdOK_Click first reloads the contract's skonto terms from its deduction rows and
' fills empty payment terms from each other. It then collects every validation error into one
' message and focuses the first invalid field. Under project and option flags it also compares a
' projected total for the trade against the trade's budget. It inserts or updates the contract
' according to Tag ("NEU" or "UPD"), keeps the single guarantee row at position 1 in step, and
' hands results to the caller through gCmdRC and the ret* variables before disposing Parent.
Imports vb = Microsoft.VisualBasic

Imports GBO
Imports VELLENIA.syFunktionen
Imports GCON.syError
Imports VELLENIA.syKonstanten
Imports GBO.A_BO
Imports GBO.Programmoptionen
Imports GBO.LogbuchNeu

Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Every abort path uses Exit Try, so the control stays open for correction; only a full save
    ''' reaches Parent.Dispose at the end.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim aWVERTRAG As WVERTRAG = New WVERTRAG
        Dim aWVERTRAG_BG As WVERTRAG_BG = New WVERTRAG_BG
        Dim rGEWERKE As GEWERKE = New GEWERKE
        Dim msg As String
        Dim aWvertrag_nachtraege As Werkvertrag_Nachträge
        Dim aWVERTRAG_EAListe As WVERTRAG_EAListe
        Dim aWVERTRAG_EA As WVERTRAG_EA

        Dim aOldStatus As String

        Try
            aWVERTRAG_EAListe = New WVERTRAG_EAListe
            aWVERTRAG_EA = New WVERTRAG_EA

            ' Skonto fields are always overwritten from the contract's stored rows with
            ' WVEabzugsart 'S', taking the first row (index 1); with no such row all three become
            ' 0, whatever the user typed.
            gSQLwhere = "WHERE WVEwvnr = " & txtWVwvnr.Value & "  AND WVEabzugsart = 'S'"
            aWVERTRAG_EAListe.Load_WVERTRAG_EA_Liste(gSQLlimit, gSQLwhere)
            If aWVERTRAG_EAListe.Count_WVERTRAG_EA > 0 Then
                aWVERTRAG_EA = aWVERTRAG_EAListe.Get_WVERTRAG_EA(1)
                txtWVskonto1.Value = aWVERTRAG_EA.WVEprozent
                txtWVskontotage1.Value = aWVERTRAG_EA.WVEtage
                txtWVskontotage2.Value = aWVERTRAG_EA.WVEtageTR
            Else
                txtWVskonto1.Value = 0
                txtWVskontotage1.Value = 0
                txtWVskontotage2.Value = 0
            End If

            ' Mutual fill: with zahlziel 30 and zahlzielTR 0, TR becomes 30; when both are 0 both
            ' stay 0 and are filled from the skonto days further down.
            If txtWVzahlzielTR.Value = 0 Then txtWVzahlzielTR.Value = txtWVzahlziel.Value
            If txtWVzahlziel.Value = 0 Then txtWVzahlziel.Value = txtWVzahlzielTR.Value

            ' msg starts as Nothing and Len(Nothing) is 0, so only the first error found moves the
            ' focus; later errors just append lines.
            If txtWVgewgruppe.SelectedItem Is Nothing Then
                If Len(msg) = 0 Then txtWVgewgruppe.Focus()
                msg &= "- Gewerkgruppe ungültig" & vbCrLf
            End If
            If txtWVgewerknr.SelectedItem Is Nothing Then
                If Len(msg) = 0 Then txtWVgewerknr.Focus()
                msg &= "- Gewerknummer ungültig" & vbCrLf
            End If
            ' The empty branch skips the remaining checks when trade group or trade number is
            ' missing, because those checks read SelectedItem.DataValue of both lists.
            If Len(msg) > 0 Then
            Else
                ' neu 20070525

                Dim bauloskennung As String
                If txtWVbaulos.SelectedItem Is Nothing Then
                    bauloskennung = Nothing
                Else
                    bauloskennung = txtWVbaulos.SelectedItem.DataValue
                End If

                ' Read_GEWERKE yields Nothing when no cost position matches; rGEWERKE is kept for
                ' the budget check below.
                rGEWERKE = rGEWERKE.Read_GEWERKE(txtWVprojektnr.Value, bauloskennung, txtWVgewgruppe.SelectedItem.DataValue, txtWVgewerknr.SelectedItem.DataValue)
                If rGEWERKE Is Nothing Then
                    If Len(msg) = 0 Then txtWVgewgruppe.Focus()
                    msg &= "- keine entsprechende Position in Kostenübersicht" & vbCrLf
                End If

                If txtWVadnr.Value = 0 Then
                    If Len(msg) = 0 Then txtWVadnr.Focus()
                    msg = msg & "- Unternehmer fehlt" & vbCrLf
                End If

                If txtWVeavorlagenr.SelectedItem Is Nothing Then
                    If Len(msg) = 0 Then txtWVeavorlagenr.Focus()
                    msg &= "- Vorlage ungültig" & vbCrLf
                End If
                If txtWVreermittlung.SelectedItem Is Nothing Then
                    If Len(msg) = 0 Then txtWVreermittlung.Focus()
                    msg &= "- Rechnungsermittlung ungültig" & vbCrLf
                End If

                ' Zero payment terms fall back to the skonto days so the comparison below passes:
                ' skontotage2 14 and zahlzielTR 0 give zahlzielTR 14, and 14 < 14 is false.
                If txtWVzahlzielTR.Value = 0 Then txtWVzahlzielTR.Value = txtWVskontotage2.Value
                If txtWVzahlziel.Value = 0 Then txtWVzahlziel.Value = txtWVskontotage1.Value

                ' At most one due-date error is added; the zahlziel check runs only when the
                ' zahlzielTR check passes.
                If txtWVzahlzielTR.Value < txtWVskontotage2.Value Then
                    If Len(msg) = 0 Then txtWVzahlzielTR.Focus()
                    msg = msg & "- Nettofälligkeit kleiner Skontofälligkeit" & vbCrLf
                Else
                    If txtWVzahlziel.Value < txtWVskontotage1.Value Then
                        If Len(msg) = 0 Then txtWVzahlziel.Focus()
                        msg = msg & "- Nettofälligkeit kleiner Skontofälligkeit" & vbCrLf
                    End If
                End If

                ' Supplement totals are recalculated and written to the screen first, because the
                ' projection below reads them from these fields.
                aWvertrag_nachtraege = New Werkvertrag_Nachträge(txtWVwvnr.Value, True, txtWVustproz.Value, False)
                txtWVnt_netto.Value = aWvertrag_nachtraege.nt_netto
                txtWVnt_brutto.Value = aWvertrag_nachtraege.nt_brutto

                ' The budget check runs only when the project's PJvksperre is "J" and a cost
                ' position was found.
                If rPJ.PJvksperre = "J" AndAlso rGEWERKE IsNot Nothing Then
                    Dim ob_baubereich_Aufwand As String
                    Try
                        ' Only the first "|"-separated part of the code text is used; any
                        ' exception during lookup or split counts as "N".
                        Dim hc As String = A_BO.LadeCodebezeichnung_4("BEREICH", rPJ.PJbereich, "A")
                        ob_baubereich_Aufwand = hc.Split("|")(0)
                    Catch ex As Exception
                        ob_baubereich_Aufwand = "N"
                    End Try

                    'kein SVP bei neuen Gewerken
                    If PARKM9.x6 = "J" Or (PARKM9.x6 = "B" And ob_baubereich_Aufwand = "J") Then
                        Dim prognose As Double

                        ' A temporary contract is built from the unsaved screen values so the
                        ' projection reflects the current entries; it is never stored.
                        Dim aWVERTRAG1 As WVERTRAG = New WVERTRAG
                        aWVERTRAG1.WVwvnr = txtWVwvnr.Value
                        aWVERTRAG1.WVvs_netto = txtWVvs_netto.Value
                        aWVERTRAG1.WVvs_brutto = txtWVvs_brutto.Value
                        aWVERTRAG1.WVnt_netto = txtWVnt_netto.Value
                        aWVERTRAG1.WVnt_brutto = txtWVnt_brutto.Value
                        aWVERTRAG1.WVustproz = txtWVustproz.Value
                        aWVERTRAG1.WVwkurs = GetWährungskurs(gPJwcd, txtWVwcode.Value, txtWVvertragsdat.Value)
                        aWVERTRAG1.WVskonto1 = txtWVskonto1.Value

                        ' Prognose_berechnen returns a collection, and only element 1 is used as
                        ' this contract's share.
                        prognose = Prognose_berechnen(aWVERTRAG1, False)(1)

                        ' For an update with the status box checked, the actual net invoice amount
                        ' replaces the projection.
                        If Tag = "UPD" And ChkWVstatus.Checked Then prognose = txtWVre_netto.Value

                        ' Sibling contracts on the same project, lot, trade group and trade,
                        ' excluding this one, are added: checked ones ("*") with WVre_netto,
                        ' others with WVpr_netto. Own 50,000 plus 20,000 and 15,000 gives 85,000;
                        ' against a budget of 80,000 the message reports 5,000.00 over.
                        Dim WVERTRAGListe1 As New WVERTRAGListe
                        WVERTRAGListe1.Load_WVERTRAG_Liste("", "WHERE WVprojektnr = " & rGEWERKE.GEWprojektnr & _
                                                               " AND   WVbaulos = '" & Replace(bauloskennung, "'", "''") & "'" & _
                                                               " AND   WVgewgruppe = '" & Replace(rGEWERKE.GEWgewgruppe, "'", "''") & "'" & _
                                                               " AND   WVgewerknr = '" & Replace(rGEWERKE.GEWgewerknr, "'", "''") & "'" & _
                                                               " AND   WVwvnr <> " & txtWVwvnr.Value)

                        For i = 1 To WVERTRAGListe1.Count_WVERTRAG
                            If WVERTRAGListe1.Get_WVERTRAG(i).WVstatus = "*" Then
                                prognose += CDbl(WVERTRAGListe1.Get_WVERTRAG(i).WVre_netto)
                            Else
                                prognose += CDbl(WVERTRAGListe1.Get_WVERTRAG(i).WVpr_netto)
                            End If
                        Next

                        If prognose > TxtGEWks_netto.Value Then
                            ' Exit and the form's control box are switched off, so the user cannot
                            ' leave through them after an over-budget result.
                            cmdExit.Enabled = False
                            Me.ParentForm.ControlBox = False
                            Dim sumOverBudget As Double = prognose - TxtGEWks_netto.Value
                            msg = msg & "- Vergabesumme würde " & PARKM9.x3 & " um " & sumOverBudget.ToString("###,###,##0.00") & " (netto) überschreiten."
                        End If
                    End If
                End If
            End If

            ' Any collected error aborts the save here, after all checks have run, so the user
            ' sees every problem at once.
            If Len(msg) > 0 Then
                msg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & msg
                MsgBox(msg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Try
            End If

            ' An empty contract number takes the internal number padded to four digits: 7 becomes
            ' "0007".
            If txtWVvertragsnr.Text = "" Then txtWVvertragsnr.Text = Format(txtWVwvnr.Value, "0000")       'wenn leer, Wert von wvnr
            If gCustOpt07 = "J" Then
                ' With gCustOpt07 "J", an empty contract date or one before the literal cutoff is
                ' replaced by today.
                If txtWVvertragsdat.Value = Nothing Or txtWVvertragsdat.Value < #1/2/1900# Then
                    txtWVvertragsdat.Value = Now.ToShortDateString
                End If
            End If

            ' On update, the stored record is read first, so fields not assigned below keep their
            ' values and the old status is kept for the settlement check; on "NEU" aOldStatus
            ' stays Nothing.
            If Tag = "UPD" Then
                aWVERTRAG = aWVERTRAG.Read_WVERTRAG(txtWVwvnr.Value)
                aOldStatus = aWVERTRAG.WVstatus
            End If
            aWVERTRAG.WVwvnr = txtWVwvnr.Value
            aWVERTRAG.WVprojektnr = txtWVprojektnr.Value
            If txtWVbaulos.SelectedItem Is Nothing Then
                aWVERTRAG.WVbaulos = Nothing
            Else
                aWVERTRAG.WVbaulos = txtWVbaulos.SelectedItem.DataValue
            End If
            aWVERTRAG.WVgewgruppe = txtWVgewgruppe.SelectedItem.DataValue

            aWVERTRAG.WVgewerknr = txtWVgewerknr.SelectedItem.DataValue

            ' A new contract is refused with a message when the trade's GEWkzvergeben is -1.
            If Tag = "NEU" Then
                rGEWERKE = rGEWERKE.Read_GEWERKE(aWVERTRAG.WVprojektnr, aWVERTRAG.WVbaulos, aWVERTRAG.WVgewgruppe, aWVERTRAG.WVgewerknr)
                If rGEWERKE.GEWkzvergeben = -1 Then
                    MsgBox("Vergabe für Gewerk » " & rGEWERKE.GEWgewgruppe & "." & rGEWERKE.GEWgewerknr & " " & rGEWERKE.GEWbezeichnung & " « ist abgeschlossen" & vbCrLf & vbCrLf & "Neuanlage nicht möglich", MsgBoxStyle.Critical, "cmd_OK_Click")
                    Exit Try
                End If
            End If

            Dim cvms_code As String

            ' The work code is taken from the list only when PARKM5.x4 is "C" and the typed entry
            ' matches a list item; otherwise it is "0".
            If PARKM5.x4 = "C" Then
                If txtWVarbeitenCode.IsItemInList Then
                    cvms_code = txtWVarbeitenCode.SelectedItem.DataValue
                Else
                    cvms_code = "0"
                End If
            Else
                cvms_code = "0"
            End If

            aWVERTRAG.WVadnr = txtWVadnr.Value
            aWVERTRAG.WVvertragsnr = txtWVvertragsnr.Value
            aWVERTRAG.WVvertragsdat = txtWVvertragsdat.Value
            aWVERTRAG.WVangebotnr = txtWVangebotnr.Value
            aWVERTRAG.WVangebotdat = txtWVangebotdat.Value
            aWVERTRAG.WVvs_netto = txtWVvs_netto.Value
            aWVERTRAG.WVustproz = txtWVustproz.Value
            ' Gross is recomputed, not taken from the screen: net 1000 at 19 gives tax 190.00
            ' after MathRound, passed through Runden and added to net.
            aWVERTRAG.WVvs_brutto = txtWVvs_netto.Value + Runden(MathRound(txtWVvs_netto.Value * txtWVustproz.Value / 100, 2))
            aWVERTRAG.WVreermittlung = txtWVreermittlung.SelectedItem.DataValue
            aWVERTRAG.WVskontotage1 = txtWVskontotage1.Value
            aWVERTRAG.WVskonto1 = txtWVskonto1.Value
            aWVERTRAG.WVskontotage2 = txtWVskontotage2.Value
            aWVERTRAG.WVskonto2 = txtWVskonto2.Value
            aWVERTRAG.WVzahlziel = txtWVzahlziel.Value
            aWVERTRAG.WVzahlzielTR = txtWVzahlzielTR.Value
            aWVERTRAG.WVeavorlagenr = txtWVeavorlagenr.SelectedItem.DataValue
            aWVERTRAG.WVabnahmedatum = txtWVabnahmedatum.Value
            aWVERTRAG.WVgarantie = txtWVgarantie.Value
            aWVERTRAG.WVhaftrldat = txtWVhaftrldat.Value
            aWVERTRAG.WVnt_netto = txtWVnt_netto.Value
            aWVERTRAG.WVnt_brutto = txtWVnt_brutto.Value
            aWVERTRAG.WVgfnummer = txtWVgfnummer.Value
            aWVERTRAG.WVgfnrpos = txtWVgfnrpos.Value
            aWVERTRAG.WVgfnummer2 = txtWVgfnummer2.Value
            aWVERTRAG.WVgfnrpos2 = txtWVgfnrpos2.Value
            aWVERTRAG.WVloek = txtWVloek.Value
            aWVERTRAG.WVbemerkung = txtWVbemerkung.Value
            ' With "C" the work text is looked up from the code for the project's country;
            ' otherwise it is the free text with code "0". Either way the result is written back
            ' to the screen.
            If PARKM5.x4 = "C" Then
                aWVERTRAG.WVarbeitenCode = cvms_code
                aWVERTRAG.WVarbeiten = LadeCodebezeichnung("ARBEITEN", cvms_code, rPJ.PJland)

            Else
                aWVERTRAG.WVarbeitenCode = "0"
                aWVERTRAG.WVarbeiten = txtWVarbeiten.Text
            End If
            txtWVarbeiten.Text = aWVERTRAG.WVarbeiten

            aWVERTRAG.WVvergabe = txtWVvergabe.Value
            aWVERTRAG.WVtrfrist = txtWVtrfrist.Value
            aWVERTRAG.WVsrfrist = txtWVsrfrist.Value
            aWVERTRAG.WVarbbeginn = txtWVarbbeginn.Value
            aWVERTRAG.WVfertigstellung = txtWVfertigstellung.Value
            aWVERTRAG.WVmemo1 = txtWVmemo1.Value
            aWVERTRAG.WVmemo2 = txtWVmemo2.Value
            aWVERTRAG.WVbauleiter = txtWVbauleiter.Value
            aWVERTRAG.WVhaftrl = txtWVhaftrl.Value
            ' No selection stores "N".
            If txtWVhaftrlbez.SelectedItem Is Nothing Then
                aWVERTRAG.WVhaftrlbez = "N"
            Else
                aWVERTRAG.WVhaftrlbez = txtWVhaftrlbez.SelectedItem.DataValue
            End If
            aWVERTRAG.WVeinbehalte = txtWVeinbehalte.Value
            ' Check boxes are stored as "*" or "J" when set and as an empty string otherwise.
            If ChkWVstatus.Checked Then aWVERTRAG.WVstatus = "*" Else aWVERTRAG.WVstatus = ""
            If chkWVintern.Checked Then aWVERTRAG.WVintern = "J" Else aWVERTRAG.WVintern = ""
            If chkWVrevCharge.Checked Then aWVERTRAG.WVrevCharge = "J" Else aWVERTRAG.WVrevCharge = ""
            If chkWVdgnrchk.Checked Then aWVERTRAG.WVdgnrchk = "J" Else aWVERTRAG.WVdgnrchk = ""
            aWVERTRAG.WVwcode = txtWVwcode.SelectedItem.DataValue
            ' A False from Insert or Update aborts without closing, and the guarantee row is then
            ' left untouched.
            If Tag = "NEU" Then
                If Not aWVERTRAG.Insert_WVERTRAG(aWVERTRAG) Then Exit Try
            Else
                aWVERTRAG.WVaeda = txtWVaeda.Text

                If Not aWVERTRAG.Update_WVERTRAG(aWVERTRAG, "") Then Exit Try
            End If

            '#1397
            If ((PARKM2.x3 = "A") And gPJAgenDone And sender.text <> "Werkvertrag") Then
                ' Reached only when PARKM2.x3 is "A", gPJAgenDone is set and the sender's text is
                ' not "Werkvertrag". If a matching project-address record exists, its detail
                ' control opens modally in its own window, and the flag is cleared afterwards.
                Dim aProjekt_ad As PROJEKT_AD = New PROJEKT_AD
                aProjekt_ad = aProjekt_ad.Read_PROJEKT_AD(aWVERTRAG.WVprojektnr, aWVERTRAG.WVadnr, aWVERTRAG.WVbauleiter, aWVERTRAG.WVarbeitenCode, aWVERTRAG.WVwvnr, "", "")

                If Not aProjekt_ad Is Nothing Then
                    ' Daten als ANÄNDERN PROJEKT_AN aufarbeiten...
                    Dim args As New PROJEKT_AD_Args(aProjekt_ad)
                    Dim fw1 As New FormWindow
                    Dim a1 As New PROJEKT_AD_DTL
                    a1.PROJEKT_AD_DTL_show("", args, aWVERTRAG.WVprojektnr, 0, 0)
                    fw1.Controls.Add(a1)
                    fw1.Text = "   Ändern"
                    Call fw1.ShowDialog()
                    fw1.Dispose()

                    gPJAgenDone = False
                End If


            End If

            'bürgschaft eingeben/löschen

            aWVERTRAG_BG = aWVERTRAG_BG.Read_WVERTRAG_BG(txtWVwvnr.Value, 1)
            ' A guarantee amount other than 0 or a bank address above 0 creates position 1 with
            ' garantieart "E" or updates the existing one; with neither, an existing position 1 is
            ' deleted.
            If txtWVBbetrag.Value <> 0 Or txtWVBadnrbank.Value > 0 Then
                If aWVERTRAG_BG Is Nothing Then
                    aWVERTRAG_BG = New WVERTRAG_BG
                    aWVERTRAG_BG.WVBwvnr = txtWVwvnr.Value
                    aWVERTRAG_BG.WVBposnr = 1
                    aWVERTRAG_BG.WVBgarantieart = "E"
                    aWVERTRAG_BG.WVBadnrbank = txtWVBadnrbank.Value
                    aWVERTRAG_BG.WVBadnrbankP = txtWVBadnrbankP.Value
                    aWVERTRAG_BG.WVBbetrag = txtWVBbetrag.Value
                    aWVERTRAG_BG.WVBdatausgestellt = txtWVBdatausgestellt.Value
                    aWVERTRAG_BG.WVBdatablauf = txtWVBdatablauf.Value
                    aWVERTRAG_BG.WVBdatrueckgabe = txtWVBdatrueckgabe.Value
                    aWVERTRAG_BG.Insert_WVERTRAG_BG(aWVERTRAG_BG)
                Else
                    aWVERTRAG_BG.WVBadnrbank = txtWVBadnrbank.Value
                    aWVERTRAG_BG.WVBadnrbankP = txtWVBadnrbankP.Value
                    aWVERTRAG_BG.WVBbetrag = txtWVBbetrag.Value
                    aWVERTRAG_BG.WVBdatausgestellt = txtWVBdatausgestellt.Value
                    aWVERTRAG_BG.WVBdatablauf = txtWVBdatablauf.Value
                    aWVERTRAG_BG.WVBdatrueckgabe = txtWVBdatrueckgabe.Value
                    aWVERTRAG_BG.Update_WVERTRAG_BG(aWVERTRAG_BG)
                End If
            Else
                If Not aWVERTRAG_BG Is Nothing Then aWVERTRAG_BG.Delete_WVERTRAG_BG(aWVERTRAG_BG)
            End If
            'ende 20170927

            If sender.text = "Werkvertrag" Then
                ' A save triggered from a sender whose text is "Werkvertrag" keeps the control
                ' open: the record is reread to show the new change fields, and Tag becomes "UPD"
                ' so the next save updates. The settlement call and the return values are skipped.
                aWVERTRAG = aWVERTRAG.Read_WVERTRAG(txtWVwvnr.Value)
                txtWVaeda.Text = aWVERTRAG.WVaeda
                txtWVaeuser.Text = aWVERTRAG.WVaeuser
                Tag = "UPD"
                Exit Try
            End If


            ' For a new contract aOldStatus is Nothing, which equals "" in VB string comparison,
            ' so a contract first saved as settled also triggers this when the retention is 0 and
            ' its flag is not "J".
            If aOldStatus = "" And aWVERTRAG.WVstatus = "*" And aWVERTRAG.WVhaftrl = 0 And aWVERTRAG.WVhaftrlbez <> "J" Then   'teilabrechnung ist abgerechnet
                A_BO.WVERTRAG_abgerechnet(aWVERTRAG.WVwvnr)
            End If

            ' The caller reads gCmdRC and the ret* values after the container is disposed to
            ' locate the saved contract.
            gCmdRC = "ok" ' das sind Variablen, innerhalb des Anwendungsbereichs 
            retWvnr = aWVERTRAG.WVwvnr
            retBaulos = aWVERTRAG.WVbaulos
            retGewgruppe = aWVERTRAG.WVgewgruppe
            retGewerknr = aWVERTRAG.WVgewerknr
            Parent.Dispose()

        Catch ex As Exception
            ' Any exception shows its full text, and the control stays open.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in WVERTRAG_cmdOK_Click")
        End Try
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' "exit" lets the caller tell a cancel apart from the "ok" set by a successful save.
        gCmdRC = "exit" 'neu 20070525
        Parent.Dispose()
    End Sub

End Class
