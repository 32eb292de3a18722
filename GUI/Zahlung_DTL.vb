' Shows one payment in a detail panel, either to enter a new one or to change an existing one, and
' writes it back on OK. ZAHLUNG_DTL_show must run first: it stores the payment kind in lZLGart,
' the access level in gSec and the mode in Me.Tag ("NEU" or "UPD"). cmdOK_Click and the address
' buttons read these later. Kind "T" ties the payment to a record read through KVERTRAG and hides
' the invoice fields; any other kind ties it to an invoice read through AR. OK and Exit both
' report their outcome through gCmdRC and then dispose the parent control.
Option Explicit On

Public Class Zahlung_DTL

    ''' <summary>
    ''' Access level from GetSecurity: "0" leaves the panel unfilled and "1" makes it read-only. It
    ''' is also passed on to the address detail views.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record handed in through ZAHLUNG_Args; Nothing or a payment number of 0 means a new payment
    ''' is entered.
    ''' </summary>
    Dim mRec As GBO.ZAHLUNG
    ''' <summary>
    ''' Payment kind passed to ZAHLUNG_DTL_show; "T" is stored as "T" and any other value is stored
    ''' as "K" on save.
    ''' </summary>
    Dim lZLGart As String

#Region "Zahlung anzeigen"
    ''' <summary>
    ''' lZLGarechnungsnr is only used for a new payment: as the invoice number for Read_AR, or as
    ''' the key for Read_KVERTRAG when nZLGart is "T". For an existing payment all numbers come from
    ''' the record.
    ''' </summary>
    Public Sub ZAHLUNG_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lZLGarechnungsnr As Int64, ByVal nZLGart As String)
        On Error GoTo Err_Handler

        ' Read_AR fills xAR only for kinds other than "T"; otherwise the later ARKrechart check
        ' reads this unfilled instance.
        Dim xAR As New GBO.AR
        Dim xKV As New GBO.KVERTRAG

        lZLGart = nZLGart

        ZAHLUNG_DTL_colors()

        '   ----- Security bestimmen und hDOC-Satz -----
        '   --------------------------------------------
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "ZAHLUNG")

        '** Object Properties
        mRec = CType(e, ZAHLUNG_Args).ZAHLUNG_Get
        If Not mRec Is Nothing Then
            ' A payment created by "*Auto" is forced to read-only, whatever access the user has.
            If mRec.ZLGeruser = "*Auto" Then
                gSec = "1"
            End If
            lblHeader.Text = " Zahlung anzeigen "
        End If

        Select Case gSec

            ' No access: the method leaves before any field is filled, so the panel stays empty.
            Case "0"
                Exit Sub

            ' Read-only: every editable field is locked and OK is hidden, so nothing can be saved.
            Case "1"
                txtZLGzahlungsnr.Enabled = False : txtZLGzahlungsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZLGarechnungsnr.Enabled = False : txtZLGarechnungsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZLGvertragsnr.Enabled = False : txtZLGvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZLGprojektnr.Enabled = False : txtZLGprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZLGadnr.Enabled = False : txtZLGadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZLGadnr2.Enabled = False : txtZLGadnr2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZLGdatum.Enabled = False : txtZLGdatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZLGtext.Enabled = False : txtZLGtext.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZLGbetrag.Enabled = False : txtZLGbetrag.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZLGloek.Enabled = False : txtZLGloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                cmdOK.Visible = False

        End Select

        mRec = CType(e, ZAHLUNG_Args).ZAHLUNG_Get

        ' The discount fields are offered only for a new invoice payment and are shown again below
        ' in that case.
        lblZLGbetragSkonto.Visible = False
        txtZLGbetragSkonto.Visible = False

        'neue Zahlung
        If mRec Is Nothing = True OrElse mRec.ZLGzahlungsnr = 0 Then

            Me.Tag = "NEU"
            lblHeader.Text = " Zahlung erfassen "
            If lZLGart = "T" Then lblHeader.Text = " Zahlung von Treuhänder erfassen "
            ' A fresh ID is taken as soon as the form opens, before anything is saved.
            txtZLGzahlungsnr.Text = CStr(GBO.A_BO.GetNewRecordID("ZLG"))
            txtZLGzahlungsnr.Enabled = False : txtZLGzahlungsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

            If lZLGart <> "T" Then 'wenn kein Treuhändereingang -------
                ' Prefills from the invoice and suggests its open amount as the payment, e.g. an
                ' invoice with 250 still open starts with 250.
                xAR = xAR.Read_AR(lZLGarechnungsnr)
                txtZLGarechnungsnr.Text = lZLGarechnungsnr
                txtARKbelegnummer.Text = xAR.ARKbelegnummer
                txtZLGvertragsnr.Text = xAR.ARKvertragsnr
                txtZLGprojektnr.Text = xAR.ARKprojektnr
                txtZLGadnr.Text = xAR.ARKadnr
                txtZLGadnr2.Text = xAR.ARKadnr2
                txtZLGbetrag.Value = xAR.ARKoffen
                lblZLGbetragSkonto.Visible = True
                txtZLGbetragSkonto.Visible = True
                txtSUBE1.Text = xAR._ADsube
                txtSUBE2.Text = xAR._ADsube2
            Else
                ' For kind "T" the passed number is the key for Read_KVERTRAG. The invoice fields
                ' are hidden and the amount starts at 0.
                xKV = xKV.Read_KVERTRAG(lZLGarechnungsnr)
                txtZLGarechnungsnr.Text = lZLGarechnungsnr
                lblZLGarechnungsnr.Visible = False
                txtZLGarechnungsnr.Visible = False
                txtARKbelegnummer.Visible = False
                txtZLGvertragsnr.Text = xKV.KVKvertragsnr
                txtZLGprojektnr.Text = xKV.KVKprojektnr
                txtZLGadnr.Text = xKV.KVKadnr
                txtZLGadnr2.Text = xKV.KVKadnr2
                txtZLGbetrag.Value = 0
                txtSUBE1.Text = xKV._ADsube
                txtSUBE2.Text = xKV._ADsube2
            End If

            ' The date defaults to today. Both user fields take the current Windows user, and the
            ' two date stamps are cleared.
            txtZLGdatum.Text = Now.Date
            txtZLGtext.Text = Nothing

            txtZLGloek.Text = Nothing
            txtZLGaeda.Text = Nothing
            txtZLGaeuser.Text = VELLENIA.syKonstanten.gWinUser
            txtZLGerda.Text = Nothing
            txtZLGeruser.Text = VELLENIA.syKonstanten.gWinUser

            'bestehende Zahlung
        Else
            Me.Tag = "UPD"
            lblHeader.Text = " Zahlung ändern "
            If lZLGart = "T" Then lblHeader.Text = " Zahlung von Treuhänder ändern "

            If lZLGart <> "T" Then
                xAR = xAR.Read_AR(mRec.ZLGarechnungsnr)
                txtARKbelegnummer.Text = xAR.ARKbelegnummer
            Else
                lblZLGarechnungsnr.Visible = False
                txtZLGarechnungsnr.Visible = False
                txtARKbelegnummer.Visible = False
            End If

            txtZLGzahlungsnr.Enabled = False : txtZLGzahlungsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtZLGzahlungsnr.Text = mRec.ZLGzahlungsnr
            txtZLGarechnungsnr.Text = mRec.ZLGarechnungsnr
            txtZLGvertragsnr.Text = mRec.ZLGvertragsnr
            txtZLGprojektnr.Text = mRec.ZLGprojektnr
            txtZLGadnr.Text = mRec.ZLGadnr
            txtZLGadnr2.Text = mRec.ZLGadnr2
            ' A date not after 1/1/1900 is treated as unset and leaves its field empty.
            If mRec.ZLGdatum > #1/1/1900# Then txtZLGdatum.Text = mRec.ZLGdatum
            txtZLGtext.Text = mRec.ZLGtext
            txtZLGbetrag.Text = mRec.ZLGbetrag
            txtZLGloek.Text = mRec.ZLGloek
            If mRec.ZLGaeda > #1/1/1900# Then txtZLGaeda.Text = mRec.ZLGaeda
            txtZLGaeuser.Text = mRec.ZLGaeuser
            If mRec.ZLGerda > #1/1/1900# Then txtZLGerda.Text = mRec.ZLGerda
            txtZLGeruser.Text = mRec.ZLGeruser

            ' Address short names are looked up again by number rather than taken from the record.
            txtSUBE1.Text = GBO.ADRESSE.GetF_ADsube(txtZLGadnr.Value, False)
            txtSUBE2.Text = GBO.ADRESSE.GetF_ADsube(txtZLGadnr2.Value, False)

        End If

        ' Reference fields are locked in every mode. Unless access is read-only, date, text,
        ' amount, discount and the loek field stay editable.
        txtZLGarechnungsnr.Enabled = False : txtZLGarechnungsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtARKbelegnummer.Enabled = False : txtARKbelegnummer.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtZLGvertragsnr.Enabled = False : txtZLGvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtZLGprojektnr.Enabled = False : txtZLGprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtARKdatum.Enabled = False : txtARKdatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtARKoffen.Enabled = False : txtARKoffen.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtZLGadnr.Enabled = False : txtZLGadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtZLGadnr2.Enabled = False : txtZLGadnr2.Appearance = VELLENIA.syKonstanten.gAppDisabled

        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtZLGprojektnr.Value)

        If lZLGart <> "T" Then
            txtARKdatum.Text = xAR.ARKdatum
            txtARKoffen.Value = xAR.ARKoffen
        Else
            lblARKdatum.Visible = False
            txtARKdatum.Visible = False
            lblARKoffen.Visible = False
            txtARKoffen.Visible = False
        End If
        ' For invoice types "G" and "X" the second address, its field and its short name are
        ' hidden.
        If xAR.ARKrechart = "G" Or xAR.ARKrechart = "X" Then
            lblZLGadnr2.Visible = False
            txtZLGadnr2.Visible = False
            txtSUBE2.Visible = False
        End If
        ' An address button is hidden when there is no address number to open.
        If txtZLGadnr.Value = 0 Then cmdADshow.Visible = False
        If txtZLGadnr2.Value = 0 Then cmdADshow2.Visible = False

        ' Needed because the new/update branches above overwrote the read-only header.
        If gSec = "1" Then
            lblHeader.Text = " Zahlung anzeigen "
        End If


        Exit Sub

Err_Handler:
        ' Any runtime error ends the load with a message naming this method; fields filled so far
        ' keep their values.
        MsgBox(Str(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ZAHLUNG_DTL_show")

    End Sub

#End Region 'ZAHLUNG_anzeigen

    Private Sub ZAHLUNG_DTL_colors()

        '** Main Colors
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

    ''' <summary>
    ''' Checks the entry and then either inserts one or two payment rows or updates the existing
    ''' one. Next it recalculates the invoice's open amount and closes.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        On Error GoTo Err_Handler
        Dim xReason As String

        Dim xZLG As New GBO.ZAHLUNG

        '*** ******************************** Steuerfelder prüfen
        'betrag
        If ((txtZLGbetrag.Value = 0) And (txtZLGbetragSkonto.Value = 0)) Then
            ' xReason starts empty, so focus goes to the first faulty field only.
            If Len(xReason) = 0 Then txtZLGbetrag.Focus()
            xReason &= "- Zahlungsbetrag+Abzug dürfen nicht beide 0 sein" & vbCrLf
        End If

        ' Any collected reason stops the save and keeps the panel open for correction.
        If Len(xReason) > 0 Then
            xReason = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & xReason
            MsgBox(xReason, MsgBoxStyle.OkOnly, ParentForm.Text)
            Exit Sub
        End If

        '*** ******************************** Lese Record
        If Me.Tag = "UPD" Then
            ' An update starts from the stored row, so fields not shown on the form keep their
            ' values.
            xZLG = xZLG.Read_ZAHLUNG(txtZLGzahlungsnr.Value)
        End If

        '*** ******************************** Werte in Record übertragen

        xZLG.ZLGzahlungsnr = txtZLGzahlungsnr.Value
        xZLG.ZLGarechnungsnr = txtZLGarechnungsnr.Value
        ' A kind "T" payment is saved with invoice number 0, although the field holds the KVERTRAG
        ' key.
        If lZLGart = "T" Then xZLG.ZLGarechnungsnr = 0

        xZLG.ZLGvertragsnr = txtZLGvertragsnr.Value
        xZLG.ZLGprojektnr = txtZLGprojektnr.Value
        xZLG.ZLGadnr = txtZLGadnr.Value
        xZLG.ZLGadnr2 = txtZLGadnr2.Value

        xZLG.ZLGdatum = txtZLGdatum.DateTime.Date
        xZLG.ZLGtext = txtZLGtext.Value

        xZLG.ZLGbetrag = txtZLGbetrag.Value

        ' The stored kind is "T" for kind "T" and "K" for everything else.
        xZLG.ZLGart = "T"
        If lZLGart <> "T" Then xZLG.ZLGart = "K"

        xZLG.ZLGloek = txtZLGloek.Value


        '*** ******************************** Neuer Record
        If Me.Tag = "NEU" Then

            '** insert Record
            If xZLG.Insert_ZAHLUNG(xZLG) = False Then Exit Sub

            'wenn vorhanden, Abzug als eigene Zahlung erfassen
            If txtZLGbetragSkonto.Value <> 0 Then
                ' The discount is saved as a second row that reuses all other values of the first.
                ' For example, 97 paid plus 3 discount gives rows of 97 and 3 against the same
                ' invoice. If this insert fails, the form stays open while the first row is
                ' already saved.
                xZLG.ZLGzahlungsnr = GBO.A_BO.GetNewRecordID("ZLG")
                xZLG.ZLGbetrag = txtZLGbetragSkonto.Value
                xZLG.ZLGtext = "Skonto / Abzug"
                If xZLG.Insert_ZAHLUNG(xZLG) = False Then Exit Sub
            End If


            '*** ******************************** Bestehender Record
        Else

            ' The change date is taken from the form text as it was loaded.
            xZLG.ZLGaeda = txtZLGaeda.Text

            '** update Record
            If xZLG.Update_ZAHLUNG(xZLG) = False Then Exit Sub

        End If

        '==============================
        '** BetragOffen Rechnung AR berechnen --------------------------------
        If lZLGart <> "T" Then GBO.A_BO.AR_BetragOffen(xZLG.ZLGarechnungsnr)

        ' Reached only after a successful insert or update and, for kinds other than "T", after
        ' the invoice's open amount was recalculated.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Parent.Dispose()

        Exit Sub

Err_Handler:
        ' A runtime error shows its number and text, and the panel stays open.
        MsgBox(Str(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ZAHLUNG_cmdOK_Click")

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Reports a cancel as "exit"; nothing is saved.
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Parent.Dispose()
    End Sub

    Private Sub cmdADshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow.Click
        ' Opens the address detail near the mouse pointer with the same access level; the created
        ' object is not kept.
        Dim nADshow As New Adresse_DTL_show(CLng(txtZLGadnr.Value), gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    Private Sub cmdADshow2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow2.Click
        ' Same as above for the second address number.
        Dim nADshow As New Adresse_DTL_show(CLng(txtZLGadnr2.Value), gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    Private Sub txtZLGdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZLGdatum.GotFocus
        ' Selecting the whole content on focus lets typing replace the value; the handlers below
        ' do the same for the other fields.
        txtZLGdatum.SelectAll()
    End Sub
    Private Sub txtZLGzahlungsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZLGzahlungsnr.GotFocus
        txtZLGzahlungsnr.SelectAll()
    End Sub
    Private Sub txtZLGarechnungsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZLGarechnungsnr.GotFocus
        txtZLGarechnungsnr.SelectAll()
    End Sub
    Private Sub txtZLGvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZLGvertragsnr.GotFocus
        txtZLGvertragsnr.SelectAll()
    End Sub
    Private Sub txtZLGprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZLGprojektnr.GotFocus
        txtZLGprojektnr.SelectAll()
    End Sub
    Private Sub txtZLGadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZLGadnr.GotFocus
        txtZLGadnr.SelectAll()
    End Sub
    Private Sub txtZLGadnr2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZLGadnr2.GotFocus
        txtZLGadnr2.SelectAll()
    End Sub
    Private Sub txtZLGbetrag_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZLGbetrag.GotFocus
        txtZLGbetrag.SelectAll()
    End Sub
    Private Sub txtZLGbetragSkonto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZLGbetragSkonto.GotFocus
        txtZLGbetragSkonto.SelectAll()
    End Sub

End Class
