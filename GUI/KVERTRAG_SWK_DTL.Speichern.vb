' Saves a contract sub-item (KVERTRAG_SWK) from this edit control and rebuilds its
' payment-schedule lines (KVERTRAG_SWP) whenever its amounts are new or have changed. cmdOK_Click
' checks the required fields and inserts or updates the header, chosen by the control's Tag ("NEU"
' or "UPD"). It then deletes the old schedule lines and writes one line per payment-plan position,
' followed by optional special lines at negative position numbers, driven by program options,
' project data and a country code string. The ValueChanged handlers keep net, VAT and gross
' consistent by tax type, and the exit handler reports "exit" through syKonstanten.gCmdRC before
' disposing the parent container.
Imports GBO
Imports VELLENIA

Partial Public Class KVERTRAG_SWK_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Button"
    ''' <summary>
    ''' Saves the sub-item and, when needed, regenerates its schedule; depends on the contract rKVK
    ''' and project rPJ already being loaded into this control. A button captioned "Dokument" saves
    ''' and keeps the control open; any other caller closes it afterwards.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As System.EventArgs) Handles cmdOK.Click
        Dim strErr As String
        Dim blnUpdateBetraege As Boolean
        Dim sngZahlplanErschein As Double
        Dim strAnzahlungMw, strAnzahlungMzwJ, strErsatzMw, strErsatzMzwJ, strZahlung As String
        ' Ends up as the "MWST" code entry; its CTPnum1 is the alternative VAT rate used when the
        ' fourth control character is "x".
        Dim uVKS As CODE_POS
        Dim uKVK_SWK As New KVERTRAG_SWK

        ' strErr starts as Nothing, which Len treats as 0, so focus goes to the first failing
        ' field only.
        If Len(txtKSKeinheitennr.Text) = 0 Then
            If Len(strErr) = 0 Then txtKSKeinheitennr.Focus()
            strErr += "- Einheit muss zugeordnet werden" & vbCrLf
        End If

        If Len(txtKSKbeschreibung.Text) = 0 Then
            If Len(strErr) = 0 Then txtKSKbeschreibung.Focus()
            strErr += "- Beschreibung fehlt" & vbCrLf
        End If

        ' Any validation error aborts before the database is touched.
        If Len(strErr) > 0 Then
            strErr = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & strErr
            MsgBox(strErr, , Me.ParentForm.Text)
            Exit Sub
        End If
        Try
            ' Any Tag other than "UPD" skips the comparison and always regenerates the amounts.
            If Me.Tag = "UPD" Then
                uKVK_SWK = uKVK_SWK.Read_KVERTRAG_SWK(txtKSKvertragsnr.Value,
                                                        txtKSKswnr.Value)

                ' The stored header is compared with the entered amounts; only a difference
                ' triggers a schedule rebuild on update.
                If uKVK_SWK.KSKnetto <> txtKSKnetto.Value Or
                   uKVK_SWK.KSKmwst <> txtKSKmwst.Value Or
                   uKVK_SWK.KSKbrutto <> txtKSKbrutto.Value Then

                    ' Cancel discards the edits and closes the control through the exit handler,
                    ' so gCmdRC becomes "exit".
                    If MsgBox("Werte wurden verändert -" & vbCrLf &
                              "Bitte Vertragsdokument manuell aktualisieren.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Änderung") = MsgBoxResult.Cancel Then
                        cmdExit_Click(Nothing, Nothing)
                        Exit Sub
                    End If

                    blnUpdateBetraege = True
                    ' Redoes the ValueChanged logic before saving: tax type "2" derives VAT and
                    ' gross from net (net 100, rate 20 gives VAT 20.00, gross 120.00), any other
                    ' type copies gross into net.
                    If rKVK.KVKsteuertyp <> "2" Then
                        txtKSKnetto.Value = txtKSKbrutto.Value
                    Else
                        txtKSKmwst.Value = syFunktionen.MathRound((txtKSKnetto.Value * txtKSKmwstproz.Value) / 100, 2)
                        txtKSKbrutto.Value = txtKSKnetto.Value + txtKSKmwst.Value
                    End If
                End If
            Else
                blnUpdateBetraege = True
            End If

            uKVK_SWK.KSKvertragsnr = txtKSKvertragsnr.Value
            uKVK_SWK.KSKswnr = txtKSKswnr.Value
            uKVK_SWK.KSKprojektnr = txtKSKprojektnr.Value
            uKVK_SWK.KSKeinheitennr = txtKSKeinheitennr.Value
            uKVK_SWK.KSKdatum = txtKSKdatum.Value
            uKVK_SWK.KSKbeschreibung = txtKSKbeschreibung.Value
            uKVK_SWK.KSKmwstproz = txtKSKmwstproz.Value
            uKVK_SWK.KSKnetto = txtKSKnetto.Value
            uKVK_SWK.KSKmwst = txtKSKmwst.Value
            uKVK_SWK.KSKbrutto = txtKSKbrutto.Value
            ' If nothing is selected the exception is swallowed and KSKkzth keeps its earlier
            ' value: the stored one on update, the new object's default on insert.
            Try
                uKVK_SWK.KSKkzth = txtKSKkzth.SelectedItem.DataValue
            Catch
            End Try

            ' A failed insert or update ends the method without touching the schedule lines.
            If Me.Tag = "NEU" Then
                If uKVK_SWK.Insert_KVERTRAG_SWK(uKVK_SWK) = False Then
                    Exit Sub
                End If

            Else
                ' Passes on the KSKaeda value shown in the control along with the update.
                uKVK_SWK.KSKaeda = Me.txtKSKaeda.Text
                If uKVK_SWK.Update_KVERTRAG_SWK(uKVK_SWK) = False Then
                    Exit Sub
                End If
            End If

            If blnUpdateBetraege = True Then
                Me.Cursor = Cursors.WaitCursor

                ' A two-step lookup: the "*STD" entry's CTPtxt1 names the "MWST" code whose
                ' CTPnum1 supplies the alternative VAT rate.
                uVKS = New CODE_POS
                uVKS = uVKS.Lade_CODE_POS("*STD", "1")
                uVKS = uVKS.Lade_CODE_POS("MWST", uVKS.CTPtxt1)

                ' Every existing schedule line of this contract and sub-item is removed first, so
                ' lines never pile up across saves; with a net amount of 0 none are written back.
                A_BO.Delete_ALL("KVERTRAG_SWP", "KSPvertragsnr = " & rKVK.KVKvertragsnr & " AND KSPswnr = " & txtKSKswnr.Value)

                ' Vertragsdokument aktualisieren
                If txtKSKnetto.Value <> 0 Then
                    ' One KVERTRAG_SWP object is reused for every plan position, and each pass
                    ' overwrites all the fields it sets.
                    Dim u As New KVERTRAG_SWP
                    Dim uZPeListe As New ZAHLPLAN_POSListe
                    Dim uZPe As ZAHLPLAN_POS
                    Dim i As Long
                    Dim sngSumBrutto, sngZwischenBrutto, sngAnzahlungBrutto As Double
                    Dim strAnzahlung As String

                    ' sngSumBrutto starts as the item's gross; down-payment lines below may raise
                    ' it before the percentage lines use it.
                    sngSumBrutto = txtKSKbrutto.Value
                    syKonstanten.gSQLlimit = ""
                    ' The load reads its filter from the shared syKonstanten globals, so they must
                    ' be set just before the call; quotes in the plan name are doubled to keep the
                    ' SQL literal intact.
                    syKonstanten.gSQLwhere = "WHERE ZPPzpname = '" & Replace(rKVK.KVKzpname, "'", "''") & "'" & " ORDER BY ZPPposnr"
                    uZPeListe.Load_ZAHLPLAN_POS_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)
                    For i = 1 To uZPeListe.Count_ZAHLPLAN_POS
                        uZPe = New ZAHLPLAN_POS
                        uZPe = uZPeListe.Get_ZAHLPLAN_POS(i)
                        u.KSPvertragsnr = rKVK.KVKvertragsnr
                        u.KSPswnr = txtKSKswnr.Value

                        ' Plan lines are numbered 10, 20, 30..., while special lines use -3, -2
                        ' and -1.
                        u.KSPposnr = i * 10

                        u.KSPtext = uZPe.ZPPbezeichnung
                        u.KSPzahlung = uZPe.ZPPzahlungstermin
                        u.KSPanteilproz = 0
                        u.KSPanteilproz = uZPe.ZPPanteil
                        u.KSPmwstproz = rKVK.KVKmwstproz

                        ' Gross is the plan share of the total and VAT is taken out of gross. For
                        ' 1000 at 20% with shares 30/30/40: 300.00 (VAT 50.00, net 250.00),
                        ' 300.00, then the last line gets 1000 - 600 = 400.00 (VAT 66.67, net
                        ' 333.33).
                        If i <> uZPeListe.Count_ZAHLPLAN_POS Then
                            u.KSPbrutto = Math.Round(sngSumBrutto * uZPe.ZPPanteil / 100, 2)
                            u.KSPmwst = Math.Round((u.KSPbrutto / (100 + rKVK.KVKmwstproz)) * rKVK.KVKmwstproz, 2)
                            u.KSPnetto = Math.Round(u.KSPbrutto - u.KSPmwst, 2)
                            sngZwischenBrutto += u.KSPbrutto
                        Else
                            ' The last position takes the remainder instead of its percentage, so
                            ' rounding differences never make the lines miss the total (100 split
                            ' 33.33/33.33/33.34 ends on 33.34).
                            u.KSPbrutto = Math.Round(sngSumBrutto - sngZwischenBrutto, 2)
                            u.KSPmwst = Math.Round((u.KSPbrutto / (100 + rKVK.KVKmwstproz)) * rKVK.KVKmwstproz, 2)
                            u.KSPnetto = Math.Round(u.KSPbrutto - u.KSPmwst, 2)
                        End If

                        If u.Insert_KVERTRAG_SWP(u) = False Then Exit Sub
                    Next i

                    ' Each character of this country code is a flag: first for the -2 line, second
                    ' for the -1 line, third for the down payment (-3), optional fourth "x"
                    ' switches bases and rates.
                    strAnzahlung = GBO.A_BO.LadeCodebezeichnung_2("VERKAUFSSTEUERUNG", rPJ.PJland2, "A")
                    ' With fewer than three characters the flags stay Nothing, which VB compares
                    ' as an empty string, so the "<> N" tests below pass.
                    If Len(strAnzahlung) >= 3 Then
                        strAnzahlungMw = strAnzahlung.Substring(0, 1)
                        strErsatzMw = strAnzahlung.Substring(1, 1)
                        strZahlung = strAnzahlung.Substring(2, 1)
                        ' A three-character code throws here; the catch leaves strErsatzMzwJ as
                        ' Nothing.
                        Try
                            strErsatzMzwJ = strAnzahlung.Substring(3, 1)
                        Catch
                        End Try
                    End If
                    ' Decides below how much of the down payment's gross is added to sngSumBrutto.
                    strAnzahlungMzwJ = GBO.A_BO.LadeCodebezeichnung_4("VERKAUFSSTEUERUNG", rPJ.PJland2, "A")
                    ' Special lines are only written for projects in "A" or "AT", unless the code
                    ' turns all three off with "NNN".
                    If (rPJ.PJland = "A" Or rPJ.PJland = "AT") And
                        strAnzahlung <> "NNN" Then

                        ' Options PARVK1.x3 "J" and "R" enable the special lines; "R" also marks
                        ' every one of them as already requested.
                        If Programmoptionen.PARVK1.x3 = "J" Or Programmoptionen.PARVK1.x3 = "R" Then
                            ' Anzahlung
                            If strZahlung <> "N" Then
                                u = New KVERTRAG_SWP
                                ' The -3 line from PARVK3 and the one from the project's PJkvkreg
                                ' exclude each other, since one needs PJkvkreg = 0 and the other
                                ' not, so at most one is written.
                                If Programmoptionen.PARVK3.z1 <> 0 And rPJ.PJkvkreg = 0 Then
                                    u.KSPvertragsnr = rKVK.KVKvertragsnr
                                    u.KSPswnr = txtKSKswnr.Value
                                    u.KSPposnr = -3
                                    u.KSPtext = Programmoptionen.PARVK3.x1
                                    ' "&B" in the option text becomes "v. " plus the item's
                                    ' formatted gross.
                                    If InStr(u.KSPtext, "&B") > 0 Then
                                        u.KSPtext = u.KSPtext.Replace("&B", "v. " & Format(txtKSKbrutto.Value, "#,###,##0.00"))
                                    End If

                                    u.KSPzahlung = Programmoptionen.PARVK3.x2
                                    ' "%" makes z1 a percentage of net (of gross when the fourth
                                    ' flag is "x"); otherwise z1 is a fixed net amount. With z1 =
                                    ' 10 and net 5000 the line's net is 500.00.
                                    If Programmoptionen.PARVK3.x4 = "%" Then
                                        u.KSPanteilproz = Programmoptionen.PARVK3.z1
                                        u.KSPnetto = Math.Round(txtKSKnetto.Value * Programmoptionen.PARVK3.z1 / 100, 2)
                                        If strErsatzMzwJ = "x" Then
                                            u.KSPnetto = Math.Round(txtKSKbrutto.Value * Programmoptionen.PARVK3.z1 / 100, 2)
                                        End If
                                    Else
                                        u.KSPanteilproz = 0
                                        u.KSPnetto = Programmoptionen.PARVK3.z1
                                    End If

                                    ' VAT uses the contract rate unless the "x" flag selects the
                                    ' rate from the "MWST" code.
                                    u.KSPmwst = Math.Round(u.KSPnetto * rKVK.KVKmwstproz / 100, 2)
                                    If strErsatzMzwJ = "x" Then
                                        u.KSPmwst = Math.Round(u.KSPnetto * uVKS.CTPnum1 / 100, 2)
                                    End If
                                    u.KSPbrutto = u.KSPnetto + u.KSPmwst

                                    ' The line is written as already requested (payment "0",
                                    ' invoice number and position 999999, requested now) when the
                                    ' option says "R", no payment term is configured or the third
                                    ' flag is "R".
                                    If Programmoptionen.PARVK1.x3 = "R" Or
                                        Programmoptionen.PARVK3.x2 = "" Or
                                        strZahlung = "R" Then
                                        u.KSPzahlung = "0"
                                        u.KSParechnungsnr = 999999
                                        u.KSParechnungspos = 999999
                                        u.KSPangefordert = Now
                                    End If

                                    If u.Insert_KVERTRAG_SWP(u) = False Then Exit Sub

                                    ' "J" adds half the down payment's gross, "0" adds nothing,
                                    ' "1" the full gross, and "2" first saves the total before the
                                    ' down payment in sngAnzahlungBrutto; any other value adds
                                    ' nothing.
                                    Select Case strAnzahlungMzwJ
                                        Case "J"
                                            sngSumBrutto += syFunktionen.MathRound(u.KSPbrutto / 2, 2)
                                        Case "0"
                                        Case "1"
                                            sngSumBrutto += u.KSPbrutto
                                        Case "2"
                                            sngAnzahlungBrutto = sngSumBrutto
                                            sngSumBrutto += u.KSPbrutto
                                    End Select
                                End If

                                ' Uses the project's PJkvkreg: below 100 it is a percentage of net
                                ' (or gross with "x"), otherwise a fixed net amount.
                                If rPJ.PJkvkreg <> 0 Then
                                    u.KSPvertragsnr = rKVK.KVKvertragsnr
                                    u.KSPswnr = txtKSKswnr.Value
                                    u.KSPposnr = -3
                                    u.KSPtext = Programmoptionen.PARVK3.x1
                                    ' "(pauschaliert)" is removed from the option text for this
                                    ' variant.
                                    u.KSPtext = u.KSPtext.Replace("(pauschaliert)", "")
                                    If InStr(u.KSPtext, "&B") > 0 Then
                                        u.KSPtext = u.KSPtext.Replace("&B", "v. " & Format(txtKSKbrutto.Value, "#,###,##0.00"))
                                    End If

                                    u.KSPzahlung = Programmoptionen.PARVK3.x2

                                    If rPJ.PJkvkreg < 100 Then
                                        u.KSPanteilproz = rPJ.PJkvkreg
                                        sngZahlplanErschein = txtKSKnetto.Value
                                        u.KSPnetto = Math.Round(sngZahlplanErschein * rPJ.PJkvkreg / 100, 2)
                                        If strErsatzMzwJ = "x" Then
                                            u.KSPnetto = Math.Round(txtKSKbrutto.Value * rPJ.PJkvkreg / 100, 2)
                                        End If
                                    Else
                                        u.KSPanteilproz = 0
                                        u.KSPnetto = rPJ.PJkvkreg
                                    End If

                                    u.KSPmwst = Math.Round(u.KSPnetto * rKVK.KVKmwstproz / 100, 2)
                                    If strErsatzMzwJ = "x" Then
                                        u.KSPmwst = Math.Round(u.KSPnetto * uVKS.CTPnum1 / 100, 2)
                                    End If
                                    u.KSPbrutto = u.KSPnetto + u.KSPmwst

                                    If Programmoptionen.PARVK1.x3 = "R" Or
                                        Programmoptionen.PARVK3.x2 = "" Or
                                        strZahlung = "R" Then
                                        u.KSPzahlung = "0"
                                        u.KSParechnungsnr = 999999
                                        u.KSParechnungspos = 999999
                                        u.KSPangefordert = Now
                                    End If

                                    If u.Insert_KVERTRAG_SWP(u) = False Then Exit Sub

                                    Select Case strAnzahlungMzwJ
                                        Case "J"
                                            sngSumBrutto += syFunktionen.MathRound(u.KSPbrutto / 2, 2)
                                        Case "0"
                                        Case "1"
                                            sngSumBrutto += u.KSPbrutto
                                        Case "2"
                                            sngAnzahlungBrutto = sngSumBrutto
                                            sngSumBrutto += u.KSPbrutto
                                    End Select
                                End If
                            End If

                            ' The -2 line is a VAT-free percentage (PARVK2.z1) of sngSumBrutto, so
                            ' it already includes any down-payment share added above. At 2% of
                            ' 120000 the line is 2400.00.
                            If strAnzahlungMw <> "N" Then
                                If Programmoptionen.PARVK2.z1 <> 0 Then
                                    u = New KVERTRAG_SWP
                                    u.KSPvertragsnr = rKVK.KVKvertragsnr
                                    u.KSPswnr = txtKSKswnr.Value
                                    u.KSPposnr = -2
                                    u.KSPtext = Programmoptionen.PARVK2.x1
                                    If InStr(u.KSPtext, "&B") > 0 Then
                                        u.KSPtext = u.KSPtext.Replace("&B", "v. " & Format(sngSumBrutto, "#,###,##0.00"))
                                    End If
                                    u.KSPzahlung = Programmoptionen.PARVK2.x3
                                    u.KSPanteilproz = Programmoptionen.PARVK2.z1
                                    u.KSPmwstproz = 0

                                    u.KSPbrutto = Math.Round(sngSumBrutto * Programmoptionen.PARVK2.z1 / 100, 2)
                                    u.KSPmwst = 0
                                    u.KSPnetto = u.KSPbrutto

                                    If Programmoptionen.PARVK1.x3 = "R" Or
                                        Programmoptionen.PARVK2.x3 = "" Or
                                        strAnzahlungMw = "R" Then
                                        u.KSPzahlung = "0"
                                        u.KSParechnungsnr = 999999
                                        u.KSParechnungspos = 999999
                                        u.KSPangefordert = Now
                                    End If

                                    If u.Insert_KVERTRAG_SWP(u) = False Then Exit Sub
                                End If
                            End If

                            ' The -1 line is a VAT-free percentage (PARVK2.z2) of the total, or of
                            ' the total before the down payment when the mode is "2";
                            ' sngAnzahlungBrutto stays 0 if no down payment line set it.
                            If strErsatzMw <> "N" Then
                                If Programmoptionen.PARVK2.z2 <> 0 Then
                                    u = New KVERTRAG_SWP
                                    u.KSPvertragsnr = rKVK.KVKvertragsnr
                                    u.KSPswnr = txtKSKswnr.Value
                                    u.KSPposnr = -1
                                    u.KSPtext = Programmoptionen.PARVK2.x2
                                    If InStr(u.KSPtext, "&B") > 0 Then
                                        If strAnzahlungMzwJ <> "2" Then u.KSPtext = u.KSPtext.Replace("&B", "v. " & Format(sngSumBrutto, "#,###,##0.00"))
                                        If strAnzahlungMzwJ = "2" Then u.KSPtext = u.KSPtext.Replace("&B", "v. " & Format(sngAnzahlungBrutto, "#,###,##0.00"))
                                    End If
                                    u.KSPzahlung = Programmoptionen.PARVK2.x4
                                    u.KSPanteilproz = Programmoptionen.PARVK2.z2
                                    u.KSPmwstproz = 0


                                    ' A second customer on the contract splits the base in two, so
                                    ' each share is rounded to whole units separately.
                                    Dim intAnzahlKunden As Long = IIf(rKVK.KVKadnr2 <> 0, 2, 1)

                                    If strAnzahlungMzwJ = "2" Then
                                        ' Adding 0.49 before rounding to 0 decimals lifts most
                                        ' fractional amounts to the next whole unit: 100000 with
                                        ' two customers at 1.1% gives 50000 * 1.1 / 100 = 550 +
                                        ' 0.49, rounded to 550, times 2 = 1100; a base of 1234.56
                                        ' at 1% gives 12.8356, rounded to 13.
                                        u.KSPbrutto = Math.Round((sngAnzahlungBrutto / intAnzahlKunden) * Programmoptionen.PARVK2.z2 / 100 + 0.49, 0) * intAnzahlKunden
                                    Else
                                        u.KSPbrutto = Math.Round((sngSumBrutto / intAnzahlKunden) * Programmoptionen.PARVK2.z2 / 100 + 0.49, 0) * intAnzahlKunden
                                    End If
                                    u.KSPmwst = 0
                                    u.KSPnetto = u.KSPbrutto

                                    If Programmoptionen.PARVK1.x3 = "R" Or
                                        Programmoptionen.PARVK2.x4 = "" Or
                                        strErsatzMw = "R" Then
                                        u.KSPzahlung = "0"
                                        u.KSParechnungsnr = 999999
                                        u.KSParechnungspos = 999999
                                        u.KSPangefordert = Now
                                    End If

                                    If u.Insert_KVERTRAG_SWP(u) = False Then Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If

                ' Finally resets the cursor as well, which also covers the early Exit Sub after a
                ' failed insert.
                Me.Cursor = Cursors.Default
            End If

            ' sender is late-bound here, so the caption decides whether the control stays open.
            If sender.text = "Dokument" Then
                ' Rereads the record to show the new change data, and switches Tag to "UPD" so the
                ' next save updates instead of inserting again.
                uKVK_SWK = uKVK_SWK.Read_KVERTRAG_SWK(txtKSKvertragsnr.Value, txtKSKswnr.Value)
                txtKSKaeda.Text = uKVK_SWK.KSKaeda
                txtKSKaeuser.Text = uKVK_SWK.KSKaeuser
                Me.Tag = "UPD"
            Else
                ' Tells the caller through the shared gCmdRC that the save succeeded, then
                ' disposes the hosting container.
                syKonstanten.gCmdRC = "ok"
                Me.Parent.Dispose()
            End If

        Catch ex As Exception
            ' Any exception is only shown to the user; schedule lines written before it stay in
            ' the database.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in KVERTRAG_SWK_cmdOK_Click")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Also called by cmdOK_Click with Nothing arguments when a change is cancelled.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As System.EventArgs) Handles cmdExit.Click
        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

#End Region

#Region "GotFocus"
    ''' <summary>
    ''' Selects the whole content on entry so typing replaces the value; the other GotFocus handlers
    ''' below do the same for their fields.
    ''' </summary>
    Private Sub txtKSKvertragsnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtKSKvertragsnr.GotFocus
        DirectCast(txtKSKvertragsnr, Infragistics.Win.UltraWinEditors.UltraWinEditorMaskedControlBase).SelectAll()
    End Sub

    Private Sub txtKSKprojektnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtKSKprojektnr.GotFocus
        DirectCast(txtKSKprojektnr, Infragistics.Win.UltraWinEditors.UltraWinEditorMaskedControlBase).SelectAll()
    End Sub

    Private Sub txtKSKnetto_GotFocus(sender As Object, e As System.EventArgs) Handles txtKSKnetto.GotFocus
        DirectCast(txtKSKnetto, Infragistics.Win.UltraWinEditors.UltraWinEditorMaskedControlBase).SelectAll()
    End Sub

    Private Sub txtKSKmwstproz_GotFocus(sender As Object, e As System.EventArgs) Handles txtKSKmwstproz.GotFocus
        DirectCast(txtKSKmwstproz, Infragistics.Win.UltraWinEditors.UltraWinEditorMaskedControlBase).SelectAll()
    End Sub

    Private Sub txtKSKmwst_GotFocus(sender As Object, e As System.EventArgs) Handles txtKSKmwst.GotFocus
        DirectCast(txtKSKmwst, Infragistics.Win.UltraWinEditors.UltraWinEditorMaskedControlBase).SelectAll()
    End Sub

    Private Sub txtKSKbrutto_GotFocus(sender As Object, e As System.EventArgs) Handles txtKSKbrutto.GotFocus
        DirectCast(txtKSKbrutto, Infragistics.Win.UltraWinEditors.UltraWinEditorMaskedControlBase).SelectAll()
    End Sub

#End Region

#Region "ValueChanged"
    ''' <summary>
    ''' Under tax type "2" net drives VAT and gross. Setting gross fires the gross handler, which
    ''' does nothing for this type, so the two handlers do not loop.
    ''' </summary>
    Private Sub txtKSKnetto_ValueChanged(sender As Object, e As System.EventArgs) Handles txtKSKnetto.ValueChanged
        If rKVK.KVKsteuertyp = "2" Then
            txtKSKmwst.Value = syFunktionen.MathRound((txtKSKnetto.Value * txtKSKmwstproz.Value) / 100, 2)
            txtKSKbrutto.Value = txtKSKnetto.Value + txtKSKmwst.Value
        End If
    End Sub
    ''' <summary>
    ''' For any other tax type net equals gross; the resulting net change fires the net handler,
    ''' which does nothing outside type "2".
    ''' </summary>
    Private Sub txtKSKbrutto_ValueChanged(sender As Object, e As System.EventArgs) Handles txtKSKbrutto.ValueChanged
        If rKVK.KVKsteuertyp <> "2" Then
            txtKSKnetto.Value = txtKSKbrutto.Value
        End If
    End Sub


#End Region

End Class
