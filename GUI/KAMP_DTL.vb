' Shows one KAMP record for creating or editing, then writes it back. KAMP_DTL_show must run
' first: it reads the record from its KAMP_Args argument and sets Tag to "NEU" (no record) or
' "UPD". It also fills the code-table combos and copies the record's values into the editors.
' cmdOK_Click reads the editors back, inserts or updates according to Tag, and sets the shared
' gCmdRC before disposing the parent container. The F4 key and the editor button open a project
' selection. The context menu opens code-table maintenance and then reloads the affected combo.
Option Explicit On

Public Class KAMP_DTL
    ''' <summary>
    ''' Security level returned for "systemverwaltung"; "0" makes KAMP_DTL_show return before any
    ''' field is filled.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record taken from KAMP_Args; Nothing means a new record is being created.
    ''' </summary>
    Private mRec As GBO.KAMP

    ''' <summary>
    ''' Applies the shared appearance objects from syKonstanten; KAMP_DTL_show calls it first.
    ''' </summary>
    Private Sub KAMP_DTL_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    ''' <summary>
    ''' In "UPD" mode the stored record is read first, so properties the form never sets keep their
    ''' stored values. A False result from Insert_KAMP or Update_KAMP leaves the form open with
    ''' gCmdRC untouched. A failed conversion, or a combo without a selected item, jumps to the
    ''' handler, which shows the error and leaves the form open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim tKAMP As New GBO.KAMP
        On Error GoTo Err_cmdOK_Click

        If Me.Tag = "UPD" Then
            tKAMP = tKAMP.Read_KAMP(CLng(txtKPkid.Value))
        End If

        tKAMP.KPkid = CLng(txtKPkid.Value)
        tKAMP.KPbezeichnung = CStr(txtKPbezeichnung.Value)
        tKAMP.KPprojektnr = CLng(txtKPprojektnr.Value)
        ' SelectedItem is Nothing when the combo has no matching item, which raises an error here.
        tKAMP.KPgattung = CStr(txtKPgattung.SelectedItem.DataValue)
        tKAMP.KPmedium = CStr(txtKPmedium.SelectedItem.DataValue)
        tKAMP.KPrubrik = CStr(txtKPrubrik.SelectedItem.DataValue)
        tKAMP.KPformat = CStr(txtKPformat.SelectedItem.DataValue)
        tKAMP.KPtel = CStr(txtKPtel.Value)
        tKAMP.KPmail = CStr(txtKPmail.Value)
        tKAMP.KPinout = CStr(txtKPinout.SelectedItem.DataValue)
        tKAMP.KPdatvon = CDate(txtKPdatvon.Value)
        tKAMP.KPdatbis = CDate(txtKPdatbis.Value)
        tKAMP.KPbemerkungen = CStr(txtKPbemerkungen.Value)

        ' Tag is set only by KAMP_DTL_show, so that routine must have run before OK is pressed.
        If Me.Tag = "NEU" Then
            If tKAMP.Insert_KAMP(tKAMP) = False Then
                Exit Sub
            End If
        Else
            If IsDate(TxtKPaeda.Text) Then tKAMP.KPaeda = CDate(TxtKPaeda.Text)
            If tKAMP.Update_KAMP(tKAMP) = False Then
                ' Stored only when the label holds a date; otherwise the value read from the stored
                ' record is kept.
                Exit Sub
            End If
        End If

        ' Reached only after a successful insert or update; "exit" in cmdExit_Click marks a cancel
        ' instead.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub

Err_cmdOK_Click:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KAMP_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' F4 triggers the same project selection as the editor button, but only while the
    ''' project-number field has focus; the handler ignores its sender and event arguments, so ""
    ''' and Nothing are enough.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Every key, F4 included, is passed on to the base processing.
        If keyData = System.Windows.Forms.Keys.F4 Then _
                 If txtKPprojektnr.Focused Then txtKPprojektnr_EditorButtonClick("", Nothing)
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtKPprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKPprojektnr.EditorButtonClick
        ' The cursor position goes into the shared globals, as context_Code_Popup does before it
        ' positions its window.
        VELLENIA.syKonstanten.gMousePosX = Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Windows.Forms.Control.MousePosition.Y

        ' The project name is read right after construction; a non-empty name means a project was
        ' chosen, and an empty one leaves both fields unchanged.
        Dim mProjektname As New GUI.Projekt_SEL_PJname_show
        If Len(mProjektname.ErgPJname) Then
            txtKPprojektnr.Text = CStr(mProjektname.ErgPJprojektnr)
            txtPJNAME.Text = mProjektname.ErgPJname
        End If
    End Sub

    ''' <summary>
    ''' Selecting all text on focus makes typing replace the whole value; the two handlers below do
    ''' the same.
    ''' </summary>
    Private Sub txtKPdatvon_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtKPdatvon.GotFocus
        txtKPdatvon.SelectAll()
    End Sub

    Private Sub txtKPdatbis_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtKPdatbis.GotFocus
        txtKPdatbis.SelectAll()
    End Sub

    Private Sub txtKPprojektnr_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtKPprojektnr.GotFocus
        txtKPprojektnr.SelectAll()
    End Sub

    ''' <summary>
    ''' Maps the focused combo to its code table and remembers its current code. It then opens the
    ''' table's maintenance list in a modal window at the cursor and reloads that combo afterwards.
    ''' </summary>
    Private Sub context_Code_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles context_Code.Popup
        Dim mTableDesig As String
        Dim mCode As String

        Dim miFormWindow As New FormWindow
        Dim mCode_pos_LST_CTPcodename As New Code_pos_LST_CTPcodename
        Select Case Me.ActiveControl.Name
            Case Is = "txtKPgattung"
                mTableDesig = "ZGATTUNG"
                mCode = CStr(txtKPgattung.Value)
            Case Is = "txtKPmedium"
                mTableDesig = "ZMEDIUM"
                mCode = CStr(txtKPmedium.Value)
            Case Is = "txtKPrubrik"
                mTableDesig = "ZRUBRIK"
                mCode = CStr(txtKPrubrik.Value)
            Case Is = "txtKPformat"
                mTableDesig = "ZFORMAT"
                mCode = CStr(txtKPformat.Value)
        End Select
        ' For any other focused control mTableDesig is never assigned; VB compares Nothing as
        ' equal to "", so the popup does nothing.
        If mTableDesig = "" Then Exit Sub

        mCode_pos_LST_CTPcodename.Code_pos_LST_CTPcodename_show(mTableDesig)
        mCode_pos_LST_CTPcodename.Dock = System.Windows.Forms.DockStyle.Fill
        VELLENIA.syKonstanten.gMousePosX = Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Windows.Forms.Control.MousePosition.Y
        ' Called after the cursor position is stored and before the window's Top and Left are read
        ' from the same globals.
        VELLENIA.syFunktionen.CalcWindowPos()
        miFormWindow.StartPosition = Windows.Forms.FormStartPosition.Manual
        miFormWindow.Top = VELLENIA.syKonstanten.gMousePosY
        miFormWindow.Left = VELLENIA.syKonstanten.gMousePosX
        miFormWindow.Controls.Add(mCode_pos_LST_CTPcodename)
        miFormWindow.Height = 488
        miFormWindow.Width = 384

        miFormWindow.Text = "   Codetabelle verwalten - " & mTableDesig
        ' ShowDialog blocks until the window closes; the table is refreshed afterwards, before the
        ' combos below reload from it.
        miFormWindow.ShowDialog()
        miFormWindow.Dispose()
        GBO.A_BO.RefreshCodetabelle(mTableDesig)

        ' The active control is checked again after the dialog. Value is set back to mCode after
        ' rebinding, so the previous code stays selected.
        Select Case Me.ActiveControl.Name
            Case Is = "txtKPgattung"
                txtKPgattung.DataSource = GBO.A_BO.LadeCodetabelle("ZGATTUNG", "A")
                txtKPgattung.Value = mCode
            Case Is = "txtKPmedium"
                txtKPmedium.DataSource = GBO.A_BO.LadeCodetabelle("ZMEDIUM", "A")
                txtKPmedium.Value = mCode
            Case Is = "txtKPrubrik"
                txtKPrubrik.DataSource = GBO.A_BO.LadeCodetabelle("ZRUBRIK", "A")
                txtKPrubrik.Value = mCode
            Case Is = "txtKPformat"
                txtKPformat.DataSource = GBO.A_BO.LadeCodetabelle("ZFORMAT", "A")
                txtKPformat.Value = mCode
        End Select
    End Sub


    ''' <summary>
    ''' e must be a KAMP_Args; any other type makes DirectCast fail and the handler shows the error.
    ''' </summary>
    Public Sub KAMP_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo Err_TabControl_Click

        KAMP_DTL_colors()

        ' Only "0" stops here; "1" and any other value fall through to filling the form.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "systemverwaltung")
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
        End Select

        Dim mKAMP_Arg As KAMP_Args
        mKAMP_Arg = DirectCast(e, KAMP_Args)
        mRec = mKAMP_Arg.KAMP_Get()

        If mRec Is Nothing Then
            Me.Tag = "NEU"
            lblHeader.Text = "Neue Anfragen-Steuerung"
            ' The new ID shown here is what cmdOK_Click later reads with CLng as KPkid.
            txtKPkid.Text = CStr(GBO.A_BO.GetNewRecordID("KP"))
            txtKPbezeichnung.Text = Nothing
            txtKPprojektnr.Value = 0
            txtPJNAME.Text = ""
            txtKPgattung.DataSource = GBO.A_BO.LadeCodetabelle("ZGATTUNG", "A")
            ' The combos start at code "0", and txtKPinout starts at "I".
            txtKPgattung.Text = "0"
            txtKPmedium.DataSource = GBO.A_BO.LadeCodetabelle("ZMEDIUM", "A")
            txtKPmedium.Text = "0"
            txtKPrubrik.DataSource = GBO.A_BO.LadeCodetabelle("ZRUBRIK", "A")
            txtKPrubrik.Text = "0"
            txtKPformat.DataSource = GBO.A_BO.LadeCodetabelle("ZFORMAT", "A")
            txtKPformat.Text = "0"
            txtKPtel.Text = Nothing
            txtKPmail.Text = Nothing
            txtKPinout.Text = "I"
            txtKPdatvon.Value = Nothing
            txtKPdatbis.Value = Nothing
            txtKPbemerkungen.Text = Nothing

            TxtKPaeda.Text = Nothing
            ' Both user fields show the current Windows user, while both date labels stay empty.
            TxtKPaeuser.Text = VELLENIA.syKonstanten.gWinUser
            TxtKPerda.Text = Nothing
            txtKPeruser.Text = VELLENIA.syKonstanten.gWinUser
        Else
            Me.Tag = "UPD"
            lblHeader.Text = "Anfragen-Steuerung »" & mRec.KPkid & " «"
            ' The ID is locked in update mode, so cmdOK_Click re-reads and saves the same record.
            txtKPkid.Enabled = False
            txtKPkid.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtKPkid.Text = CStr(mRec.KPkid)
            txtKPprojektnr.Value = mRec.KPprojektnr
            txtKPbezeichnung.Text = mRec.KPbezeichnung
            txtKPgattung.DataSource = GBO.A_BO.LadeCodetabelle("ZGATTUNG", "A")
            txtKPgattung.Text = mRec.KPgattung
            txtKPmedium.DataSource = GBO.A_BO.LadeCodetabelle("ZMEDIUM", "A")
            txtKPmedium.Text = mRec.KPmedium
            txtKPrubrik.DataSource = GBO.A_BO.LadeCodetabelle("ZRUBRIK", "A")
            txtKPrubrik.Text = mRec.KPrubrik
            txtKPformat.DataSource = GBO.A_BO.LadeCodetabelle("ZFORMAT", "A")
            txtKPformat.Text = mRec.KPformat
            txtKPtel.Text = mRec.KPtel
            txtKPmail.Text = mRec.KPmail
            txtKPinout.Text = mRec.KPinout

            ' Dates not later than 1/1/1900 count as empty and are not copied into the editor; the
            ' audit dates below follow the same rule.
            If mRec.KPdatvon > #1/1/1900# Then
                txtKPdatvon.Value = mRec.KPdatvon
            End If
            If mRec.KPdatbis > #1/1/1900# Then
                txtKPdatbis.Value = mRec.KPdatbis
            End If

            txtKPbemerkungen.Text = mRec.KPbemerkungen

            If mRec.KPaeda > #1/1/1900# Then
                TxtKPaeda.Text = CStr(mRec.KPaeda)
            End If
            TxtKPaeuser.Text = mRec.KPaeuser
            If mRec.KPerda > #1/1/1900# Then
                TxtKPerda.Text = CStr(mRec.KPerda)
            End If
            txtKPeruser.Text = mRec.KPeruser
        End If

        ' Runs in both modes and replaces the blank name set for a new record, looking it up with
        ' project number 0.
        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(CLng(txtKPprojektnr.Text))

        Exit Sub
' The label name differs, but this handler serves all of KAMP_DTL_show, as its message title
' shows.
Err_TabControl_Click:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KAMP_DTL_show")
    End Sub


End Class
