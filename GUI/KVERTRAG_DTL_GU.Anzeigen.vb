' Loads, edits and saves one contract header record inside a user control, and ties it to a
' position list and an attachments view. KVERTRAG_DTL_GU_show is the entry point: it applies
' colors and checks the user's access level. It then fills the fields either with defaults for a
' new record (Tag "NEU") or from the record carried in the event args (Tag "UPD"). cmdOK_Click
' validates the address, fills a missing handover date from the project record, rewrites VAT on
' every position, inserts or updates the header and closes the parent; cmdExit_Click discards the
' positions of an unsaved new record. The shared fields mRec, rPJ and gSec are set in show and
' read by the handlers, so show must run first.
Imports Infragistics.Shared
Imports System.IO
Imports QRCoder
Imports System.Drawing.Imaging
Imports Infragistics.Win.UltraWinGrid

Partial Public Class KVERTRAG_DTL_GU

    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fills the control for one project number; e is assigned to a KVERTRAG_Args, and any
    ''' exception here, including a failed conversion of e, ends up in the message box in the Catch
    ''' block instead of propagating.
    ''' </summary>
    Public Sub KVERTRAG_DTL_GU_show(ByVal sender As System.Object, ByVal e As System.EventArgs _
                                                              , ByVal nKVKprojektnr As Long)

        Dim oArgs As KVERTRAG_Args
        Dim sKonto As String

        Try

            KVERTRAG_DTL_GU_colors()

            ' The access level for the current Windows user and the area "KVERTRAG" is kept in
            ' gSec, which cmdADshow_Click later passes to the address popup.
            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "KVERTRAG")

            ' Only "0" and "1" are handled; any other value leaves every field editable and both
            ' buttons visible. Level "0" leaves before any data is loaded, so the control stays
            ' empty.
            Select Case gSec
                Case "0" ' kein Zugriff
                    Exit Sub
                ' Read-only level: the editable fields are locked and the save and execute buttons
                ' hidden, while cmdExit stays available.
                Case "1" ' Anzeige
                    ' Eingabe-Felder sperren
                    txtKVKdatum.Enabled = False
                    txtKVKdatum.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtKVKbesonderes.Enabled = False
                    txtKVKbesonderes.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtKVKletztzahltermin.Enabled = False
                    txtKVKletztzahltermin.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtKVKvvgfnummer.Enabled = False
                    txtKVKvvgfnummer.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtKVKvvgfnrpos.Enabled = False
                    txtKVKvvgfnrpos.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtKVKkvgfnummer.Enabled = False
                    txtKVKkvgfnummer.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtKVKkvgfnrpos.Enabled = False
                    txtKVKkvgfnrpos.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtKVKthbank.Enabled = False
                    txtKVKthbank.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtKVKthbic.Enabled = False
                    txtKVKthbic.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtKVKthkonto.Enabled = False
                    txtKVKthkonto.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtKVKloek.Enabled = False
                    txtKVKloek.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    cmdOK.Visible = False
                    cmdExecute.Visible = False

            End Select


            ' A Nothing result from KVERTRAG_Get is what selects the new-record branch below.
            oArgs = e
            mRec = oArgs.KVERTRAG_Get()
            ' The project record read here stays in rPJ so cmdOK_Click can take the handover date
            ' from it.
            rPJ = rPJ.Read_PROJEKT(nKVKprojektnr)


            If mRec Is Nothing Then

                ' The Tag marks the mode; cmdOK_Click and cmdExit_Click both branch on "NEU"
                ' versus "UPD".
                Me.Tag = "NEU"

                lblHeader.Text = "Neuer Auftrag"
                txtKVKprojektnr.Value = nKVKprojektnr

                ' The new contract number is drawn at once with key "KVK", so the position list
                ' and attachments below can be keyed to it before anything is saved; it is locked
                ' so it cannot change.
                txtKVKvertragsnr.Text = GBO.A_BO.GetNewRecordID("KVK")
                txtKVKvertragsnr.Enabled = False
                txtKVKvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

                txtKVKadnr.Text = 0
                txtKVKadnr2.Text = 0

                txtKVKvertragsart.DataSource = GBO.A_BO.LadeCodetabelle("VERTRAGSART", "A")
                ' Contract type is fixed to code "2", the same value cmdOK_Click always writes.
                txtKVKvertragsart.Text = "2"
                txtKVKvertragsart.Enabled = False
                txtKVKvertragsart.Appearance = VELLENIA.syKonstanten.gAppDisabled

                ' The contract date starts at Date.MinValue; cmdOK_Click saves whatever the field
                ' holds at that time.
                txtKVKdatum.Text = Date.MinValue

                txtKVKmwstproz.Text = 0

                txtKVKbesonderes.Text = vbNullString

                txtKVKthbank.Text = vbNullString
                txtKVKthbic.Text = vbNullString
                txtKVKthkonto.Text = vbNullString

                ' L E E R E   F E L D E R   U N G E B U N D E N
                ' =============================================
                txtKVKkunde.Value = vbNullString
                txtKVKbezeichnung.Value = vbNullString
                txtKVKglvertrag.Value = vbNullString
                txtKVKglrecht.Value = vbNullString

                txtKVKrabatt.Value = 0
                txtKVKskonto.Value = 0
                txtKVKskontotage.Value = 0
                txtKVKzahlziel.Value = 0

                ' SYSTEM-FELDER
                ' =============
                txtKVKaeda.Text = vbNullString
                txtKVKaeuser.Text = VELLENIA.syKonstanten.gWinUser
                txtKVKerda.Text = vbNullString
                txtKVKeruser.Text = VELLENIA.syKonstanten.gWinUser

                ' Without a chosen address (the number is 0) the address details button has
                ' nothing to show, so it is hidden.
                cmdADshow.Visible = False

            Else

                ' Existing record: number, address and contract type are locked, so only the
                ' remaining fields can change the stored header.
                Me.Tag = "UPD"

                txtKVKprojektnr.Value = mRec.KVKprojektnr

                txtKVKvertragsnr.Enabled = False
                txtKVKvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

                txtKVKadnr.Enabled = False
                txtKVKadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

                txtKVKvertragsart.Enabled = False
                txtKVKvertragsart.Appearance = VELLENIA.syKonstanten.gAppDisabled

                lblHeader.Text = "Auftrag » " & mRec.KVKvertragsnr & " «"


                txtKVKvertragsnr.Text = mRec.KVKvertragsnr
                txtKVKadnr.Text = mRec.KVKadnr
                txtKVKadnr2.Text = mRec.KVKadnr2

                txtKVKvertragsart.DataSource = GBO.A_BO.LadeCodetabelle("VERTRAGSART", "A")
                txtKVKvertragsart.Text = mRec.KVKvertragsart


                ' A date counts as set only when strictly after 1/1/1900; a stored value of
                ' exactly 1/1/1900 or earlier leaves the field as it was.
                If mRec.KVKdatum > #1/1/1900# Then
                    txtKVKdatum.Text = mRec.KVKdatum
                End If

                If mRec.KVKgrundbuch > #1/1/1900# Then
                    txtKVKgrundbuch.Text = mRec.KVKgrundbuch
                End If

                If mRec.KVKuebergabe > #1/1/1900# Then
                    txtKVKuebergabe.Text = mRec.KVKuebergabe
                End If

                txtKVKmwstproz.Text = mRec.KVKmwstproz

                txtKVKbesonderes.Text = mRec.KVKbesonderes

                ' Wandelgarantiefall
                ' ==================
                txtKVKvvgfnummer.Text = mRec.KVKvvgfnummer
                txtKVKvvgfnrpos.Text = mRec.KVKvvgfnrpos

                ' Kulanzgarantiefall
                ' ==================
                txtKVKkvgfnummer.Text = mRec.KVKkvgfnummer
                txtKVKkvgfnrpos.Text = mRec.KVKkvgfnrpos

                ' Bankverbindung
                ' ==============
                txtKVKthbank.Text = mRec.KVKthbank
                txtKVKthbic.Text = mRec.KVKthbic
                txtKVKthkonto.Text = mRec.KVKthkonto

                ' Sonstige Feld
                ' =============
                txtKVKprojektnr.Text = mRec.KVKprojektnr
                txtKVKstatus.Text = mRec.KVKstatus

                ' L E E R E   F E L D E R   U N G E B U N D E N
                ' =============================================
                txtKVKkunde.Value = mRec.KVKkunde
                txtKVKbezeichnung.Value = mRec.KVKbezeichnung
                txtKVKglvertrag.Value = mRec.KVKglvertrag
                txtKVKglrecht.Value = mRec.KVKglrecht

                txtKVKrabatt.Value = mRec.KVKrabatt
                txtKVKskonto.Value = mRec.KVKskonto
                txtKVKskontotage.Value = mRec.KVKskontotage
                txtKVKzahlziel.Value = mRec.KVKzahlziel

                txtKVKloek.Text = mRec.KVKloek

                ' SYSTEM-FELDER
                ' =============
                If mRec.KVKaeda > #1/1/1900# Then
                    txtKVKaeda.Text = mRec.KVKaeda
                End If
                txtKVKaeuser.Text = mRec.KVKaeuser
                If mRec.KVKerda > #1/1/1900# Then
                    txtKVKerda.Text = mRec.KVKerda
                End If
                txtKVKeruser.Text = mRec.KVKeruser

                ' Turns the stored address number into display text; cmdOK_Click uses the same
                ' call to validate the address.
                txtSUBE1.Text = GBO.ADRESSE.GetF_ADsube(mRec.KVKadnr, False)

            End If

            '  P o s i t i o n e n
            '  -------------------
            Call Kvertrag_pos_LST_GU_KVPvertragsnr2.Kvertrag_pos_LST_GU_KVPvertragsnr_show(txtKVKprojektnr.Value, txtKVKvertragsnr.Value, txtKVKmwstproz.Value)

            '  A n l a g e n
            '  -------------
            Dim lPageCount As Long = Dokument_Anhänge.Dokument_Anhänge_show("KV", txtKVKprojektnr.Value, txtKVKvertragsnr.Value, "")

            ' Caption reflects the attachment count, e.g. 3 gives "Anlagen (3)"; a negative count
            ' leaves the caption unchanged.
            If lPageCount > 0 Then TabControl.Tabs("Anlagen").Text = "Anlagen (" & lPageCount & ")"
            If lPageCount = 0 Then TabControl.Tabs("Anlagen").Text = "Anlagen"

            lblKVKmwstproz.Text = VELLENIA.syKonstanten.gMwStText

        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in " & "KVERTRAG_DTL_GU_show")

        End Try

    End Sub

    ''' <summary>
    ''' Applies the shared appearance objects to header, tabs and bottom group; called first in the
    ''' show routine.
    ''' </summary>
    Private Sub KVERTRAG_DTL_GU_colors()

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

    ''' <summary>
    ''' Save order: validate the address, load the stored record for updates, default the handover
    ''' date, copy the fields, recompute the positions, write the header, update the status, close.
    ''' Any runtime error jumps to Errorhandler and the control stays open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim REC_KVERTRAG As New GBO.KVERTRAG
        Dim sMessage As String

        '----------------------------------------------------------------
        On Error GoTo Errorhandler
        '----------------------------------------------------------------

        txtSUBE1.Text = GBO.ADRESSE.GetF_ADsube(txtKVKadnr.Text, False)
        ' An empty lookup result means the address number is unknown; the message is collected and
        ' the save is aborted below.
        If Len(txtSUBE1.Text) = 0 Then
            If Len(sMessage) = 0 Then txtKVKadnr.Focus()
            sMessage = sMessage & "- Adressnummer ist ungülig" & vbCrLf
        End If

        ' All collected messages are shown together under one heading before leaving.
        If Len(sMessage) > 0 Then
            sMessage = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sMessage
            MsgBox(sMessage, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' For updates the stored record is loaded first, so fields not copied below, such as
        ' KVKadnr2, KVKerda and KVKeruser, keep their stored values; a new record starts from a
        ' fresh object.
        If Me.Tag = "UPD" Then
            REC_KVERTRAG = REC_KVERTRAG.Read_KVERTRAG(txtKVKvertragsnr.Value)
        End If

        ' A handover date before 2000 counts as unset and is taken from the project: PJuegabe is
        ' used as is, then each later PJuegabe2 to PJuegabe5 that is after 2000 overrides it, so
        ' the last one set wins, e.g. with only the second and fourth set, the fourth is used.
        If txtKVKuebergabe.Value < #1/1/2000# Then
            txtKVKuebergabe.Value = rPJ.PJuegabe
            If rPJ.PJuegabe2 > #1/1/2000# Then txtKVKuebergabe.Value = rPJ.PJuegabe2
            If rPJ.PJuegabe3 > #1/1/2000# Then txtKVKuebergabe.Value = rPJ.PJuegabe3
            If rPJ.PJuegabe4 > #1/1/2000# Then txtKVKuebergabe.Value = rPJ.PJuegabe4
            If rPJ.PJuegabe5 > #1/1/2000# Then txtKVKuebergabe.Value = rPJ.PJuegabe5
        End If

        ' A L L G E M E I N E S
        ' =====================
        REC_KVERTRAG.KVKvertragsnr = txtKVKvertragsnr.Value
        REC_KVERTRAG.KVKadnr = txtKVKadnr.Value
        ' Contract type and tax type are always written as "2", whatever the fields show.
        REC_KVERTRAG.KVKvertragsart = "2"
        REC_KVERTRAG.KVKdatum = txtKVKdatum.Value
        REC_KVERTRAG.KVKsteuertyp = "2"
        REC_KVERTRAG.KVKmwstproz = txtKVKmwstproz.Value
        REC_KVERTRAG.KVKbesonderes = txtKVKbesonderes.Value

        ' Wandelgarantiefall
        ' ==================
        REC_KVERTRAG.KVKvvgfnummer = txtKVKvvgfnummer.Value
        REC_KVERTRAG.KVKvvgfnrpos = txtKVKvvgfnrpos.Value

        ' Kulanzgarantiefall
        ' ==================
        REC_KVERTRAG.KVKkvgfnummer = txtKVKkvgfnummer.Value
        REC_KVERTRAG.KVKkvgfnrpos = txtKVKkvgfnrpos.Value

        ' Bankverbindung
        ' ==============
        REC_KVERTRAG.KVKthbank = txtKVKthbank.Value
        REC_KVERTRAG.KVKthbic = txtKVKthbic.Value
        REC_KVERTRAG.KVKthkonto = txtKVKthkonto.Value

        ' Sonstige Felder
        ' ===============
        REC_KVERTRAG.KVKprojektnr = txtKVKprojektnr.Value
        REC_KVERTRAG.KVKstatus = txtKVKstatus.Value

        REC_KVERTRAG.KVKgrundbuch = txtKVKgrundbuch.Value
        REC_KVERTRAG.KVKuebergabe = txtKVKuebergabe.Value

        ' L E E R E   F E L D E R   U N G E B U N D E N
        ' =============================================
        REC_KVERTRAG.KVKkunde = txtKVKkunde.Value
        REC_KVERTRAG.KVKbezeichnung = txtKVKbezeichnung.Value
        ' Both texts are rebuilt from the contract date and replace what show loaded, e.g. "lt.
        ' Vertrag vom " plus the date in the current culture's short format.
        REC_KVERTRAG.KVKglvertrag = "lt. Vertrag vom " & REC_KVERTRAG.KVKdatum.ToShortDateString
        REC_KVERTRAG.KVKglrecht = "lt. Vertrag vom " & REC_KVERTRAG.KVKdatum.ToShortDateString

        REC_KVERTRAG.KVKrabatt = txtKVKrabatt.Value
        REC_KVERTRAG.KVKskonto = txtKVKskonto.Value
        REC_KVERTRAG.KVKskontotage = txtKVKskontotage.Value
        REC_KVERTRAG.KVKzahlziel = txtKVKzahlziel.Value

        REC_KVERTRAG.KVKloek = txtKVKloek.Value

        ' Ändern M W S t - P r o z e n t
        ' =============================
        Dim rldKVERTREGE_POS As New GBO.KVERTRAG_POSListe
        rldKVERTREGE_POS.Load_KVERTRAG_POS_Liste("", "WHERE KVPvertragsnr = " & REC_KVERTRAG.KVKvertragsnr)
        For Index As Long = 1 To rldKVERTREGE_POS.Count_KVERTRAG_POS
            Dim rPo As New GBO.KVERTRAG_POS
            rPo = rldKVERTREGE_POS.Get_KVERTRAG_POS(Index)
            ' At zero percent the flag and the tax are 0 and gross equals net; otherwise the flag
            ' is -1 and the tax is net times percent / 100, e.g. net 200 at 19 gives tax 38 and
            ' gross 238.
            If REC_KVERTRAG.KVKmwstproz = 0 Then
                rPo.KVPmwstkz = 0
                rPo.KVPmwst = 0
                rPo.KVPbrutto = rPo.KVPnetto()
            Else
                rPo.KVPmwstkz = -1
                rPo.KVPmwst = rPo.KVPnetto() * REC_KVERTRAG.KVKmwstproz() / 100
                rPo.KVPbrutto = rPo.KVPnetto() + rPo.KVPmwst
            End If
            rPo.Update_KVERTRAG_POS(rPo)
        Next

        ' jetzt das KVERTRAG-File updaten
        If Me.Tag = "NEU" Then
            If REC_KVERTRAG.Insert_KVERTRAG(REC_KVERTRAG) = True Then
            Else
                Exit Sub
            End If
        Else
            ' The update carries the change timestamp as it appears in the field.
            REC_KVERTRAG.KVKaeda = txtKVKaeda.Text
            If REC_KVERTRAG.Update_KVERTRAG(REC_KVERTRAG) = True Then
            Else
                Exit Sub
            End If
        End If

        ' After the write the contract status is recomputed, gCmdRC "ok" tells the caller the save
        ' went through, and disposing the parent closes the hosting container.
        GBO.A_BO.KVERTRAG_UpdateStatus(REC_KVERTRAG.KVKvertragsnr)
        VELLENIA.syKonstanten.gCmdRC = "ok"

        Me.Parent.Dispose()
        Exit Sub

Errorhandler:

        ' Shows the runtime error number and description under this handler's name.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in " & "KVERTRAG_cmdOK_Click")

    End Sub

    ''' <summary>
    ''' Cancel: for a new contract, the positions already stored under the number drawn in show are
    ''' deleted, because no header will be saved for them; gCmdRC "exit" tells the caller nothing
    ''' was saved.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        If Me.Tag = "NEU" Then
            GBO.A_BO.Delete_ALL("KVERTRAG_POS", " KVPvertragsnr =" & txtKVKvertragsnr.Value)
        End If

        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub

    ''' <summary>
    ''' Runs the guarantee-case routine for the kvgf number in mRec, as loaded in show; when it
    ''' yields a document path, the file is opened for viewing with a wait cursor shown meanwhile.
    ''' </summary>
    Private Sub cmdExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExecute.Click

        ' S t a r t   d e r    F u n k t i o n
        ' ===========================
        Dim rGFALL As New GFALL_DTL

        Call rGFALL.GFALL_durchführen(mRec.KVKkvgfnummer)

        ' Das Vervendungsnachweis-Formular starten
        ' ========================================
        If rGFALL.GFdokument <> "" Then
            Me.Cursor = Cursors.WaitCursor
            Call VELLENIA.syFunktionen.P_OpenFile(rGFALL.GFdokument, "VIEW")
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Opens the address detail popup for the current address number at the mouse position, passing
    ''' this control's access level gSec.
    ''' </summary>
    Private Sub cmdADshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow.Click

        Dim rAD As Adresse_DTL_show
        Dim nAdresse As Long = txtKVKadnr.Value

        rAD = New Adresse_DTL_show(nAdresse, gSec, System.Windows.Forms.Control.MousePosition.X, System.Windows.Forms.Control.MousePosition.Y, False)

    End Sub

    ''' <summary>
    ''' F4 in the address field opens the same address search as the editor button; the key is still
    ''' passed on to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        If keyData = Keys.F4 Then
            If txtKVKadnr.Focused = True Then txtKVKadnr_EditorButtonClick("", Nothing)
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The mouse position goes into shared fields for the search dialog; an empty ErgADsube means
    ''' nothing was chosen and the fields stay unchanged, otherwise number and display text are set
    ''' together.
    ''' </summary>
    Private Sub txtKVKadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVKadnr.EditorButtonClick

        Dim rAD As Adresse_SEL_ADsube_show

        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        rAD = New Adresse_SEL_ADsube_show()

        If Len(rAD.ErgADsube) = 0 Then Exit Sub

        txtKVKadnr.Text = rAD.ErgADadnr
        txtSUBE1.Text = rAD.ErgADsube

    End Sub

    ''' <summary>
    ''' Each GotFocus handler selects the whole text, so typing replaces the value instead of
    ''' inserting into it.
    ''' </summary>
    Private Sub txtKVKdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKdatum.GotFocus
        txtKVKdatum.SelectAll()
    End Sub

    Private Sub txtKVKvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKvertragsnr.GotFocus
        txtKVKvertragsnr.SelectAll()
    End Sub

    Private Sub txtKVKadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKadnr.GotFocus
        txtKVKadnr.SelectAll()
    End Sub

    Private Sub txtKVKadnr2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKadnr2.GotFocus
        txtKVKadnr2.SelectAll()
    End Sub

    Private Sub txtKVKmwstproz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKmwstproz.GotFocus
        txtKVKmwstproz.SelectAll()
    End Sub

    Private Sub txtKVKvvgfnummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKvvgfnummer.GotFocus
        txtKVKvvgfnummer.SelectAll()
    End Sub

    Private Sub txtKVKvvgfnrpos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKvvgfnrpos.GotFocus
        txtKVKvvgfnrpos.SelectAll()
    End Sub

    Private Sub txtKVKkvgfnummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKkvgfnummer.GotFocus
        txtKVKkvgfnummer.SelectAll()
    End Sub

    Private Sub txtKVKkvgfnrpos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKVKkvgfnrpos.GotFocus
        txtKVKkvgfnrpos.SelectAll()
    End Sub


End Class
