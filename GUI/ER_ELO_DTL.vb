' Shows one incoming-invoice document record (GBO.ER_ELO) in a user control, lets the user attach
' supplier, project and work contract, and passes the record on to the invoice detail control
' GUI.Er_DTL. ER_ELO_DTL_show must be called first, because it stores the record in mRec and the
' user's security level in gSec, and every button handler reads both. Editing rights depend on
' both the record status and the security level, and most invoice data fields end up read-only.
' Saving and cancelling go through cmdOK_Click and cmdExit_Click, which report their outcome in
' the shared gCmdRC and dispose the parent container. The takeover and display handlers reuse
' cmdOK_Click to store values returned from the invoice dialog.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports GBO.Kalkulation
Imports GBO.Enumerationen
Imports GBO.Gridprojekt
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports System.Windows.Forms
Imports GBO
Imports VELLENIA

Public Class ER_ELO_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Security level for the current user. "0" makes ER_ELO_DTL_show return before any field is
    ''' filled, and "1" means read-only. Statuses 1, 2 and 9 force it to "1". It is also passed to
    ''' the address detail view and decides the invoice dialog's title.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Record being shown. ER_ELO_DTL_show sets it, and cmdOK_Click replaces it with a fresh read,
    ''' so in-memory changes that were not saved first are lost there.
    ''' </summary>
    Dim mRec As GBO.ER_ELO

    ''' <summary>
    ''' Entry point, where e must be an ER_ELO_Args carrying the record. Status is evaluated before
    ''' security, so a taken-over, closed or cancelled record has already lowered gSec to read-only
    ''' when the security switch disables the fields.
    ''' </summary>
    Public Sub ER_ELO_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim eArgs As ER_ELO_Args

        Try
            ' Implicit cast from EventArgs; an argument of another type throws, and the Catch
            ' reports it.
            eArgs = e
            mRec = eArgs.ER_ELO_Get

            ER_ELO_DTL_colors()
            'Security
            gSec = A_BO.GetSecurity(gWinUser, "USRbererbuch")

            If Not mRec Is Nothing Then
                ' Status codes follow the texts set further down: "0" new, "1" taken over, "2"
                ' closed, "9" cancelled. Any other value leaves gSec as read from the security
                ' store.
                Select Case mRec.ELOstatus
                    Case "0"
                        Me.Parent.Text = " Neue Rechnung "
                        ' The takeover button appears only for new records, and only when the user
                        ' is not limited to read-only.
                        If gSec <> "1" Then cmdÜbernahme.Visible = True

                    Case "1"
                        ' Forcing read-only here makes the gSec switch below disable every data
                        ' field and hide OK.
                        gSec = "1"
                        Me.Parent.Text = " ER übernommen "
                        ' Only taken-over and closed records get the button that opens the linked
                        ' invoice; cancelled ones do not.
                        cmdAnzeige.Visible = True
                        txtELOprojektnr.Enabled = False
                        txtELOprojektnr.Appearance = syKonstanten.gAppDisabled

                        txtELOwvnr.Enabled = False
                        txtELOwvnr.Appearance = syKonstanten.gAppDisabled

                    Case "2"
                        gSec = "1"
                        Me.Parent.Text = " Abgeschlossen "
                        cmdAnzeige.Visible = True
                        txtELOprojektnr.Enabled = False
                        txtELOprojektnr.Appearance = syKonstanten.gAppDisabled

                        txtELOwvnr.Enabled = False
                        txtELOwvnr.Appearance = syKonstanten.gAppDisabled

                    Case "9"
                        gSec = "1"
                        Me.Parent.Text = " Storniert "
                        txtELOprojektnr.Enabled = False
                        txtELOprojektnr.Appearance = syKonstanten.gAppDisabled

                        txtELOwvnr.Enabled = False
                        txtELOwvnr.Appearance = syKonstanten.gAppDisabled

                End Select

            End If

            ' gSec "0" leaves the method here, so Tag stays unset and no field is filled. Values
            ' other than "0" and "1" keep the fields enabled at this point.
            Select Case gSec
                Case "0"
                    Exit Sub

                Case "1"
                    txtELOkurzbezeichnung.Enabled = False
                    txtELOkurzbezeichnung.Appearance = syKonstanten.gAppDisabled

                    txtELObarcode.Enabled = False
                    txtELObarcode.Appearance = syKonstanten.gAppDisabled

                    txtELOdatum.Enabled = False
                    txtELOdatum.Appearance = syKonstanten.gAppDisabled

                    txtELOredat.Enabled = False
                    txtELOredat.Appearance = syKonstanten.gAppDisabled

                    txtELOfällig.Enabled = False
                    txtELOfällig.Appearance = syKonstanten.gAppDisabled

                    txtELOrenr.Enabled = False
                    txtELOrenr.Appearance = syKonstanten.gAppDisabled

                    txtELOnetto.Enabled = False
                    txtELOnetto.Appearance = syKonstanten.gAppDisabled

                    txtELOadnr.Enabled = False
                    txtELOadnr.Appearance = syKonstanten.gAppDisabled

                    txtELOkommentar.Enabled = False
                    txtELOkommentar.Appearance = syKonstanten.gAppDisabled

                    txtELOprojektnr.Enabled = False
                    txtELOprojektnr.Appearance = syKonstanten.gAppDisabled

                    txtELOwvnr.Enabled = False
                    txtELOwvnr.Appearance = syKonstanten.gAppDisabled

                    txtELObemerkungen.Enabled = False
                    txtELObemerkungen.Appearance = syKonstanten.gAppDisabled

                    ' Even with OK hidden, cmdAnzeige_Click can still save by calling cmdOK_Click
                    ' directly.
                    cmdOK.Visible = False

            End Select

            Tag = "UPD"

            'Kopfdaten
            lblHeader.Text = "Barcode » " & mRec.ELObarcode & " «"

            txtELOid.Text = mRec.ELOid
            txtELOkurzbezeichnung.Value = mRec.ELOkurzbezeichnung
            ' Dates not later than the 1900 cutoff are treated as unset and leave the date editor
            ' empty; the same rule applies to the other dates below.
            If mRec.ELOdatum > #01/01/1900# Then
                txtELOdatum.Value = mRec.ELOdatum
            End If
            txtELObarcode.Value = mRec.ELObarcode
            If mRec.ELOredat > #01/01/1900# Then
                txtELOredat.Value = mRec.ELOredat
            End If
            If mRec.ELOfällig > #01/01/1900# Then
                txtELOfällig.Value = mRec.ELOfällig
            End If
            txtELOrenr.Value = mRec.ELOrenr
            txtELOnetto.Value = mRec.ELOnetto
            txtELOwcd.Text = mRec.ELOwcd
            txtELOadnr.Value = mRec.ELOadnr
            ' The supplier short name is looked up from the address number rather than taken from
            ' the record.
            txtELOsube.Text = GBO.ADRESSE.GetF_ADsube(txtELOadnr.Value, False)
            txtELOkommentar.Value = mRec.ELOkommentar
            txtELOprojektnr.Value = mRec.ELOprojektnr
            txtELOwvnr.Value = mRec.ELOwvnr
            txtELOposnr.Value = mRec.ELOposnr
            txtELObemerkungen.Text = mRec.ELObemerkungen

            Select Case mRec.ELOstatus
                Case "0"
                    txtELOstatus.Text = "neu"

                Case "1"
                    txtELOstatus.Text = "ER erfasst"

                Case "2"
                    txtELOstatus.Text = "abgeschlossen"

                Case "9"
                    txtELOstatus.Text = "storniert"

            End Select
            'Auditfeld
            txtELOaeuser.Text = mRec.ELOaeuser
            txtELOeruser.Text = mRec.ELOeruser
            ' Audit dates are assigned to Text, so they appear in the default date format of the
            ' current culture.
            If mRec.ELOaeda > #01/01/1900# Then
                txtELOaeda.Text = mRec.ELOaeda
            End If
            If mRec.ELOerda > #01/01/1900# Then
                txtELOerda.Text = mRec.ELOerda
            End If

            ' Whatever the status and security level, the invoice data fields are locked here.
            ' Only supplier, project and work contract can stay editable, and only for a new
            ' record shown to a user whose gSec is neither "0" nor "1".
            txtELOkurzbezeichnung.Enabled = False
            txtELOkurzbezeichnung.Appearance = syKonstanten.gAppDisabled

            txtELOdatum.Enabled = False
            txtELOdatum.Appearance = syKonstanten.gAppDisabled

            txtELObarcode.Enabled = False
            txtELObarcode.Appearance = syKonstanten.gAppDisabled

            txtELOredat.Enabled = False
            txtELOredat.Appearance = syKonstanten.gAppDisabled

            txtELOfällig.Enabled = False
            txtELOfällig.Appearance = syKonstanten.gAppDisabled

            txtELOrenr.Enabled = False
            txtELOrenr.Appearance = syKonstanten.gAppDisabled

            txtELOnetto.Enabled = False
            txtELOnetto.Appearance = syKonstanten.gAppDisabled

            txtELOkommentar.Enabled = False
            txtELOkommentar.Appearance = syKonstanten.gAppDisabled

            txtELObemerkungen.Enabled = False
            txtELObemerkungen.Appearance = syKonstanten.gAppDisabled

            cmdADshow.Visible = False
            ' The address button is offered only when a supplier number is set; 0 means none.
            If mRec.ELOadnr > 0 Then
                cmdADshow.Visible = True
            End If

            ' The project name is looked up from the project number now in the editor.
            txtPJNAME.Text = PROJEKT.GetF_PJname(txtELOprojektnr.Value)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ER_ELO_DTL_show")

        End Try

    End Sub

    ''' <summary>
    ''' Applies the shared appearance constants to the header, tab control and footer.
    ''' </summary>
    Private Sub ER_ELO_DTL_colors()
        grpHeader.Appearance = syKonstanten.gAppHeader
        TabControl.Appearance = syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        grpBottom.Appearance = syKonstanten.gAppBottom

    End Sub

    ''' <summary>
    ''' Checks that the supplier exists, then rereads the record by ELOid and copies the editable
    ''' values onto it before saving. Because of the reread, fields the editors do not cover, such
    ''' as status, position number and remarks, keep their stored values. Callers that change those
    ''' must save them first, as cmdÜbernahme_Click does. The document date in txtELOdatum is not
    ''' written back.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Stays Nothing when the supplier is found; Len(Nothing) is 0, so the check below passes.
        Dim mMess As String
        Dim mERok As Boolean = False

        Try

            'Stammdaten prüfen

            Dim mADRESSE As New GBO.ADRESSE
            mADRESSE = mADRESSE.Read_ADRESSE(txtELOadnr.Value, False)
            If mADRESSE Is Nothing Then
                mMess = "Lieferant wurde noch nicht übernommen"
            End If

            If Len(mMess) > 0 Then
                mMess = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & mMess
                MsgBox(mMess, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Sub
            End If

            ' Reloads the stored record so the editor values are applied to the current database
            ' state, not to the copy passed in earlier.
            mRec = mRec.Read_ER_ELO(mRec.ELOid)

            mRec.ELOkurzbezeichnung = Me.txtELOkurzbezeichnung.Value
            mRec.ELObarcode = txtELObarcode.Value
            mRec.ELOredat = txtELOredat.Value
            mRec.ELOfällig = txtELOfällig.Value
            mRec.ELOrenr = Me.txtELOrenr.Value
            mRec.ELOnetto = txtELOnetto.Value
            mRec.ELOadnr = txtELOadnr.Value
            mRec.ELOsube = txtELOsube.Text
            mRec.ELOkommentar = txtELOkommentar.Value
            mRec.ELOprojektnr = txtELOprojektnr.Value
            mRec.ELOwvnr = txtELOwvnr.Value


            ' On success the result code "ok" is set and the hosting container is disposed. A
            ' False result leaves the control open without a message.
            If mRec.Update_ER_ELO(mRec) = True Then
                gCmdRC = "ok"
                Me.Parent.Dispose()
            End If

        Catch ex As Exception
            ' Reports through the Err object, which the Catch fills with the caught exception.
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in AR_cmdOK_Click")

        End Try

    End Sub

    ''' <summary>
    ''' Closes without saving; callers see "exit" in gCmdRC.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub

    Private Sub cmdADshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow.Click

        ' Only the object is constructed here; its constructor receives the supplier number, gSec
        ' and the mouse position.
        Dim mAdresse_DTL_show As New Adresse_DTL_show(txtELOadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)

    End Sub

    ''' <summary>
    ''' Opens the linked invoice, found by work contract and position number, in a modal window. If
    ''' the dialog returns "ok" with retELOfreigabe set, its date, invoice number, net amount, due
    ''' date and remark are copied into the editors. They are then saved through cmdOK_Click, which
    ''' also closes this control on success.
    ''' </summary>
    Private Sub cmdAnzeige_Click(sender As Object, e As EventArgs) Handles cmdAnzeige.Click
        Dim mERec As ER

        Try
            mERec = New ER
            mERec = mERec.Read_ER(txtELOwvnr.Value, txtELOposnr.Value)
            If Not mERec Is Nothing Then
                Dim mEREargs As ER_Args
                mEREargs = New ER_Args(mERec)

                Dim w As New GUI.FormWindow
                Dim mER As GUI.Er_DTL
                mER = New GUI.Er_DTL
                mER.ER_DTL_show("", mEREargs, mERec.ERprojektnr, mERec.ERwvnr, "", "", "", Nothing)

                w.Controls.Add(mER)
                w.Text = "   Ändern"

                ' ER_ELO_DTL_show makes this button visible only for statuses 1 and 2, and both
                ' force gSec to "1", so from there the title becomes "Anzeige".
                If gSec = "1" Then w.Text = "   Anzeige"
                w.ShowDialog()

                w.Dispose()

                ' gCmdRC is read as the shared result code left by the dialog; And evaluates both
                ' operands.
                If gCmdRC = "ok" And mER.retELOfreigabe = True Then
                    txtELOredat.Value = mER.retERdatum
                    txtELOrenr.Value = mER.retERerechnungsnr
                    txtELOnetto.Value = mER.retERnetto
                    txtELOfällig.Value = mER.retERfällig
                    txtELOkommentar.Value = mER.retERbemerkung

                    cmdOK_Click(Nothing, Nothing)
                End If

            Else
                ' Reached when no invoice matches the contract and position held in the editors.
                MsgBox(String.Format("Softwarefehler: ER {0}-{1} nicht gefunden! ", txtELOwvnr.Value, txtELOposnr.Value), MsgBoxStyle.Critical, "Eingangsrechnung anzeigen")
            End If
        Catch ex As Exception
            MsgBox(String.Format("Fehler: {0} {1}", vbCrLf, ex.Message), MsgBoxStyle.Critical, "Eingangsrechnung anzeigen")
        End Try
    End Sub


    ''' <summary>
    ''' Turns a new document into an incoming invoice. All checks run first and their messages are
    ''' collected, so every problem is shown at once. Focus moves to the project field when the
    ''' project is invalid, and to the contract field only when no earlier check failed. Example: a
    ''' missing supplier and a bad contract give two lines, each starting with "- ", and focus stays
    ''' where it was because mMess was already non-empty.
    ''' </summary>
    Private Sub cmdÜbernahme_Click(sender As Object, e As EventArgs) Handles cmdÜbernahme.Click
        Dim mMess As String = ""


        'Stammdaten prüfen

        Dim mADRESSE As New GBO.ADRESSE
        mADRESSE = mADRESSE.Read_ADRESSE(txtELOadnr.Value, False)
        If mADRESSE Is Nothing Then
            mMess = String.Format("{0}- Lieferant wurde noch nicht übernommen{1}", mMess, vbNewLine)

        End If

        Dim mPROJEKT As New GBO.PROJEKT
        mPROJEKT = mPROJEKT.Read_PROJEKT(txtELOprojektnr.Value)
        If mPROJEKT Is Nothing Then
            txtELOprojektnr.Focus()
            mMess = String.Format("{0}- Projektnummer fehlt oder ungültig{1}", mMess, vbNewLine)
        End If

        'Werkvertrag prüfen
        If txtELOwvnr.Value <> 0 Then
            Dim mWVERTRAG As New GBO.WVERTRAG
            mWVERTRAG = mWVERTRAG.Read_WVERTRAG(txtELOwvnr.Value)
            If mWVERTRAG Is Nothing Then
                If Len(mMess) = 0 Then
                    txtELOwvnr.Focus()
                End If

                mMess = String.Format("{0}- Werkvertrag ungültig{1}", mMess, vbNewLine)
            End If
        End If


        If Len(mMess) > 0 Then
            mMess = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & mMess
            MsgBox(mMess, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' Opens the stored document for this record before the invoice dialog is shown.
        cmdERdoc_Click(Nothing, Nothing)

        ' With a contract, invoicing is refused when the contract status is "*" or its trade is
        ' marked as settled. GEWkzabgerechnet = -1 is the Visual Basic value of True.
        If txtELOwvnr.Value > 0 Then
            Dim mWvertrag As New GBO.WVERTRAG
            mWvertrag = mWvertrag.Read_WVERTRAG(txtELOwvnr.Value)
            If mWvertrag.WVstatus = "*" Then
                MsgBox("Werkvertrag » " & mWvertrag.WVwvnr & " « ist bereits abgerechnet" & vbNewLine & vbNewLine & "Rechnungseingang nicht möglich", MsgBoxStyle.Critical, "Fehler")
            Else
                Dim mGewerk As New GBO.GEWERKE
                ' The trade is found through the contract's project, lot, trade group and trade
                ' number.
                mGewerk = mGewerk.Read_GEWERKE(mWvertrag.WVprojektnr, mWvertrag.WVbaulos, mWvertrag.WVgewgruppe, mWvertrag.WVgewerknr)
                If mGewerk.GEWkzabgerechnet = -1 Then
                    MsgBox("Das Gewerk » " & mGewerk.GEWgewgruppe & "." & mGewerk.GEWgewerknr & " " & mGewerk.GEWbezeichnung & " « ist abgerechnet" & vbNewLine & vbNewLine & "Verarbeitung nicht möglich", MsgBoxStyle.Critical, "Update_Record")
                Else
                    Dim mEREargs As ER_Args
                    mEREargs = New ER_Args(Nothing)

                    Dim w As New GUI.FormWindow
                    Dim mER As GUI.Er_DTL
                    mER = New GUI.Er_DTL

                    ' Editor values are copied onto mRec so that Er_DTL receives the chosen
                    ' project, contract and supplier with the record.
                    mRec.ELOprojektnr = txtELOprojektnr.Value
                    mRec.ELOwvnr = txtELOwvnr.Value
                    mRec.ELOadnr = txtELOadnr.Value

                    mER.ER_DTL_show("", mEREargs, mWvertrag.WVprojektnr, mWvertrag.WVwvnr, "", "", "", mRec)

                    w.Controls.Add(mER)
                    w.Text = "   Neuanlage"

                    w.ShowDialog()

                    w.Dispose()

                    ' The dialog result leads to one of two outcomes. Without retELOfreigabe, the
                    ' new invoice's position number is linked, the status becomes "1", and a
                    ' remark line "dd.MM.yyyy | HH:mm | ER übernommen von <user>" is appended and
                    ' saved at once. With retELOfreigabe, the invoice values are copied into the
                    ' editors instead. Either way cmdOK_Click then saves the editors, and since it
                    ' rereads the record, the status change must already be stored here.
                    If gCmdRC = "ok" Then
                        If mER.retELOfreigabe = False Then
                            mRec.ELOposnr = mER.txtERposnr.Value
                            mRec.ELOstatus = "1"
                            mRec.ELObemerkungen = String.Format("{0}{1}{2} ER übernommen von {3}", mRec.ELObemerkungen, vbNewLine, Now.ToString("dd.MM.yyyy | HH:mm | "), gWinUser)
                            mRec.Update_ER_ELO(mRec)
                        Else
                            txtELOredat.Value = mER.retERdatum
                            txtELOrenr.Value = mER.retERerechnungsnr
                            txtELOnetto.Value = mER.retERnetto
                            txtELOfällig.Value = mER.retERfällig
                            txtELOkommentar.Value = mER.retERbemerkung
                        End If

                        cmdOK_Click(Nothing, Nothing)
                    End If
                End If
            End If
        Else
            ' Without a positive contract number, the invoice is created for the project alone
            ' with 0 as contract, and the settlement checks above do not apply.
            Dim mEREargs As ER_Args
            mEREargs = New ER_Args(Nothing)

            Dim w As New GUI.FormWindow
            Dim mER As GUI.Er_DTL
            mER = New GUI.Er_DTL

            mRec.ELOadnr = txtELOadnr.Value

            mER.ER_DTL_show("", mEREargs, txtELOprojektnr.Value, 0, "", "", "", mRec)

            w.Controls.Add(mER)
            w.Text = "   Neuanlage"

            w.ShowDialog()

            w.Dispose()

            If gCmdRC = "ok" Then
                If mER.retELOfreigabe = False Then
                    mRec.ELOposnr = mER.txtERposnr.Value
                    mRec.ELOstatus = "1"
                    mRec.ELObemerkungen = String.Format("{0}{1}{2} ER übernommen von {3}", mRec.ELObemerkungen, vbNewLine, Now.ToString("dd.MM.yyyy | HH:mm | "), gWinUser)
                    mRec.Update_ER_ELO(mRec)
                Else
                    txtELOredat.Value = mER.retERdatum
                    txtELOrenr.Value = mER.retERerechnungsnr
                    txtELOnetto.Value = mER.retERnetto
                    txtELOfällig.Value = mER.retERfällig
                    txtELOkommentar.Value = mER.retERbemerkung
                End If

                cmdOK_Click(Nothing, Nothing)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the stored document for the current record's ELOid.
    ''' </summary>
    Private Sub cmdERdoc_Click(sender As Object, e As EventArgs) Handles cmdERdoc.Click
        Dim mERELO As New GBO.ER_ELO
        mERELO = mERELO.Read_ER_ELO(mRec.ELOid)

        GBO.ELO.ShowELOdoc(mRec.ELOid)
    End Sub

    ''' <summary>
    ''' Selects the whole content when one of the listed editors gets focus, so typing replaces the
    ''' value. The SelectAll call is late bound on the sender Object.
    ''' </summary>
    Private Sub _GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtELOkurzbezeichnung.GotFocus, txtELOredat.GotFocus, txtELOadnr.GotFocus, txtELObarcode.GotFocus, txtELOkommentar.GotFocus, txtELOnetto.GotFocus,
            txtELOrenr.GotFocus, txtELOprojektnr.GotFocus, txtELOwvnr.GotFocus

        sender.SelectAll()
    End Sub

    ''' <summary>
    ''' F4 in the supplier field opens supplier selection. Every key then goes on to the base
    ''' processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

        If keyData = Keys.F4 Then
            If txtELOadnr.Focused = True Then
                ' The handler uses neither argument, so an empty sender and no event data are
                ' enough.
                Call txtELOadnr_EditorButtonClick("", Nothing)
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Opens the project selection. The chosen number and name are applied only when a non-zero
    ''' project number comes back; otherwise the current values stay.
    ''' </summary>
    Private Sub txtELOprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtELOprojektnr.EditorButtonClick

        ' The mouse position is stored in the shared globals before the selection is created.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim mProjekt_SEL_PJname_show As Projekt_SEL_PJname_show

        mProjekt_SEL_PJname_show = New Projekt_SEL_PJname_show
        If mProjekt_SEL_PJname_show.ErgPJprojektnr <> 0 Then
            txtELOprojektnr.Value = mProjekt_SEL_PJname_show.ErgPJprojektnr
            txtPJNAME.Text = mProjekt_SEL_PJname_show.ErgPJname
        End If

    End Sub

    ''' <summary>
    ''' A contract can only be chosen within a project. If no project is set, project selection runs
    ''' first, and the handler stops if the user still picks none. The contract list is then built
    ''' for txtELOprojektnr.Value, and a result of 0 keeps the current contract.
    ''' </summary>
    Private Sub txtELOwvnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtELOwvnr.EditorButtonClick

        If txtELOprojektnr.Value = 0 Then
            txtELOprojektnr_EditorButtonClick(Nothing, Nothing)
            If txtELOprojektnr.Value = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Werkvertrag auswählen")
                Exit Sub
            End If
        End If

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim mWvertrag_SEL_show As Wvertrag_SEL_WVprojektnr_show

        mWvertrag_SEL_show = New Wvertrag_SEL_WVprojektnr_show(txtELOprojektnr.Value, "")

        If mWvertrag_SEL_show.ErgWVwvnr <> 0 Then
            txtELOwvnr.Value = mWvertrag_SEL_show.ErgWVwvnr
        End If

    End Sub

    Private Sub txtELOadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtELOadnr.EditorButtonClick

        Dim mADsube_SEL_show As Adresse_SEL_ADsube_show

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y


        mADsube_SEL_show = New Adresse_SEL_ADsube_show
        ' The short name's length serves as the condition, so a non-empty short name counts as a
        ' choice, and number and short name are then set together.
        If Len(mADsube_SEL_show.ErgADsube) Then
            txtELOadnr.Text = mADsube_SEL_show.ErgADadnr
            txtELOsube.Text = mADsube_SEL_show.ErgADsube
        End If

    End Sub

    ''' <summary>
    ''' When Programmoptionen.PARSY9.z1 is 0, the key press of every key whose KeyValue is neither
    ''' 48 nor 96 is suppressed. Most typed characters then never reach the supplier field, and the
    ''' selection opened by button or F4 fills it instead. KeyValue is compared with strings through
    ''' implicit conversion.
    ''' </summary>
    Private Sub txtELOadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtELOadnr.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" And Programmoptionen.PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub

End Class
