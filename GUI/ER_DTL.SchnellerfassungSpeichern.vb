' Handles the buttons of a user control: a quick-entry form whose SE-suffixed fields are
' validated, copied into the detail controls and saved as a new GBO.ER record; an exit handler
' that, for a record tagged "NEU" and not quick-saved, removes rows created for it; and handlers
' that open detail dialogs for a Gewerk, a WVERTRAG or an address. Results go back to the caller
' through the global gCmdRC ("ok" or "exit") and the ret* fields, and the control closes itself by
' disposing its parent. The Schnellerfassung flag is set only after a successful insert and
' decides whether exit reports ok or runs the cleanup. Dialogs are placed at the mouse cursor,
' adjusted by CalcWindowPos.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.A_BO
Imports WCF
Imports VELLENIA
Imports SP
Imports GBO

Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Validates the quick-entry fields, mirrors them into the detail controls, runs the existing
    ''' calculations, then builds mRec field by field and inserts it. Each failed check appends one
    ''' line to a single message, and focus goes only to the first failing control because Len(Text)
    ''' is still 0 there; e.g. a missing invoice number and supplier give two lines, with focus on
    ''' the invoice number box.
    ''' </summary>
    Private Sub cmdOKSE_Click(sender As Object, e As System.EventArgs) Handles cmdOKSE.Click
        ' Text starts as Nothing, which Len counts as 0 and concatenation treats as empty.
        Dim Text As String
        Try
            If txtERerechnungsnrSE.Value = "" Then
                If Len(Text) = 0 Then txtERerechnungsnrSE.Focus()
                Text = Text + "- Rechnungsnummer fehlt" & vbCrLf
            End If
            If txtERliefSE.SelectedItem Is Nothing Then
                If Len(Text) = 0 Then txtERliefSE.Focus()
                Text = Text + "- Lieferant fehlt" & vbCrLf
            End If
            ' A zero first net amount counts as missing even when the second net amount is filled.
            If txtER1netSE.Value = 0 Then
                If Len(Text) = 0 Then txtER1netSE.Focus()
                Text = Text + "- Rechnungsbetrag fehlt" & vbCrLf
            End If

            If Len(Text) > 0 Then
                Text = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf + Text
                MsgBox(Text, vbOKOnly, Me.ParentForm.Text)
                Exit Sub
            End If
            ' A zero wvnr and a position from ER_GetPosnr(0) are set first, because the
            ' calculations and the mapping below read these controls.
            txtERwvnr.Value = 0
            txtERposnr.Value = ER_GetPosnr(0)
            txtERprojektnr.Value = txtERprojektnrSE.Value
            txtERbaulos.Value = txtERbaulosSE.Value
            txtERgewgruppe.Text = txtERgewgruppeSE.Text
            txtERgewerknr.Text = txtERgewerknrSE.Text
            xxxWcode1.Text = xxxWcode1SE.Text
            txtERadnr.Value = txtERliefSE.SelectedItem.DataValue
            txtERbemerkung.Text = txtERbemerkungSE.Text
            txtERerechnungsnr.Value = txtERerechnungsnrSE.Value
            txtERdatum.Value = txtERdatumSE.Value
            ' The entry date is taken from the invoice date, as the quick entry offers no separate
            ' field for it.
            txtEReindat.Value = txtERdatumSE.Value

            txtER1net.Value = txtER1netSE.Value
            txtER2net.Value = txtER2netSE.Value

            txtER1ust.Value = txtER1ustSE.Value
            txtER2ust.Value = txtER2ustSE.Value

            ' The rate takes a value only when exactly one of the two ust fields is non-zero: 19
            ' and 0 gives 19, while 19 and 7, or 0 and 0, leave the previous rate unchanged.
            If txtER1ust.Value <> 0 And txtER2ust.Value = 0 Then txtERustproz.Value = txtER1ust.Value
            If txtER1ust.Value = 0 And txtER2ust.Value <> 0 Then txtERustproz.Value = txtER2ust.Value

            ' Netto is the sum of the two quick-entry nets, brutto the sum of the two bru
            ' controls, and ust their difference; e.g. nets 100 and 50 with bru 119 and 53.50 give
            ' netto 150, brutto 172.50 and ust 22.50.
            txtERnetto.Value = txtER1netSE.Value + txtER2netSE.Value
            txtERbrutto.Value = txtER1bru.Value + txtER2bru.Value
            txtERust.Value = txtERbrutto.Value - txtERnetto.Value

            ' The second set of netto, ust and brutto starts as a copy of the first, and the
            ' payment amount and paid date default to brutto and the invoice date.
            txtERnetto2.Value = txtERnetto.Value
            txtERust2.Value = txtERust.Value
            txtERbrutto2.Value = txtERbrutto.Value

            txtERbemerkung.Text = txtERbemerkungSE.Text
            txtERdatbezahlt.Value = txtERdatumSE.Value
            txtERzahlbetrag.Value = txtERbrutto.Value
            ' These run after all controls are filled and before mRec is built, so the record
            ' takes whatever the controls hold once they return.
            Nettogeprüft_berechnen(sender, e)
            Zahlungsfreigabe_berechnen(False)
            ' A new record object per save, so repeated saves with CHKweitere checked insert
            ' separate records.
            mRec = New GBO.ER
            mRec.ERwvnr = txtERwvnr.Value
            mRec.ERposnr = txtERposnr.Value
            mRec.ERprojektnr = txtERprojektnr.Value
            mRec.ERbaulos = txtERbaulos.Value
            mRec.ERgewgruppe = txtERgewgruppe.Value
            mRec.ERgewerknr = txtERgewerknr.Value
            mRec.ERadnr = txtERadnr.Value
            mRec.ERprojektlfd = 0

            mRec.ERrechnungsart = "ER"
            mRec.EReavorlagennr = ""
            mRec.ERerechnungsnr = txtERerechnungsnr.Value
            mRec.ERdatum = txtERdatum.Value
            mRec.ERnetto = txtERnetto.Value
            mRec.ERustproz = txtERustproz.Value
            mRec.ERust = txtERust.Value
            mRec.ERbrutto = txtERbrutto.Value
            mRec.ERskontotage1 = txtERskontotage1.Value
            mRec.ERskonto1 = txtERskonto1.Value
            mRec.ERskontotage2 = txtERskontotage2.Value
            mRec.ERskonto2 = txtERskonto2.Value
            mRec.ERzahlziel = txtERzahlziel.Value
            mRec.ERprfrist = txtERprfrist.Value
            mRec.ERfaellig = txtERfaellig.Value
            mRec.ERfaellig2 = txtERfaellig2.Value

            mRec.ERnetto2 = txtERnetto2.Value
            mRec.ERust2 = txtERust2.Value
            mRec.ERbrutto2 = txtERbrutto2.Value
            ' Checker, booking user and release user are all set to the current Windows user with
            ' today's date.
            mRec.ERfbUser2 = gWinUser
            mRec.ERfbDatum2 = Now.Date

            mRec.ERgeprueft = gWinUser
            mRec.ERgeprueftam = Now.Date
            mRec.ERfbUser = gWinUser
            mRec.ERfbDatum = Now.Date
            ' CInt of a Boolean gives -1 for True and 0 for False, so a checked box stores -1.
            mRec.Erbezahlt = CInt(ChkERbezahlt.Checked)
            mRec.ERrueckbehalt = txtERrueckbehalt.Value
            mRec.ERverrechnbetr = txtERverrechnbetr.Value
            mRec.ERverrechnwv = txtERverrechnwv.Value
            mRec.ERverrechnBem = txtERverrechnBem.Value

            mRec.ERnetto3 = txtERnetto3.Value
            mRec.ERust3 = txtERust3.Value
            mRec.ERbrutto3 = txtERbrutto3.Value

            mRec.ERnetto4 = txtERnetto4.Value
            mRec.ERust4 = txtERust4.Value
            mRec.ERbrutto4 = txtERbrutto4.Value

            mRec.ERnetto5 = txtERnetto5.Value
            mRec.ERust5 = txtERust5.Value
            mRec.ERbrutto5 = txtERbrutto5.Value

            mRec.ERnetto6 = txtERnetto6.Value
            mRec.ERust6 = txtERust6.Value
            mRec.ERbrutto6 = txtERbrutto6.Value

            mRec.ERnetto7 = txtERnetto7.Value
            mRec.ERust7 = txtERust7.Value
            mRec.ERbrutto7 = txtERbrutto7.Value

            mRec.ER1net = txtER1net.Value
            mRec.ER1ust = txtER1ust.Value
            mRec.ER2net = txtER2net.Value
            mRec.ER2ust = txtER2ust.Value
            mRec.ERzahlbetrag = txtERzahlbetrag.Value
            mRec.ERdatbezahlt = txtERdatbezahlt.Value
            mRec.ERbemerkung = txtERbemerkung.Value
            ' Both sets of business-case, position and store identifiers are left at zero for a
            ' quick-entry record.
            mRec.ERgfnummer = 0
            mRec.ERgfnrpos = 0
            mRec.ERstoreid = 0
            mRec.ERgfnummer2 = 0
            mRec.ERgfnrpos2 = 0
            mRec.ERstoreid2 = 0
            ' An empty entry date falls back to the invoice date.
            If txtEReindat.Value = Nothing Then txtEReindat.Value = txtERdatum.Value
            mRec.EReindat = txtEReindat.Value
            ' An empty booking month also falls back to the invoice date before being normalised
            ' below.
            If txtERbuchmon.Value = Nothing Then txtERbuchmon.Value = txtERdatum.Value
            ' Moves the booking month back to the first of its month: the 17th subtracts 16 days,
            ' while the 1st is left as it is.
            If txtERbuchmon.DateTime.Day > 1 Then
                txtERbuchmon.Value = DateAdd(DateInterval.Day, (txtERbuchmon.DateTime.Day - 1) * -1, txtERbuchmon.Value)
            End If
            mRec.ERbuchmon = txtERbuchmon.Value
            mRec.ERfreidat = Now.Date
            mRec.ERfreivon = gWinUser
            mRec.ERdgnrchk = ""
            mRec.ERloek = txtERloek.Value
            mRec.ERwcode = xxxWcode1.Text

            ' The status is cleared only for a zero payment amount; otherwise this method does not
            ' set it.
            If mRec.ERzahlbetrag = 0 Then
                mRec.ERebStatus = ""
            End If
            mRec.ERrevCharge = ""
            ' The reverse-charge marker is "J" when ReverseCharge is True and empty otherwise.
            If ReverseCharge = True Then mRec.ERrevCharge = "J"
            ' On a failed insert the control stays open with its values, and this attempt does not
            ' set Schnellerfassung.
            If mRec.Insert_ER(mRec) = False Then Exit Sub
            ' Once set, cmdExit reports "ok" and skips the cleanup of dependent rows.
            Schnellerfassung = True
            ' With CHKweitere checked, only the invoice number and the four amounts are cleared;
            ' supplier, project, dates and remarks stay for the next invoice, and the control
            ' stays open.
            If CHKweitere.Checked = True Then
                txtERerechnungsnrSE.Focus()
                txtERerechnungsnrSE.Text = ""
                txtER1netSE.Value = 0
                txtER1ustSE.Value = 0
                txtER2netSE.Value = 0
                txtER2ustSE.Value = 0
                Me.cmdExit.Enabled = True
                Exit Sub
            Else
                ' Without CHKweitere the caller receives "ok" plus the key fields of the saved
                ' record through the ret* fields.
                VELLENIA.syKonstanten.gCmdRC = "ok"
                retWvnr = mRec.ERwvnr
                retProjektnr = mRec.ERprojektnr
                retBaulos = mRec.ERbaulos

                retGewgruppe = mRec.ERgewgruppe
                retGewerknr = mRec.ERgewerknr

            End If
            ' Disposing the parent closes the window hosting this control.
            Me.Parent.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString, vbCritical, "Fehler in ER_cmdOK_Click")
        End Try
    End Sub


    ''' <summary>
    ''' Exit always disposes the parent. When nothing was quick-saved and Tag is "NEU", rows made
    ''' for the unsaved record are removed: the business case in txtERgfnummer2, then the ER_VERR
    ''' rows referenced by "B|" entries are reset, and finally all ER_EINBEHALTE and ER_VERR rows
    ''' for this wvnr and posnr are deleted.
    ''' </summary>
    Public Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        If Schnellerfassung = False Then
            If Me.Tag = "NEU" Then
                If txtERgfnummer2.Value > 0 Then
                    Geschäftsfall_löschen(txtERgfnummer2.Value, 0)
                End If

                Dim ERE_Liste As New ER_EINBEHALTEListe
                ' The LIKE pattern selects rows whose EREeavorlagenr starts with "B|";
                ' Substring(2) below strips those two characters to get the key, e.g. "B|42" reads
                ' 42.
                ERE_Liste.Load_ER_EINBEHALTE_Liste("", "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREeavorlagenr like 'B|%'")
                If ERE_Liste.Count_ER_EINBEHALTE > 0 Then
                    ' The list is read with indices 1 through Count_ER_EINBEHALTE.
                    For i As Long = 1 To ERE_Liste.Count_ER_EINBEHALTE
                        Dim Verr As New ER_VERR
                        Verr = Verr.Read_ER_VERR(ERE_Liste.Get_ER_EINBEHALTE(i).EREeavorlagenr.Substring(2))
                        ' ERWabgerechnet is reset to "0" only when the read returns a record.
                        If Not Verr Is Nothing Then
                            Verr.ERWabgerechnet = "0"
                            Verr.Update_ER_VERR(Verr)
                        End If
                    Next
                End If

                ' The deletes come after the reset loop, since the loop needs the ER_EINBEHALTE
                ' rows to find the ER_VERR keys.
                Delete_ALL("ER_EINBEHALTE", "EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value)
                Delete_ALL("ER_VERR", "ERWwvnr = " & txtERwvnr.Value & " AND ERWposnr = " & txtERposnr.Value)
            End If
        Else
            ' After a quick save, exit reports "ok" so the caller treats the saved records as
            ' kept.
            VELLENIA.syKonstanten.gCmdRC = "ok"
        End If
        Me.Parent.Dispose()

    End Sub

    ''' <summary>
    ''' Requires group and Gewerk to be selected in the detail fields, reads the matching GEWERKE
    ''' row and shows it in a modal FormWindow near the mouse. The baulos is optional: ?. passes
    ''' Nothing when no item is selected. The title is "Anzeige" when gSec is "1", otherwise
    ''' "Ändern".
    ''' </summary>
    Private Sub cmdGEWshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGEWshow.Click
        Dim Text As String
        If txtERgewgruppe.SelectedItem Is Nothing Then
            If Len(Text) = 0 Then txtERgewgruppe.Focus()
            Text = Text + "- Gewerkgruppe muss ausgewählt werden" & vbCrLf
        End If
        If txtERgewerknr.SelectedItem Is Nothing Then
            If Len(Text) = 0 Then txtERgewerknr.Focus()
            Text = Text + "- Gewerk muss ausgewählt werden" & vbCrLf
        End If
        If Len(Text) > 0 Then
            Text = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf + Text
            MsgBox(Text, vbOKOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        Dim Gewerk As New GBO.GEWERKE
        Gewerk = Gewerk.Read_GEWERKE(txtERprojektnr.Value, txtERbaulos.SelectedItem?.Datavalue, txtERgewgruppe.SelectedItem.Datavalue, txtERgewerknr.SelectedItem.Datavalue)
        Dim GEWERKE_DTLargs As New GEWERKE_Args(Gewerk)
        Dim FrmWindow As New FormWindow
        Dim GEWERKE_DTL As New GEWERKE_DTL
        GEWERKE_DTL.GEWERKE_DTL_show("", GEWERKE_DTLargs, txtERprojektnr.Value, txtERbaulos.SelectedItem?.Datavalue, txtERgewgruppe.SelectedItem.Datavalue, txtERgewerknr.SelectedItem.Datavalue)
        ' CalcWindowPos receives the control's size and adjusts gMousePosX and gMousePosY, which
        ' then become the window's top-left corner; Manual start position keeps those coordinates
        ' in effect.
        gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        gMousePosX = System.Windows.Forms.Control.MousePosition.X
        Call CalcWindowPos(GEWERKE_DTL.Height, GEWERKE_DTL.Width)

        FrmWindow.Top = gMousePosY
        FrmWindow.Left = gMousePosX
        FrmWindow.StartPosition = FormStartPosition.Manual
        FrmWindow.Controls.Add(GEWERKE_DTL)
        FrmWindow.Text = "   Ändern"
        If gSec = "1" Then FrmWindow.Text = "   Anzeige"
        FrmWindow.ShowDialog()
        FrmWindow.Dispose()

    End Sub

    ''' <summary>
    ''' Same flow as cmdGEWshow_Click, but reads the quick-entry SE controls.
    ''' </summary>
    Private Sub cmdGEWshowSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGEWshowSE.Click
        Dim Text As String
        If txtERgewgruppeSE.SelectedItem Is Nothing Then
            If Len(Text) = 0 Then txtERgewgruppeSE.Focus()
            Text = Text + "- Gewerkgruppe muss ausgewählt werden" & vbCrLf
        End If
        If txtERgewerknrSE.SelectedItem Is Nothing Then
            If Len(Text) = 0 Then txtERgewerknrSE.Focus()
            Text = Text + "- Gewerk muss ausgewählt werden" & vbCrLf
        End If
        If Len(Text) > 0 Then
            Text = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf + Text
            MsgBox(Text, vbOKOnly, Me.ParentForm.Text)
            Exit Sub
        End If
        Dim Gewerk As New GBO.GEWERKE
        Gewerk = Gewerk.Read_GEWERKE(txtERprojektnrSE.Value, txtERbaulosSE.SelectedItem?.Datavalue, txtERgewgruppeSE.SelectedItem.Datavalue, txtERgewerknrSE.SelectedItem.Datavalue)
        Dim GEWERKE_DTLargs As New GEWERKE_Args(Gewerk)
        Dim FrmWindow As New FormWindow
        Dim GEWERKE_DTL As New GEWERKE_DTL
        GEWERKE_DTL.GEWERKE_DTL_show("", GEWERKE_DTLargs, txtERprojektnrSE.Value, txtERbaulosSE.SelectedItem?.Datavalue, txtERgewgruppeSE.SelectedItem.Datavalue, txtERgewerknrSE.SelectedItem.Datavalue)
        gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        gMousePosX = System.Windows.Forms.Control.MousePosition.X
        Call CalcWindowPos(GEWERKE_DTL.Height, GEWERKE_DTL.Width)

        FrmWindow.Top = gMousePosY
        FrmWindow.Left = gMousePosX
        FrmWindow.StartPosition = FormStartPosition.Manual
        FrmWindow.Controls.Add(GEWERKE_DTL)
        FrmWindow.Text = "   Ändern"
        If gSec = "1" Then FrmWindow.Text = "   Anzeige"
        FrmWindow.ShowDialog()
        FrmWindow.Dispose()
    End Sub

    Private Sub cmdWVshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWVshow.Click

        Dim wVertrag As New GBO.WVERTRAG
        ' Nothing opens unless a positive wvnr is set.
        If txtERwvnr.Value > 0 Then

            Dim wvnr As Long = txtERwvnr.Value
            wVertrag = wVertrag.Read_WVERTRAG(wvnr)
            Dim WVERTRAG_DTLargs As New WVERTRAG_Args(wVertrag)
            Dim formWindow As New FormWindow
            Dim WCTRLcwVertrag As New WVERTRAG_DTL
            WCTRLcwVertrag.WVERTRAG_DTL_show("", WVERTRAG_DTLargs, txtERprojektnr.Value, "", "", "")
            gMousePosY = System.Windows.Forms.Control.MousePosition.Y
            gMousePosX = System.Windows.Forms.Control.MousePosition.X
            Call CalcWindowPos(WCTRLcwVertrag.Height, WCTRLcwVertrag.Width)

            formWindow.Top = gMousePosY
            formWindow.Left = gMousePosX
            formWindow.StartPosition = FormStartPosition.Manual
            formWindow.Controls.Add(WCTRLcwVertrag)
            formWindow.Text = "   Ändern"
            If gSec = "1" Then formWindow.Text = "   Anzeige"
            formWindow.ShowDialog()
            formWindow.Dispose()
            ' On "ok" from the dialog, the guarantee text is recomputed from WVERTRAG_BG entry 1
            ' with the entry and release dates, and a WVERTRAG built from the dialog's ret values
            ' is passed to listeners of Wvertrag_LST_GewerkUpdate.
            If gCmdRC = "ok" Then
                Dim WVERTRAG_BG As New GBO.WVERTRAG_BG
                WVERTRAG_BG = WVERTRAG_BG.Read_WVERTRAG_BG(wvnr, 1)
                txtBankgarantie.Text = HaftbriefVorhanden(WVERTRAG_BG, txtEReindat.Value, txtERfreidat.Value)

                wVertrag = New GBO.WVERTRAG
                wVertrag.WVwvnr = WCTRLcwVertrag.retWvnr
                wVertrag.WVprojektnr = txtERprojektnr.Value
                wVertrag.WVbaulos = WCTRLcwVertrag.retBaulos
                wVertrag.WVgewgruppe = WCTRLcwVertrag.retGewgruppe
                wVertrag.WVgewerknr = WCTRLcwVertrag.retGewerknr

                Dim KTRLargs As New WVERTRAG_Args(wVertrag)
                RaiseEvent Wvertrag_LST_GewerkUpdate(Me, KTRLargs)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Opens the address detail for txtERadnr at the mouse position; only the constructor is called
    ''' and the instance is not kept.
    ''' </summary>
    Private Sub cmdADshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow.Click
        Dim frm As New Adresse_DTL_show(txtERadnr.Value, gSec, System.Windows.Forms.Control.MousePosition.X, System.Windows.Forms.Control.MousePosition.Y, False)
    End Sub


End Class
