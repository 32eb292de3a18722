''' <summary>
''' A user control for viewing and editing one GBO.BAULOS record that belongs to a project.
''' BAULOS_DTL_show must run first. It loads the project into rPJ and applies the user's security
''' level. It then fills the fields, either blank for a new record (Tag "NEU") or from the record in
''' the event args (Tag "UPD"), and adapts the layout to the project's PJland. cmdOK_Click depends
''' on that Tag and on rPJ. It validates the input, copies the fields into a GBO.BAULOS, inserts or
''' updates it, and may start a WBF_berechnen run. Both buttons write a result code to gCmdRC and
''' dispose the parent container.
''' </summary>
Public Class BAULOS_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Security level returned by GetSecurity for the current Windows user and "BAULOS". Only "0"
    ''' and "1" change the form; any other value leaves every field editable.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record passed in through the event args. Nothing means a new record is being created.
    ''' </summary>
    Private mRec As GBO.BAULOS
    ''' <summary>
    ''' Project of the lot, replaced in BAULOS_DTL_show. Its PJland controls the layout and the
    ''' roof-date copy, and the object is handed to WBF_berechnen on save.
    ''' </summary>
    Private rPJ As New GBO.PROJEKT

    ''' <summary>
    ''' e must carry a BAULOS_Args. lBLprojektnr is used for the project read, as the project number
    ''' of a new lot, and for the TOP check.
    ''' </summary>
    Public Sub BAULOS_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal lBLprojektnr As Long)
        Dim evArgs As BAULOS_Args

        ' Any runtime error jumps to ErrHandler, which only shows the number and description. The
        ' control keeps whatever state it had reached, and the steps after the failing one are
        ' skipped.
        On Error GoTo ErrHandler

        ' Colors are applied before anything can exit early, so level "0" and failed loads still
        ' get the styled header, tabs and bottom bar.
        Call BAULOS_DTL_colors()

        rPJ = rPJ.Read_PROJEKT(lBLprojektnr)

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "BAULOS")

        Select Case gSec
            ' Level "0" hides OK and returns at once. The fields stay unfilled, Tag stays unset
            ' and the country layout is not applied, so only Exit remains usable.
            Case "0"
                cmdOK.Visible = False
                Exit Sub
            ' Level "1" disables and greys every input and hides OK. Execution then continues, so
            ' the record is still shown read-only.
            Case "1" 'Gast
                txtBLprojektnr.Enabled = False
                txtBLprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLbaulos.Enabled = False
                txtBLbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLbemerkung.Enabled = False
                txtBLbemerkung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLanschrift.Enabled = False
                txtBLanschrift.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLloek.Enabled = False
                txtBLloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLbaubeginn.Enabled = False
                txtBLbaubeginn.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLrohbau.Enabled = False
                txtBLrohbau.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLdach.Enabled = False
                txtBLdach.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLfliesen.Enabled = False
                txtBLfliesen.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLfenster.Enabled = False
                txtBLfenster.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLinstall.Enabled = False
                txtBLinstall.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLfertigdat.Enabled = False
                txtBLfertigdat.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLbezug.Enabled = False
                txtBLbezug.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLbaubeginnVS.Enabled = False
                txtBLbaubeginnVS.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLrohbauVS.Enabled = False
                txtBLrohbauVS.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLdachVS.Enabled = False
                txtBLdachVS.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLfliesenVS.Enabled = False
                txtBLfliesenVS.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLfensterVS.Enabled = False
                txtBLfensterVS.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLinstallVS.Enabled = False
                txtBLinstallVS.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLfertigdatVS.Enabled = False
                txtBLfertigdatVS.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLbezugVS.Enabled = False
                txtBLbezugVS.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLsort.Enabled = False
                txtBLsort.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLgarantie.Enabled = False
                txtBLgarantie.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLgrundkosten.Enabled = False
                txtBLgrundkosten.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLwbf.Enabled = False
                txtBLwbf.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLwbffix.Enabled = False
                txtBLwbffix.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLhwbwert.Enabled = False
                txtBLhwbwert.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtBLhwbklasse.Enabled = False
                txtBLhwbklasse.Appearance = VELLENIA.syKonstanten.gAppDisabled
                cmdOK.Visible = False
        End Select

        ' This narrowing assignment needs e to be a BAULOS_Args; any other type raises a cast
        ' error that goes to ErrHandler.
        evArgs = e
        mRec = evArgs.BAULOS_Get

        ' A missing record means create mode. Tag "NEU" later makes cmdOK_Click call Insert_BAULOS
        ' instead of Update_BAULOS.
        If mRec Is Nothing Then
            Me.Tag = "NEU"
            lblHeader.Text = "Neues Baulos"
            ' The project number is fixed to the caller's value and locked, so a new lot is always
            ' created under that project.
            txtBLprojektnr.Text = CStr(lBLprojektnr)
            txtBLprojektnr.Enabled = False
            txtBLprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtBLsort.Value = 0
            txtBLbaulos.Text = Nothing
            txtBLbaubeginn.Text = Nothing
            txtBLrohbau.Text = Nothing
            txtBLdach.Text = Nothing
            txtBLfliesen.Text = Nothing
            txtBLfenster.Text = Nothing
            txtBLinstall.Text = Nothing
            txtBLfertigdat.Text = Nothing
            txtBLbezug.Text = Nothing
            txtBLbaubeginnVS.Checked = False
            txtBLrohbauVS.Checked = False
            txtBLdachVS.Checked = False
            txtBLfliesenVS.Checked = False
            txtBLfensterVS.Checked = False
            txtBLinstallVS.Checked = False
            txtBLfertigdatVS.Checked = False
            txtBLbezugVS.Checked = False
            txtBLgarantie.Text = Nothing
            txtBLbemerkung.Text = Nothing
            txtBLanschrift.Text = Nothing
            txtBLgrundkosten.Value = 0
            txtBLwbf.Value = 0
            txtBLwbffix.Value = 0
            txtBLhwbwert.Value = 0
            ' The class field is set to a single space through Value, while the update branch
            ' fills it through Text.
            txtBLhwbklasse.Value = " "
            txtBLloek.Text = Nothing
            txtBLaeda.Text = Nothing
            ' Both user fields show the current Windows user; the two timestamp fields stay empty.
            txtBLaeuser.Text = VELLENIA.syKonstanten.gWinUser
            txtBLerda.Text = Nothing
            txtBLeruser.Text = VELLENIA.syKonstanten.gWinUser
        Else
            ' In update mode, project number and lot name are locked because cmdOK_Click re-reads
            ' the stored record by exactly these two values.
            Me.Tag = "UPD"
            lblHeader.Text = "Baulos » " & mRec.BLbaulos & " «"

            txtBLprojektnr.Enabled = False
            txtBLprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtBLprojektnr.Text = mRec.BLprojektnr
            txtBLbaulos.Enabled = False
            txtBLbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtBLbaulos.Text = mRec.BLbaulos
            txtBLsort.Value = mRec.BLsort
            ' Dates on or before 1900-01-01 count as empty and leave the field blank. For example,
            ' 1900-01-01 stays blank and 1900-01-02 is shown.
            If mRec.BLbaubeginn > #1900/1/1# Then txtBLbaubeginn.Text = mRec.BLbaubeginn
            If mRec.BLrohbau > #1900/1/1# Then txtBLrohbau.Text = mRec.BLrohbau
            If mRec.BLdach > #1900/1/1# Then txtBLdach.Text = mRec.BLdach
            If mRec.BLfliesen > #1900/1/1# Then txtBLfliesen.Text = mRec.BLfliesen
            If mRec.BLfenster > #1900/1/1# Then txtBLfenster.Text = mRec.BLfenster
            If mRec.BLinstall > #1900/1/1# Then txtBLinstall.Text = mRec.BLinstall
            If mRec.BLfertigdat > #1900/1/1# Then txtBLfertigdat.Text = mRec.BLfertigdat
            If mRec.BLbezug > #1900/1/1# Then txtBLbezug.Text = mRec.BLbezug
            If mRec.BLgarantie > #1900/1/1# Then txtBLgarantie.Text = mRec.BLgarantie
            ' The flags are stored as numbers. CBool turns 0 into False and any non-zero value,
            ' including -1 as written by cmdOK_Click, into True.
            txtBLbaubeginnVS.Checked = CBool(mRec.BLbaubeginnVS)
            txtBLrohbauVS.Checked = CBool(mRec.BLrohbauVS)
            txtBLdachVS.Checked = CBool(mRec.BLdachVS)
            txtBLfliesenVS.Checked = CBool(mRec.BLfliesenVS)
            txtBLfensterVS.Checked = CBool(mRec.BLfensterVS)
            txtBLinstallVS.Checked = CBool(mRec.BLinstallVS)
            txtBLfertigdatVS.Checked = CBool(mRec.BLfertigdatVS)
            txtBLbezugVS.Checked = CBool(mRec.BLbezugVS)
            txtBLbemerkung.Text = mRec.BLbemerkung
            txtBLanschrift.Text = mRec.BLanschrift
            txtBLgrundkosten.Value = mRec.BLgrundkosten
            txtBLwbf.Value = mRec.BLwbf
            txtBLwbffix.Value = mRec.BLwbffix
            txtBLhwbwert.Value = mRec.BLhwbwert
            txtBLhwbklasse.Text = mRec.BLhwbklasse
            txtBLloek.Text = mRec.BLloek
            txtBLaeuser.Text = mRec.BLaeuser
            txtBLeruser.Text = mRec.BLeruser

            If mRec.BLaeda > #1900/1/1# Then txtBLaeda.Text = mRec.BLaeda
            If mRec.BLerda > #1900/1/1# Then txtBLerda.Text = mRec.BLerda

            ' The field is cleared before the check result is written. CDate on the next line must
            ' succeed on that text; otherwise ErrHandler runs and the country layout below is
            ' skipped.
            txtKVKuegabe.Text = Nothing
            txtKVKuegabe.Text = GBO.A_BO.KVERTRAG_übergeben_Check(mRec.BLprojektnr, mRec.BLbaulos)
            ' Results before 1901-01-01 are shown as blank.
            If CDate(txtKVKuegabe.Text) < #1901/1/1# Then txtKVKuegabe.Text = Nothing

        End If

        ' When option x5 is "J" and the TOP check is true, base costs become read-only in both
        ' modes. VB's And does not short-circuit, so TOP_übergeben_Check runs even when x5 is not
        ' "J".
        If GBO.Programmoptionen.PARSY7.x5 = "J" And GBO.A_BO.TOP_übergeben_Check(lBLprojektnr) = True Then
            txtBLgrundkosten.Enabled = False
            txtBLgrundkosten.Appearance = VELLENIA.syKonstanten.gAppDisabled
        End If

        ' For PJland "A", "AT" or "bt" the roof and tile rows are hidden and the rough-build label
        ' covers roof too. The doubled && shows as a single ampersand in the label.
        If rPJ.PJland = "A" Or rPJ.PJland = "AT" Or rPJ.PJland = "bt" Then
            lblBLrohbau.Text = "Fertigstellung Rohbau && Dach"
            lblBLdach.Visible = False
            txtBLdach.Visible = False
            txtBLdachVS.Visible = False
            lblBLfliesen.Visible = False
            txtBLfliesen.Visible = False
            txtBLfliesenVS.Visible = False
        Else
            lblBLrohbau.Text = "Fertigstellung Rohbau"
            lblBLdach.Visible = True
            txtBLdach.Visible = True
            txtBLdachVS.Visible = True
            lblBLfliesen.Visible = True
            txtBLfliesen.Visible = True
            txtBLfliesenVS.Visible = True
        End If
        ' Keeps the normal path from falling into ErrHandler.
        Exit Sub

ErrHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in BAULOS_DTL_show")
    End Sub

    ''' <summary>
    ''' Applies the shared appearance constants to the header, tab control and bottom group.
    ''' </summary>
    Private Sub BAULOS_DTL_colors()

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

    ''' <summary>
    ''' Only the lot name is required. Errors are collected in sErrMsg, and focus goes to the first
    ''' failing field, because sErrMsg is still empty at that point.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim s As New GBO.BAULOS
        Dim sErrMsg As String
        Dim wbf As Boolean

        On Error GoTo ErrHandler

        If Len(txtBLbaulos.Text) = 0 Then
            If Len(sErrMsg) = 0 Then txtBLbaulos.Focus()
            sErrMsg += "- Eingabe erforderlich" & vbCrLf
        End If

        ' If any error was collected, it is listed under a heading with the parent form's caption,
        ' and nothing is saved.
        If Len(sErrMsg) > 0 Then
            sErrMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sErrMsg
            MsgBox(sErrMsg, MsgBoxStyle.OkOnly, ParentForm.Text)
            Exit Sub
        End If

        ' For an update, the stored record is re-read and wbf is set when either WBF value
        ' differs. For example, stored BLwbf 10 and an entered 12 set wbf. Inserts never set wbf,
        ' so no recalculation runs for new lots.
        If Me.Tag = "UPD" Then
            ' s becomes the stored record. Fields not copied below, such as the creation date and
            ' users, keep their stored values on update.
            s = s.Read_BAULOS(CLng(txtBLprojektnr.Value), txtBLbaulos.Value)
            If s.BLwbf <> txtBLwbf.Value Or s.BLwbffix <> txtBLwbffix.Value Then wbf = True
        End If

        ' Every editable field is copied from its control, overwriting the values read above.
        s.BLprojektnr = CLng(txtBLprojektnr.Value)
        s.BLbaulos = txtBLbaulos.Value
        s.BLbemerkung = txtBLbemerkung.Value
        s.BLanschrift = txtBLanschrift.Value
        s.BLsort = txtBLsort.Value
        s.BLbaubeginn = txtBLbaubeginn.Value
        s.BLrohbau = txtBLrohbau.Value
        s.BLdach = txtBLdach.Value
        s.BLfliesen = txtBLfliesen.Value
        s.BLfenster = txtBLfenster.Value
        s.BLinstall = txtBLinstall.Value
        s.BLfertigdat = txtBLfertigdat.Value
        s.BLbezug = txtBLbezug.Value
        ' CInt(True) is -1 in VB, so checked flags are saved as -1 and unchecked ones as 0.
        s.BLbaubeginnVS = CInt(txtBLbaubeginnVS.Checked)
        s.BLrohbauVS = CInt(txtBLrohbauVS.Checked)
        s.BLdachVS = CInt(txtBLdachVS.Checked)
        s.BLfliesenVS = CInt(txtBLfliesenVS.Checked)
        s.BLfensterVS = CInt(txtBLfensterVS.Checked)
        s.BLinstallVS = CInt(txtBLinstallVS.Checked)
        s.BLfertigdatVS = CInt(txtBLfertigdatVS.Checked)
        s.BLbezugVS = CInt(txtBLbezugVS.Checked)
        s.BLgarantie = txtBLgarantie.Value
        s.BLgrundkosten = txtBLgrundkosten.Value
        s.BLwbf = txtBLwbf.Value
        s.BLwbffix = txtBLwbffix.Value
        s.BLhwbwert = txtBLhwbwert.Value
        s.BLhwbklasse = txtBLhwbklasse.Text
        s.BLloek = txtBLloek.Value

        ' A False return from Insert or Update leaves the dialog open and gCmdRC unchanged, so the
        ' user can correct and retry.
        If Me.Tag = "NEU" Then
            If s.Insert_BAULOS(s) = False Then Exit Sub
        Else
            ' Only updates carry the change date, taken from the text that BAULOS_DTL_show
            ' displayed.
            s.BLaeda = txtBLaeda.Text
            If s.Update_BAULOS(s) = False Then Exit Sub
        End If

        If wbf = True Then
            ' Only construction happens here; the object is not kept, and it receives the project
            ' loaded in show together with the saved record.
            Dim sm As New GBO.WBF_berechnen(rPJ, s)
        End If

        ' "ok" tells the caller a save succeeded. Disposing the parent container also disposes
        ' this control, so nothing may touch it afterwards.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()

        Exit Sub
ErrHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in BAULOS_cmdOK_Click")
    End Sub

    ''' <summary>
    ''' Leaves without saving and reports "exit" to the caller.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets typed input replace the whole value; the handlers below do the
    ''' same for their fields.
    ''' </summary>
    Private Sub txtBLprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLprojektnr.GotFocus
        txtBLprojektnr.SelectAll()
    End Sub

    Private Sub txtBLfliesen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLfliesen.GotFocus
        txtBLfliesen.SelectAll()
    End Sub

    Private Sub txtBLinstall_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLinstall.GotFocus
        txtBLinstall.SelectAll()
    End Sub

    Private Sub txtBLbezug_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLbezug.GotFocus
        txtBLbezug.SelectAll()
    End Sub

    Private Sub txtBLfertigdat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLfertigdat.GotFocus
        txtBLfertigdat.SelectAll()
    End Sub

    Private Sub txtBLrohbau_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLrohbau.GotFocus
        txtBLrohbau.SelectAll()
    End Sub

    Private Sub txtBLfenster_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLfenster.GotFocus
        txtBLfenster.SelectAll()
    End Sub

    Private Sub txtBLbaubeginn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLbaubeginn.GotFocus
        txtBLbaubeginn.SelectAll()
    End Sub

    Private Sub txtBLdach_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLdach.GotFocus
        txtBLdach.SelectAll()
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, binds this handler to txtBLgrundkosten.GotFocus.
    ''' </summary>
    Private Sub txtBLgrundkosten_GotFicus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLgrundkosten.GotFocus
        txtBLgrundkosten.SelectAll()
    End Sub

    Private Sub txtBLgarantie_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLgarantie.GotFocus
        txtBLgarantie.SelectAll()
    End Sub

    Private Sub txtBLwbf_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLwbf.GotFocus
        txtBLwbf.SelectAll()
    End Sub

    Private Sub txtBLwbffix_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLwbffix.GotFocus
        txtBLwbffix.SelectAll()
    End Sub

    ''' <summary>
    ''' For PJland "D" or "DE", each change of the roof date overwrites the install date with the
    ''' same value, including a cleared one. This uses the rPJ loaded in show.
    ''' </summary>
    Private Sub txtBLdach_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBLdach.ValueChanged
        If rPJ.PJland = "D" Or rPJ.PJland = "DE" Then
            txtBLinstall.Value = txtBLdach.Value
        End If
    End Sub

End Class
