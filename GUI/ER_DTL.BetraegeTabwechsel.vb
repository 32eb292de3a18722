' Handles the amount, check and payment-release events of the invoice detail control, keeping the
' net, gross and tax fields consistent as the user edits them. Most handlers first test the shared
' LoadData flag, and flags such as Netto2Changed, UstChanged, Netto2vuChanged and
' ERgeprueftamChanged are raised while one handler writes fields, so that the handlers those
' writes re-raise can hold back. The checked net amount is rebuilt from the invoice net minus the
' abzugsart '1' deductions loaded from ER_EINBEHALTE. That rebuild runs when the checked-net field
' is entered, when the deductions list is left, when the first tab page is clicked and before a
' switch to the ZF or DR tab. A switch to those tabs also requires an entry date and an invoice
' type, and can turn unsettled counter-charges into deductions.
Imports Infragistics.Win.FormattedLinkLabel.Design
Imports Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors.UltraNumericEditor
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl.UltraTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports GBO
Imports GBO.ER_VERRListe
Imports GBO.ER_VERR
Imports GBO.ER_EINBEHALTEListe
Imports GBO.ER_EINBEHALTE
Imports GBO.ER_LIEFListe
Imports GBO.ER_LIEF
Imports GBO.LSPListe
Imports GBO.LSP
Imports VELLENIA
Imports VELLENIA.syKonstanten

Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Events & SelectedIndexChanged"

    ''' <summary>
    ''' Derives the tax from gross minus net while the user edits the gross, and only when LoadData
    ''' is True and no net or tax edit is in progress. Example: net 100 and gross 119 give tax 19,
    ''' while a gross of 90 (below net) gives tax 0. A gross of 0 is first replaced by the net. Each
    ''' assignment to txtERbrutto2 re-raises this handler.
    ''' </summary>
    Private Sub txtERbrutto2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtERbrutto2.ValueChanged
        Trace.WriteLine("txtERbrutto2_ValueChanged")
        If Netto2Changed = False And UstChanged = False And LoadData = True Then
            If txtERbrutto2.Value = 0 Then txtERbrutto2.Value = txtERnetto2.Value
            If txtERnetto2.Value <> 0 And txtERbrutto2.Value >= txtERnetto2.Value Then
                txtERust2.Value = txtERbrutto2.Value - txtERnetto2.Value
            Else
                txtERust2.Value = 0
            End If
            ' For invoice type "GS" a positive gross is negated, for example 119 becomes -119, and
            ' the tax test is reversed to gross below net. The nested call raised by the negation
            ' sees a non-positive gross, so it does not negate a second time.
            If txtERrechnungsart.SelectedItem IsNot Nothing AndAlso txtERrechnungsart.SelectedItem.DataValue = "GS" And txtERbrutto2.Value > 0 Then
                txtERbrutto2.Value = txtERbrutto2.Value * (-1)
                If txtERnetto2.Value <> 0 And txtERbrutto2.Value < txtERnetto2.Value Then
                    txtERust2.Value = txtERbrutto2.Value - txtERnetto2.Value
                Else
                    txtERust2.Value = 0
                End If
            End If
        End If
    End Sub

    Private Sub txtERnetto2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtERnetto2.Enter
        Nettogeprüft_berechnen(sender, e)
    End Sub

    ''' <summary>
    ''' Gross is the net plus the tax rounded to two decimals and then passed through Runden.
    ''' Example: net 100 at 19 % gives 100 + 19.00 = 119 and a tax of 19. The VU tax rate and net
    ''' are then copied to the plain net and rate fields. Netto2vuChanged stays True only while
    ''' these cascaded writes run.
    ''' </summary>
    Private Sub txtERnetto2VU_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtERnetto2VU.ValueChanged
        If LoadData = False Then Exit Sub
        Netto2vuChanged = True
        txtERbrutto2VU.Value = Runden(txtERnetto2VU.Value + syFunktionen.MathRound(txtERnetto2VU.Value * txtERustprozVU.Value / 100, 2))
        txtERust2VU.Value = txtERbrutto2VU.Value - txtERnetto2VU.Value
        txtERustproz.Value = txtERustprozVU.Value
        txtERnetto2.Value = txtERnetto2VU.Value
        txtERnetto.Value = txtERnetto2VU.Value
        Netto2vuChanged = False
    End Sub

    ''' <summary>
    ''' The query goes through the shared globals gSQLlimit and gSQLwhere, which this method
    ''' overwrites. When deductions exist, the checked net is locked and recomputed as net minus
    ''' each deduction amount, for example 1000 - 50 - 20 = 930. Otherwise any pending
    ''' xLeistungskorrektur is added to the current checked net. The correction is reset to 0 in
    ''' both branches, so it is applied once.
    ''' </summary>
    Private Sub Nettogeprüft_berechnen(ByVal sender As Object, ByVal e As EventArgs)
        Trace.WriteLine("Nettogeprüft_berechnen")
        syKonstanten.gSQLlimit = ""
        syKonstanten.gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart ='1'"
        Call mER_EINBEHALTEListe.Load_ER_EINBEHALTE_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)

        If mER_EINBEHALTEListe.Count_ER_EINBEHALTE > 0 Then
            txtERnetto2.Appearance = syKonstanten.gAppDisabled
            txtERnetto2.Enabled = False

            txtERnetto2.Value = txtERnetto.Value
            ' List items are fetched with 1-based indexes up to the count.
            For i As Long = 1 To mER_EINBEHALTEListe.Count_ER_EINBEHALTE
                Dim mER_EINBEHALTE As New GBO.ER_EINBEHALTE
                mER_EINBEHALTE = mER_EINBEHALTEListe.Get_ER_EINBEHALTE(i)
                txtERnetto2.Value = txtERnetto2.Value - mER_EINBEHALTE.EREbetrag
            Next
            Er_einbehalte_LST_EREwvnr2.xLeistungskorrektur = 0
        Else
            txtERnetto2.Value = txtERnetto2.Value + Er_einbehalte_LST_EREwvnr2.xLeistungskorrektur
            Er_einbehalte_LST_EREwvnr2.xLeistungskorrektur = 0
            ' The field is unlocked again only when gSec is 2 and txtER1net is 0; otherwise it
            ' keeps its current state.
            If gSec = 2 And txtER1net.Value = 0 Then
                txtERnetto2.Appearance = Nothing
                txtERnetto2.Enabled = True
            End If
        End If
    End Sub

    Private Sub txtERdatum_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtERdatum.ValueChanged
    End Sub

    ''' <summary>
    ''' Leaving the invoice date, entry date, check date or payment-term field recalculates the due
    ''' date, but only while LoadData is True.
    ''' </summary>
    Private Sub txtERdatum_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtERdatum.Leave
        If LoadData = True Then Call Faelligkeit_berechnen(sender, e)
    End Sub

    Private Sub txtEReindat_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtEReindat.Leave
        If LoadData = True Then Call Faelligkeit_berechnen(sender, e)
    End Sub

    ''' <summary>
    ''' Once a check date later than the sentinel date is set and no checker is recorded, the
    ''' project's checker is filled in: PJuserZF when the code lookup for the group returns "B",
    ''' otherwise PJuserZF2. ERgeprueftamChanged is raised so that txtERgeprueft_ValueChanged does
    ''' not copy that name into the release user.
    ''' </summary>
    Private Sub txtERgeprueftam_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtERgeprueftam.ValueChanged
        If LoadData = False Then Exit Sub
        ERgeprueftamChanged = True
        If txtERgeprueftam.Value > #1/1/2000# And
            txtERgeprueft.Text = "" Then
            If A_BO.LadeCodebezeichnung_3("GEWGRUPPE", CStr(txtERgewgruppe.Value), rPJ.PJland3) = "B" Then
                txtERgeprueft.Text = rPJ.PJuserZF
            Else
                txtERgeprueft.Text = rPJ.PJuserZF2
            End If
        End If
        ' When option PARKM6.x4 is "1", the release date follows the check date.
        If Programmoptionen.PARKM6.x4 = "1" Then txtERfbDatum2.Value = txtERgeprueftam.Value
        ERgeprueftamChanged = False
    End Sub

    Private Sub txtERgeprueftam_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtERgeprueftam.Leave
        If LoadData = True Then Call Faelligkeit_berechnen(sender, e)
    End Sub

    Private Sub txtERgeprueft_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtERgeprueft.ValueChanged
        ' A checker typed by the user is copied into an empty release user unless option PARKM3.x5
        ' is "N".
        If LoadData = False Or ERgeprueftamChanged = True Then Exit Sub
        If txtERfbUser2.Text = "" And Programmoptionen.PARKM3.x5 <> "N" Then
            txtERfbUser2.Text = txtERgeprueft.Text
        End If
    End Sub

    Private Sub txtERzahlziel_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtERzahlziel.Leave
        If LoadData = True Then Call Faelligkeit_berechnen(sender, e)
    End Sub

    Private Sub txtERzahlbetrag_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtERzahlbetrag.ValueChanged
        'Pflichtfeld
        If txtERzahlbetrag.Value <> 0 And
            ERPrüfenUndFreigeben = "N" Then
            If txtERfbDatum2.Value = Nothing Or
                txtERfbDatum2.Value <= #1/1/1900# Then
                txtERfbDatum2.Value = Today.Date
                txtERgeprueftam.Value = Today.Date
                If txtERfbUser2.Text = "" Then
                    txtERfbUser2.Text = syKonstanten.gWinUser
                    txtERgeprueft.Text = syKonstanten.gWinUser
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Leaving the amount recalculates the release with True, whereas the checkbox below passes
    ''' False.
    ''' </summary>
    Private Sub txtERzahlbetrag_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtERzahlbetrag.Leave
        Call Zahlungsfreigabe_berechnen(True)
    End Sub

    Private Sub chkERdgnrchk_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkERdgnrchk.CheckedChanged
        Call Zahlungsfreigabe_berechnen(False)
    End Sub

    Private Sub TabControl_SelectedTabChanging(ByVal sender As Object, ByVal e As SelectedTabChangingEventArgs) Handles TabControl.SelectedTabChanging
        ' Entering ZF or DR first rebuilds the checked net, then cancels the switch and returns to
        ' the ER tab if the entry date or the invoice type is missing.
        If e.Tab.Key = "ZF" Or e.Tab.Key = "DR" Then
            Nettogeprüft_berechnen(sender, e)
            If txtEReindat.Value = Nothing Then
                MsgBox("Für Zahlungsfreigabe ist das Eingangsdatum erforderlich", , "Zahlungsfreigabe")
                txtEReindat.Focus()
                TabControl.Tabs("ER").Active = True
                TabControl.Tabs("ER").Selected = True
                e.Cancel = True
                Exit Sub
            End If

            If txtERrechnungsart.SelectedItem Is Nothing Then
                MsgBox("Für Zahlungsfreigabe ist die Rechnungsart erforderlich", , "Zahlungsfreigabe")
                txtERrechnungsart.Focus()
                TabControl.Tabs("ER").Active = True
                TabControl.Tabs("ER").Selected = True
                e.Cancel = True
                Exit Sub
            End If

            ' With option PARKM4.x6 set to "J" and a final invoice ("SR"), unsettled
            ' counter-charges (ERWabgerechnet '0') for this invoice are offered as deductions.
            ' Cancel stops the tab switch, No leaves them unsettled, and Yes converts each of
            ' them.
            If Programmoptionen.PARKM4.x6 = "J" And txtERrechnungsart.SelectedItem.DataValue = "SR" Then
                Dim uV As New ER_VERRListe
                Call uV.Load_ER_VERR_Liste("", "WHERE ERWwvnr2 = " & txtERwvnr.Value & " AND ERWabgerechnet = '0'")
                If uV.Count_ER_VERR > 0 Then
                    rC = MsgBox("Sollen vorhandene Gegenbelastungen als Abzug übernommen werden?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Freigabe Schlussrechnung")
                    If rC = vbCancel Then
                        e.Cancel = True
                        'ZF abbrechen, um Gegenbelastungen in Tabelle "ER_EINBEHALTE" eintragen zu können
                        Exit Sub
                    ElseIf rC = vbYes Then
                        ' Deduction numbers start at the value from ERE_GetPosnr and go up by one
                        ' per charge, for example 5, 6, 7 for three charges.
                        Dim xABZnr As Long = A_BO.ERE_GetPosnr(txtERwvnr.Value, txtERposnr.Value)
                        For i As Long = 1 To uV.Count_ER_VERR
                            Dim s As New GBO.ER_VERR
                            s = uV.Get_ER_VERR(i)
                            Dim EI As New GBO.ER_EINBEHALTE
                            EI.EREprojektnr = s.ERWprojektnr
                            EI.EREwvnr = txtERwvnr.Value
                            EI.EREposnr = txtERposnr.Value
                            ' The "B|" prefix plus the charge id ties the deduction row back to
                            ' its source charge. Each row is typed "Z" with base "3" and takes the
                            ' charge's net amount.
                            EI.EREeavorlagenr = "B|" & s.ERWid.ToString 'EAV-Locator
                            EI.EREeanr = xABZnr
                            EI.EREabzugsart = "Z"
                            EI.EREberbas = "3" 'brutto
                            EI.EREbetrag = s.ERWnetto
                            EI.EREbezeichnung = s.ERWbezeichnung
                            Call EI.Insert_ER_EINBEHALTE(EI)
                            'als abgerechnet markieren
                            s.ERWabgerechnet = "1"
                            s.ERWaeda = Now
                            s.ERWaeuser = syKonstanten.gWinUser
                            Call s.Update_ER_VERR(s)
                            xABZnr += 1
                        Next
                        'Aktualisieren
                        Call Er_einbehalte_LST_EREwvnr2.Er_einbehalte_LST_EREwvnr_show(txtERwvnr.Value, txtERposnr.Value, gSec)
                    ElseIf rC = vbNo Then
                        'KZ abgerechnet bleibt auf 0
                    End If

                End If
            End If

        End If
    End Sub

    Private Sub TabControl_SelectedTabChanged(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs) Handles TabControl.SelectedTabChanged
        ' This handler tests tab captions (Text), while SelectedTabChanging tests keys. On the
        ' new-record tab the ER and ZF tabs and both document buttons are hidden.
        If TabControl.ActiveTab.Text = "Neuanlage" Then
            TabControl.Tabs("ER").Visible = False
            TabControl.Tabs("ZF").Visible = False
            cmdERdoc.Visible = False
            cmdZFdoc.Visible = False
        End If

        ' Each tab change mirrors the payment amount and payment date into the xxx fields, and
        ' clears the date copy when no date is set.
        xxxERzahlbetrag.Value = txtERzahlbetrag.Value

        If txtERdatbezahlt.Value <> Nothing Then
            xxxERdatbezahlt.Value = txtERdatbezahlt.Value
        Else
            xxxERdatbezahlt.Value = Nothing
        End If

        ' On the payment-release tab the release is recalculated and the grid is rebound to dT
        ' with no active row.
        If TabControl.ActiveTab.Text = "Zahlungsfreigabe" Then
            Call Zahlungsfreigabe_berechnen(False)
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing
        End If
    End Sub

    Private Sub TabPage1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TabPage1.Click
        Call Nettogeprüft_berechnen(sender, e)
    End Sub

    Private Sub Er_einbehalte_LST_EREwvnr2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Er_einbehalte_LST_EREwvnr2.Leave
        Call Nettogeprüft_berechnen(sender, e)
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' The grid layout is kept per user in gUserApplPath as "<control name>.layout" and loaded
        ' only if that file exists.
        Dim xLayoutFile As String = syKonstanten.gUserApplPath & "\" & Name & ".layout"
        If syFunktionen.FileExists(xLayoutFile) = True Then
            UltraGrid1.DisplayLayout.LoadFromXml(xLayoutFile)
        End If
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' The Basis cell is always shown small and gray. The Format cell then decides row styling,
        ' and codes not listed here keep the default look.
        e.Row.Cells("Basis").Appearance.FontData.SizeInPoints = 6
        e.Row.Cells("Basis").Appearance.ForeColor = Color.Gray
        e.Row.Appearance.TextVAlign = VAlign.Middle

        Select Case e.Row.Cells("Format").Value
            Case "1"
                e.Row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                e.Row.Appearance.TextHAlign = HAlign.Center
            Case "B"
                e.Row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Case "SH", "SD"
                e.Row.Appearance.BackColor = Color.LightGray
            Case "UL", "U2"
                e.Row.Appearance.BackColor = Color.LightYellow
            Case "KU" 'Kürzung
                e.Row.Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            Case "WB" 'Wartungsbausteine Guthaben
                e.Row.Appearance.BackColor = Color.Wheat
                e.Row.Appearance.ForeColor = Color.Black
            Case "OR" 'Rahmenvertrag
                e.Row.Appearance.BackColor = Color.Wheat
                e.Row.Appearance.ForeColor = Color.Black
            Case "RD"
                e.Row.Appearance.ForeColor = Color.Red
        End Select
    End Sub

    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        ' Double-clicking a non-null Brutto cell takes that amount as the payment amount, which
        ' also re-raises the amount handler above.
        If e.Cell.Column.Key = "Brutto" Then
            If syFunktionen.CheckDBNull(e.Cell.Value, enumObjectType.CurType) Then
                txtERzahlbetrag.Value = e.Cell.Value
                If txtERdatbezahlt.Value = Nothing Or
                    txtERdatbezahlt.Value <= #1/1/1900# Then
                    ' Without a payment date, the discount date is used. If that date has passed,
                    ' today replaces it; the message appears only when a discount percentage above
                    ' 0 is set. Example: a discount date of yesterday with 2 % gives the message
                    ' and today's date.
                    txtERdatbezahlt.Value = Skontodatum
                    If txtERskonto1.Value > 0 And Skontodatum < Now.Date Then
                        MsgBox("Skontofrist ist abgelaufen, " & vbNewLine & "Zahlungsdatum wird durch Tagesdatum ersetzt.", MsgBoxStyle.Information, "Zahlungsfreigabe")
                        txtERdatbezahlt.Value = Now
                    ElseIf Skontodatum < Now.Date Then
                        txtERdatbezahlt.Value = Now
                    End If
                End If
                Call Zahlungsfreigabe_berechnen(True)
            End If
        End If
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        ' Each column move saves the whole grid layout, all property categories, to the same
        ' per-user file that InitializeLayout reads.
        Dim xLayoutFile As String = syKonstanten.gUserApplPath & "\" & Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(xLayoutFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
    End Sub

    Private Sub xxxERadnr_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles xxxERadnr.KeyDown
        ' When PARSY9.z1 is 0, every key whose KeyValue is neither 48 nor 96 is swallowed.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And Programmoptionen.PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub xxxERadnr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles xxxERadnr.Leave
        ' An address of 0 clears the supplier text and stops. A positive address fetches that text
        ' only when PARSY9.z1 is above 0.
        If xxxERadnr.Value = 0 Then xxxSUBE1.Text = ""
        If xxxERadnr.Value = 0 Then Exit Sub
        If xxxERadnr.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then
            xxxSUBE1.Text = ADRESSE.GetF_ADsube(xxxERadnr.Value, False)
        End If

        Dim xLIEFListe As New GBO.ER_LIEFListe
        ' Supplier defaults are the rows with ERLprojektnr -1 for this address. The first row
        ' fills the template number, code, tax rate, check period, discount days, discount percent
        ' and net payment days.
        Call xLIEFListe.Load_ER_LIEF_Liste("", "WHERE ERLprojektnr = -1 and ERLadnr = " & xxxERadnr.Value)
        If xLIEFListe.Count_ER_LIEF > 0 Then
            Dim xLIEF As New GBO.ER_LIEF
            xLIEF = xLIEFListe.Get_ER_LIEF(1)
            xxxEReavorlagennr.Text = xLIEF.ERLeavorlagenr
            xxxERwcode.Value = xLIEF.ERLwcd
            xxxERustproz.Value = xLIEF.ERLustproz
            xxxERprfrist.Value = xLIEF.ERLprfrist
            txtERskontotage1.Value = xLIEF.ERLskontotage
            txtERskonto1.Value = xLIEF.ERLskontoproz
            xxxERzahlziel.Value = xLIEF.ERLnettotage
        End If

    End Sub

    Private Sub txtERadnr_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtERadnr.ValueChanged
        ' When the invoice has no number yet and either gfnummer field is nonzero, the address
        ' field is locked, its right-side buttons are removed and it is shrunk to 52 by 20.
        If txtERwvnr.Value = 0 Then 'zur Sicherheit; in Neuanlage ist ERadnr nie deaktiviert
            If txtERgfnummer.Value <> 0 Or
                txtERgfnummer2.Value <> 0 Then
                txtERadnr.Enabled = False
                txtERadnr.Appearance = syKonstanten.gAppDisabled
                txtERadnr.ButtonsRight.Clear()
                txtERadnr.Size = New Size(52, 20)
            End If
        End If
    End Sub

#End Region

#Region "Subs & Functions (private)"

#End Region

End Class
