' Detail form for creating or editing one GEWERK_VORLAGE record. GEWERK_VORLAGE_DTL_show runs
' first. It applies the colours, locks the fields according to the user's security level, and
' fills the fields either empty (mode "NEU") or from the record passed in the event arguments
' (mode "UPD"), keeping the mode in Me.Tag. cmdOK_Click reads that mode to choose between insert
' and update, after a required-field check. Both buttons store a result code in
' syKonstanten.gCmdRC before disposing the parent container, so the caller can tell whether
' anything was saved.
Imports GBO
Imports VELLENIA
Imports GBO.GEWERK_VORLAGE
Imports VELLENIA.syKonstanten
Imports GBO.A_BO
Imports GBO.Enumerations
Public Class GEWERK_VORLAGE_DTL


    ''' <summary>
    ''' Security level returned by GetSecurity; "0" and "1" lock the form, and any other value
    ''' leaves it editable.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record handed in by the caller; Nothing means a new record is being created.
    ''' </summary>
    Private mRec As GEWERK_VORLAGE


    Public Sub GEWERK_VORLAGE_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo Err_GEWERK_VORLAGE_DTL_show
        GEWERK_VORLAGE_DTL_colors()
        gSec = GetSecurity(gWinUser, "GEWERK_VORLAGE")
        Select Case gSec
            Case "0" ' kein Zugriff
                TxtGWKgwvorlage.Enabled = False
                TxtGWKgwvorlage.Appearance = gAppDisabled
                txtGWKland.Enabled = False
                txtGWKland.Appearance = gAppDisabled
                TxtGWKbezeichnung.Enabled = False
                TxtGWKbezeichnung.Appearance = gAppDisabled
                TxtGWKbemerkung.Enabled = False
                TxtGWKbemerkung.Appearance = gAppDisabled
                TxtGWKloek.Enabled = False
                TxtGWKloek.Appearance = gAppDisabled
                cmdOK.Visible = False
                ' With no access the routine leaves here, so no record is loaded and the mode in
                ' Me.Tag is never set.
                Exit Sub
            Case "1" ' nur lesen
                TxtGWKgwvorlage.Enabled = False
                TxtGWKgwvorlage.Appearance = gAppDisabled
                txtGWKland.Enabled = False
                txtGWKland.Appearance = gAppDisabled
                TxtGWKbezeichnung.Enabled = False
                TxtGWKbezeichnung.Appearance = gAppDisabled
                TxtGWKbemerkung.Enabled = False
                TxtGWKbemerkung.Appearance = gAppDisabled
                TxtGWKloek.Enabled = False
                TxtGWKloek.Appearance = gAppDisabled
                cmdOK.Visible = False
            Case Else
        End Select
        ' The event arguments are converted to GEWERK_VORLAGE_Args; if that fails, the error
        ' handler below reports it.
        Dim args As GEWERK_VORLAGE_Args = e
        mRec = args.GEWERK_VORLAGE_Get
        If IsNothing(mRec) Then
            ' neu
            Me.Tag = "NEU"
            lblHeader.Text = "Neue Gewerkvorlage"
            TxtGWKgwvorlage.Text = Nothing
            TxtGWKbezeichnung.Text = Nothing
            TxtGWKbemerkung.Text = Nothing
            ' Variant choices come from code table GEW_VARIANTE, and index 0 preselects its first
            ' entry for a new record.
            txtGWKland.DataSource = A_BO.LadeCodetabelle("GEW_VARIANTE", "A")
            txtGWKland.SelectedIndex = 0
            TxtGWKloek.Text = Nothing
            TxtGWKaeda.Text = Nothing
            ' For a new record both user fields show the current Windows user, and the dates stay
            ' blank until the record is stored.
            TxtGWKaeuser.Text = gWinUser
            TxtGWKerda.Text = Nothing
            txtGWKeruser.Text = gWinUser

        Else
            ' update
            Me.Tag = "UPD"
            lblHeader.Text = "Gewerkvorlage »" & mRec.GWKgwvorlage & " «"
            ' The key is locked on update because cmdOK_Click re-reads the record by this value.
            TxtGWKgwvorlage.Enabled = False
            TxtGWKgwvorlage.Appearance = gAppDisabled
            TxtGWKgwvorlage.Text = mRec.GWKgwvorlage
            txtGWKland.DataSource = A_BO.LadeCodetabelle("GEW_VARIANTE", "A")
            txtGWKland.Text = mRec.GWKland
            TxtGWKbezeichnung.Text = mRec.GWKbezeichnung
            TxtGWKbemerkung.Text = mRec.GWKbemerkung
            TxtGWKloek.Text = mRec.GWKloek
            ' Only dates after 1900 are shown, so an unset Date (1 Jan 0001) leaves the field
            ' blank.
            If mRec.GWKaeda > #1/1/1900# Then TxtGWKaeda.Text = mRec.GWKaeda
            TxtGWKaeuser.Text = mRec.GWKaeuser
            If mRec.GWKerda > #1/1/1900# Then TxtGWKerda.Text = mRec.GWKerda
            txtGWKeruser.Text = mRec.GWKeruser

        End If

        Exit Sub
' Any runtime error above lands here and is shown with its number, and the form stays open.
Err_GEWERK_VORLAGE_DTL_show:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWERK_VORLAGE_DTL_show")
    End Sub

    Private Sub GEWERK_VORLAGE_DTL_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim crfInput As String
        Dim crec As New GEWERK_VORLAGE

        On Error GoTo Err_GEWERK_VORLAGE_cmdOK_Click

        ' The template key is the only required field; a failed check adds a message line and
        ' focuses its control if it is the first error.
        If Len(TxtGWKgwvorlage.Text) = 0 Then
            If Len(crfInput) = 0 Then
                TxtGWKgwvorlage.Focus()
            End If
            crfInput = crfInput & "- Vorlage erforderlich" & vbNewLine
        End If

        If Len(crfInput) > 0 Then
            crfInput = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & crfInput
            MsgBox(crfInput, MsgBoxStyle.OkOnly, ParentForm.Text)
            Exit Sub
        End If

        ' On update the stored record is read first, so fields this form does not edit keep their
        ' stored values.
        If Me.Tag = "UPD" Then
            crec = crec.Read_GEWERK_VORLAGE(TxtGWKgwvorlage.Value)
        End If

        ' The variant is saved as the selected item's DataValue, not its display text.
        crec.GWKland = txtGWKland.SelectedItem.DataValue
        crec.GWKgwvorlage = TxtGWKgwvorlage.Value
        crec.GWKbezeichnung = TxtGWKbezeichnung.Value
        crec.GWKbemerkung = TxtGWKbemerkung.Value
        crec.GWKloek = TxtGWKloek.Value
        If Me.Tag = "NEU" Then
            ' A failed insert or update leaves the form open with gCmdRC unchanged.
            If Not crec.Insert_GEWERK_VORLAGE(crec) Then
                Exit Sub
            End If
        Else
            ' The change date shown on load is copied back into the record before the update.
            crec.GWKaeda = TxtGWKaeda.Text
            If Not crec.Update_GEWERK_VORLAGE(crec) Then
                Exit Sub
            End If
        End If

        ' "ok" tells the caller the save succeeded; disposing the parent then closes the form.
        syKonstanten.gCmdRC = "ok"
        Parent.Dispose()
        Exit Sub

Err_GEWERK_VORLAGE_cmdOK_Click:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWERK_VORLAGE_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' "exit" signals a cancel, and nothing is saved.
        syKonstanten.gCmdRC = "exit"
        Parent.Dispose()
    End Sub

End Class
