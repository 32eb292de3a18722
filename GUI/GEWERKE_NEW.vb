''' <summary>
''' Creates, deletes or recalculates the trade plan (GEWERKE rows) of one project and optional
''' Baulos from a chosen template, then computes their amounts. GEWERKE_NEW_show must run first: it
''' loads the project into rPJ, applies the user's security level, fills the Baulos and template
''' lists and presets the quantity fields. cmdOK_Click validates the template choice and asks for
''' confirmation, blocking when invoices exist. It deletes the existing plan and its Werkverträge,
''' inserts one row per template position, then calls Gewerke_neu_berechnen, which reads uBaulos and
''' the form's input fields. The result reaches the caller through gCmdRC ("ok" or "exit") and by
''' disposing the parent container.
''' </summary>
Public Class GEWERKE_NEW
    ''' <summary>
    ''' Security level returned for the "GEWERKE" area: "0" makes the show routine return before any
    ''' field is filled, and "1" disables the inputs and hides OK.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Set in cmdOK_Click from the Baulos combo, or Nothing when none is chosen;
    ''' Gewerke_neu_berechnen reads it to narrow its WHERE clause, so it must be set before that
    ''' call.
    ''' </summary>
    Dim uBaulos As String

    Dim IstGeladen As Boolean
    Dim ExcelApp As Object
    Dim ExcelBook As Object
    Dim ExcelSheet As Object
    ''' <summary>
    ''' Replaced by the record read in GEWERKE_NEW_show; its land code filters the templates and its
    ''' quantity fields preset the EH, AP, NFL and KUB inputs.
    ''' </summary>
    Dim rPJ As New GBO.PROJEKT

    ''' <summary>
    ''' Prepares the form for the given project number; any runtime error jumps to the handler,
    ''' shows number and description, and leaves the form partly filled.
    ''' </summary>
    Public Sub GEWERKE_NEW_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal lGEWprojektnr As Long)

        On Error GoTo Error_GEWERKE_NEW
        rPJ = rPJ.Read_PROJEKT(lGEWprojektnr)

        GEWERKE_NEW_colors()

        ' The level is looked up for the current Windows user; values other than "0" and "1" fall
        ' through with full access.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "GEWERKE")
        Select Case gSec
            ' Returning here leaves the header, lists and defaults unset, so the form shows empty.
            Case "0" 'no access
                Exit Sub
            Case "1" 'read only access
                TxtGEWprojektnr.Enabled = False
                TxtGEWprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtGEWbaulos.Enabled = False
                txtGEWbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGEWgwvorlage.Enabled = False
                TxtGEWgwvorlage.Appearance = VELLENIA.syKonstanten.gAppDisabled
                cmdOK.Visible = False
        End Select

        Me.Tag = "NEU"

        lblHeader.Text = "Gewerkplan erstellen / aktualisieren "

        TxtGEWprojektnr.Enabled = False
        TxtGEWprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtGEWprojektnr.Text = lGEWprojektnr

        ' When no Baulos list comes back, the check below hides the combo and its label, and
        ' uBaulos later stays Nothing.
        txtGEWbaulos.DataSource = GBO.A_BO.LadeBaulose_alle(lGEWprojektnr, False)
        txtGEWbaulos.Text = Nothing

        ' Only templates of type "KALK" for the project's land code are offered; the text is
        ' cleared so nothing is preselected and OK fails validation until the user picks one.
        TxtGEWgwvorlage.DataSource = GBO.A_BO.LadeGewerkvorlagen("KALK", rPJ.PJland3)
        TxtGEWgwvorlage.Text = Nothing

        TxtGEWaeda.Text = Nothing
        TxtGEWaeuser.Text = VELLENIA.syKonstanten.gWinUser
        TxtGEWerda.Text = Nothing
        TxtGEWeruser.Text = VELLENIA.syKonstanten.gWinUser

        If txtGEWbaulos.DataSource Is Nothing Then
            LblGEWbaulos.Visible = False
            txtGEWbaulos.Visible = False
        End If

        txtPJNAME.Text = rPJ.PJname

        xEH.Value = rPJ.PJeinheiten
        ' Parking places are the sum of three project counts, e.g. 10 garage + 5 storage + 3
        ' outdoor gives AP = 18.
        xAP.Value = rPJ.PJtiefgarage + rPJ.PJabstellplaetze + rPJ.PJparkplaetze

        ' Usable area defaults to residential plus commercial m², e.g. 800 + 200 = 1000; when
        ' customer option 21 is "J" the project's gross floor area replaces it.
        xNFL.Value = rPJ.PJeinheitenM2 + rPJ.PJgewerbeM2
        If VELLENIA.syKonstanten.gCustOpt21 = "J" Then
            xNFL.Value = rPJ.PJbrugeschfl
        End If

        xKUB.Value = rPJ.PJkubatur

        ' Option "J" hides both the markup and target-margin inputs, "P" hides only the target
        ' margin, and any other value shows both. Gewerke_neu_berechnen still reads these controls
        ' whether or not they are visible.
        Select Case GBO.Programmoptionen.PARKM7.x3 'Aufschlagberechnung
            Case "J" 'ja
                lblAufschlag.Visible = False
                txtAufschlag.Visible = False
                lblSollDB.Visible = False
                txtSollDB.Visible = False
            Case "P" 'abhängig von AP
                lblSollDB.Visible = False
                txtSollDB.Visible = False
        End Select

        Exit Sub
Error_GEWERKE_NEW:
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in GEWERKE_NEW_show")
    End Sub

    ''' <summary>
    ''' Applies the shared appearance constants to the header, tab control and bottom group.
    ''' </summary>
    Private Sub GEWERKE_NEW_colors()

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

    ''' <summary>
    ''' Validates the template choice, confirms with the user, rebuilds the plan for the project and
    ''' Baulos, recalculates it, and closes the parent on success.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim ufehler As String 'Fehlermeldung
        Dim rGEW As New GBO.GEWERKE

        On Error GoTo Error_GEWERKE_NEW_cmdOK_Click

        ' An empty selection and the "-" entry both count as invalid; only the first error moves
        ' focus, and messages are collected into one box.
        If TxtGEWgwvorlage.SelectedItem Is Nothing Then
            If Len(ufehler) = 0 Then TxtGEWgwvorlage.Focus()
            ufehler = ufehler & "- Auswahl ungültig" & vbCrLf
        Else
            If TxtGEWgwvorlage.SelectedItem.DataValue = "-" Then
                If Len(ufehler) = 0 Then TxtGEWgwvorlage.Focus()
                ufehler = ufehler & "- Auswahl ungültig" & vbCrLf
            End If
        End If

        If Len(ufehler) > 0 Then
            ufehler = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & ufehler
            MsgBox(ufehler, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else
            Dim RowID As Long
            Dim rGEWPOSList As New GBO.GEWERK_VORLAGE_POSListe '--> Klasse

            ' The Baulos key is stored in the shared field so the checks, delete and recalculation
            ' all use the same value.
            If Not txtGEWbaulos.SelectedItem Is Nothing Then
                uBaulos = CStr(txtGEWbaulos.SelectedItem.DataValue)
            Else
                uBaulos = Nothing
            End If

            'Prüfen ob Gewerkplan vorhanden / wenn nicht Meldung 
            If TxtGEWgwvorlage.SelectedItem.DataValue = "*" Or TxtGEWgwvorlage.SelectedItem.DataValue = "#" Then
                ' The "*" and "#" choices work only on an existing plan: without one the user is
                ' told and nothing changes; with one, no rows are deleted or inserted and the code
                ' continues at the recalculation step.
                If Not GBO.A_BO.GEWERKE_Check(CLng(TxtGEWprojektnr.Value), uBaulos) Then
                    VELLENIA.syKonstanten.rcMsg = MsgBox("Es ist noch kein Gewerkplan vorhanden", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                    Exit Sub
                End If
            Else

                'Ablauf wenn Gewerkplan bereits vorhanden (prüfung ok)
                If GBO.A_BO.GEWERKE_Check(CLng(TxtGEWprojektnr.Value), uBaulos) Then
                    'Nur löschen & neu anlegen wenn noch keine Rechnungen vorhanden
                    If GBO.A_BO.ER_Check(CLng(TxtGEWprojektnr.Value), uBaulos) Then
                        ' Existing invoices block every delete or rebuild for this project and
                        ' Baulos.
                        MessageBox.Show("Es sind bereits Rechnungen vorhanden" & vbNewLine & vbNewLine _
                                        & "Gewerkplan kann nicht gelöscht werden", "Löschen", MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    ' Every choice other than "§" asks to delete and rebuild; "§" asks only to
                    ' delete. The answer lands in the shared rcMsg and is tested once below.
                    If TxtGEWgwvorlage.SelectedItem.DataValue <> "§" Then
                        VELLENIA.syKonstanten.rcMsg = MessageBox.Show("Es ist bereits ein Gewerkplan vorhanden" & vbNewLine & vbNewLine _
                                                                  & "Gewerkplan löschen und neu erstellen ?", "Löschen bestätigen", _
                                MessageBoxButtons.OKCancel, _
                                MessageBoxIcon.Information)
                    End If

                    If TxtGEWgwvorlage.SelectedItem.DataValue = "§" Then
                        VELLENIA.syKonstanten.rcMsg = MessageBox.Show("Gewerkplan wirklich löschen ?", "Löschen bestätigen", _
                                MessageBoxButtons.OKCancel, _
                                MessageBoxIcon.Information)
                    End If

                    ' Cancel leaves the existing plan untouched; when no plan exists, none of
                    ' these prompts run and the rebuild starts directly.
                    If VELLENIA.syKonstanten.rcMsg = MsgBoxResult.Cancel Then
                        Exit Sub
                    Else

                        'Prüfen ob Werkverträge zum Obj. bereits vorhanden
                        If GBO.A_BO.WVERTRAG_Check(CLng(TxtGEWprojektnr.Value), uBaulos) Then
                            ' A second confirmation is needed because the delete below also
                            ' removes every Werkvertrag of the project and Baulos.
                            VELLENIA.syKonstanten.rcMsg = MessageBox.Show("Es sind bereits Werkverträge vorhanden" & vbNewLine & vbNewLine _
                                                                      & "Gewerkplan & Werkverträge löschen ?", "Löschen bestätigen", _
                                    MessageBoxButtons.OKCancel, _
                                    MessageBoxIcon.Information)

                            If VELLENIA.syKonstanten.rcMsg = MsgBoxResult.Cancel Then
                                Exit Sub
                            End If
                        End If

                    End If

                End If

                ' Reached after confirmation or when no plan existed. Next, all GEWERKE rows and
                ' Werkverträge of the project and Baulos are deleted, and the "§" choice then
                ' jumps straight to Ende.
                Me.Cursor = Cursors.WaitCursor

                'Sonst neu anlegen
                GBO.A_BO.Delete_ALL("GEWERKE", "GEWprojektnr = " & TxtGEWprojektnr.Value & " AND GEWbaulos = '" & Replace(uBaulos, "'", "''") & "'")

                'Werkverträge löschen
                GBO.A_BO.Werkvertrag_löschen_alle(CLng(TxtGEWprojektnr.Value), uBaulos)

                'Abbrechen wenn kein gewerkplan erstellt werden soll
                If TxtGEWgwvorlage.SelectedItem.DataValue = "§" Then GoTo Ende

                ' The template positions are loaded through the shared SQL globals; single quotes
                ' in the template key are doubled so the literal stays intact.
                VELLENIA.syKonstanten.gSQLlimit = ""
                VELLENIA.syKonstanten.gSQLwhere = "WHERE GWPgwvorlage = '" & Replace(CStr(TxtGEWgwvorlage.SelectedItem.DataValue), "'", "''") & "'"
                rGEWPOSList.Load_GEWERK_VORLAGE_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

                ' A single rGEW object is refilled each pass and inserted. GEWnummer joins the
                ' trimmed group and trade number, e.g. " 3 " and "12 " give "3.12".
                For RowID = 1 To rGEWPOSList.Count_GEWERK_VORLAGE_POS
                    Dim mGEW As New GBO.GEWERK_VORLAGE_POS
                    mGEW = rGEWPOSList.Get_GEWERK_VORLAGE_POS(RowID)
                    rGEW.GEWprojektnr = CLng(TxtGEWprojektnr.Value)
                    rGEW.GEWbaulos = uBaulos
                    rGEW.GEWgewgruppe = mGEW.GWPgewgruppe
                    rGEW.GEWgewgruppeU = mGEW.GWPgewgruppeU
                    rGEW.GEWart = mGEW.GWPart
                    rGEW.GEWgewerknr = mGEW.GWPgewerknr
                    rGEW.GEWnummer = Trim(rGEW.GEWgewgruppe) & "." & Trim(rGEW.GEWgewerknr)
                    rGEW.GEWgwvorlage = mGEW.GWPgwvorlage
                    rGEW.GEWbezeichnung = mGEW.GWPbezeichnung
                    rGEW.GEWwert = mGEW.GWPwert
                    rGEW.GEWberechnung = mGEW.GWPberechnung
                    rGEW.GEWustproz = mGEW.GWPustproz
                    rGEW.GEWkostenart = mGEW.GWPkostenart
                    rGEW.GEWkonto = mGEW.GWPkonto
                    rGEW.GEWkostSt = mGEW.GWPkostSt
                    rGEW.GEWkostTr = mGEW.GWPkostTr

                    ' All net, VAT and gross columns of a new row start at zero;
                    ' Gewerke_neu_berechnen fills the calculation columns afterwards.
                    rGEW.GEWka_netto = 0
                    rGEW.GEWps_netto = 0
                    rGEW.GEWks_netto = 0
                    rGEW.GEWvs_netto = 0
                    rGEW.GEWvp_netto = 0
                    rGEW.GEWre_netto = 0
                    rGEW.GEWza_netto = 0
                    rGEW.GEWfb_netto = 0

                    rGEW.GEWka_ust = 0
                    rGEW.GEWks_ust = 0
                    rGEW.GEWps_ust = 0
                    rGEW.GEWvs_ust = 0
                    rGEW.GEWvp_ust = 0
                    rGEW.GEWre_ust = 0
                    rGEW.GEWza_ust = 0
                    rGEW.GEWfb_ust = 0

                    rGEW.GEWka_brutto = 0
                    rGEW.GEWks_brutto = 0
                    rGEW.GEWps_brutto = 0
                    rGEW.GEWvs_brutto = 0
                    rGEW.GEWvp_brutto = 0
                    rGEW.GEWre_brutto = 0
                    rGEW.GEWza_brutto = 0
                    rGEW.GEWfb_brutto = 0

                    rGEW.GEWbemerkung = Nothing
                    rGEW.GEWstoreid = 0
                    rGEW.GEWloek = Nothing

                    ' A failed insert leaves the sub before Ende, so gCmdRC is not set, the parent
                    ' is not disposed, and rows inserted so far stay.
                    If Not rGEW.Insert_GEWERKE(rGEW, True) Then
                        Exit Sub
                    End If

                Next
            End If

            ' "#" skips recalculation and keeps the template values; the "§" path jumps past this
            ' line entirely.
            If TxtGEWgwvorlage.SelectedItem.DataValue <> "#" Then
                Gewerke_neu_berechnen()
            End If

Ende:
            ' gCmdRC tells the caller the action finished; disposing the parent closes the hosting
            ' container along with this form.
            VELLENIA.syKonstanten.gCmdRC = "ok"
            Me.Cursor = Cursors.Default
            Me.Parent.Dispose()
        End If

        Exit Sub
' Any runtime error in the sequence above lands here, so deletes or inserts done before the error
' are not undone.
Error_GEWERKE_NEW_cmdOK_Click:
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in GEWERKE_NEW_cmdOK_Click")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Signals cancellation to the caller through gCmdRC and closes the hosting container without
    ''' changing data.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' The "#" template hides the input group because recalculation is skipped for it; other
    ''' choices show the group again.
    ''' </summary>
    Private Sub TxtGEWgwvorlage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGEWgwvorlage.ValueChanged
        If TxtGEWgwvorlage.SelectedItem Is Nothing Then Exit Sub

        'wenn Rastervorlage dann Feld NICHT sichbar
        If TxtGEWgwvorlage.SelectedItem.DataValue = "#" Then
            grpVariable.Visible = False
        Else
            grpVariable.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Each GotFocus handler below selects the whole content, so typing replaces the value instead
    ''' of appending to it.
    ''' </summary>
    Private Sub txtGEWprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGEWprojektnr.GotFocus
        TxtGEWprojektnr.SelectAll()
    End Sub

    Private Sub txtGK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGK.GotFocus
        txtGK.SelectAll()
    End Sub

    Private Sub txtBK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBK.GotFocus
        txtBK.SelectAll()
    End Sub

    Private Sub txtAufschlag_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAufschlag.GotFocus
        txtAufschlag.SelectAll()
    End Sub

    Private Sub txtVK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVK.GotFocus
        txtVK.SelectAll()
    End Sub

    Private Sub txtVK2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVK2.GotFocus
        txtVK2.SelectAll()
    End Sub

    Private Sub txtSollDB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSollDB.GotFocus
        txtSollDB.SelectAll()
    End Sub

    Private Sub xEH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles xEH.GotFocus
        xEH.SelectAll()
    End Sub

    Private Sub xAP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles xAP.GotFocus
        xAP.SelectAll()
    End Sub

    Private Sub xNFL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles xNFL.GotFocus
        xNFL.SelectAll()
    End Sub

    Private Sub xKUB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles xKUB.GotFocus
        xKUB.SelectAll()
    End Sub

    ''' <summary>
    ''' Loads the project's GEWERKE rows with GEWart '2' (and Baulos if set), computes the
    ''' calculation amounts (ka) per GEWberechnung type, derives the ps and ks columns from markup
    ''' and target margin, and saves each row.
    ''' </summary>
    Private Sub Gewerke_neu_berechnen()
        Dim uValue As Boolean
        Dim i As Long
        Dim answer As Long

        'Sicherheitsabfrage eingefügt
        If TxtGEWgwvorlage.SelectedItem.DataValue = "*" Then
            ' For "*" the user chooses whether the column named by PARKM9.x1 is copied into the
            ' column named by PARKM9.x3: Cancel aborts, and Yes sets uValue, which later forces ks
            ' to the ka values.
            answer = MsgBox("Spalte " & GBO.Programmoptionen.PARKM9.x1 & " in Spalte " & GBO.Programmoptionen.PARKM9.x3 & " übernehmen?", MsgBoxStyle.YesNoCancel, "Gewerke neu berechnen")

            If answer = vbCancel Then Exit Sub

            If answer = vbYes Then uValue = True
        End If

        Dim rGEWList As New GBO.GEWERKEListe '--> Klasse

        Me.Cursor = Cursors.WaitCursor

        VELLENIA.syKonstanten.gSQLlimit = ""
        ' The Baulos condition is added only when a Baulos was chosen, so without one every GEWart
        ' '2' row of the project is recalculated.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE GEWprojektnr = " & TxtGEWprojektnr.Value & " AND GEWart='2'"
        If Not uBaulos Is Nothing Then
            VELLENIA.syKonstanten.gSQLwhere = VELLENIA.syKonstanten.gSQLwhere & " AND GEWbaulos = '" & Replace(uBaulos, "'", "''") & "'"
        End If
        rGEWList.Load_GEWERKE_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

        For i = 1 To rGEWList.Count_GEWERKE
            Dim mGEW As New GBO.GEWERKE
            mGEW = rGEWList.Get_GEWERKE(i)

            Select Case mGEW.GEWberechnung

                ' Percent of land cost, taken as gross: GK 500000 with wert 2 gives brutto 10000;
                ' at 19 % VAT netto is 10000/119*100 = 8403.36 and VAT is the remainder.
                Case "GK%"  '%-Proz. --> Grundstückskosten
                    If txtGK.Value > 0 Then
                        mGEW.GEWka_brutto = Runden((txtGK.Value * mGEW.GEWwert) / 100)
                        mGEW.GEWka_netto = Runden(mGEW.GEWka_brutto / (100 + mGEW.GEWustproz) * 100)
                        mGEW.GEWka_ust = mGEW.GEWka_brutto - mGEW.GEWka_netto
                    End If

                ' Percent of building cost, taken as net: BK 1000000 with wert 10 gives netto
                ' 100000, 20 % VAT gives 20000 and brutto 120000.
                Case "BK%"  '%-Prop. --> Baukosten
                    If txtBK.Value > 0 Then
                        mGEW.GEWka_netto = Runden((txtBK.Value * mGEW.GEWwert) / 100)
                        mGEW.GEWka_ust = Runden(mGEW.GEWka_netto * mGEW.GEWustproz / 100)
                        mGEW.GEWka_brutto = mGEW.GEWka_netto + mGEW.GEWka_ust
                    End If

                ' The sale price is multiplied by usable area: VK 4000 × NFL 1000 × wert 3 / 100
                ' gives brutto 120000.
                Case "VK%"  '%-Prop.  --> Nettoverkaufserlös
                    If txtVK.Value > 0 Then
                        mGEW.GEWka_brutto = Runden((txtVK.Value * xNFL.Value * mGEW.GEWwert) / 100)
                        mGEW.GEWka_netto = Runden(mGEW.GEWka_brutto / (100 + mGEW.GEWustproz) * 100)
                        mGEW.GEWka_ust = mGEW.GEWka_brutto - mGEW.GEWka_netto
                    End If

                ' Same gross-first split as GK%, applied to the entered gross sales revenue.
                Case "VK2" 'Bruttoverkaufserlös
                    If txtVK2.Value > 0 Then
                        mGEW.GEWka_brutto = Runden((txtVK2.Value * mGEW.GEWwert) / 100)
                        mGEW.GEWka_netto = Runden(mGEW.GEWka_brutto / (100 + mGEW.GEWustproz) * 100)
                        mGEW.GEWka_ust = mGEW.GEWka_brutto - mGEW.GEWka_netto
                    End If


                    'ACHTUNG
                    'Die Berechnungswerte im positionsstamm sind für Architekten die einzige Variante um Anzahl 
                    'der Abstellplätze, Anzahl der Einheiten, Umbauter Raum, Nettonutzfläche zwischen zu parken 
                    'um so später den Aufschlag in der Ausgangskalkulation festzulegen
                    'NICHT LÖSCHEN

                Case "PAP" 'per Einzelpreis * AP
                    ' Unit price times parking places: wert 15000 × AP 18 gives brutto 270000. A
                    ' zero or negative quantity leaves the row's stored ka amounts unchanged.
                    If xAP.Value > 0 Then
                        mGEW.GEWka_brutto = Runden(mGEW.GEWwert * xAP.Value)
                        mGEW.GEWka_netto = Runden(mGEW.GEWka_brutto / (100 + mGEW.GEWustproz) * 100)
                        mGEW.GEWka_ust = mGEW.GEWka_brutto - mGEW.GEWka_netto
                    End If

                ' The only type applied regardless of the inputs: wert is taken as gross
                ' unchanged, and netto is derived without rounding.
                Case "PBV" 'per Betrag unverändert
                    mGEW.GEWka_brutto = mGEW.GEWwert
                    mGEW.GEWka_netto = mGEW.GEWka_brutto / (100 + mGEW.GEWustproz) * 100
                    mGEW.GEWka_ust = mGEW.GEWka_brutto - mGEW.GEWka_netto

                ' Same pattern with the number of units; PM2 and PM3 below use usable area and
                ' cubature. Rows whose type matches no case keep their ka amounts.
                Case "PEH" 'per Einzelpreis * EH
                    If xEH.Value > 0 Then
                        mGEW.GEWka_brutto = Runden(mGEW.GEWwert * xEH.Value)
                        mGEW.GEWka_netto = Runden(mGEW.GEWka_brutto / (100 + mGEW.GEWustproz) * 100)
                        mGEW.GEWka_ust = mGEW.GEWka_brutto - mGEW.GEWka_netto
                    End If

                Case "PM2" 'per Einzelpreis * NFL
                    If xNFL.Value > 0 Then
                        mGEW.GEWka_brutto = Runden(mGEW.GEWwert * xNFL.Value)
                        mGEW.GEWka_netto = Runden(mGEW.GEWka_brutto / (100 + mGEW.GEWustproz) * 100)
                        mGEW.GEWka_ust = mGEW.GEWka_brutto - mGEW.GEWka_netto
                    End If

                Case "PM3" 'per Einzelpreis * KUB
                    If xKUB.Value > 0 Then
                        mGEW.GEWka_brutto = Runden(mGEW.GEWwert * xKUB.Value)
                        mGEW.GEWka_netto = Runden(mGEW.GEWka_brutto / (100 + mGEW.GEWustproz) * 100)
                        mGEW.GEWka_ust = mGEW.GEWka_brutto - mGEW.GEWka_netto
                    End If

            End Select

            'Budgetkorrekturen...
            If txtAufschlag.Value <> 0 And mGEW.GEWka_netto <> 0 Then
                ' Markup applies only where both markup and ka_netto are nonzero: ka 100000 with
                ' 15 % gives ps 115000, 19 % VAT gives 21850 and brutto 136850.
                mGEW.GEWaufschlag = CDec(txtAufschlag.Value)
                mGEW.GEWps_netto = Runden(mGEW.GEWka_netto + (mGEW.GEWka_netto * txtAufschlag.Value) / 100)
                mGEW.GEWps_ust = Runden(mGEW.GEWps_netto * mGEW.GEWustproz / 100)
                mGEW.GEWps_brutto = mGEW.GEWps_netto + mGEW.GEWps_ust
            End If

            ' An empty ks first takes the ps values; if ps is also zero, the next block falls back
            ' to the ka values.
            If mGEW.GEWks_netto = 0 Then
                mGEW.GEWks_netto = mGEW.GEWps_netto
                mGEW.GEWks_ust = Runden(mGEW.GEWks_netto * mGEW.GEWustproz / 100)
                mGEW.GEWks_brutto = mGEW.GEWks_netto + mGEW.GEWks_ust
            End If

            If mGEW.GEWks_netto = 0 Then
                mGEW.GEWks_netto = mGEW.GEWka_netto
                mGEW.GEWks_ust = Runden(mGEW.GEWka_netto * mGEW.GEWustproz / 100)
                mGEW.GEWks_brutto = mGEW.GEWka_netto + mGEW.GEWka_ust
            End If

            'Wenn Soll-DB vorgegeben, Änderungen im KS übernehmen
            If txtSollDB.Value <> 0 Then
                ' A target margin overrides ks from ps: ps 115000 with 10 % gives ks 103500,
                ' replacing any value set above.
                mGEW.GEWsolldb = CDec(txtSollDB.Value)
                mGEW.GEWks_netto = Runden(mGEW.GEWps_netto - (mGEW.GEWps_netto * mGEW.GEWsolldb / 100))
                mGEW.GEWks_ust = Runden(mGEW.GEWks_netto * mGEW.GEWustproz / 100)
                mGEW.GEWks_brutto = mGEW.GEWks_netto + mGEW.GEWks_ust
            End If

            ' For templates other than "*", ks is copied from ka only if it is still zero; for "*"
            ' with Yes, ks is always replaced by ka, even after a target margin.
            If TxtGEWgwvorlage.SelectedItem.DataValue <> "*" Or uValue = True Then
                If mGEW.GEWks_netto = 0 Or uValue = True Then
                    mGEW.GEWks_netto = mGEW.GEWka_netto
                    mGEW.GEWks_ust = mGEW.GEWka_ust
                    mGEW.GEWks_brutto = mGEW.GEWka_brutto

                End If
            End If

            ' A failed update stops the loop, so later rows keep their old amounts. For "*" each
            ' saved row is also passed to the shared recalculation for its group and trade number.
            If Not mGEW.Update_GEWERKE(mGEW) Then Exit Sub
            If TxtGEWgwvorlage.SelectedItem.DataValue = "*" Then
                'gewerk_neu_berechnen & POSindex neu aufbauen für gewgruppe und gewerknr
                GBO.A_BO.Gewerk_neu_berechnen(mGEW.GEWprojektnr, mGEW.GEWbaulos, mGEW.GEWgewgruppe, mGEW.GEWgewerknr)
            End If
        Next

    End Sub


    ''' <summary>
    ''' Only declares locals and contains no statements, so it returns the Boolean default False.
    ''' </summary>
    Private Function Kalkulation_einlesen() As Boolean
        Dim Datei As String
        Dim rzl As Long
        Dim ConZH As GBO.GEWERKE
        Dim uCount As Long

        Dim boDoCheck1 As Boolean
        Dim boDoCheck2 As Boolean

        Dim boCheck1Ok As Boolean
        Dim boCheck2Ok As Boolean
    End Function

    'Application Quit will only quit if Visible = False
    'so make Visible = True if Quit is not explicitly called by the user
    Private Sub Excel_Cleanup()
        ' Any exception here is ignored, so a failed Quit or visibility change still ends the sub
        ' quietly.
        Try
            If Not IstGeladen Then
                ExcelApp.Quit()
            Else
                ' If the user quit Excel, make it visible again
                ExcelApp.Visible = True
            End If
            ExcelApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Non-CHF projects return the value unchanged; CHF is rounded to 0.05 by scaling by 20, e.g.
    ''' 12.37 → 247.4 → 247 → 12.35.
    ''' </summary>
    Private Function Runden(ByVal nWert As Double) As Double

        If VELLENIA.syKonstanten.gPJwcd <> "CHF" Then
            Runden = nWert
        Else
            Runden = VELLENIA.syFunktionen.MathRound(nWert * 20, 0) / 20  '5Rappen Runden
        End If

    End Function

End Class
