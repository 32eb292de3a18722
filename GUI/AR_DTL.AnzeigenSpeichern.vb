Imports GBO.AR
Imports GBO.Adresse
Imports VELLENIA
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class AR_DTL
    Inherits System.Windows.Forms.UserControl

    '################################################################
    Public Sub AR_DTL_show(sender As Object, e As EventArgs)
        ' Any error below jumps to L2 and only shows a message, so fields not yet filled stay as
        ' they were.
        On Error GoTo L2
        ' The assignment converts e implicitly, so the handler must be raised with GUI.AR_Args;
        ' any other argument type fails here and ends at the L2 message.
        Dim Selection As GUI.AR_Args
        '
        Selection = e
        ' Every field below is filled from mRec. cmdOK does not reuse this object and instead
        ' reads the invoice again by the number shown in txtARKarechnungsnr.
        mRec = Selection.AR_Get()
        '
        GBO.Programmoptionen.PARSTD.Code_lesen("*STD", "1")
        '
        TabControl.Tabs("DR").Visible = False
        '
        Call AR_DTL_colors()
        ' The access level is looked up per Windows user for the "AR" module. "0" means no access
        ' and "1" means read-only.
        gSec = GBO.A_BO.GetSecurity(gWinUser, "AR")
        ' Without a record, the level from GetSecurity stands. At any level other than "0", the
        ' first access to mRec further down then ends at the L2 message.
        If mRec IsNot Nothing Then
            ' Records with booking flag "2" always open at read-only level "1", whatever the
            ' user's own rights.
            If mRec.ARKbuchkz = "2" Then gSec = "1"   ' Originale
        End If
        ' At level "0" the method returns before Tag is set or any field is filled, so the panel
        ' stays empty.
        Select Case gSec
            Case "0"
                Exit Sub
            ' Read-only level also locks Belegnummer, Datum, Fällig, both check boxes and the Mahn
            ' fields, which stay editable at other levels. The remaining fields here are locked
            ' again for every level further down, and the notes field is never locked.
            Case "1"
                '
                txtARKarechnungsnr.Enabled = False
                txtARKarechnungsnr.Appearance = gAppDisabled
                txtARKvertragsnr.Enabled = False
                txtARKvertragsnr.Appearance = gAppDisabled
                txtARKadnr.Enabled = False
                txtARKadnr.Appearance = gAppDisabled
                txtARKadnr2.Enabled = False
                txtARKadnr2.Appearance = gAppDisabled
                txtARKprojektnr.Enabled = False
                txtARKprojektnr.Appearance = gAppDisabled
                txtARKvertragsart.Enabled = False
                txtARKvertragsart.Appearance = gAppDisabled
                txtARKsteuertyp.Enabled = False
                txtARKsteuertyp.Appearance = gAppDisabled
                txtARKbelegnummer.Enabled = False
                txtARKbelegnummer.Appearance = gAppDisabled
                txtARKdatum.Enabled = False
                txtARKdatum.Appearance = gAppDisabled
                txtARKnetto.Enabled = False
                txtARKnetto.Appearance = gAppDisabled
                txtARKmwstproz.Enabled = False
                txtARKmwstproz.Appearance = gAppDisabled
                txtARKmwst.Enabled = False
                txtARKmwst.Appearance = gAppDisabled
                txtARKbrutto.Enabled = False
                txtARKbrutto.Appearance = gAppDisabled
                txtARKfaellig.Enabled = False
                txtARKfaellig.Appearance = gAppDisabled
                txtARKbezahlt.Enabled = False
                txtARKbezahlt.Appearance = gAppDisabled
                txtARKdatbezahlt.Enabled = False
                txtARKdatbezahlt.Appearance = gAppDisabled
                txtARKoffen.Enabled = False
                txtARKoffen.Appearance = gAppDisabled
                chkARKausbuchkz.Enabled = False
                chkARKausbuchkz.Appearance = gAppDisabled
                chkARKmahnsperre.Enabled = False
                chkARKmahnsperre.Appearance = gAppDisabled
                txtARKmahnstufe.Enabled = False
                txtARKmahnstufe.Appearance = gAppDisabled
                txtARKmahndatum.Enabled = False
                txtARKmahndatum.Appearance = gAppDisabled
                txtARKstatus.Enabled = False
                txtARKstatus.Appearance = gAppDisabled
                txtARKloek.Enabled = False
                txtARKloek.Appearance = gAppDisabled
                ' At read-only level the document button also loses its context menu.
                cmdARdoc.ContextMenu = Nothing
        End Select
        '
        Me.Tag = "UPD"
        '
        lblHeader.Text = "Rechnung » " & mRec.ARKarechnungsnr & " «"
        '
        txtARKarechnungsnr.Text = mRec.ARKarechnungsnr
        ' Belegnummer is one of the columns cmdOK writes back from the form, so what is shown here
        ' is what a save keeps unless the user edits it.
        txtARKbelegnummer.Text = mRec.ARKbelegnummer
        txtARKvertragsnr.Text = mRec.ARKvertragsnr
        txtARKadnr.Text = mRec.ARKadnr
        txtARKadnr2.Text = mRec.ARKadnr2
        txtARKprojektnr.Text = mRec.ARKprojektnr
        ' The code table is bound before Text is assigned, so the stored value is matched against
        ' loaded entries.
        txtARKvertragsart.DataSource = GBO.A_BO.LadeCodetabelle("VERTRAGSART", "A")
        txtARKvertragsart.Text = mRec.ARKvertragsart
        txtARKsteuertyp.DataSource = GBO.A_BO.LadeCodetabelle("STEUERTYP", "A")
        txtARKsteuertyp.Text = mRec.ARKsteuertyp
        ' Dates on or before 1 Jan 1900 count as unset, so the field stays blank instead of
        ' showing that placeholder date.
        If mRec.ARKdatum > #1-1-1900# Then txtARKdatum.Text = mRec.ARKdatum
        txtARKnetto.Text = mRec.ARKnetto
        txtARKmwstproz.Text = mRec.ARKmwstproz
        txtARKmwst.Text = mRec.ARKmwst
        txtARKbrutto.Text = mRec.ARKbrutto
        If mRec.ARKfaellig > #1-1-1900# Then txtARKfaellig.Text = mRec.ARKfaellig
        txtARKbezahlt.Text = mRec.ARKbezahlt
        If mRec.ARKdatbezahlt > #1-1-1900# Then txtARKdatbezahlt.Text = mRec.ARKdatbezahlt
        txtARKoffen.Text = mRec.ARKoffen
        chkARKausbuchkz.Checked = mRec.ARKausbuchkz
        chkARKmahnsperre.Checked = mRec.ARKmahnsperre
        txtARKmahnstufe.Text = mRec.ARKmahnstufe
        If mRec.ARKmahndatum > #1-1-1900# Then txtARKmahndatum.Text = mRec.ARKmahndatum
        txtARKgfnummer.Value = mRec.ARKgfnummer
        txtARKgfnrpos.Value = mRec.ARKgfnrpos
        ' storeid points to the document that cmdExecute opens and drags. storeid2 is the
        ' attachment that the document handlers create, replace and delete.
        txtARKstoreid.Text = mRec.ARKstoreid
        txtARKstoreid2.Text = mRec.ARKstoreid2
        txtARKstatus.Text = mRec.ARKstatus
        txtARKloek.Text = mRec.ARKloek
        '
        txtARKaeuser.Text = mRec.ARKaeuser
        txtARKeruser.Text = mRec.ARKeruser
        ' Both audit dates use the same 1 Jan 1900 cut-off as the invoice dates above.
        If mRec.ARKaeda > #1-1-1900# Then txtARKaeda.Text = mRec.ARKaeda
        If mRec.ARKerda > #1-1-1900# Then txtARKerda.Text = mRec.ARKerda
        txtARKlzr.Text = mRec.ARKlzr
        '
        txtSUBE1.Text = mRec._ADsube
        txtSUBE2.Text = mRec._ADsube2
        txtPJNAME.Text = mRec._PJname
        '
        If mRec.ARKrechart = "G" Or mRec.ARKrechart = "X" Then
            ' For invoice types "G" and "X" the second address and the tax type are hidden, but
            ' their values were still loaded above, and cmdOK never writes them back.
            lblARKadnr2.Visible = False
            txtARKadnr2.Visible = False
            ' cmdADshow2 is not hidden by this check. Only a zero second address number hides it
            ' further down.
            txtSUBE2.Visible = False
            lblARKsteuertyp.Visible = False
            txtARKsteuertyp.Visible = False
        End If
        '
        txtARKarechnungsnr.Enabled = False
        ' This block runs at every level that gets this far, so these fields, for example the
        ' amounts and the status, are never editable here. At level "1" it repeats the lock above,
        ' and it is the only place that locks the store id.
        txtARKarechnungsnr.Appearance = gAppDisabled
        txtARKvertragsnr.Enabled = False
        txtARKvertragsnr.Appearance = gAppDisabled
        txtARKadnr.Enabled = False
        txtARKadnr.Appearance = gAppDisabled
        txtARKadnr2.Enabled = False
        txtARKadnr2.Appearance = gAppDisabled
        txtARKprojektnr.Enabled = False
        txtARKprojektnr.Appearance = gAppDisabled
        txtARKvertragsart.Enabled = False
        txtARKvertragsart.Appearance = gAppDisabled
        txtARKsteuertyp.Enabled = False
        txtARKsteuertyp.Appearance = gAppDisabled
        txtARKnetto.Enabled = False
        txtARKnetto.Appearance = gAppDisabled
        txtARKmwstproz.Enabled = False
        txtARKmwstproz.Appearance = gAppDisabled
        txtARKmwst.Enabled = False
        txtARKmwst.Appearance = gAppDisabled
        txtARKbrutto.Enabled = False
        txtARKbrutto.Appearance = gAppDisabled
        txtARKbezahlt.Enabled = False
        txtARKbezahlt.Appearance = gAppDisabled
        txtARKdatbezahlt.Enabled = False
        txtARKdatbezahlt.Appearance = gAppDisabled
        txtARKoffen.Enabled = False
        txtARKoffen.Appearance = gAppDisabled
        txtARKstoreid.Enabled = False
        txtARKstoreid.Appearance = gAppDisabled
        txtARKstatus.Enabled = False
        txtARKstatus.Appearance = gAppDisabled
        txtARKloek.Enabled = False
        txtARKloek.Appearance = gAppDisabled
        '
        Dim s As String
        ' The list holds the available printers. s is passed along with this call and is used
        ' below as the printer shown when the user has none stored.
        TxtDrucker.DataSource = VELLENIA.syFunktionen.GetPrinters(s)
        TxtDrucker.Text = GBO.A_BO.gUSR.USRdrucker
        If Len(GBO.A_BO.gUSR.USRdrucker) = 0 Then TxtDrucker.Text = s
        ' z1 comes from the *STD options read at the top of this method, so that read has to
        ' happen before this line.
        TxtCopies.Value = GBO.Programmoptionen.PARSTD.z1
        '
        If txtARKstatus.Value = "4" Then
            TabControl.Tabs("DR").Visible = False
        End If
        '
        If txtARKadnr.Value = 0 Then cmdADshow.Visible = False
        ' An address number of 0 means no address is linked, so the matching button is hidden
        ' instead of opening address 0, as just above for the first address.
        If txtARKadnr2.Value = 0 Then cmdADshow2.Visible = False
        ' The VAT label text comes from a global and not from the record's rate.
        lblARKmwst.Text = gMwStTextKurz
        '
        Call Dokument_Anhänge.Dokument_Anhänge_show("AR", 0, txtARKarechnungsnr.Value, "")
        '
        If gSec = 1 Then cmdOK.Visible = False
        ' Exit Sub keeps a successful run from falling into the error message at L2.
        Exit Sub
        '
L2:
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in AR_DTL_show")
    End Sub
    '################################################################
    Private Sub AR_DTL_colors()
        '
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        ' The appearances come from the shared constants instead of being set on each control.
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
    '################################################################
    Private Sub txtARKlzr_ValueChanged(sender As Object, e As EventArgs) Handles txtARKlzr.ValueChanged
        ' Notes stay saveable even at read-only level, because editing them brings the OK button
        ' back.
        If gSec = 1 Then cmdOK.Visible = True
    End Sub
    ''' <summary>
    ''' Saves only the editable fields. Every other column comes from the stored record, never from
    ''' the form.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Any error in the save jumps to L0, shows only a message, and leaves the panel open with
        ' gCmdRC unchanged.
        On Error GoTo L0
        Dim Msg As String
        ' This starts as an empty record. Tag is "UPD" only once AR_DTL_show has passed the access
        ' check, and then the stored invoice replaces it, so columns not assigned below keep their
        ' stored values.
        Dim GBOAR As New GBO.AR
        '
        If Len(Msg) > 0 Then
            Msg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & Msg
            MsgBox(Msg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If
        '
        If Me.Tag = "UPD" Then
            '
            GBOAR = GBOAR.Read_AR(txtARKarechnungsnr.Value)
            '
        End If
        ' Nine columns come from the form. If Read_AR found nothing, the first assignment raises
        ' an error that lands at L0.
        GBOAR.ARKbelegnummer = txtARKbelegnummer.Value
        GBOAR.ARKfaellig = txtARKfaellig.Value
        GBOAR.ARKausbuchkz = chkARKausbuchkz.Checked
        GBOAR.ARKmahnsperre = chkARKmahnsperre.Checked
        GBOAR.ARKmahnstufe = txtARKmahnstufe.Value
        GBOAR.ARKmahndatum = txtARKmahndatum.Value
        GBOAR.ARKlzr = txtARKlzr.Text
        ' The document handlers in the other part of this class change this field and write the
        ' same id into the invoice with Update_AR_GF, so saving the form value keeps both in step.
        GBOAR.ARKstoreid2 = txtARKstoreid2.Value    'Prüfdoc bei Kontoauszug
        ' The change date is written back as the text the field holds, which after loading is the
        ' stored date unless it was on or before 1 Jan 1900 and left blank.
        GBOAR.ARKaeda = txtARKaeda.Text

        ' On a failed update the panel stays open and gCmdRC is left unchanged, so the caller does
        ' not see "ok".
        If GBOAR.Update_AR(GBOAR) = False Then
            Exit Sub
        End If
        ' "ok" tells the caller the record was saved. Cancel sets "exit" instead.
        gCmdRC = "ok"
        '
        Me.Parent.Dispose()
        ' Exit Sub keeps the success path out of the L0 message.
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in AR_cmdOK_Click")
    End Sub
    '################################################################
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' The caller reads "exit" as closed without saving.
        gCmdRC = "exit"
        ' Disposing the parent closes the whole container that hosts this control, and nothing is
        ' saved.
        Me.Parent.Dispose()
    End Sub
    '################################################################
    Private Sub cmdExecute_Click(sender As Object, e As EventArgs) Handles cmdExecute.Click
        ' mS is replaced by the store record read for txtARKstoreid. Its file name, joined to
        ' gFilePath, is opened in VIEW mode.
        Dim mS As New GBO.MIVILOR
        '
        mS = mS.Read_MIVILOR(txtARKstoreid.Value)
        '
        Call VELLENIA.syFunktionen.P_OpenFile(VELLENIA.syKonstanten.gFilePath & mS.STfilename, "VIEW")
        '
    End Sub
    '################################################################
    Private Sub cmdADshow_Click(sender As Object, e As EventArgs) Handles cmdADshow.Click
        ' The address opens at the mouse position with this panel's access level, so a read-only
        ' user stays read-only there too.
        Dim t As New Adresse_DTL_show(CLng(txtARKadnr.Value), gSec, Control.MousePosition.X, Control.MousePosition.Y, False)
        '
    End Sub
    '################################################################
    Private Sub cmdADshow2_Click(sender As Object, e As EventArgs) Handles cmdADshow2.Click
        ' This works like the first address button, but for the second address number. The button
        ' is hidden when that number is 0.
        Dim t As New Adresse_DTL_show(CLng(txtARKadnr2.Value), gSec, Control.MousePosition.X, Control.MousePosition.Y, False)
        '
    End Sub

    '####################################################################
    Private Sub txtARKdatum_GotFocus(sender As Object, e As EventArgs) Handles txtARKdatum.GotFocus
        ' Selecting the whole content on focus lets typing replace the value instead of inserting
        ' into it.
        txtARKdatum.SelectAll()
    End Sub
    '####################################################################
    Private Sub txtARKfaellig_GotFocus(sender As Object, e As EventArgs) Handles txtARKfaellig.GotFocus
        ' Disabled controls cannot take focus, so these SelectAll handlers act only while their
        ' field is enabled, for example Fällig at every level other than "1".
        txtARKfaellig.SelectAll()
    End Sub
    '####################################################################
    Private Sub txtARKdatbezahlt_GotFocus(sender As Object, e As EventArgs) Handles txtARKdatbezahlt.GotFocus
        txtARKdatbezahlt.SelectAll()
    End Sub
    '####################################################################
    Private Sub txtARKmahndatum_GotFocus(sender As Object, e As EventArgs) Handles txtARKmahndatum.GotFocus
        txtARKmahndatum.SelectAll()
    End Sub
    '####################################################################
    Private Sub txtARKarechnungsnr_GotFocus(sender As Object, e As EventArgs) Handles txtARKarechnungsnr.GotFocus
        txtARKarechnungsnr.SelectAll()
    End Sub
    '####################################################################
    Private Sub txtARKvertragsnr_GotFocus(sender As Object, e As EventArgs) Handles txtARKvertragsnr.GotFocus
        txtARKvertragsnr.SelectAll()
    End Sub
    '##################################################
    Private Sub txtARKadnr_GotFocus(sender As Object, e As EventArgs) Handles txtARKadnr.GotFocus
        txtARKadnr.SelectAll()
    End Sub
    '##################################################
    Private Sub txtARKadnr2_GotFocus(sender As Object, e As EventArgs) Handles txtARKadnr2.GotFocus
        txtARKadnr2.SelectAll()
    End Sub
    '##################################################
    Private Sub txtARKprojektnr_GotFocus(sender As Object, e As EventArgs) Handles txtARKprojektnr.GotFocus
        txtARKprojektnr.SelectAll()
    End Sub
    '####################################################################
    Private Sub txtARKnetto_GotFocus(sender As Object, e As EventArgs) Handles txtARKnetto.GotFocus
        txtARKnetto.SelectAll()
    End Sub
    '############################################################
    Private Sub txtARKmwstproz_GotFocus(sender As Object, e As EventArgs) Handles txtARKmwstproz.GotFocus
        txtARKmwstproz.SelectAll()
    End Sub
    '############################################################
    Private Sub txtARKmwst_GotFocus(sender As Object, e As EventArgs) Handles txtARKmwst.GotFocus
        txtARKmwst.SelectAll()
    End Sub
    '############################################################
    Private Sub txtARKbrutto_GotFocus(sender As Object, e As EventArgs) Handles txtARKbrutto.GotFocus
        txtARKbrutto.SelectAll()
    End Sub
    '####################################################################
    Private Sub txtARKbezahlt_GotFocus(sender As Object, e As EventArgs) Handles txtARKbezahlt.GotFocus
        txtARKbezahlt.SelectAll()
    End Sub
    '####################################################################
    Private Sub txtARKoffen_GotFocus(sender As Object, e As EventArgs) Handles txtARKoffen.GotFocus
        txtARKoffen.SelectAll()
    End Sub
    '############################################################
    Private Sub txtARKstoreid_GotFocus(sender As Object, e As EventArgs) Handles txtARKstoreid.GotFocus
        ' The store id is locked at every level that gets past the access check, but cmdExecute
        ' still reads it to open or drag its document.
        txtARKstoreid.SelectAll()
    End Sub
End Class
