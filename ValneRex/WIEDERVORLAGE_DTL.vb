' Edits one WIEDERVORLAGE record in a detail control. WIEDERVORLAGE_DTL_show runs first: it
' applies the user's security level, finds or creates the record, and fills the fields.
' cmdOK_Click later writes those fields back through Insert_WIEDERVORLAGE or Update_WIEDERVORLAGE.
' The two steps share state through Me.Tag, which show sets to "NEU" or "UPD" and the save path
' reads to choose insert or update, and through gSec, which is also handed to the address detail.
' Editor-button and Leave handlers keep the user, project and address fields and their name labels
' in step, and OK and Exit both report their outcome in syKonstanten.gCmdRC before disposing the
' parent.
Option Explicit On
Imports GBO
Imports VELLENIA

Public Class WIEDERVORLAGE_DTL

#Region "Deklarationen"
    ''' <summary>
    ''' Security level read in show for the "WIEDERVORLAGE" area, kept as the string "0", "1" or
    ''' another value, and passed on unchanged to the address detail in cmdADshow_Click.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record found through the event arguments or the fallback query; Nothing after that lookup
    ''' means a new record is being created.
    ''' </summary>
    Private mRec As GBO.WIEDERVORLAGE
    Private lTMNart As String
    Dim nTMNkvertragsnr As Long
    Dim nTMNwvertragsnr As Long
#End Region

#Region "show"
    Sub WIEDERVORLAGE_DTL_show(sender As Object, e As System.EventArgs, nTMNart As String,
                               nTMNbenutzer As String, nTMNdatum As Date, nTMNsubject As String, nTMNtext As String,
                               nTMNgfnummer As Long,
                               Optional ByVal nTMNmngid As Long = 0, Optional ByVal nTMNprojektnr As Long = 0,
                               Optional ByVal nTMNeinheitennr As String = "", Optional ByVal nTMNadnr As Long = 0,
                               Optional ByVal nVertragsnr As Long = 0, Optional ByVal nMNG As GBO.MAENGEL = Nothing)
        ' Any runtime error in this routine jumps to Fehler and is shown as a message, for example
        ' a failed conversion of e or a missing nMNG for type "M". Fields already filled at that
        ' point keep their values.
        On Error GoTo Fehler
        '--------------------------------------------------------------------
        'Kopfdaten
        lTMNart = nTMNart
        WIEDERVORLAGE_DTL_colors()
        ' Level "0" leaves before any data is read, so the fields keep their designer values.
        ' Level "1" disables the editable fields and hides cmdOK, so nothing can be saved. Any
        ' other value leaves everything editable.
        gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "WIEDERVORLAGE")
        ' 0 = no access,  1 = read only,  2 = read/write
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                TxtTMNbenutzer.Enabled = False
                TxtTMNbenutzer.Appearance = syKonstanten.gAppDisabled
                TxtTMNid.Enabled = False
                TxtTMNid.Appearance = syKonstanten.gAppDisabled
                TxtTMNprojektnr.Enabled = False
                TxtTMNprojektnr.Appearance = syKonstanten.gAppDisabled
                TxtTMNgfnummer.Enabled = False
                TxtTMNgfnummer.Appearance = syKonstanten.gAppDisabled
                TxtTMNkvertragsnr.Enabled = False
                TxtTMNkvertragsnr.Appearance = syKonstanten.gAppDisabled
                TxtTMNwvertragsnr.Enabled = False
                TxtTMNwvertragsnr.Appearance = syKonstanten.gAppDisabled
                TxtTMNdatum.Enabled = False
                TxtTMNdatum.Appearance = syKonstanten.gAppDisabled
                txtTMNsubject.Enabled = False
                txtTMNsubject.Appearance = syKonstanten.gAppDisabled
                TxtTMNtext.Enabled = False
                TxtTMNtext.Appearance = syKonstanten.gAppDisabled
                TxtTMNloek.Enabled = False
                TxtTMNloek.Appearance = syKonstanten.gAppDisabled
                ChkTMNerledigt.Enabled = False
                ChkTMNerledigt.Appearance = syKonstanten.gAppDisabled
                txtTMNadnr.Enabled = False
                txtTMNadnr.Appearance = syKonstanten.gAppDisabled
                cmdOK.Visible = False
        End Select
        '--------------------------------------------------------------------
        'Daten einlesen
        Dim objArgs As WIEDERVORLAGE_Args
        ' The assignment converts e to WIEDERVORLAGE_Args at run time, so callers must pass that
        ' argument type; any other type raises an error handled at Fehler.
        objArgs = e
        mRec = objArgs.WIEDERVORLAGE_Get
        ' With no record from the caller but a type code given, look for an open entry
        ' (TMNerledigt = 0) of this user that matches the key fields of that type. Only string
        ' values are escaped by doubling quotes; numbers are concatenated as they are. Example:
        ' user ab'c, type "A", address 17 gives WHERE TMNbenutzer = 'ab''c' AND TMNadnr = 17 AND
        ' TMNerledigt = 0.
        If mRec Is Nothing And nTMNart <> "" Then
            Dim mTMNListe As GBO.WIEDERVORLAGEListe
            mTMNListe = New GBO.WIEDERVORLAGEListe
            Dim lWhere As String = "WHERE TMNbenutzer = '" & Replace(nTMNbenutzer, "'", "''") & "'"
            ' A type code not listed here filters by user alone. "K" and "W" both use nVertragsnr
            ' and differ only in the column it is compared with.
            Select Case nTMNart
                Case "G"
                    lWhere = lWhere & " AND TMNGfnummer = " & nTMNgfnummer & " AND TMNerledigt = 0"
                Case "M", "S"
                    lWhere = lWhere & " AND TMNGfnummer = " & nTMNgfnummer & " AND TMNmngid = " & nTMNmngid & " AND TMNerledigt = 0"
                Case "V"
                    lWhere = lWhere & " AND TMNprojektnr = " & nTMNprojektnr & " AND TMNeinheitennr = '" & Replace(nTMNeinheitennr, "'", "''") & "' AND TMNadnr = " & nTMNadnr & " AND TMNerledigt = 0"
                Case "A"
                    lWhere = lWhere & " AND TMNadnr = " & nTMNadnr & " AND TMNerledigt = 0"
                Case "K"
                    lWhere = lWhere & " AND TMNkvertragsnr = " & nVertragsnr & " AND TMNerledigt = 0"
                Case "W"
                    lWhere = lWhere & " AND TMNwvertragsnr = " & nVertragsnr & " AND TMNerledigt = 0"
            End Select
            mTMNListe.Load_WIEDERVORLAGE_Liste("", lWhere, False)
            ' Only the entry at index 1 is taken; if several open entries match, the others are
            ' ignored.
            If mTMNListe.Count_WIEDERVORLAGE > 0 Then
                mRec = mTMNListe.Get_WIEDERVORLAGE(1)
            End If
        End If
        ' No record found, so an insert is prepared: Tag "NEU" makes cmdOK_Click call
        ' Insert_WIEDERVORLAGE. The ID is drawn up front and the ID field is locked.
        If mRec Is Nothing Then     'neu
            Me.Tag = "NEU"
            lblHeader.Text = "Neue Wiedervorlage"
            TxtTMNid.Enabled = False
            TxtTMNid.Appearance = syKonstanten.gAppDisabled
            'ID ermitteln und Felder vorbelegen
            TxtTMNid.Text = A_BO.GetNewRecordID("TMN")
            TxtTMNbenutzer.Text = nTMNbenutzer
            ' A project number of 0 means none was passed; with gProjektnrDefault "J" the global
            ' project number is used instead, otherwise 0 stays.
            If nTMNprojektnr = 0 And syKonstanten.gProjektnrDefault = "J" Then
                TxtTMNprojektnr.Value = syKonstanten.gProjektnr
            Else
                TxtTMNprojektnr.Value = nTMNprojektnr
            End If
            TxtTMNgfnummer.Text = nTMNgfnummer
            txtTMNmngid.Text = nTMNmngid
            TxtTMNeinheitennr.Value = nTMNeinheitennr
            txtTMNadnr.Value = nTMNadnr
            txtTMNart.Value = nTMNart
            ' Only one of the two contract fields is filled, chosen by the type code, so a "K"
            ' entry leaves the "W" number empty and vice versa.
            If nTMNart = "K" Then
                TxtTMNkvertragsnr.Text = nVertragsnr
            End If
            If nTMNart = "W" Then
                TxtTMNwvertragsnr.Text = nVertragsnr
            End If
            TxtTMNdatum.Text = nTMNdatum
            txtTMNsubject.Text = nTMNsubject
            TxtTMNtext.Text = nTMNtext
            ' Audit and sync fields start empty, and both user fields are set to the Windows user.
            txtTMNsynch.Text = Nothing
            ChkTMNerledigt.Checked = False
            TxtTMNloek.Text = Nothing
            TxtTMNaeda.Text = Nothing
            TxtTMNaeuser.Text = syKonstanten.gWinUser
            TxtTMNerda.Text = Nothing
            TxtTMNeruser.Text = syKonstanten.gWinUser
            ' Type "M" takes the user, due date and subject from nMNG, so a caller using "M" must
            ' pass nMNG. The project name for the subject falls back to an empty PROJEKT when the
            ' number is unknown.
            If nTMNart = "M" Then
                Dim mPRO As New GBO.PROJEKT
                mPRO = mPRO.Read_PROJEKT(TxtTMNprojektnr.Value)
                If mPRO Is Nothing Then mPRO = New GBO.PROJEKT
                TxtTMNbenutzer.Text = nMNG.MNGzustaendig
                TxtTMNdatum.Text = nMNG.MNGfaellig
                ' PadRight(50) extends a shorter description with spaces to 50 characters and
                ' leaves a longer one unchanged. Example: project X, unit 12, description "Riss"
                ' gives "Mangel: X TOP 12 | Riss" followed by 46 spaces. With an empty description
                ' the passed subject is kept.
                If Len(nMNG.MNGbeschreibung) > 0 Then
                    If nMNG.MNGeinheitennr <> "" Then
                        txtTMNsubject.Text = "Mangel: " & mPRO.PJname & " TOP " & nMNG.MNGeinheitennr & " | " & nMNG.MNGbeschreibung.PadRight(50)
                    Else
                        txtTMNsubject.Text = "Mangel: " & mPRO.PJname & " | " & nMNG.MNGbeschreibung.PadRight(50)
                    End If
                End If
                ' For a description under 50 characters, including an empty one, the passed text
                ' is cleared; from 50 characters on it is kept.
                If Len(nMNG.MNGbeschreibung) < 50 Then
                    TxtTMNtext.Text = ""
                End If
            End If
        Else
            ' Existing record: Tag "UPD" makes cmdOK_Click re-read and update it. ID and Gfnummer
            ' stay locked for editing.
            Me.Tag = "UPD"
            lblHeader.Text = "Wiedervorlage bearbeiten"
            TxtTMNbenutzer.Text = mRec.TMNbenutzer
            TxtTMNid.Enabled = False
            TxtTMNid.Appearance = syKonstanten.gAppDisabled
            TxtTMNid.Text = mRec.TMNid
            TxtTMNprojektnr.Value = mRec.TMNprojektnr
            TxtTMNgfnummer.Enabled = False
            TxtTMNgfnummer.Appearance = syKonstanten.gAppDisabled
            TxtTMNgfnummer.Text = mRec.TMNgfnummer
            txtTMNmngid.Text = mRec.TMNmngid
            TxtTMNeinheitennr.Value = mRec.TMNeinheitennr
            txtTMNadnr.Value = mRec.TMNadnr
            txtTMNart.Value = mRec.TMNart
            ' Any nonzero stored value counts as done; cmdOK_Click writes back CInt(True), which
            ' is -1.
            ChkTMNerledigt.Checked = IIf(mRec.TMNerledigt = 0, False, True)
            TxtTMNkvertragsnr.Text = mRec.TMNkvertragsnr
            TxtTMNwvertragsnr.Text = mRec.TMNwvertragsnr
            ' Dates not after 1 Jan 1900 are treated as unset, and the field is not filled.
            If mRec.TMNdatum > #1/1/1900# Then
                TxtTMNdatum.Text = mRec.TMNdatum
            End If
            txtTMNsubject.Text = mRec.TMNsubject
            TxtTMNtext.Text = mRec.TMNtext
            txtTMNsynch.Text = mRec.TMNsynch
            TxtTMNloek.Text = mRec.TMNloek
            If mRec.TMNaeda > #1/1/1900# Then TxtTMNaeda.Text = mRec.TMNaeda
            TxtTMNaeuser.Text = mRec.TMNaeuser
            If mRec.TMNerda > #1/1/1900# Then TxtTMNerda.Text = mRec.TMNerda
            TxtTMNeruser.Text = mRec.TMNeruser
        End If
        ' These lookups run after both branches, so the name labels match whichever numbers were
        ' just filled.
        txtPJNAME.Text = PROJEKT.GetF_PJname(TxtTMNprojektnr.Value)
        txtSUBE.Text = ADRESSE.GetF_ADsube(txtTMNadnr.Value, False)
        ' Address number 0 means there is nothing to open, so the address button is hidden.
        If txtTMNadnr.Value = 0 Then
            cmdADshow.Visible = False
        End If
        ' Uses the passed type code, not the stored one. For "V", project and address are part of
        ' the lookup key and become read-only.
        If nTMNart = "V" Then
            TxtTMNprojektnr.Enabled = False
            TxtTMNprojektnr.Appearance = syKonstanten.gAppDisabled
            txtTMNadnr.Enabled = False
            txtTMNadnr.Appearance = syKonstanten.gAppDisabled
        End If
        Exit Sub
Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in WIEDERVORLAGE_DTL_show")
    End Sub
#End Region

#Region "colors"
    Private Sub WIEDERVORLAGE_DTL_colors()
        grpHeader.Appearance = syKonstanten.gAppHeader
        TabControl.Appearance = syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        grpBottom.Appearance = syKonstanten.gAppBottom
    End Sub
#End Region

#Region "cmdOK/Exit_Click"
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim lREC As New GBO.WIEDERVORLAGE
        On Error GoTo Fehler
        '--------------------------------------------------------------
        'Eingabe prüfen
        Dim mMSG As String
        ' Text is compared with 0 by implicit conversion. A project number above 0 must resolve to
        ' a name, and an empty name marks it invalid. Only the first failing field gets focus,
        ' because focus is set only while mMSG is still empty.
        If TxtTMNprojektnr.Text > 0 Then
            txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtTMNprojektnr.Text)
            If Len(txtPJNAME.Text) = 0 Then
                If Len(mMSG) = 0 Then TxtTMNprojektnr.Focus()
                mMSG = mMSG & "- Projekt ist ungülig" & vbNewLine
            End If
        End If
        If Len(TxtTMNbenutzer.Text) = 0 Then
            If Len(mMSG) = 0 Then TxtTMNbenutzer.Focus()
            mMSG = mMSG & "- Eingabe erforderlich" & vbNewLine
        End If
        ' All collected messages are shown together and nothing is saved; the form stays open.
        If Len(mMSG) > 0 Then
            mMSG = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & mMSG
            MsgBox(mMSG, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If
        ' When follow-ups are tied to Outlook, a failed CHeckOutlook stops the save without
        ' closing the form.
        If syKonstanten.gWVOutlook = True Then
            If syFunktionen.CHeckOutlook(False) = False Then Exit Sub
        End If
        '--------------------------------------------------------------
        'Wenn Update, dann kann der Datensatz in der Zwischenzeit gelöscht worden sein
        If Me.Tag = "UPD" Then
            ' Reading again returns Nothing if the record is gone. The save is then skipped, but
            ' Beenden still closes the form with gCmdRC "ok".
            lREC = lREC.Read_WIEDERVORLAGE(TxtTMNid.Value)
            If lREC Is Nothing Then
                MsgBox("Wiedervorlage wurde mittlerweile aus Outlook entfernt", MsgBoxStyle.Information, "Wiedervorlage gelöscht")
                GoTo Beenden
            End If
        End If
        '--------------------------------------------------------------
        'Speichern
        lREC.TMNprojektnr = TxtTMNprojektnr.Value
        lREC.TMNbenutzer = TxtTMNbenutzer.Value
        lREC.TMNid = TxtTMNid.Value
        lREC.TMNgfnummer = TxtTMNgfnummer.Value
        lREC.TMNmngid = txtTMNmngid.Value
        lREC.TMNeinheitennr = TxtTMNeinheitennr.Value
        lREC.TMNadnr = txtTMNadnr.Value
        lREC._ADsube = txtSUBE.Text
        lREC.TMNkvertragsnr = TxtTMNkvertragsnr.Value
        lREC.TMNwvertragsnr = TxtTMNwvertragsnr.Value
        lREC.TMNdatum = TxtTMNdatum.Value
        lREC.TMNsubject = txtTMNsubject.Value
        lREC.TMNtext = TxtTMNtext.Value
        lREC.TMNsynch = txtTMNsynch.Value
        ' CInt(True) is -1 in Visual Basic, so a checked box stores -1 and an unchecked one stores
        ' 0.
        lREC.TMNerledigt = CInt(ChkTMNerledigt.Checked)
        lREC.TMNart = txtTMNart.Value
        lREC.TMNloek = TxtTMNloek.Value
        'wenn Insert
        If Me.Tag = "NEU" Then
            ' A False result leaves the form open with gCmdRC unchanged, so the user can correct
            ' the input and try again.
            If lREC.Insert_WIEDERVORLAGE(lREC) = False Then
                Exit Sub
            End If
        Else
            ' The change date filled in by show is passed back along with the update.
            lREC.TMNaeda = CDate(TxtTMNaeda.Text)
            If lREC.Update_WIEDERVORLAGE(lREC) = False Then
                Exit Sub
            End If
        End If
        '--------------------------------------------------------------
        'Abschluß
Beenden:
        ' gCmdRC tells the caller how the dialog ended; disposing the parent closes the hosting
        ' container together with this control.
        syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub
Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in WIEDERVORLAGE_cmdOK_Click")
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Closes without saving and reports "exit" to the caller.
        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
#End Region

#Region "cmdADshow_Click"
    Private Sub cmdADshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow.Click
        ' Address number 0 means none, so nothing is opened.
        If txtTMNadnr.Value > 0 Then
            Dim DTL_show As New Adresse_DTL_show(txtTMNadnr.Value, gSec, Me.MousePosition.X, Me.MousePosition.Y)
        End If
    End Sub
#End Region

#Region "SEL_show per Click"

#Region "TxtTMNbenutzer_EditorButtonClick"
    Private Sub TxtTMNbenutzer_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtTMNbenutzer.EditorButtonClick
        ' The mouse position is stored in the shared globals before the selection is created. A
        ' blank result, for example when nothing was picked, leaves the field unchanged.
        syKonstanten.gMousePosX = Me.MousePosition.X
        syKonstanten.gMousePosY = Me.MousePosition.Y
        Dim DRP_show As New Benutzer_SEL_USRname_show
        If Len(DRP_show.ErgUSRbenutzer) <> 0 Then
            TxtTMNbenutzer.Text = DRP_show.ErgUSRbenutzer
        End If
    End Sub
#End Region

#Region "TxtTMNprojektnr_EditorButtonClick"
    Private Sub TxtTMNprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtTMNprojektnr.EditorButtonClick
        syKonstanten.gMousePosX = Me.MousePosition.X
        syKonstanten.gMousePosY = Me.MousePosition.Y
        Dim DRP_show As New Projekt_SEL_PJname_show

        ' The returned name decides whether a project was picked; number and name are then set
        ' together.
        If Len(DRP_show.ErgPJname) <> 0 Then
            TxtTMNprojektnr.Text = DRP_show.ErgPJprojektnr
            txtPJNAME.Text = DRP_show.ErgPJname
        End If
    End Sub
#End Region

#Region "txtTMNadnr_EditorButtonClick"
    Private Sub txtTMNadnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTMNadnr.EditorButtonClick
        syKonstanten.gMousePosX = Me.MousePosition.X
        syKonstanten.gMousePosY = Me.MousePosition.Y
        Dim SEL_show As New Adresse_SEL_ADsube_show("", "")

        ' Picking an address also shows the address button, as txtTMNadnr_Leave does for a nonzero
        ' number.
        If Len(SEL_show.ErgADsube) > 0 Then
            txtTMNadnr.Text = SEL_show.ErgADadnr
            txtSUBE.Text = SEL_show.ErgADsube
            cmdADshow.Visible = True
        End If
    End Sub
#End Region

#End Region

#Region "SelectAll bei GotFocus"

#Region "txtTMNdatum"
    ''' <summary>
    ''' Selecting all text on focus lets typing replace the whole value; the handlers below do the
    ''' same for their fields.
    ''' </summary>
    Private Sub txtTMNdatum_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTMNdatum.GotFocus
        TxtTMNdatum.SelectAll()
    End Sub
#End Region

#Region "txtTMNid"
    Private Sub txtTMNid_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTMNid.GotFocus
        TxtTMNid.SelectAll()
    End Sub
#End Region

#Region "txtTMNgfnummer"
    Private Sub txtTMNgfnummer_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTMNgfnummer.GotFocus
        TxtTMNgfnummer.SelectAll()
    End Sub
#End Region

#Region "txtTMNkvertragsnr"
    Private Sub txtTMNkvertragsnr_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTMNkvertragsnr.GotFocus
        TxtTMNkvertragsnr.SelectAll()
    End Sub
#End Region

#Region "txtTMNwvertragsnr"
    Private Sub txtTMNwvertragsnr_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTMNwvertragsnr.GotFocus
        TxtTMNwvertragsnr.SelectAll()
    End Sub
#End Region

#Region "txtTMNprojektnr"
    Private Sub TxtTMNprojektnr_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTMNprojektnr.GotFocus
        TxtTMNprojektnr.SelectAll()
    End Sub
#End Region

#Region "txtTMNadnr"
    Private Sub txtTMNadnr_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTMNadnr.GotFocus
        txtTMNadnr.SelectAll()
    End Sub
#End Region

#End Region

#Region "Zusatzfunktionen"

#Region "TxtTMNprojektnr_Leave"
    Private Sub TxtTMNprojektnr_Leave(sender As Object, e As EventArgs) Handles TxtTMNprojektnr.Leave
        ' Refreshes the name after manual input. cmdOK_Click repeats this lookup and rejects a
        ' number whose name comes back empty.
        txtPJNAME.Text = PROJEKT.GetF_PJname(TxtTMNprojektnr.Value)
    End Sub
#End Region

#Region "txtTMNadnr_numeric"
    Private Sub txtTMNadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTMNadnr.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" Then
            e.SuppressKeyPress = True
        End If
    End Sub
#End Region

#Region "txtTMNadnr_Leave"
    Private Sub txtTMNadnr_Leave(sender As Object, e As EventArgs) Handles txtTMNadnr.Leave
        ' 0 counts as no address: the label is cleared and both the address button and the
        ' Geschäftsfälle tab are hidden. Any other number shows both again. Exists is checked
        ' first because the tab is looked up by its key.
        If txtTMNadnr.Value = 0 Then
            txtSUBE.Text = ""
            cmdADshow.Visible = False
            If TabControl.Tabs.Exists("Geschäftsfälle") Then
                TabControl.Tabs("Geschäftsfälle").Visible = False
            End If
        Else
            cmdADshow.Visible = True
            If TabControl.Tabs.Exists("Geschäftsfälle") Then
                TabControl.Tabs("Geschäftsfälle").Visible = True
            End If
        End If
    End Sub
#End Region

#End Region

End Class
