' Provides the edit form for a single contract position of a project: KVERTRAG_POS_DTL_GU_show
' loads the project and the record passed in the event args, applies the user's security level and
' fills the controls for either a new position (Tag "NEU") or an existing one (Tag "UPD").
' cmdOK_Click validates the input, builds a KVERTRAG_POS from the controls and inserts or updates
' it, then reports "ok" through gCmdRC and disposes the parent. Positions of type "M" carry an
' attached workbook, referenced by the MIVILOR id in txtKVPmmxls, which the cmdMMXLS handlers
' create, replace or delete. cmdMMXLS_edit opens that workbook through late-bound Excel COM
' objects held in class fields, and the Excel helpers share those fields. Before saving,
' cmdOK_Click reads the net, VAT and gross amounts back from the workbook.
Imports GBO
Imports GBO.VOTRAG
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.PROJEKT
Imports GBO.CODE_POS
Imports GBO.KVERTRAG_POS
Imports GBO.JAHRESABSCHLUSS
Imports GBO.A_BO

Public Class KVERTRAG_POS_DTL_GU
    ''' <summary>
    ''' Security level from A_BO.GetSecurity. "0" ends the show routine before any data is loaded,
    ''' and "1" disables the inputs and hides OK.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record handed over through the event args. Nothing means a new position is being created.
    ''' cmdOK_Click declares its own local of the same name, so this field is not used when saving.
    ''' </summary>
    Private mRec As GBO.KVERTRAG_POS
    Private mSteuertyp As String
    Private mSteuerProz As Double
    Private dT As New DataTable()
    ''' <summary>
    ''' The three late-bound Excel objects are shared by cmdMMXLS_edit, the Excel_Textmarke helpers
    ''' and Excel_Cleanup. They are only valid between opening and closing a workbook.
    ''' </summary>
    Private ExcelApp As Object
    Private ExcelBook As Object
    Private ExcelSheet As Object
    ''' <summary>
    ''' True when ExcelApp already held an instance as cmdMMXLS_edit started. Excel_Cleanup then
    ''' shows that instance instead of quitting it.
    ''' </summary>
    Private IstGeladen As Boolean
    ''' <summary>
    ''' Project read in the show routine. PJland2 picks the template code table and PJprojektnr is
    ''' passed to Datei_laden.
    ''' </summary>
    Private rPJ As New GBO.PROJEKT
    ''' <summary>
    ''' Contract number of the caller. It becomes the contract number of new positions and part of
    ''' the attachment keyword.
    ''' </summary>
    Private lKVKvertragsnr As Long
    ''' <summary>
    ''' VAT percentage used by txtKVPnetto_ValueChanged to derive the tax and gross amounts.
    ''' </summary>
    Private lMwStProz As Double
    ''' <summary>
    ''' Entry point called by the hosting code. e must be a KVERTRAG_POS_Args, otherwise the cast
    ''' fails and control jumps to L2. Any error there skips the remaining setup and only shows a
    ''' message box.
    ''' </summary>
    Public Sub KVERTRAG_POS_DTL_GU_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal nKVKprojektnr As Long, ByVal nKVKvertragsnr As Long, ByVal nMwstProz As Double)
        On Error GoTo L2
        ' The project must be loaded before the attachment buttons are used, because they read
        ' PJland2 and PJprojektnr from it.
        rPJ = rPJ.Read_PROJEKT(nKVKprojektnr)
        lKVKvertragsnr = nKVKvertragsnr
        lMwStProz = nMwstProz

        KVERTRAG_POS_DTL_GU_colors()

        mRec = CType(e, KVERTRAG_POS_Args).KVERTRAG_POS_Get

        gSec = A_BO.GetSecurity(gWinUser, "KVERTRAG_POS")
        If Not mRec Is Nothing Then
            ' A position that already carries an invoice number is forced into read-only mode "1"
            ' for any user who may see positions at all; "0" stays "0".
            If mRec.KVParechnungsnr <> 0 And gSec <> "0" Then
                ' The numeric 1 is converted to the string "1", so the Select Case below matches
                ' it.
                gSec = 1
            End If
        End If

        ' Any level other than "0" and "1" leaves all controls as designed, so they stay editable.
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                txtKVPvertragsnr.Enabled = False
                txtKVPvertragsnr.Appearance = gAppDisabled
                txtKVPposnr.Enabled = False
                txtKVPposnr.Appearance = gAppDisabled
                txtKVPpositionsart.Enabled = False
                txtKVPpositionsart.Appearance = gAppDisabled
                txtKVPtext.Enabled = False
                txtKVPtext.Appearance = gAppDisabled
                txtKVPzahlung.Enabled = False
                txtKVPzahlung.Appearance = gAppDisabled
                txtKVPanteilproz.Enabled = False
                txtKVPanteilproz.Appearance = gAppDisabled
                ChkKVPmwstkz.Enabled = False
                txtKVPnetto.Enabled = False
                txtKVPnetto.Appearance = gAppDisabled
                txtKVPmwst.Enabled = False
                txtKVPmwst.Appearance = gAppDisabled
                txtKVPbrutto.Enabled = False
                txtKVPbrutto.Appearance = gAppDisabled

                txtKVPjahr.Enabled = False
                txtKVPjahr.Appearance = gAppDisabled

                txtKVPangefordert.Enabled = False
                txtKVPangefordert.Appearance = gAppDisabled


                txtKVParechnungsnr.Enabled = False
                txtKVParechnungsnr.Appearance = gAppDisabled
                txtKVParechnungspos.Enabled = False
                txtKVParechnungspos.Appearance = gAppDisabled

                txtKVPfaellig.Enabled = False
                txtKVPfaellig.Appearance = gAppDisabled
                txtKVPzahlungerwartet.Enabled = False
                txtKVPzahlungerwartet.Appearance = gAppDisabled
                txtKVPdatbezahlt.Enabled = False
                txtKVPdatbezahlt.Appearance = gAppDisabled
                txtKVPloek.Enabled = False
                txtKVPloek.Appearance = gAppDisabled
                cmdOK.Visible = False
        End Select

        ' New mode: contract number from the parameter, the next free position number, and empty
        ' or zero defaults everywhere else.
        If mRec Is Nothing Then
            '-------- Neue(r) Position/Mehrkosten anlegen ------
            Tag = "NEU"
            lblHeader.Text = "Neue Auftragsposition"

            txtKVPvertragsnr.Enabled = False
            txtKVPvertragsnr.Appearance = gAppDisabled
            txtKVPvertragsnr.Text = lKVKvertragsnr
            ' A_BO.KVERTRAG_POS_GetPosnr supplies the next position number for this contract.
            ' cmdOK_Click asks again only if this value is not above zero.
            txtKVPposnr.Value = A_BO.KVERTRAG_POS_GetPosnr(lKVKvertragsnr)

            ' The code table must be bound before Text is set, so that "V" can be matched to an
            ' entry. Changing the selection can raise txtKVPpositionsart_ValueChanged, which sets
            ' up the amount inputs for the chosen type.
            txtKVPpositionsart.DataSource = A_BO.LadeCodetabelle_POSITIONSART("GU")
            txtKVPpositionsart.Text = "V"
            txtKVPtext.Text = Nothing

            txtKVPanteilproz.Text = 0
            ChkKVPmwstkz.Checked = True

            txtKVPmenge.Text = 0
            txtKVPmeh.Text = Nothing
            txtKVPpreis.Text = 0

            txtKVPnetto.Text = 0
            txtKVPmwst.Text = 0
            txtKVPbrutto.Text = 0


            txtKVPangefordert.Text = Nothing

            ' Zero invoice number, invoice position and attachment id mean that none is assigned.
            txtKVParechnungsnr.Text = 0
            txtKVParechnungspos.Text = 0

            txtKVPmmxls.Value = 0

            txtKVPfaellig.Text = Nothing
            txtKVPzahlungerwartet.Text = Nothing
            txtKVPdatbezahlt.Text = Nothing
            txtKVPloek.Text = Nothing

            txtKVPaeda.Text = Nothing
            ' Both the creating user and the changing user start as the current Windows user,
            ' while both dates stay empty.
            txtKVPaeuser.Text = gWinUser
            txtKVPerda.Text = Nothing
            txtKVPeruser.Text = gWinUser

            ' The share percentage is kept at 0 and hidden for new positions.
            lblKVPanteilproz.Visible = False
            txtKVPanteilproz.Visible = False

        Else
            '-------- Bestehende Position anpassen ------
            Tag = "UPD"
            lblHeader.Text = "Auftrag » " & mRec.KVPvertragsnr & " « - Position » " & mRec.KVPposnr & " «"


            txtKVPvertragsnr.Enabled = False
            txtKVPvertragsnr.Appearance = gAppDisabled
            txtKVPvertragsnr.Text = mRec.KVPvertragsnr

            txtKVPposnr.Enabled = False
            txtKVPposnr.Appearance = gAppDisabled
            txtKVPposnr.Text = mRec.KVPposnr

            txtKVPpositionsart.DataSource = A_BO.LadeCodetabelle_POSITIONSART("GU")
            txtKVPpositionsart.Text = mRec.KVPpositionsart

            txtKVPtext.Text = mRec.KVPtext

            txtKVPzahlung.Text = mRec.KVPzahlung

            txtKVPanteilproz.Text = mRec.KVPanteilproz
            ' Any non-zero flag shows as checked. cmdOK_Click stores a checked box as CInt(True),
            ' which is -1.
            ChkKVPmwstkz.Checked = IIf(mRec.KVPmwstkz = 0, False, True)

            txtKVPmenge.Text = mRec.KVPmenge
            txtKVPmeh.Text = mRec.KVPmeh
            txtKVPpreis.Text = mRec.KVPpreis

            txtKVPnetto.Text = mRec.KVPnetto
            txtKVPmwst.Text = mRec.KVPmwst
            txtKVPbrutto.Text = mRec.KVPbrutto

            txtKVPjahr.Value = mRec.KVPjahr
            txtKVPmmxls.Value = mRec.KVPmmxls

            ' Dates up to 1 January 1900 are treated as unset and leave the box empty. For
            ' example, a stored 1/1/1900 shows nothing, while 2/1/1900 is displayed.
            If mRec.KVPangefordert > #1/1/1900# Then txtKVPangefordert.Text = mRec.KVPangefordert

            txtKVParechnungsnr.Text = mRec.KVParechnungsnr
            txtKVParechnungspos.Text = mRec.KVParechnungspos

            If mRec.KVPfaellig > #1/1/1900# Then txtKVPfaellig.Text = mRec.KVPfaellig
            If mRec.KVPzahlungerwartet > #1/1/1900# Then txtKVPzahlungerwartet.Text = mRec.KVPzahlungerwartet
            If mRec.KVPdatbezahlt > #1/1/1900# Then txtKVPdatbezahlt.Text = mRec.KVPdatbezahlt
            txtKVPloek.Text = mRec.KVPloek

            If mRec.KVPaeda > #1/1/1900# Then txtKVPaeda.Text = mRec.KVPaeda
            txtKVPaeuser.Text = mRec.KVPaeuser
            If mRec.KVPerda > #1/1/1900# Then txtKVPerda.Text = mRec.KVPerda
            txtKVPeruser.Text = mRec.KVPeruser

            ' Once an invoice number exists, the net amount is locked so that the invoiced amounts
            ' cannot change.
            If mRec.KVParechnungsnr <> 0 Then
                txtKVPnetto.Enabled = False
                txtKVPnetto.Appearance = gAppDisabled
            End If

        End If

        ' Tax and gross are derived from the net amount by txtKVPnetto_ValueChanged, so they are
        ' locked after loading in both modes.
        txtKVPmwst.Enabled = False
        txtKVPmwst.Appearance = gAppDisabled
        txtKVPbrutto.Enabled = False
        txtKVPbrutto.Appearance = gAppDisabled

        ' Only the look is changed here. The Enabled state of these boxes is left as it is.
        txtKVPangefordert.Appearance = gAppDisabled

        txtKVParechnungsnr.Appearance = gAppDisabled
        txtKVParechnungspos.Appearance = gAppDisabled
        lblKVPmwst.Text = gMwStTextKurz

        txtKVPtext.Focus()

        Exit Sub
        '------------------------------------------------------------------------------------------------
L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KVERTRAG_POS_DTL_GU_show")
    End Sub
    ''' <summary>
    ''' Applies the global appearance objects to the header, tab control and bottom group.
    ''' </summary>
    Private Sub KVERTRAG_POS_DTL_GU_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom
    End Sub
    ''' <summary>
    ''' Validates, then writes the form into a KVERTRAG_POS record. All messages are collected in
    ''' nmsg, and focus goes only to the first failing control, because focus is set only while nmsg
    ''' is still empty. For example, type "M" without an attachment and with an empty description
    ''' focuses cmdMMXLS and lists both errors.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim mRec As New GBO.KVERTRAG_POS
        Dim nmsg As String

        On Error GoTo L2

        ' Kontrollen...
        If txtKVPpositionsart.SelectedItem.DataValue = "M" And txtKVPmmxls.Value = 0 Then
            If Len(nmsg) = 0 Then cmdMMXLS.Focus()
            nmsg = nmsg & "- Anhang für Mehr-/Minderleistung nicht vorhanden" & vbCrLf
        End If
        If Len(txtKVPtext.Text) = 0 Then
            If Len(nmsg) = 0 Then txtKVPtext.Focus()
            nmsg = nmsg & "- Bezeichnung fehlt" & vbCrLf
        End If


        If Len(nmsg) > 0 Then
            nmsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & nmsg
            MsgBox(nmsg, MsgBoxStyle.OkOnly, ParentForm.Text)

        Else
            ' When a workbook is attached, it is opened in "Read" mode first, so that its NETTO,
            ' MWST and BRUTTO cells replace the amounts in the boxes before they are saved.
            If txtKVPmmxls.Value <> 0 Then
                Dim rMIVILOR As New GBO.MIVILOR
                rMIVILOR = rMIVILOR.Read_MIVILOR(txtKVPmmxls.Value)
                If Not rMIVILOR Is Nothing Then
                    cmdMMXLS_edit(xFilePath(gFilePath & rMIVILOR.STfilename), "Read")
                End If
            End If

            ' In update mode the stored record is read again. Fields this handler does not set,
            ' such as KVPzahlung and the creation data, therefore keep their stored values.
            If Me.Tag = "UPD" Then
                mRec = mRec.Read_KVERTRAG_POS(txtKVPvertragsnr.Value, txtKVPposnr.Value)
            End If

            mRec.KVPvertragsnr = txtKVPvertragsnr.Value

            ' A position number of zero or less gets a fresh number from A_BO for the contract.
            If txtKVPposnr.Value > 0 Then
                mRec.KVPposnr = txtKVPposnr.Value
            Else
                mRec.KVPposnr = A_BO.KVERTRAG_POS_GetPosnr(mRec.KVPvertragsnr)
            End If

            mRec.KVPpositionsart = txtKVPpositionsart.SelectedItem.DataValue
            mRec.KVPtext = txtKVPtext.Value

            mRec.KVPanteilproz = txtKVPanteilproz.Value
            ' CInt(True) is -1 and CInt(False) is 0, so the flag is saved as -1 or 0.
            mRec.KVPmwstkz = CInt(ChkKVPmwstkz.Checked)

            mRec.KVPmenge = txtKVPmenge.Value
            mRec.KVPmeh = txtKVPmeh.Value
            mRec.KVPpreis = txtKVPpreis.Value

            mRec.KVPnetto = txtKVPnetto.Value
            mRec.KVPmwst = txtKVPmwst.Value
            mRec.KVPbrutto = txtKVPbrutto.Value

            mRec.KVPangefordert = txtKVPangefordert.Value

            mRec.KVParechnungsnr = txtKVParechnungsnr.Value
            mRec.KVParechnungspos = txtKVParechnungspos.Value

            mRec.KVPfaellig = txtKVPfaellig.Value
            mRec.KVPzahlungerwartet = txtKVPzahlungerwartet.Value
            mRec.KVPdatbezahlt = txtKVPdatbezahlt.Value

            mRec.KVPjahr = txtKVPjahr.Value
            mRec.KVPmmxls = txtKVPmmxls.Value

            mRec.KVPloek = txtKVPloek.Value

            ' Tag, set by the show routine, decides between insert and update. A False result from
            ' either call jumps to L1 and leaves the form open without setting gCmdRC.
            If Me.Tag = "NEU" Then
                '-------- Neue(r) Position/Mehrkosten insert ------
                If Not mRec.Insert_KVERTRAG_POS(mRec) Then GoTo L1
            Else
                '-------- Bestehende Position/Mehrkosten update ------
                mRec.KVPaeda = CDate(txtKVPaeda.Text)
                ' The change date shown on the form is passed along with the update.
                If Not mRec.Update_KVERTRAG_POS(mRec) Then GoTo L1

            End If

            ' gCmdRC tells the caller that the record was saved. Disposing Parent closes the
            ' hosting container.
            gCmdRC = "ok"
            Parent.Dispose()
        End If

        Exit Sub
        '------------------------------------------------------------------------------------------------
L2:
        ' After the message, execution falls through to L1 and leaves the routine, so the form
        ' stays open.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KVERTRAG_POS_cmdOK_Click")
L1:    ' Fehler insert / rollback
    End Sub
    ''' <summary>
    ''' Closes without saving and reports "exit" through gCmdRC.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Parent.Dispose()
    End Sub
    ''' <summary>
    ''' Like the GotFocus handlers below, this selects the whole content so that typing replaces the
    ''' old value.
    ''' </summary>
    Private Sub txtKVPangefordert_GotFocus(sender As Object, e As EventArgs) Handles txtKVPangefordert.GotFocus
        txtKVPangefordert.SelectAll()
    End Sub
    Private Sub txtKVPfaellig_GotFocus(sender As Object, e As EventArgs) Handles txtKVPfaellig.GotFocus
        txtKVPfaellig.SelectAll()
    End Sub
    Private Sub txtKVPzahlungerwartet_GotFocus(sender As Object, e As EventArgs) Handles txtKVPzahlungerwartet.GotFocus
        txtKVPzahlungerwartet.SelectAll()
    End Sub
    Private Sub txtKVPdatbezahlt_GotFocus(sender As Object, e As EventArgs) Handles txtKVPdatbezahlt.GotFocus
        txtKVPdatbezahlt.SelectAll()
    End Sub
    Private Sub txtKVPvertragsnr_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtKVPvertragsnr.GotFocus
        txtKVPvertragsnr.SelectAll()
    End Sub
    Private Sub txtKVPposnr_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtKVPposnr.GotFocus
        txtKVPposnr.SelectAll()
    End Sub
    Private Sub txtKVPanteilproz_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtKVPanteilproz.GotFocus
        txtKVPanteilproz.SelectAll()
    End Sub

    Private Sub txtKVPnetto_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKVPnetto.GotFocus
        txtKVPnetto.SelectAll()

    End Sub
    Private Sub txtKVPmwst_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKVPmwst.GotFocus
        txtKVPmwst.SelectAll()
    End Sub
    Private Sub txtKVPbrutto_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKVPbrutto.GotFocus
        txtKVPbrutto.SelectAll()
    End Sub
    Private Sub txtKVParechnungsnr_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtKVParechnungsnr.GotFocus
        txtKVParechnungsnr.SelectAll()
    End Sub
    Private Sub txtKVParechnungspos_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtKVParechnungspos.GotFocus
        txtKVParechnungspos.SelectAll()
    End Sub
    Private Sub txtKVPmenge_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKVPmenge.GotFocus
        txtKVPmenge.SelectAll()
    End Sub
    Private Sub txtKVPpreis_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKVPpreis.GotFocus
        txtKVPpreis.SelectAll()
    End Sub
    Private Sub txtKVPjahr_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtKVPjahr.GotFocus
        txtKVPjahr.SelectAll()
    End Sub
    ''' <summary>
    ''' Switches the inputs by position type. For "M", quantity, unit, price and all amounts are
    ''' locked, because the amounts come from the attached workbook at save time, and the attachment
    ''' button is shown. For any other type the inputs are re-enabled and their Appearance is reset
    ''' to Nothing. Nothing selected leaves everything unchanged.
    ''' </summary>
    Private Sub txtKVPpositionsart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKVPpositionsart.ValueChanged
        If txtKVPpositionsart.SelectedItem Is Nothing Then Exit Sub
        If txtKVPpositionsart.SelectedItem.DataValue = "M" Then
            ' Mehr-/Minderleistung/kosten
            cmdMMXLS.Visible = True
            txtKVPmenge.Enabled = False
            txtKVPmeh.Enabled = False
            txtKVPpreis.Enabled = False
            txtKVPmenge.Appearance = gAppDisabled
            txtKVPmeh.Appearance = gAppDisabled
            txtKVPpreis.Appearance = gAppDisabled

            txtKVPnetto.Enabled = False
            ChkKVPmwstkz.Enabled = False
            txtKVPmwst.Enabled = False
            txtKVPbrutto.Enabled = False
            txtKVPnetto.Appearance = gAppDisabled
            txtKVPmwst.Appearance = gAppDisabled
            txtKVPbrutto.Appearance = gAppDisabled

            ' A default description is filled in only when the box is empty, so user text is kept.
            If txtKVPtext.Text = "" Then txtKVPtext.Text = "Mehr-/Minderkosten gemäß beiliegender Aufstellung"

        Else
            cmdMMXLS.Visible = False
            txtKVPmenge.Enabled = True
            txtKVPmeh.Enabled = True
            txtKVPpreis.Enabled = True
            txtKVPmenge.Appearance = Nothing
            txtKVPmeh.Appearance = Nothing
            txtKVPpreis.Appearance = Nothing

            txtKVPnetto.Enabled = True
            ChkKVPmwstkz.Enabled = True
            txtKVPmwst.Enabled = True
            txtKVPbrutto.Enabled = True
            txtKVPnetto.Appearance = Nothing
            txtKVPmwst.Appearance = Nothing
            txtKVPbrutto.Appearance = Nothing

        End If

    End Sub
    Private Sub txtKVPnetto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKVPnetto.ValueChanged
        ' Derives tax as netto times the percentage over 100, rounded to two places by MathRound,
        ' and gross as netto plus tax. For example, netto 1000 at 19 gives 190 tax and 1190 gross.
        ' This also runs when cmdMMXLS_edit writes NETTO, before MWST and BRUTTO from the sheet
        ' overwrite both results.
        txtKVPmwst.Value = VELLENIA.syFunktionen.MathRound((txtKVPnetto.Value * lMwStProz) / 100, 2)
        txtKVPbrutto.Value = txtKVPnetto.Value + txtKVPmwst.Value
    End Sub
    ''' <summary>
    ''' Creates or opens the attachment in a loop. Without an id it first offers a template, looked
    ''' up in "VORLAGEN_" plus the project's PJland2 with a fallback to "VORLAGEN". If the template
    ''' is declined or none is found, it loads a file with no source path instead. An id whose
    ''' MIVILOR record cannot be read is reset to 0 and the loop starts over, and if no id results,
    ''' the routine ends.
    ''' </summary>
    Private Sub cmdMMXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMMXLS.Click
        Dim nEditVorlage As Boolean
        Dim MIVILORcls As New GBO.MIVILOR
        Try
            Dim nDocablage As String
            Dim nSTID As Long
            Dim nKeyWord As String = "Mehr-Minderkostenaufstellung_" & lKVKvertragsnr
            Do
                '1.) DMS-Verknüpfung erstellen 
                If txtKVPmmxls.Value = 0 Then
                    Dim xCODE_POS As New GBO.CODE_POS
                    ' Three stages: the country-specific entry, then the general one, then an
                    ' empty CODE_POS. An empty template text skips the template offer.
                    xCODE_POS = xCODE_POS.Lade_CODE_POS("VORLAGEN_" & rPJ.PJland2, "MML")
                    If xCODE_POS Is Nothing Then
                        xCODE_POS = New GBO.CODE_POS
                        xCODE_POS = xCODE_POS.Lade_CODE_POS("VORLAGEN", "MML")
                        If xCODE_POS Is Nothing Then xCODE_POS = New GBO.CODE_POS
                    End If
                    If Len(xCODE_POS.CTPtxt1) > 0 Then
                        rC = MessageBox.Show("Neues Dokument aus Vorlage »" & xCODE_POS.CTPtxt1 & "« erstellen ?", "Mehr-/Minderleistungen bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        If rC = vbYes Then
                            ' The id is assigned before the template is loaded. nEditVorlage is
                            ' set only when Datei_laden reports success.
                            txtKVPmmxls.Value = A_BO.GetNewRecordID("ST")
                            If A_BO.Datei_laden(rPJ.PJprojektnr, "MM", txtKVPmmxls.Value, "", nKeyWord, gDokPath & "\" & xCODE_POS.CTPtxt1) Then nEditVorlage = True
                        End If
                    End If
                End If

                If txtKVPmmxls.Value = 0 Then
                    ' Without a template, the new id is kept only when Datei_laden returns True.
                    nSTID = A_BO.GetNewRecordID("ST")
                    If A_BO.Datei_laden(rPJ.PJprojektnr, "MM", nSTID, "", nKeyWord, "") Then txtKVPmmxls.Value = nSTID
                End If

                If txtKVPmmxls.Value > 0 Then
                    MIVILORcls = MIVILORcls.Read_MIVILOR(txtKVPmmxls.Value)
                    If Not MIVILORcls Is Nothing Then
                        nDocablage = xFilePath(gFilePath & MIVILORcls.STfilename)
                        ' Dokument editieren
                        If nEditVorlage Then cmdMMXLS_edit(nDocablage, "Write")

                        P_OpenFile(nDocablage, "VIEW")

                        cmdExit.Enabled = False
                        Exit Do
                    Else
                        ' A missing MIVILOR record clears the id, so the next pass can create a
                        ' new attachment.
                        txtKVPmmxls.Value = 0
                    End If
                Else
                    Exit Sub
                End If
            Loop
            '---------------------------

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdMMXLS_click")
        End Try
    End Sub
    ''' <summary>
    ''' After confirmation, deletes the MIVILOR record if it exists and clears the id in either
    ''' case. Declining, or having no id, changes nothing.
    ''' </summary>
    Private Sub cmdMMXLS_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMMXLS_delete.Click
        ' Mehr-/Minderkostenaufstellung löschen
        Dim MIVILORcls As New GBO.MIVILOR
        Try
            If txtKVPmmxls.Value <> 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Mehr-/Minderleistungen bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    MIVILORcls = MIVILORcls.Read_MIVILOR(txtKVPmmxls.Value)
                    If Not MIVILORcls Is Nothing Then
                        MIVILORcls.Delete_MIVILOR(MIVILORcls)
                    End If
                    txtKVPmmxls.Value = 0
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdKALK_delete")
        End Try
    End Sub
    ''' <summary>
    ''' Same deletion as cmdMMXLS_delete_Click, after which cmdMMXLS_Click creates a new attachment.
    ''' With no id it goes straight to creation, and declining exits before anything is created.
    ''' </summary>
    Private Sub cmdMMXLS_ersetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMMXLS_ersetzen.Click
        ' Mehr-/Minderkostenaufstellung neu zuordnen
        Dim MIVILORcls As New GBO.MIVILOR
        Try
            If txtKVPmmxls.Value <> 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen und neue Vorlage zuordnen ?" & vbCrLf & vbCrLf &
                                     "ACHTUNG: Bestehende Excel-Tabelle wird dabei gelöscht !", "Mehr-/Minderleistungen bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    MIVILORcls = MIVILORcls.Read_MIVILOR(txtKVPmmxls.Value)
                    If Not MIVILORcls Is Nothing Then
                        MIVILORcls.Delete_MIVILOR(MIVILORcls)
                    End If
                    txtKVPmmxls.Value = 0
                Else
                    Exit Sub
                End If
            End If

            ' danach wie neue Mehr-/Minderkostenaufstellung behandeln
            cmdMMXLS_Click(sender, e)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdMMXLS_ersetzen")
        End Try
    End Sub
    ''' <summary>
    ''' Works only on paths ending in XLS or XLSX, compared in upper case, and ignores all other
    ''' files. "Read" copies the three amounts into the form. Either option saves and closes the
    ''' workbook afterwards.
    ''' </summary>
    Private Sub cmdMMXLS_edit(ByVal Docablage As String, ByVal nOption As String)
        If Docablage.ToUpper.EndsWith("XLS") Or Docablage.ToUpper.EndsWith("XLSX") Then
            Try
                ' 2.1) Excel.Application-Objekt erstellen 
            Catch ex As Exception
            End Try

            Try
                ' An existing instance in ExcelApp is reused and flagged through IstGeladen, so
                ' that Excel_Cleanup does not quit it.
                If ExcelApp Is Nothing Then
                    ExcelApp = CreateObject("Excel.Application")
                    IstGeladen = False
                Else
                    IstGeladen = True
                End If
            Catch pError As Exception
                Cursor = Cursors.Default
                MsgBox("Excel kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End Try

            Try
                ExcelApp.Visible = False

                ' 2.2) Excel.WorkBook-Objekt erstellen / lade entspr. Arbeitsmappe 
                ExcelBook = ExcelApp.Workbooks.Open(Docablage)

                ' 2.3) Excel mit dem Tabellenblatt verlinken 
                ExcelSheet = ExcelBook.Worksheets(1)
                ' Activating the first sheet lets the Goto calls in the read and write helpers act
                ' on this workbook.
                ExcelSheet.Activate()

            Catch pError As Exception
                Cursor = Cursors.Default
                ' On a load failure, Excel is cleaned up before the message so that no hidden
                ' instance is left behind.
                Excel_Cleanup()
                MsgBox("Fehler beim Laden von Datei " & Docablage & " !" & vbCrLf & pError.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End Try

            If nOption = "Write" Then
            End If

            If nOption = "Read" Then
                ' Beträge holen
                Try
                    ' Each amount is read in its own Try, so a failure on one name does not stop
                    ' the other two from being read.
                    txtKVPnetto.Value = Excel_Textmarke_Read("NETTO")
                Catch
                End Try
                Try
                    txtKVPmwst.Value = Excel_Textmarke_Read("MWST")
                Catch
                End Try
                Try
                    txtKVPbrutto.Value = Excel_Textmarke_Read("BRUTTO")
                Catch
                End Try
            End If

            ' set to upper left
            Try
                ' Selecting A1 before saving makes the workbook open at the top-left cell.
                ExcelApp.Range("A1").Select()
            Catch
            End Try


            '4.) Dokument final in Ablage speichern und Temporäre Objekte schließen 
            ExcelBook.Save()
            ExcelBook.Close()

            ExcelBook = Nothing
            ExcelSheet = Nothing
            Excel_Cleanup()
            System.GC.Collect()
        End If

    End Sub
    ''' <summary>
    ''' Jumps to the named cell with Application.Goto and either replaces its value or appends the
    ''' text after a space. For example, "A" with "B" and nReplace False becomes "A B". Any error is
    ''' ignored.
    ''' </summary>
    Private Sub Excel_Textmarke(ByVal nBookmark As String, ByVal nText As String, Optional ByVal nReplace As Boolean = True)
        Try

            ExcelApp.goto(nBookmark)
            If nReplace = True Then
                ExcelApp.ActiveCell.Value = nText
            Else
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value & " " & nText
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns the value at the named cell as a String, or Nothing if the name cannot be reached or
    ''' read.
    ''' </summary>
    Private Function Excel_Textmarke_Read(ByVal nBookmark As String) As String
        Try
            ' gotobookmark
            ExcelApp.goto(nBookmark)
            ' read value
            Excel_Textmarke_Read = ExcelApp.ActiveCell.Value

        Catch
            Excel_Textmarke_Read = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Quits Excel only when this class started the instance, and otherwise makes it visible. Any
    ''' error, including ExcelApp already being Nothing, skips the remaining steps silently.
    ''' </summary>
    Private Sub Excel_Cleanup()
        Try
            If Not IstGeladen Then
                ' Beenden und freigeben
                ExcelApp.Quit()
            Else
                ExcelApp.Visible = True
            End If
            ExcelApp = Nothing
            Cursor = Cursors.Default

        Catch pError As Exception
        End Try
    End Sub


End Class
