' Fills the special-wish calculation detail control for one purchase contract, either empty for a
' new entry or from an existing record. KVERTRAG_SWK_DTL_show first applies the colours through
' KVERTRAG_SWK_DTL_colors and reads the user's access level. It then loads the contract and its
' project into the class fields rKVK and rPJ. Field locking depends on access level, tax type and
' existing invoices. Me.Tag records whether the record is new or being edited. Finally the method
' loads the project's special-wish documents into dlSW, sets dxSW, and enables the edit button or
' builds the menu of new-entry choices.
Imports GBO.A_BO
Imports GBO.ERROR_BO
Imports GBO.SKONTO_BO
Imports GBO.VBOX_BO

Partial Public Class KVERTRAG_SWK_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' lKSKvertragsnr selects the contract to read. e must be a KVERTRAG_SWK_Args, and the record
    ''' it carries decides between new and edit mode.
    ''' </summary>
    Sub KVERTRAG_SWK_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lKSKvertragsnr As Long)
        ' ------------------------------------------------------------------------------------------
        '   Beschreibung:   Daten einer Einheit - Sonderwunschkalkulation
        ' ------------------------------------------------------------------------------------------
        Dim wArgs As KVERTRAG_SWK_Args

        ' Any runtime error jumps to L2, which shows a message box. The controls are then left as
        ' far as they were filled.
        On Error GoTo L2

        ' Farben
        KVERTRAG_SWK_DTL_colors()

        ' Security
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRberkvertrag")
        ' When gTHpgm is set, the stored right is overridden with the read-only level "1",
        ' whatever GetSecurity returned.
        If VELLENIA.syKonstanten.gTHpgm Then gSec = "1"
        ' Values other than "0" and "1" match no case, so every field keeps its current enabled
        ' state.
        Select Case gSec
            Case "0" ' kein Zugriff
                ' With no access the method returns before any data is read, so the control stays
                ' unfilled.
                Exit Sub
            Case "1" ' RDONLY
                txtKSKvertragsnr.Enabled = False
                txtKSKvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKprojektnr.Enabled = False
                txtKSKprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKeinheitennr.Enabled = False
                txtKSKeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKdatum.Enabled = False
                txtKSKdatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKbeschreibung.Enabled = False
                txtKSKbeschreibung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKnetto.Enabled = False
                txtKSKnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKmwst.Enabled = False
                txtKSKmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKmwstproz.Enabled = False
                txtKSKmwstproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKbrutto.Enabled = False
                txtKSKbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKkzth.Enabled = False
                txtKSKkzth.Appearance = VELLENIA.syKonstanten.gAppDisabled
                cmdOK.Visible = False
                ' Under gTHpgm the read-only lock is lifted again for txtKSKkzth and the OK button
                ' only.
                If VELLENIA.syKonstanten.gTHpgm Then
                    txtKSKkzth.Enabled = True
                    txtKSKkzth.Appearance = Nothing
                    cmdOK.Visible = True
                End If
        End Select

        ' A Nothing record from the arguments means a new special wish is being created.
        wArgs = CType(e, KVERTRAG_SWK_Args)
        mRec = wArgs.KVERTRAG_swk_Get

        ' The contract is read by the parameter, not by mRec.KSKvertragsnr, so both paths use the
        ' same contract.
        rKVK = rKVK.Read_KVERTRAG(lKSKvertragsnr)

        rPJ = rPJ.Read_PROJEKT(rKVK.KVKprojektnr)

        ' These four fields are locked at every access level, including the fields for new
        ' entries.
        txtKSKvertragsnr.Enabled = False
        txtKSKvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtKSKvertragsnr.Text = rKVK.KVKvertragsnr
        txtKSKprojektnr.Enabled = False
        txtKSKprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtKSKprojektnr.Text = rKVK.KVKprojektnr
        txtKSKmwstproz.Enabled = False
        txtKSKmwstproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtKSKmwstproz.Value = rKVK.KVKmwstproz
        txtKSKswnr.Enabled = False
        txtKSKswnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

        ' The tax amount is always locked. For tax type "2" net is entered and gross is locked;
        ' for any other type gross is entered and net is locked.
        If rKVK.KVKsteuertyp <> "2" Then
            txtKSKnetto.Enabled = False
            txtKSKnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtKSKmwst.Enabled = False
            txtKSKmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled
        Else
            txtKSKmwst.Enabled = False
            txtKSKmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtKSKbrutto.Enabled = False
            txtKSKbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
        End If

        If mRec Is Nothing Then ' NEU ==================================================================================================================================================================================
            ' Me.Tag marks the mode: "NEU" for a new record, "UPD" for an existing one.
            Me.Tag = "NEU"
            lblHeader.Text = "Kaufvertrag » " & lKSKvertragsnr & " « - Sonderwunsch » neu «"
            ' The next free position number for this contract comes from A_BO.
            txtKSKswnr.Value = GBO.A_BO.KVERTRAG_SWK_GetPosnr(lKSKvertragsnr)
            txtKSKdatum.Value = Nothing
            txtKSKbeschreibung.Value = ""
            txtKSKeinheitennr.Value = ""
            Dim rlVK As New GBO.KVERTRAG_TOPListe
            ' The first contract unit whose unit type begins with W is preselected. Without such a
            ' unit the unit number stays empty.
            rlVK.Load_KVERTRAG_TOP_Liste("", "WHERE KVTvertragsnr = " & lKSKvertragsnr & " AND TOPS.TOPeinheitenart like 'W%'", False)
            If rlVK.Count_KVERTRAG_TOP > 0 Then txtKSKeinheitennr.Value = rlVK.Get_KVERTRAG_TOP(1).KVTeinheitennr
            txtKSKgfnummer.Value = 0
            txtKSKgfnrpos.Value = 0
            txtKSKstoreid.Value = 0
            txtKSKnetto.Value = 0
            txtKSKmwst.Value = 0
            txtKSKbrutto.Value = 0
            txtKSKkzth.Value = ""
            txtKSKaeda.Text = Nothing
            txtKSKaeuser.Text = VELLENIA.syKonstanten.gWinUser
            txtKSKerda.Text = Nothing
            txtKSKeruser.Text = VELLENIA.syKonstanten.gWinUser
        Else    ' EDIT =========================================================================================================================================================================================
            Me.Tag = "UPD"
            lblHeader.Text = "Kaufvertrag » " & mRec.KSKvertragsnr & " « - Sonderwunsch » " & mRec.KSKswnr & " «"
            txtKSKswnr.Value = mRec.KSKswnr
            ' Dates up to 1 January 1901 are treated as unset, so the date field stays blank.
            If mRec.KSKdatum > #1/1/1901# Then txtKSKdatum.Value = mRec.KSKdatum
            txtKSKbeschreibung.Value = mRec.KSKbeschreibung
            txtKSKeinheitennr.Value = mRec.KSKeinheitennr
            txtKSKgfnummer.Value = mRec.KSKgfnummer
            txtKSKgfnrpos.Value = mRec.KSKgfnrpos
            txtKSKstoreid.Value = mRec.KSKstoreid
            txtKSKnetto.Value = mRec.KSKnetto
            txtKSKmwst.Value = mRec.KSKmwst
            txtKSKbrutto.Value = mRec.KSKbrutto
            txtKSKkzth.Value = mRec.KSKkzth
            Dim rlSWP As New GBO.KVERTRAG_SWPListe
            ' Positions with a real invoice number (greater than 0 and not 999999) count as
            ' already invoiced. If any exist, all three amount fields are locked, including the
            ' one the tax type left open.
            rlSWP.Load_KVERTRAG_SWP_Liste("", "WHERE KSPvertragsnr = " & mRec.KSKvertragsnr & " AND KSPswnr = " & mRec.KSKswnr & " AND KSParechnungsnr > 0 AND KSParechnungsnr <> 999999")
            If rlSWP.Count_KVERTRAG_SWP > 0 Then
                txtKSKnetto.Enabled = False
                txtKSKnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKmwst.Enabled = False
                txtKSKmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtKSKbrutto.Enabled = False
                txtKSKbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            End If
            ' Change and creation stamps up to 1 January 1900 are treated as unset and stay blank.
            If mRec.KSKaeda > #1/1/1900# Then txtKSKaeda.Text = mRec.KSKaeda
            txtKSKaeuser.Text = mRec.KSKaeuser
            If mRec.KSKerda > #1/1/1900# Then txtKSKerda.Text = mRec.KSKerda
            txtKSKeruser.Text = mRec.KSKeruser
        End If

        ' Labels
        lblKSKmwst.Text = VELLENIA.syKonstanten.gMwStTextKurz
        txtPJNAME.Text = rPJ.PJname

        ' Prüfen ob ein bzw. mehrere Sonderwünsche verfügbar sind
        dlSW.Load_DOKVL_Liste("", "WHERE DVLprojektnr = " & rPJ.PJprojektnr & " AND DVLbereich = 'KSW'")
        ' Without any document of area KSW for the project, the special-wish edit button is
        ' disabled.
        If dlSW.Count_DOKVL = 0 Then    ' keine Sonderwünsche vorhanden
            cmdSonderwunschEdit.Enabled = False
        Else    ' Sonderwünsche verfügbar
            ' dxSW points to the first document. With a single document this is the only choice.
            dxSW = 1    ' den ersten Sonderwunsch merken
            ' Only with two or more documents is the new-entry menu rebuilt, one item per
            ' description, all routed to cmdSonderwunschNeu_Sub_Click. With exactly one document
            ' the menu is left unchanged.
            If dlSW.Count_DOKVL > 1 Then ' mehrere Sonderwünsche vorhanden
                cmdSonderwunschNeu.MenuItems.Clear()
                Dim i As Integer
                For i = 1 To dlSW.Count_DOKVL
                    Dim r As New GBO.DOKVL
                    r = dlSW.Get_DOKVL(i)
                    cmdSonderwunschNeu.MenuItems.Add(r.DVLbezeichnung, AddressOf cmdSonderwunschNeu_Sub_Click)
                Next
            End If
        End If

        ' The exit keeps the normal path from running into the error handler.
        Exit Sub
L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KVERTRAG_SWK_DTL_show")
    End Sub

    ''' <summary>
    ''' Sets header, tab and button-bar colours from the shared appearance constants. It is called
    ''' first in KVERTRAG_SWK_DTL_show, so the colours are applied even when access is denied.
    ''' </summary>
    Private Sub KVERTRAG_SWK_DTL_colors()
        ' ------------------------------------------------------------------------------------------
        '   Aufgabe:        Erscheinungsbild (Farben) setzen
        ' ------------------------------------------------------------------------------------------
        ' Header
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        ' Register
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        ' The active tab and the client area get their own appearances, separate from the tab
        ' strip.
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        ' Buttonleiste
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

End Class
