''' <summary>
''' Edits one group-membership record, which links an address to a group under a main group and
''' project, in insert or update mode. GRUPPE_MBR_DTL_show must run first: it fills and locks the
''' key fields and sets Me.Tag to "NEU" or "UPD", and cmdOK_Click later reads that tag to choose its
''' checks and whether to insert or update. A sender of "GRP" means the group is fixed and the
''' address is picked; any other sender fixes the address and lets the user pick the group. The two
''' selection handlers copy dialog results back into the form. OK and Exit both set the shared
''' gCmdRC result and dispose the parent container.
''' </summary>
Public Class GRUPPE_MBR_DTL
  Dim gSec As String
  ''' <summary>
  ''' Record handed in through the event args; Nothing selects insert mode.
  ''' </summary>
  Dim mRec As GBO.GRUPPE_MBR

  ''' <summary>
  ''' Last address read, used as the source for the default mailing code and the no-mail flag.
  ''' </summary>
  Private rcdAD As New GBO.ADRESSE

  Public Sub GRUPPE_MBR_DTL_show(ByVal sender As Object, _
                              ByVal e As System.EventArgs, _
                              ByVal lGRMhgruppe As String, _
                              ByVal lGRMprojektnr As Long, _
                              ByVal lGRMgruppe As String, _
                              ByVal lGRMadnr As Long)
    'screen handling
    On Error GoTo Err_GRUPPE_MBR_DTL_show

    Call GRUPPE_MBR_DTL_colors()

    ' The event args must be GRUPPE_MBR_Args; any other type raises an error that goes to the
    ' handler at the end.
    mRec = CType(e, GRUPPE_MBR_Args).GRUPPE_MBR_Get()

    If mRec Is Nothing Then
      ' is Insert ------------
      Me.Tag = "NEU"
      ' In insert mode the mailing-code table is loaded once here, before either branch can set
      ' its text.
      TxtGRMzusendekez.DataSource = GBO.A_BO.LadeCodetabelle("ZUSENDEKENNZEICHEN", "A")

      If sender = "GRP" Then
        TabPage1.Tab.Text = "Adresszuordnung"
        lblHeader.Text = "Adresszuordnung erfassen"

        ' ----------------------
        txtGRMhgruppe.Enabled = False
        txtGRMhgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtGRMhgruppe.DataSource = GBO.A_BO.LadeCodetabelle("HAUPTGRUPPE", "A")
        txtGRMhgruppe.Text = lGRMhgruppe

        TxtGRMprojektnr.Value = lGRMprojektnr
        TxtGRMprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtGRMprojektnr.Enabled = False

        TxtGRMgruppe.Text = lGRMgruppe
        TxtGRMgruppe.Enabled = False
        TxtGRMgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled

        ' The address starts at 0 and the selection dialog opens at once; passing Nothing is fine
        ' because the handler ignores its event args.
        TxtGRMadnr.Text = 0
        txtGRMadnr_EditorButtonClick(Me, Nothing)
      Else
        TabPage1.Tab.Text = "Gruppenzuordnung"
        lblHeader.Text = "Gruppenzuordnung erfassen"

        'init form
        txtGRMhgruppe.Enabled = False
        txtGRMhgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtGRMhgruppe.DataSource = GBO.A_BO.LadeCodetabelle("HAUPTGRUPPE", "A")
        txtGRMhgruppe.Text = lGRMhgruppe

        TxtGRMprojektnr.Value = lGRMprojektnr
        TxtGRMprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtGRMprojektnr.Enabled = False

        TxtGRMgruppe.Text = ""

        TxtGRMadnr.Text = lGRMadnr
        TxtGRMadnr.Enabled = False
        TxtGRMadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

        ' With the address fixed, its master data supplies the defaults for mailing code and
        ' no-mail flag.
        rcdAD = GBO.ADRESSE.Read_ADRESSE(CType(lGRMadnr, Long), False)
        If rcdAD IsNot Nothing Then
          TxtGRMzusendekez.Text = rcdAD.ADzuskennz
          ChkGRMnomail.CheckState = rcdAD.ADnomail
        Else
          TxtGRMzusendekez.Text = " "
          ChkGRMnomail.CheckState = CheckState.Unchecked
        End If
        ' Opens the group selection at once; a choice there also replaces the project number.
        txtGRMgruppe_EditorButtonClick(Me, Nothing)
      End If

      TxtGRMloek.Text = Nothing
      TxtGRMaeda.Text = Nothing
      ' In insert mode both the change and create user fields show the current Windows user, while
      ' both dates stay empty.
      TxtGRMaeuser.Text = VELLENIA.syKonstanten.gWinUser
      TxtGRMerda.Text = Nothing
      txtGRMeruser.Text = VELLENIA.syKonstanten.gWinUser

    Else
      ' is Update ------------
      Me.Tag = "UPD"
      If sender = "GRP" Then
        TabPage1.Tab.Text = "Adresszuordnung"
        lblHeader.Text = "Adresszuordnung ändern"
      Else
        TabPage1.Tab.Text = "Gruppenzuordnung"
        lblHeader.Text = "Gruppenzuordnung ändern"
      End If


      'init form
      txtGRMhgruppe.Enabled = False
      txtGRMhgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled
      txtGRMhgruppe.DataSource = GBO.A_BO.LadeCodetabelle("HAUPTGRUPPE", "A")
      ' In update mode all four key fields are locked, so the keys cmdOK_Click uses to re-read the
      ' record match the ones loaded here.
      txtGRMhgruppe.Text = mRec.GRMhgruppe

      TxtGRMprojektnr.Enabled = False
      TxtGRMprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
      TxtGRMprojektnr.Value = mRec.GRMprojektnr
      TxtGRMgruppe.Enabled = False
      TxtGRMgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled
      TxtGRMgruppe.Text = mRec.GRMgruppe

      TxtGRMadnr.Enabled = False
      TxtGRMadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
      TxtGRMadnr.Text = mRec.GRMadnr

      TxtGRMzusendekez.DataSource = GBO.A_BO.LadeCodetabelle("ZUSENDEKENNZEICHEN", "A")
      TxtGRMzusendekez.Text = mRec.GRMzusendekez

      ChkGRMnomail.Checked = mRec.GRMnomail

      TxtGRMloek.Text = mRec.GRMloek
      ' Dates at or below the floor count as unset and leave the field blank.
      If mRec.GRMaeda > #01/01/1900# Then TxtGRMaeda.Text = mRec.GRMaeda
      TxtGRMaeuser.Text = mRec.GRMaeuser
      If mRec.GRMerda > #01/01/1900# Then TxtGRMerda.Text = mRec.GRMerda
      txtGRMeruser.Text = mRec.GRMeruser

    End If

    ' specials -------------
    txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtGRMprojektnr.Value)
    txtGRUPPE.Text = GBO.GRUPPE.GetF_GRPbezeichnung(TxtGRMgruppe.Text)
    txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(TxtGRMadnr.Text, False)

    Exit Sub

Err_GRUPPE_MBR_DTL_show:
    ' Any error during setup is only reported, so the form can stay partly filled.
    MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GRUPPE_MBR_DTL_show")
  End Sub

  Private Sub GRUPPE_MBR_DTL_colors()
    grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
    TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
    TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
    TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
    grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

  End Sub

  Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
    Dim mERR As String
    Dim mGRMrec As New GBO.GRUPPE_MBR

    'screen handling
    On Error GoTo Err_GRUPPE_MBR_cmdOK_Click

    ' fill the last fields
    txtGRUPPE.Text = GBO.GRUPPE.GetF_GRPbezeichnung(TxtGRMgruppe.Text)

    'Formchecks
    If Len(txtGRUPPE.Text) = 0 Then
      ' Only the first failed check takes focus, because mERR stays empty until the first message
      ' is appended.
      If Len(mERR) = 0 Then TxtGRMgruppe.Focus()
      mERR &= "- Gruppe ist ungülig" & vbNewLine
    End If
    If TxtGRMzusendekez.SelectedItem Is Nothing Then
      If Len(mERR) = 0 Then TxtGRMzusendekez.Focus()
      mERR &= "- Zusendekennzeichen ungültig" & vbNewLine
    End If
    ' Only a new link is checked: an existing one may belong to a contact not saved yet.
    If Me.Tag = "NEU" AndAlso GBO.ADRESSE.Read_ADRESSE(CType(TxtGRMadnr.Value, Long), False) Is Nothing Then
      If Len(mERR) = 0 Then TxtGRMadnr.Focus()
      mERR &= "- Adresse ist ungültig" & vbNewLine
    End If

    ' All failed checks are shown together in one message, and the form stays open.
    If Len(mERR) > 0 Then
      mERR = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & mERR
      MsgBox(mERR, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
      Exit Sub
    Else
      If Me.Tag = "UPD" Then
        ' An update starts from the stored record, so fields not shown on this form keep their
        ' values.
        mGRMrec = mGRMrec.Read_GRUPPE_MBR(CType(txtGRMhgruppe.SelectedItem.DataValue, String), _
                                           CType(TxtGRMprojektnr.Value, Long), _
                                           CType(TxtGRMgruppe.Value, String), _
                                           CType(TxtGRMadnr.Value, Long))
      End If

      mGRMrec.GRMhgruppe = txtGRMhgruppe.SelectedItem.DataValue : Rem set new values
      mGRMrec.GRMprojektnr = TxtGRMprojektnr.Value
      mGRMrec.GRMgruppe = TxtGRMgruppe.Value
      mGRMrec.GRMadnr = TxtGRMadnr.Value
      mGRMrec.GRMzusendekez = TxtGRMzusendekez.SelectedItem.DataValue
      mGRMrec.GRMnomail = ChkGRMnomail.Checked
      mGRMrec.GRMloek = TxtGRMloek.Value
      If Me.Tag = "NEU" Then
        ' A False result returns with the form still open, so the user can correct the input and
        ' retry.
        If mGRMrec.Insert_GRUPPE_MBR(mGRMrec) = False Then Exit Sub
      Else
        ' Change date and user are stamped here only on update.
        mGRMrec.GRMaeda = Now
        mGRMrec.GRMaeuser = VELLENIA.syKonstanten.gWinUser
        If mGRMrec.Update_GRUPPE_MBR(mGRMrec) = False Then
          Exit Sub
        End If
      End If
      ' The shared result "ok" tells the caller that data was saved; cmdExit_Click sets "exit"
      ' instead.
      VELLENIA.syKonstanten.gCmdRC = "ok"
      ' Disposing the parent container closes this form together with it.
      Me.Parent.Dispose()
    End If

    Exit Sub

Err_GRUPPE_MBR_cmdOK_Click:
    MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GRUPPE_MBR_cmdOK_Click")
  End Sub

  Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
    ' screen handling
    VELLENIA.syKonstanten.gCmdRC = "exit"
    Me.Parent.Dispose()
  End Sub

  Private Sub txtGRMgruppe_EditorButtonClick(ByVal sender As Object, _
                                             ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) _
                                             Handles TxtGRMgruppe.EditorButtonClick

    ' help group Gruppe_SEL
    VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X + 0
    VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y + 0
    ' The dialog does its work in its constructor, and its results are read afterwards; an empty
    ' group result means nothing was chosen.
    With New Gruppe_SEL_GRPbezeichnung_show()
      If Len(.ErgGRPgruppe) Then
        ' A chosen group brings its own project number, which overrides the one passed to
        ' GRUPPE_MBR_DTL_show.
        TxtGRMprojektnr.Value = .ErgGRPProjektnr
        TxtGRMgruppe.Text = .ErgGRPgruppe
        txtGRUPPE.Text = .ErgGRPbezeichnung
        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtGRMprojektnr.Value)
      End If
    End With
  End Sub

  Private Sub txtGRMadnr_EditorButtonClick(ByVal sender As Object, _
                                           ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) _
                                           Handles TxtGRMadnr.EditorButtonClick

    ' help address ADRESSE_SEL
    VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X + 0
    VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y + 0

    With New Adresse_SEL_ADsube_show("", "")
      ' A nonzero address number counts as a choice; 0 leaves every field as it was.
      If .ErgADadnr Then
        TxtGRMadnr.Text = .ErgADadnr
        txtSUBE.Text = .ErgADsube
        ' The chosen address is re-read so its mailing code and no-mail flag overwrite the current
        ' defaults.
        rcdAD = GBO.ADRESSE.Read_ADRESSE(.ErgADadnr, False)
        TxtGRMzusendekez.Text = rcdAD.ADzuskennz
        ChkGRMnomail.CheckState = rcdAD.ADnomail
      End If
    End With
  End Sub

  Private Sub txtGRMadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
                                  Handles TxtGRMadnr.GotFocus
    ' Selecting all text on focus lets a typed number replace the old one.
    TxtGRMadnr.SelectAll()
  End Sub

  Private Sub TxtGRMadnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
                               Handles TxtGRMadnr.Leave
    ' Keeps the address description in step with a typed address number.
    txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(TxtGRMadnr.Text, False)
  End Sub

  Private Sub TxtGRMgruppe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                 Handles TxtGRMgruppe.Leave
    ' Keeps the group description in step with a typed group code.
    txtGRUPPE.Text = GBO.GRUPPE.GetF_GRPbezeichnung(TxtGRMgruppe.Text)
  End Sub
End Class
