' Builds and handles a user control that creates new outgoing invoices for a purchase contract.
' AR_NEW_IT_show must run first: it checks access, reads the contract and its project, fills the
' lookup lists and loads the contract's payment positions into a grid. cmdOK_Click then checks the
' selected positions and the entered fields and gathers every problem into one message. If there
' are none, it creates and prints the invoice, optionally a second invoice for the second buyer,
' and marks the contract. Module-level state such as rKVK, rPJ, RechnungsSplit and FlagProforma is
' set by the show routine and read by the OK handler.
Imports GBO
Imports VELLENIA

Partial Public Class AR_NEW_IT
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Prepares the control for a new invoice on contract lARKvertragsnr. e must be an AR_Args
    ''' instance, because the cast below fails otherwise. Any exception is reported in a message
    ''' box, and the control then stays partly filled.
    ''' </summary>
    Public Sub AR_NEW_IT_show(sender As Object, e As EventArgs, lARKvertragsnr As Long, lARKprojektnr As Long)
        Try
            Dim wAARGS As AR_Args
            Dim wARSTR As String

            Dim z As Integer  'Zähler
            Dim strProvider As String

            Dim dColumn As DataColumn

            ' Loads the standard parameter record first, because its fields x2 (default due-date
            ' code) and z1 (default copies) are read further down.
            Programmoptionen.PARSTD.Code_lesen("*STD", "1")

            AR_NEW_IT_colors()

            ' For security levels "0" and "1" the routine returns before anything is loaded, so
            ' the control stays empty.
            gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "AR")
            Select Case gSec
                Case "0"
                    Exit Sub
                Case "1"
                    Exit Sub
            End Select

            'Rechnung neu
            wAARGS = CType(e, AR_Args)
            mRec = wAARGS.AR_Get

            ' Tag marks the control as being in new-invoice mode.
            Tag = "NEU"

            ' A contract number of 0 sets both collective-invoice flags; any real contract number
            ' clears them.
            SammelFlag = (lARKvertragsnr = 0)
            SammelFlagNeu = (lARKvertragsnr = 0)

            xxxFUERbenutzer.Text = syKonstanten.gWinUser

            ' If no contract is found, the tax type falls back to "1".
            rKVK = rKVK.Read_KVERTRAG(lARKvertragsnr)
            If rKVK IsNot Nothing Then
                Steuertyp = rKVK.KVKsteuertyp
            Else
                Steuertyp = "1"
            End If

            ' Only when the contract has a second buyer address is the user asked about splitting.
            ' Yes sets RechnungsSplit to 1, which makes cmdOK_Click create a second invoice. No
            ' leads to a second question, and Yes there sets RechnungsSplitKäufer to 2.
            If rKVK.KVKadnr2 > 0 Then
                syKonstanten.rC = MsgBox("Soll die Rechnung auf beide Käufer aufgeteilt werden?",
                MsgBoxStyle.YesNo, "Rechnungs-Split")
                Select Case syKonstanten.rC
                    Case vbYes
                        RechnungsSplit = 1
                    Case Else
                        syKonstanten.rC = MsgBox("Soll die Rechnung auf " & rKVK._ADsube2 & " ausgestellt werden?",
                        MsgBoxStyle.YesNo, "Rechnung")
                        Select Case syKonstanten.rC
                            Case vbYes
                                RechnungsSplitKäufer = 2
                        End Select
                End Select
            End If

            ' The billing-type list depends on the contract's tax type and two program options.
            ' Its first entry is selected only at the very end of this routine.
            TxtXXXabruftyp.DataSource = A_BO.LadeCodetabelle_ABRUFTYP("ABRUFTYP_IT", Steuertyp, Programmoptionen.PARVK1.x2, Programmoptionen.PARVK0.x1)

            txtXXXfaelligkeit.DataSource = A_BO.LadeCodetabelle("FÄLLIGKEIT", "A")
            txtXXXbankverbindung.DataSource = A_BO.LadeCodetabelle("BANKVERBINDUNG", "A")
            txtXXXbankverbindung.SelectedIndex = 0
            ' The invoice date defaults to now. Its year is later passed on when a document number
            ' is generated for a split invoice.
            TxtARKdatum.Value = Now
            txtXXXfaelligkeit.Text = Programmoptionen.PARSTD.x2

            lblHeader.Text = "Neue Rechnung für Vertrag » " & lARKvertragsnr & " «"
            rPJ = rPJ.Read_PROJEKT(rKVK.KVKprojektnr)

            ' Contract and project numbers are displayed read-only, because they come from the
            ' contract and not from user input.
            TxtARKvertragsnr.Value = lARKvertragsnr
            TxtARKvertragsnr.Enabled = False
            TxtARKvertragsnr.Appearance = syKonstanten.gAppDisabled

            txtSUBE1.Text = rKVK._ADsube & vbCrLf & rKVK._ADsube2

            TxtARKprojektnr.Value = rKVK.KVKprojektnr
            TxtARKprojektnr.Enabled = False
            TxtARKprojektnr.Appearance = syKonstanten.gAppDisabled
            txtPJNAME.Text = PROJEKT.GetF_PJname(rKVK.KVKprojektnr)

            txtXXXbeilagen.Text = rKVK.KVKbesonderes

            ' Clear empties the rows but keeps the columns, so the schema is added only the first
            ' time the table is used.
            dT.Clear()

            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Ausw", GetType(Boolean))
                dT.Columns.Add("Pos", GetType(Long))
                dT.Columns.Add("Zahlungstermin", GetType(String))
                dT.Columns.Add("Bezeichnung", GetType(String))
                dT.Columns.Add("Nettobetrag", GetType(Decimal))
                dT.Columns.Add("MwSt-%", GetType(Decimal))
                dT.Columns.Add("MwSt", GetType(Decimal))
                dT.Columns.Add("Bruttobetrag", GetType(Decimal))
                dT.Columns.Add("Rechnungsnr.", GetType(Long))
            End If

            syKonstanten.gSQLlimit = ""
            ' The filter is built from the Long contract number, and the ORDER BY makes the grid
            ' rows follow the position numbers.
            syKonstanten.gSQLwhere = "WHERE KVPvertragsnr = " & lARKvertragsnr & " ORDER BY KVPvertragsnr, KVPposnr"
            mKVERTRAG_POSListe.Load_KVERTRAG_POS_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)
            ' The list is 1-based. Each contract position becomes one unselected grid row that
            ' shows its amounts, tax rate and any invoice number already linked to it.
            For z = 1 To mKVERTRAG_POSListe.Count_KVERTRAG_POS
                Dim rKVP As New KVERTRAG_POS
                rKVP = mKVERTRAG_POSListe.Get_KVERTRAG_POS(z)

                Dim myrow As DataRow = dT.NewRow
                myrow("Ausw") = False
                myrow("Pos") = rKVP.KVPposnr
                myrow("Zahlungstermin") = rKVP.KVPzahlung
                myrow("Bezeichnung") = rKVP.KVPtext
                myrow("Nettobetrag") = rKVP.KVPnetto
                myrow("MwSt-%") = rKVP.KVPmwstproz
                myrow("MwSt") = rKVP.KVPmwst
                myrow("Bruttobetrag") = rKVP.KVPbrutto
                myrow("Rechnungsnr.") = rKVP.KVParechnungsnr
                dT.Rows.Add(myrow)
            Next z

            ' Binds the filled table and clears the active row, so no position starts out
            ' highlighted.
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing
            UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

            ' The contract description is shown, highlighted, only when it is not empty; otherwise
            ' the field and its label are hidden.
            If Len(rKVK.KVKbezeichnung) > 0 Then
                txtKVKbezeichnung.Text = rKVK.KVKbezeichnung
                txtKVKbezeichnung.Visible = True
                lblKVKbezeichnung.Visible = True
                txtKVKbezeichnung.Appearance.BackColor = Color.LightYellow
            Else
                txtKVKbezeichnung.Visible = False
                lblKVKbezeichnung.Visible = False
            End If

            Länderversion = rPJ.PJland

            ' The printer comes from the user's stored setting. If that is empty, strProvider is
            ' used instead.
            TxtDrucker.DataSource = syFunktionen.GetPrinters(strProvider)
            TxtDrucker.Text = A_BO.gUSR.USRdrucker
            If Len(A_BO.gUSR.USRdrucker) = 0 Then TxtDrucker.Text = strProvider
            ' The copy count starts from the standard option z1. cmdOK_Click treats a negative
            ' count as create-only and reports "erstellt" instead of "gedruckt".
            TxtCopies.Value = Programmoptionen.PARSTD.z1
            xxxProforma.Value = "N"

            TxtXXXabruftyp.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in AR_NEW_IT_show")
        End Try
    End Sub


    ''' <summary>
    ''' Applies the shared appearance settings to the header, the tabs and the bottom group.
    ''' </summary>
    Private Sub AR_NEW_IT_colors()
        grpHeader.Appearance = syKonstanten.gAppHeader
        Me.TabControl.Appearance = syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        grpBottom.Appearance = syKonstanten.gAppBottom
    End Sub

    ''' <summary>
    ''' Checks the input and, if it passes, creates, prints and stores the invoice or invoices.
    ''' Every check appends a line to mstText, and focus goes only to the field of the first
    ''' problem, because each check tests Len(mstText) = 0 before appending. Runtime errors jump to
    ''' the handler at the end.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim mstText As String = ""
        'Mehrwertsteuer-Vergleich
        Dim vglMWST As Double
        Dim flagDiffMWST As Boolean
        Dim flaggültig As Long
        On Error GoTo Err_AR_cmdOK_Click

        ' Reads the chosen billing type. The position checks below depend on it, and it is also
        ' passed on when document numbers are generated.
        Abruftyp = TxtXXXabruftyp.SelectedItem.DataValue

        ' Document numbers are required only when option x1 is "M" and document numbers are shown.
        ' For split invoices, a second number and both tax rates are then also required.
        If Programmoptionen.PARVK1.x1 = "M" And xAnzeigeBelegnr = "J" Then
            'PARVK1.x3 Pflicht
            If Len(txtARKbelegnummer.Text) = 0 Then
                If Len(mstText) = 0 Then txtARKbelegnummer.Focus()
                mstText = mstText & "- Belegnummer fehlt" & vbCrLf
            End If

            'Split Rechnungen - Belegnummer 2 Bei Doppelabrechnung Pflicht
            If RechnungsSplit = 1 Then
                If Len(txtARKbelegnummer2.Text) = 0 Then
                    If Len(mstText) = 0 Then txtARKbelegnummer2.Focus()
                    mstText = mstText & "- Belegnummer 2 fehlt" & vbCrLf
                End If
                'Steuersätze Prüfen
                If txtARKmwstproz.Value = 0 Then
                    If Len(mstText) = 0 Then txtARKmwstproz.Focus()
                    mstText = mstText & "- Steuersatz 1 fehlt" & vbCrLf
                End If
                If txtARKmwstproz2.Value = 0 Then
                    If Len(mstText) = 0 Then txtARKmwstproz2.Focus()
                    mstText = mstText & "- Steuersatz 2 fehlt" & vbCrLf
                End If
                ' At least one of the two rates must equal the contract rate. Example: a contract
                ' at 19 with rates 19 and 7 passes, while rates 16 and 7 fail.
                If txtARKmwstproz.Value <> rKVK.KVKmwstproz And txtARKmwstproz2.Value <> rKVK.KVKmwstproz Then
                    If Len(mstText) = 0 Then txtARKmwstproz.Focus()
                    mstText = mstText & "- mind. 1 Steuersatz muss mit Kaufvertrag " & _
                              "übereinstimmen" & vbCrLf
                End If
            End If
        End If

        'MwSt-Satz muss identisch sein, sonst wird falsch gesplittet
        'Prüfung, ob dies zutrifft
        '01.10.2018
        colZt.Clear()

        ' Grid rows are zero-based, hence z - 1, and cell 0 is the Ausw checkbox. The first
        ' checked row sets the reference rate. Example: checked rows at 19, 19 and 7 set vglMWST
        ' to 19, and the third row sets flagDiffMWST.
        For z As Integer = 1 To UltraGrid1.Rows.Count
            If UltraGrid1.Rows(z - 1).Cells(0).Value = True Then
                colZt.Add(UltraGrid1.Rows(z - 1).Cells("Pos").Value)
                If vglMWST = 0 Then vglMWST = UltraGrid1.Rows(z - 1).Cells("MwSt-%").Value
                If vglMWST <> UltraGrid1.Rows(z - 1).Cells("MwSt-%").Value Then
                    flagDiffMWST = True
                End If

                ' Each billing type accepts only certain payment-term codes: AG/TRV need AG or AZ,
                ' SRV needs SG or SW, and MP needs EX; other types are not checked. flaggültig
                ' keeps the code of the last failing row, and any nonzero value produces a single
                ' error line.
                Select Case Abruftyp
                    Case "AG", "TRV"
                        ' bei Agenten- und Treuhandrechnungen Periodenabruf von Vertrag verwenden
                        If UltraGrid1.Rows(z - 1).Cells("Zahlungstermin").Value <> "AG" And _
                           UltraGrid1.Rows(z - 1).Cells("Zahlungstermin").Value <> "AZ" Then flaggültig = 1
                    Case "SRV"
                        'Prüfung, ob Sonderrate auf Rechnung
                        If UltraGrid1.Rows(z - 1).Cells("Zahlungstermin").Value <> "SG" And _
                           UltraGrid1.Rows(z - 1).Cells("Zahlungstermin").Value <> "SW" Then flaggültig = 2
                    Case "MP"
                        ' bei Mieterpflegerechnungen Prüfung, ob Mieterpflegeposition vorliegt
                        If UltraGrid1.Rows(z - 1).Cells("Zahlungstermin").Value <> "EX" Then flaggültig = 3
                    Case Else
                End Select

            End If
        Next

        If colZt.Count = 0 Then
            'nichts ausgewählt
            If Len(mstText) = 0 Then UltraGrid1.Focus()
            mstText = mstText & "- keine Positionen ausgewählt" & vbCrLf
        End If

        If flaggültig <> 0 Then
            If Len(mstText) = 0 Then UltraGrid1.Focus()
            mstText = mstText & "- ungültige Positionen für ausgewählte Belegart" & vbCrLf
        End If

        If flagDiffMWST Then
            'Positionen sind unterschiedlich
            If Len(mstText) = 0 Then UltraGrid1.Focus()
            mstText = mstText & "- nur 1 MWST-Satz pro Rechnung unterstützt" & vbCrLf
        End If

        ' Checks a pro-forma selection against the copy count.
        If xxxProforma.SelectedItem.DataValue = "J" And TxtCopies.Value < 0 Then
            If Len(mstText) = 0 Then xxxProforma.Focus()
            mstText = mstText & "- Proforma-Rechnung ist nur mit Drucken möglich. (Kopien > 0)" & vbCrLf
        End If


        If Len(mstText) > 0 Then
            mstText = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & mstText

            ' All collected problems are shown together. Nothing is created and the control stays
            ' open.
            MsgBox(mstText, vbOKOnly, ParentForm.Text)
        Else
            Me.Cursor = Cursors.WaitCursor

            ' FlagProforma is only ever set to True here.
            If xxxProforma.SelectedItem.DataValue = "J" Then
                FlagProforma = True
            End If

            ' A returned number of 0 means no invoice was created, so the handler resets the
            ' cursor and stops without closing the control.
            Dim lARnr As Long = Rechnung_erstellen_2(TxtARKvertragsnr.Value)
            If lARnr = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If Rechnung_drucken_2(lARnr, TxtDrucker.Text, TxtCopies.Value) Then

                ' For split invoices the success message is deferred until the second invoice has
                ' been printed.
                If RechnungsSplit = 0 Then
                    If TxtCopies.Value >= 0 Then
                        MessageBox.Show("Rechnung wurde gedruckt", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    If TxtCopies.Value < 0 Then
                        MessageBox.Show("Rechnung wurde erstellt", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

            End If

            ' A pro-forma invoice is printed with its amounts and then stored with all amounts
            ' zeroed, so it does not count as an open item.
            If FlagProforma Then
                Dim rAR As New AR
                rAR = rAR.Read_AR(lARnr)

                With rAR
                    .ARKnetto = 0
                    .ARKmwst = 0
                    .ARKbrutto = 0
                    .ARKoffen = 0
                    .ARKskonto = 0
                    .ARKeinbehalt = 0
                End With

                Call rAR.Update_AR(rAR)
            End If

            ' RechnungsSplit moves to 2 before the second invoice is built, so the code that runs
            ' afterwards can tell this pass apart from the first.
            If RechnungsSplit = 1 Then
                RechnungsSplit = 2

                Dim rAR As New AR

                rAR = rAR.Read_AR(lARnr)

                'Ausgleichsbuchungen berücksichtigen
                With rAR
                    ' The second invoice is a re-read copy of the first one that gets a new record
                    ' ID. Its totals are reset and then rebuilt from the copied positions.
                    .ARKarechnungsnr = A_BO.GetNewRecordID("AR")
                    .ARKnetto = 0
                    .ARKmwst = 0
                    .ARKbrutto = 0
                End With

                'Spezielle Lösung
                Dim mAR_POSListe As New AR_POSListe
                ' Each position of the first invoice is copied to the new one. When the two rates
                ' differ, tax is recalculated at the second rate. Example: net 1000 at 7 gives tax
                ' 70 and gross 1070.
                mAR_POSListe.Load_AR_POS_Liste("", "WHERE ARParechnungsnr = " & lARnr)
                For y As Long = 1 To mAR_POSListe.Count_AR_POS
                    Dim rAR_POS_copied As New AR_POS
                    rAR_POS_copied = mAR_POSListe.Get_AR_POS(y)

                    If txtARKmwstproz.Value <> txtARKmwstproz2.Value Then
                        rAR_POS_copied.ARPmwst = syFunktionen.MathRound(((rAR_POS_copied.ARPnetto * txtARKmwstproz2.Value) / 100), 2)
                        rAR_POS_copied.ARPbrutto = rAR_POS_copied.ARPnetto + rAR_POS_copied.ARPmwst
                    End If
                    rAR_POS_copied.ARParechnungsnr = rAR.ARKarechnungsnr
                    rAR_POS_copied.Insert_AR_POS(rAR_POS_copied)
                    ' The net total adds ARPpreis when it is nonzero and ARPnetto otherwise.
                    If rAR_POS_copied.ARPpreis <> 0 Then
                        rAR.ARKnetto = rAR.ARKnetto + rAR_POS_copied.ARPpreis
                    Else
                        rAR.ARKnetto = rAR.ARKnetto + rAR_POS_copied.ARPnetto
                    End If

                Next

                'Spezielle Lösung für Wohnungsschlussrechnung
                If xSchlussrechnungWohnung = True Then
                    Dim mAR_Liste As New ARListe
                    mAR_Liste.Load_AR_Liste("", "WHERE ARKvertragsnr = " & rKVK.KVKvertragsnr & " and " & _
                                            " ARKadnr = " & rKVK.KVKadnr2 & " and " & _
                                            " ARKrechart = 'A' and " & _
                                            " ARKstatus <> '4' and " & _
                                            " ARKmwstproz = " & Str(txtARKmwstproz2.Value) & " and " & _
                                            " ARKazok = '*' " & _
                                            " ORDER BY ARKarechnungsnr")
                    If mAR_Liste.Count_AR > 0 Then
                        For y As Long = 1 To mAR_Liste.Count_AR
                            Dim rAR_alt As New AR
                            rAR_alt = mAR_Liste.Get_AR((y))
                            ' Each earlier down-payment invoice for the second buyer at the second
                            ' rate reduces the net total by its net amount divided by
                            ' AnzahlungsSplit. Example: two invoices of 10000 each with
                            ' AnzahlungsSplit 2 reduce the net by 10000.
                            rAR.ARKnetto = rAR.ARKnetto + (mAR_Liste.Get_AR(y).ARKnetto / AnzahlungsSplit) * -1
                        Next
                    End If
                End If

                ' Tax is recalculated on the final net total, and the whole gross amount becomes
                ' the open amount.
                rAR.ARKmwst = syFunktionen.MathRound(((rAR.ARKnetto * txtARKmwstproz2.Value) / 100), 2)
                rAR.ARKbrutto = rAR.ARKnetto + rAR.ARKmwst
                rAR.ARKmwstproz = txtARKmwstproz2.Value
                rAR.ARKoffen = rAR.ARKbrutto
                'Belegnummer
                If Programmoptionen.PARVK1.x1 <> "M" And Len(txtARKbelegnummer2.Value) = 0 Then
                    If FlagProforma = False Then
                        rAR.ARKbelegnummer = A_BO.GetARBelegnummer(Programmoptionen.PARVK1.x1, Programmoptionen.PARVK1.x4, rKVK.KVKprojektnr, Abruftyp, 0, rPJ.PJrekreis, TxtARKdatum.DateTime.Year.ToString)
                    End If
                Else
                    If Len(txtARKbelegnummer2.Text) > 0 Then rAR.ARKbelegnummer = txtARKbelegnummer2.Text
                End If

                ' The second invoice is addressed to the second buyer. Its store and reference
                ' fields are reset, so it is not tied to the first invoice's links.
                rAR.ARKadnr = rKVK.KVKadnr2

                rAR.ARKstoreid = 0
                rAR.ARKgfnummer = 0
                rAR.ARKgfnrpos = 0

                rAR.Insert_AR(rAR)
                lARnr = rAR.ARKarechnungsnr

                ' Prints the second invoice with the same printer and copy count as the first one,
                ' then reports both together.
                If Rechnung_drucken_2(lARnr, TxtDrucker.Text, TxtCopies.Value) Then

                    If TxtCopies.Value >= 0 Then
                        MessageBox.Show("Rechnungen wurden gedruckt", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    If TxtCopies.Value < 0 Then
                        MessageBox.Show("Rechnungen wurden erstellt", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

                ' Zeroes the pro-forma amounts of the second invoice after printing, the same way
                ' as for the first.
                If FlagProforma Then
                    With rAR
                        .ARKnetto = 0
                        .ARKmwst = 0
                        .ARKbrutto = 0
                        .ARKoffen = 0
                        .ARKskonto = 0
                        .ARKeinbehalt = 0
                    End With

                    Call rAR.Update_AR(rAR)
                End If

            End If


            'Kaufvertrag update auf vollständig, nur wenn komplette Rechnung gedruckt
            If FlagProforma = False Then A_BO.KVERTRAG_UpdateStatus(TxtARKvertragsnr.Value)

            ' The contract status is updated only for non-pro-forma runs. After that, "ok" in
            ' gCmdRC tells the caller that invoices were created, and disposing the parent closes
            ' the host container.
            Me.Cursor = Cursors.Default
            syKonstanten.gCmdRC = "ok"
            Me.Parent.Dispose()
        End If

        Exit Sub

Err_AR_cmdOK_Click:
        ' Shows the error number and description; the control stays open.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in AR_cmdOK_Click")

    End Sub

    ''' <summary>
    ''' Closes without creating anything and signals "exit" to the caller through gCmdRC.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub


    'F4-Prüfung längeres Suchfenster
    Protected Overrides Function ProcessCmdKey _
                (ByRef msg As System.Windows.Forms.Message,
       ByVal keyData As System.Windows.Forms.Keys) _
               As Boolean

        ' F4 opens the search for the focused field. The key is then passed on to the base
        ' processing, so unless a shortcut takes it, it still reaches the control.
        If keyData = Keys.F4 Then
            ' Only the project number field and the user field respond to F4 with their search.
            ' Other focused controls just get the normal key processing.
            If TxtARKprojektnr.Focused Then txtARKprojektnr_EditorButtonClick("", Nothing)

            If xxxFUERbenutzer.Focused Then xxxFUERbenutzer_EditorButtonClick("", Nothing)

        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


End Class
