''' <summary>
''' A user control that shows, checks and saves one distribution assignment (Verteilerzuordnung)
''' that links a number to an address. The caller first runs GFALL_VTL_DTL_show with event args that
''' carry either an existing record or none. That choice sets Tag to "NEU" or "UPD", which later
''' decides whether cmdOK_Click inserts or updates. OK and Exit report their outcome through
''' VELLENIA.SyKonstanten.gCmdRC and then dispose the hosting parent. The editor-button handlers
''' open selection dialogs to fill fields, and the Leave handlers refresh lookup texts from the
''' typed numbers.
''' </summary>
Public Class GFALL_VTL_DTL
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Permission level set in GFALL_VTL_DTL_show and passed on to the address detail view in
    ''' cmdADshow_Click.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Record taken from the event args; Nothing means a new assignment is being entered.
    ''' </summary>
    Dim mRec As GBO.GFALL_VTL

    ''' <summary>
    ''' lGFVgfnummer is shown only when a new record is entered; an existing record supplies its own
    ''' number.
    ''' </summary>
    Public Sub GFALL_VTL_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lGFVgfnummer As Long)

        ' Any runtime error shows its number and description and leaves the form set up only
        ' partly.
        On Error GoTo Err_Header
        GFALL_VTL_DTL_colors()

        ' The level is fixed at "2", so Case Else applies and every field stays editable; "0"
        ' would leave the form unfilled, and "1" would lock the fields, hide OK and remove the
        ' second tab.
        gSec = "2" 'Berechtigung

        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                Me.TxtGFVgfnummer.Enabled = False
                Me.TxtGFVgfnummer.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.TxtGFVadnr.Enabled = False
                Me.TxtGFVadnr.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.TxtGFVprojektnr.Enabled = False
                Me.TxtGFVprojektnr.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.TxtGFVeinheitennr.Enabled = False
                Me.TxtGFVeinheitennr.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.TxtGFVkvertragsnr.Enabled = False
                Me.TxtGFVkvertragsnr.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.TxtGFVwvertragsnr.Enabled = False
                Me.TxtGFVwvertragsnr.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.TxtGFVsort.Enabled = False
                Me.TxtGFVsort.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.TxtGFVzuskennz.Enabled = False
                Me.TxtGFVzuskennz.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.ChkGFVkopie.Enabled = False
                Me.ChkGFVkopie.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.ChkGFVnomail.Enabled = False
                Me.ChkGFVnomail.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.TxtGFVloek.Enabled = False
                Me.TxtGFVloek.Appearance = VELLENIA.SyKonstanten.gAppDisabled
                Me.cmdOK.Visible = False
                TabControl.Tabs.RemoveAt(1)
            Case Else
        End Select

        ' e must convert to GFALL_VTL_Args; if it can't, the error handler takes over.
        Dim args As GFALL_VTL_Args = e

        'Link als Verteilerzuordnung
        Me.mRec = args.GFALL_VTL_Get

        ' The Tag set here is read by cmdOK_Click to choose between insert and update.
        If Me.mRec Is Nothing Then
            Me.Tag = "NEU"
            Me.lblHeader.Text = "Verteilerzuordnung erfassen"
            Me.TxtGFVgfnummer.Enabled = False
            Me.TxtGFVgfnummer.Appearance = VELLENIA.SyKonstanten.gAppDisabled
            ' The passed number is shown locked, numeric fields start at 0, text fields start
            ' empty and both user fields get the current Windows user.
            Me.TxtGFVgfnummer.Text = lGFVgfnummer
            Me.TxtGFVadnr.Text = 0
            Me.TxtGFVprojektnr.Text = 0
            Me.TxtGFVeinheitennr.Text = Nothing
            Me.TxtGFVkvertragsnr.Text = 0
            Me.TxtGFVwvertragsnr.Text = 0
            Me.TxtGFVsort.Text = Nothing
            ' The code table is bound before Text is set, so the default "P" can match an item in
            ' the list.
            Me.TxtGFVzuskennz.DataSource = GBO.A_BO.LadeCodetabelle("ZUSENDEKENNZEICHEN", "A")
            Me.TxtGFVzuskennz.Text = "P"
            Me.ChkGFVkopie.CheckState = CheckState.Unchecked
            Me.ChkGFVnomail.CheckState = CheckState.Unchecked
            Me.TxtGFVloek.Text = Nothing
            Me.TxtGFVaeda.Text = Nothing
            Me.TxtGFVaeuser.Text = VELLENIA.SyKonstanten.gWinUser
            Me.TxtGFVerda.Text = Nothing
            Me.txtGFVeruser.Text = VELLENIA.SyKonstanten.gWinUser

            ' These fields are set only on this path.
            Me.TxtXXXgruppe.Text = Nothing
            Me.TxtXXXProjektnr.Text = 0
            Me.TxtXXXvkstatus.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS", "A")
        Else
            Me.Tag = "UPD"
            Me.lblHeader.Text = "Verteilerzuordnung ändern"
            ' Number and address are locked because cmdOK_Click re-reads the stored record by
            ' exactly these two values.
            Me.TabControl.Tabs.RemoveAt(1)
            Me.TxtGFVgfnummer.Enabled = False
            Me.TxtGFVgfnummer.Appearance = VELLENIA.SyKonstanten.gAppDisabled
            Me.TxtGFVgfnummer.Text = mRec.GFVgfnummer
            Me.TxtGFVadnr.Enabled = False
            Me.TxtGFVadnr.Appearance = VELLENIA.SyKonstanten.gAppDisabled
            Me.TxtGFVadnr.Text = mRec.GFVadnr
            Me.TxtGFVprojektnr.Text = mRec.GFVprojektnr
            Me.TxtGFVeinheitennr.Text = mRec.GFVeinheitennr
            Me.TxtGFVkvertragsnr.Text = mRec.GFVkvertragsnr
            Me.TxtGFVwvertragsnr.Text = mRec.GFVwvertragsnr
            Me.TxtGFVsort.Text = mRec.GFVsort
            Me.TxtGFVzuskennz.DataSource = GBO.A_BO.LadeCodetabelle("ZUSENDEKENNZEICHEN", "A")
            ' An empty stored send code falls back to the default "P".
            If mRec.GFVzuskennz <> "" Then
                Me.TxtGFVzuskennz.Text = mRec.GFVzuskennz
            Else
                Me.TxtGFVzuskennz.Text = "P"
            End If
            Me.ChkGFVkopie.Checked = mRec.GFVkopie
            Me.ChkGFVnomail.Checked = mRec.GFVnomail
            Me.TxtGFVloek.Text = mRec.GFVloek
            ' Dates on or before 1/1/1900 count as unset and stay blank; for example, an
            ' uninitialised Date (year 1) shows an empty field.
            If mRec.GFVaeda > #1/1/1900# Then
                Me.TxtGFVaeda.Text = mRec.GFVaeda
            End If
            Me.TxtGFVaeuser.Text = mRec.GFVaeuser
            If mRec.GFVerda > #1/1/1900# Then
                Me.TxtGFVerda.Text = mRec.GFVerda
            End If
            Me.txtGFVeruser.Text = mRec.GFVeruser

        End If

        ' The search text is looked up from the address number; for a new record the number is 0.
        Me.txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(Me.TxtGFVadnr.Text, False)

        ' With no address there is nothing to open, so the address button is hidden.
        If Me.TxtGFVadnr.Value = 0 Then
            Me.cmdADshow.Visible = False
        End If

        Exit Sub

Err_Header:
        MsgBox(CStr(Err.Number) + " " + Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_VTL_DTL_show")
        Exit Sub

    End Sub

    ''' <summary>
    ''' Applies the shared header, tab and footer appearances from VELLENIA.SyKonstanten.
    ''' </summary>
    Private Sub GFALL_VTL_DTL_colors()

        Me.grpHeader.Appearance = VELLENIA.SyKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.SyKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.SyKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.SyKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.SyKonstanten.gAppBottom

    End Sub
    ''' <summary>
    ''' Validates first, collecting every message before saving anything.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click

        Dim objGFVzuordnung As New GBO.GFALL_VTL
        Dim strErrMessage As String

        On Error GoTo Err_OK

        Me.txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(Me.TxtGFVadnr.Text, False)
        ' An empty lookup result means no address matches the number.
        If Len(Me.txtSUBE.Text) = 0 Then
            ' Focus moves only to the first failing field, because the message text is still empty
            ' at that point.
            If Len(strErrMessage) = 0 Then
                Me.TxtGFVadnr.Focus()
            End If
            strErrMessage = strErrMessage + "- Adressnummer ist ungülig" + Chr(13) + Chr(10)
        End If

        If Me.TxtGFVzuskennz.SelectedItem Is Nothing Then
            If Len(strErrMessage) = 0 Then
                Me.TxtGFVzuskennz.Focus()
            End If
            strErrMessage = strErrMessage + "- Zusendekennzeichen ungültig" + Chr(13) + Chr(10)
        End If

        ' Every error is shown in one box under a heading, and nothing is saved.
        If Len(strErrMessage) > 0 Then
            strErrMessage = "Folgende Fehler sind aufgetreten:" + Chr(13) + Chr(10) + Chr(13) + Chr(10) + strErrMessage
            MsgBox(strErrMessage, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' On update the stored record is re-read, so any properties the form doesn't set keep
        ' their stored values; a new record starts from a fresh object.
        If Me.Tag = "UPD" Then
            objGFVzuordnung = objGFVzuordnung.Read_GFALL_VTL(Me.TxtGFVgfnummer.Value, Me.TxtGFVadnr.Value)
        End If

        objGFVzuordnung.GFVgfnummer = Me.TxtGFVgfnummer.Value
        objGFVzuordnung.GFVadnr = Me.TxtGFVadnr.Value
        objGFVzuordnung.GFVprojektnr = Me.TxtGFVprojektnr.Value
        objGFVzuordnung.GFVeinheitennr = CStr(Me.TxtGFVeinheitennr.Value)
        objGFVzuordnung.GFVkvertragsnr = Me.TxtGFVkvertragsnr.Value
        objGFVzuordnung.GFVwvertragsnr = Me.TxtGFVwvertragsnr.Value
        objGFVzuordnung.GFVsort = CStr(Me.TxtGFVsort.Value)
        ' Stores the selected item's DataValue, not its display text.
        objGFVzuordnung.GFVzuskennz = CStr(Me.TxtGFVzuskennz.SelectedItem.DataValue)
        ' Assigns CheckState, so Unchecked gives 0 and Checked gives 1.
        objGFVzuordnung.GFVkopie = Me.ChkGFVkopie.CheckState
        objGFVzuordnung.GFVnomail = Me.ChkGFVnomail.CheckState
        objGFVzuordnung.GFVloek = CStr(Me.TxtGFVloek.Value)
        ' If insert or update returns False, the dialog stays open and gCmdRC is left unchanged.
        If Me.Tag = "NEU" Then
            If objGFVzuordnung.Insert_GFALL_VTL(objGFVzuordnung) = False Then
                Exit Sub
            End If
        Else
            ' The change date is copied back only when the field shows one.
            If Me.TxtGFVaeda.Text <> "" Then
                objGFVzuordnung.GFVaeda = Me.TxtGFVaeda.Text
            End If
            If objGFVzuordnung.Update_GFALL_VTL(objGFVzuordnung) = False Then
                Exit Sub
            End If
        End If
        ' Tells the caller the save succeeded; disposing the parent closes the container that
        ' hosts this control.
        VELLENIA.SyKonstanten.gCmdRC = "ok"

        Me.Parent.Dispose()

        Exit Sub

Err_OK:
        MsgBox(CStr(Err.Number) + " " + Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_VTL_cmdOK_Click")
        Exit Sub

    End Sub
    ''' <summary>
    ''' Leaves without saving and reports "exit" to the caller.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click

        VELLENIA.SyKonstanten.gCmdRC = "exit"

        Me.Parent.Dispose()

    End Sub

    ''' <summary>
    ''' The constructor opens the address detail at the mouse position with the same permission
    ''' level.
    ''' </summary>
    Private Sub cmdADshow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdADshow.Click

        Dim g As New Adresse_DTL_show(Me.TxtGFVadnr.Value, gSec, MousePosition.X, MousePosition.Y)

    End Sub
    ''' <summary>
    ''' The mouse position is stored globally for placing the selection dialog.
    ''' </summary>
    Private Sub txtGFVadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtGFVadnr.EditorButtonClick
        VELLENIA.SyKonstanten.gMousePosX = MousePosition.X
        VELLENIA.SyKonstanten.gMousePosY = MousePosition.Y

        Dim sel As New Adresse_SEL_ADsube_show("", "")

        ' An empty ErgADsube means no selection came back, so the current address stays.
        If Len(sel.ErgADsube) <> 0 Then
            Me.TxtGFVadnr.Text = sel.ErgADadnr
            Me.txtSUBE.Text = sel.ErgADsube
        End If
        ' Any positive address number, whether new or kept, copies sort text, send code and
        ' no-mail flag from the address and then saves through cmdOK_Click, so picking an address
        ' can complete and close the dialog.
        If Me.TxtGFVadnr.Value > 0 Then
            Dim rec As New GBO.ADRESSE
            rec = GBO.ADRESSE.Read_ADRESSE(Me.TxtGFVadnr.Text, False)
            If Not rec Is Nothing Then
                TxtGFVsort.Value = rec.ADsube
                TxtGFVzuskennz.Text = rec.ADzuskennz
                ChkGFVnomail.CheckState = rec.ADnomail
            End If
            cmdOK_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Fills group and description, then calls cmdOK_Click even when no group was selected.
    ''' </summary>
    Private Sub txtXXXgruppe_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtXXXgruppe.EditorButtonClick

        VELLENIA.SyKonstanten.gMousePosX = MousePosition.X
        VELLENIA.SyKonstanten.gMousePosY = MousePosition.Y

        Dim slct As New Gruppe_SEL_GRPbezeichnung_show()

        If Len(slct.ErgGRPgruppe) <> 0 Then
            Me.TxtXXXgruppe.Text = slct.ErgGRPgruppe
            With Me.txtGRUPPE
                .Text = slct.ErgGRPbezeichnung
            End With
        End If
        cmdOK_Click(sender, e)

    End Sub
    ''' <summary>
    ''' Fills project number and name only; unlike the address and group pickers, it doesn't save.
    ''' </summary>
    Private Sub txtXXXprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtXXXProjektnr.EditorButtonClick

        VELLENIA.SyKonstanten.gMousePosX = MousePosition.X
        VELLENIA.SyKonstanten.gMousePosY = MousePosition.Y

        Dim selPR As New Projekt_SEL_PJname_show()

        If Len(selPR.ErgPJname) <> 0 Then
            Me.TxtXXXProjektnr.Text = selPR.ErgPJprojektnr
            With Me.txtPJNAME
                .Text = selPR.ErgPJname
            End With
        End If
    End Sub

    ''' <summary>
    ''' Selecting all on focus means typing replaces the whole value.
    ''' </summary>
    Private Sub txtGFVgfnummer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFVgfnummer.GotFocus
        TxtGFVgfnummer.SelectAll()
    End Sub

    Private Sub txtGFVadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFVadnr.GotFocus
        TxtGFVadnr.SelectAll()
    End Sub

    Private Sub txtGFVprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFVprojektnr.GotFocus
        TxtGFVprojektnr.SelectAll()
    End Sub

    Private Sub txtGFVkvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFVkvertragsnr.GotFocus
        TxtGFVkvertragsnr.SelectAll()
    End Sub

    Private Sub txtGFVwvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFVwvertragsnr.GotFocus
        TxtGFVwvertragsnr.SelectAll()
    End Sub

    ''' <summary>
    ''' Reloads the address on leaving the field. If it's found, the search text and send code come
    ''' from it; if not, the search text is cleared and the code reset to "P", so OK then reports an
    ''' invalid address.
    ''' </summary>
    Private Sub TxtGFVadnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGFVadnr.Leave
        Dim objRec As New GBO.ADRESSE
        objRec = GBO.ADRESSE.Read_ADRESSE(Me.TxtGFVadnr.Value, False)
        If Not objRec Is Nothing Then
            Me.txtSUBE.Text = objRec.ADsube
            Me.TxtGFVzuskennz.Value = objRec.ADzuskennz
        Else
            Me.txtSUBE.Text = ""
            Me.TxtGFVzuskennz.Value = "P"
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the group description from the typed group value.
    ''' </summary>
    Private Sub TxtXXXgruppe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtXXXgruppe.Leave
        With Me.txtGRUPPE
            .Text = GBO.GRUPPE.GetF_GRPbezeichnung(Me.TxtXXXgruppe.Value)
        End With
    End Sub

    ''' <summary>
    ''' Refreshes the project name from the typed project number.
    ''' </summary>
    Private Sub TxtXXXProjektnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtXXXProjektnr.Leave
        With Me.txtPJNAME
            .Text = GBO.PROJEKT.GetF_PJname(Me.TxtXXXProjektnr.Value)
        End With
    End Sub

End Class
