' Shows and saves one bank guarantee belonging to a works contract, inside a user control hosted
' by a parent window. WVERTRAG_BG_DTL_show must run first. It reads the record from the event
' args, sets Tag to "NEU" or "UPD", fills the inputs and applies the access level. cmdOK_Click
' later branches on that Tag to insert or update. The outcome reaches the caller through gCMDRC
' ("ok", "done" or "exit"), and the parent is disposed when the dialog closes. Contract and
' address lookups open from editor buttons or F4, and they share rWV and RevCharge with the show
' routine.
Imports Vintasoft.Imaging
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports GBO
Imports GBO.clsDataContext
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class WVERTRAG_BG_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' nProjektnr is kept in lProjektnr and later handed to the contract lookup. The args must be
    ''' WVERTRAG_BG_Args; any other type fails at the cast below and ends in the L2 message.
    ''' </summary>
    Public Sub WVERTRAG_BG_DTL_show(sender As Object, e As EventArgs, nProjektnr As Long)
        lProjektnr = nProjektnr
        ' From here, any runtime error jumps to L2, which only reports the error number and
        ' description. The form then stays as far as it was filled.
        On Error GoTo L2
        WVERTRAG_BG_DTL_colors()

        ' Access level "1" makes every input read-only and hides OK and the document changes. "0"
        ' and any other value leave the form editable.
        gSec = A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "Haftbriefe")
        ' gSec is a field and is reused later: the address detail windows receive it, and the
        ' contract window is titled "Anzeige" when it is "1".
        Select Case gSec
            Case "0"
            Case "1"

                TxtWVBwvnr.Enabled = False
                TxtWVBwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtWVBposnr.Enabled = False
                TxtWVBposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtWVBgarantieart.Enabled = False
                TxtWVBgarantieart.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtWVBadnrbank.Enabled = False
                TxtWVBadnrbank.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtWVBadnrbankP.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtWVBadnrbankP.Enabled = False

                TxtWVBbetrag.Enabled = False
                TxtWVBbetrag.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtWVBdatausgestellt.Enabled = False
                TxtWVBdatausgestellt.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtWVBdatablauf.Enabled = False
                TxtWVBdatablauf.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtWVBdatrueckgabe.Enabled = False
                TxtWVBdatrueckgabe.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtWVBloek.Enabled = False
                TxtWVBloek.Appearance = VELLENIA.syKonstanten.gAppDisabled

                txtWVBnummer.Enabled = False
                txtWVBnummer.Appearance = VELLENIA.syKonstanten.gAppDisabled

                txtWVBbemerkung.Enabled = False
                txtWVBbemerkung.Appearance = VELLENIA.syKonstanten.gAppDisabled

                cmdOK.Visible = False
                ' Turning off AllowDrop stops documents from being dropped onto cmdDOC in
                ' read-only mode.
                cmdDOC_delete.Visible = False : cmdDOC_ersetzen.Visible = False : cmdDOC.AllowDrop = False

        End Select

        Dim s As WVERTRAG_BG_Args = e
        mRec = s.WVERTRAG_BG_Get

        ' A missing record means a new guarantee is being created. The Tag set here decides
        ' between insert and update on save.
        If mRec Is Nothing Then
            Me.Tag = "NEU"
            lblHeader.Text = "Neue Bankgarantie zu Werkvertrag"

            TxtWVBwvnr.Text = CStr(0)
            TxtWVBposnr.Text = CStr(0)
            txtLIEF.Text = ""
            ' When the caller passes a contract number, that contract is preselected and its
            ' address name fills txtLIEF. With 0 the contract stays 0 for the user to pick.
            If s.WVNR_Get <> 0 Then
                TxtWVBwvnr.Value = s.WVNR_Get
                Dim rWVneu As New WVERTRAG
                rWVneu = rWVneu.Read_WVERTRAG(s.WVNR_Get)
                If Not rWVneu Is Nothing Then txtLIEF.Text = ADRESSE.GetF_ADsube(rWVneu.WVadnr, False)
            End If

            TxtWVBgarantieart.DataSource = A_BO.LadeCodetabelle("GARANTIEART-L", "A")
            ' Type "E" is the default, which keeps the retention fields visible at the end of this
            ' routine.
            TxtWVBgarantieart.Value = "E"


            TxtWVBadnrbank.Text = CStr(0)
            TxtWVBadnrbankP.Text = CStr(0)

            TxtWVBbetrag.Text = CStr(0)
            TxtWVBdatausgestellt.Text = Nothing

            txtWVBnummer.Text = Nothing
            txtWVBbemerkung.Text = Nothing

            TxtWVBdatablauf.Text = Nothing
            TxtWVBdatrueckgabe.Text = Nothing

            txtWVBstoreid.Value = 0
            TxtWVBloek.Text = Nothing

            TxtWVBaeda.Text = Nothing
            ' Both the creating and the changing user start as the current Windows user, and both
            ' dates stay empty until the record is stored.
            TxtWVBaeuser.Text = VELLENIA.syKonstanten.gWinUser
            txtWVBerda.Text = Nothing
            TxtWVBeruser.Text = VELLENIA.syKonstanten.gWinUser

            ' A new guarantee has no retention yet, so the retention button starts disabled.
            txtWVhaftrl.Value = 0
            txtWVhaftrlbez.Text = ""
            cmdHaftrl.Enabled = False
        Else
            Me.Tag = "UPD"
            lblHeader.Text = "Werkvertrag » " & CStr(mRec.WVBwvnr) & " « - Bankgarantie ändern"

            ' Contract, position and guarantee type are locked on update because the save reads
            ' the stored record back by contract and position.
            TxtWVBwvnr.Enabled = False
            TxtWVBwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtWVBwvnr.Text = CStr(mRec.WVBwvnr)

            ' The retention button is enabled only when the contract has a retention (WVhaftrl not
            ' 0) whose paid flag is not "J". The flag is shown as "Ja" or "Nein".
            rWV = New WVERTRAG
            rWV = rWV.Read_WVERTRAG(mRec.WVBwvnr)
            If rWV.WVhaftrl <> 0 Then
                If rWV.WVhaftrlbez <> "J" Then
                    cmdHaftrl.Enabled = True
                Else
                    cmdHaftrl.Enabled = False
                End If
                txtWVhaftrl.Value = rWV.WVhaftrl
                If rWV.WVhaftrlbez = "J" Then
                    txtWVhaftrlbez.Text = "Ja"
                Else
                    txtWVhaftrlbez.Text = "Nein"
                End If
            Else
                cmdHaftrl.Enabled = False
            End If


            ' RevCharge becomes True only when the contract's address has ADrevCharge "J"; any
            ' other value leaves it False.
            Dim rA As New ADRESSE
            rA = rA.Read_ADRESSE(rWV.WVadnr, False)
            RevCharge = False
            If rA.ADrevCharge = "J" Then
                RevCharge = True
            End If

            ' The supplier name comes from the record's _ADsube field, not from a new address
            ' read.
            txtLIEF.Text = mRec._ADsube
            TxtWVBposnr.Enabled = False
            TxtWVBposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtWVBposnr.Text = CStr(mRec.WVBposnr)

            TxtWVBgarantieart.DataSource = A_BO.LadeCodetabelle("GARANTIEART-L", "A")
            TxtWVBgarantieart.Value = mRec.WVBgarantieart
            TxtWVBgarantieart.Enabled = False
            TxtWVBgarantieart.Appearance = VELLENIA.syKonstanten.gAppDisabled

            TxtWVBadnrbank.Text = CStr(mRec.WVBadnrbank)
            TxtWVBadnrbankP.Text = CStr(mRec.WVBadnrbankP)

            TxtWVBbetrag.Text = CStr(mRec.WVBbetrag)
            ' Dates on or before 1/1/1900 count as empty, and their fields are left untouched. The
            ' same test applies to the other dates below.
            If mRec.WVBdatausgestellt > #1/1/1900# Then
                TxtWVBdatausgestellt.Text = CStr(mRec.WVBdatausgestellt)
            End If

            txtWVBnummer.Text = mRec.WVBnummer
            txtWVBbemerkung.Text = mRec.WVBbemerkung

            If mRec.WVBdatablauf > #1/1/1900# Then
                TxtWVBdatablauf.Text = CStr(mRec.WVBdatablauf)
            End If

            If mRec.WVBdatrueckgabe > #1/1/1900# Then
                TxtWVBdatrueckgabe.Text = CStr(mRec.WVBdatrueckgabe)
            End If

            txtWVBstoreid.Value = mRec.WVBstoreid
            TxtWVBloek.Text = mRec.WVBloek


            If mRec.WVBaeda > #1/1/1900# Then
                TxtWVBaeda.Text = CStr(mRec.WVBaeda)
            End If
            TxtWVBaeuser.Text = mRec.WVBaeuser
            If mRec.WVBerda > #1/1/1900# Then
                txtWVBerda.Text = CStr(mRec.WVBerda)
            End If
            TxtWVBeruser.Text = mRec.WVBeruser

        End If
        ' The retention number is read-only in both modes; it can only come from the contract.
        txtWVhaftrl.Enabled = False
        txtWVhaftrl.Appearance = VELLENIA.syKonstanten.gAppDisabled

        ' The bank and contact names are resolved from their address numbers. A number of 0 hides
        ' the matching show button, since there is no address to open.
        txtSUBEbank.Text = ADRESSE.GetF_ADsube(TxtWVBadnrbank.Value, False)
        txtSUBEbankP.Text = ADRESSE.GetF_ADsube(TxtWVBadnrbankP.Value, False)
        If TxtWVBadnrbank.Value = 0 Then cmdADshowBank.Visible = False
        If TxtWVBadnrbankP.Value = 0 Then cmdADshowbankP.Visible = False

        ' When option PARKM6.x6 is "N", the retention button is hidden whatever its enabled state.
        If Programmoptionen.PARKM6.x6 = "N" Then cmdHaftrl.Visible = False
        ' Retention fields only make sense for guarantee type "E", so all other types hide them.
        If TxtWVBgarantieart.Value <> "E" Then
            lblWVhaftrl.Visible = False
            txtWVhaftrl.Visible = False
            lblWVhaftrlbez.Visible = False
            txtWVhaftrlbez.Visible = False
            cmdHaftrl.Visible = False
        End If
        ' Exit Sub keeps the normal path from running into the L2 error message.
        Exit Sub
L2:     MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in WVERTRAG_BG_DTL_show")
    End Sub

    ''' <summary>
    ''' Applies the shared appearances from syKonstanten to the header, the tabs and the bottom
    ''' group.
    ''' </summary>
    Private Sub WVERTRAG_BG_DTL_colors()

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom


    End Sub

    ''' <summary>
    ''' Validates first and saves only when every check passes. Each failure adds one line to
    ''' sFEHLER, and focus goes to the first failing field, because Focus is called only while
    ''' sFEHLER is still empty.
    ''' </summary>
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Dim rWVBG As New WVERTRAG_BG

        Try


            ' sFEHLER starts as Nothing, and Len(Nothing) is 0, so the first error always takes
            ' the focus.
            Dim sFEHLER As String
            Dim rVertrag As WVERTRAG
            rVertrag = New WVERTRAG
            rVertrag = rVertrag.Read_WVERTRAG(TxtWVBwvnr.Value)
            If rVertrag Is Nothing Then
                If Len(sFEHLER) = 0 Then TxtWVBwvnr.Focus()
                sFEHLER = sFEHLER & "- Werkvertrag ungültig" & vbCrLf
            End If
            ' A bank number of 0 means no bank and is not checked. Otherwise the name is
            ' re-resolved, and an empty result marks the number as invalid.
            If TxtWVBadnrbank.Value > 0 Then
                txtSUBEbank.Text = ADRESSE.GetF_ADsube(TxtWVBadnrbank.Text, False)
                If Len(txtSUBEbank.Text) = 0 Then
                    If Len(sFEHLER) = 0 Then TxtWVBadnrbank.Focus()
                    sFEHLER = sFEHLER & "- Adresse Bank ist ungülig" & vbCrLf
                End If
            End If
            If TxtWVBadnrbankP.Value > 0 Then
                txtSUBEbankP.Text = ADRESSE.GetF_ADsube(TxtWVBadnrbankP.Text, False)
                If Len(txtSUBEbankP.Text) = 0 Then
                    If Len(sFEHLER) = 0 Then TxtWVBadnrbankP.Focus()
                    sFEHLER = sFEHLER & "- Adresse Ansprechperson ist ungülig" & vbCrLf
                End If
            End If

            ' Only a zero amount is rejected; negative amounts pass this check.
            If TxtWVBbetrag.Value = 0 Then
                If Len(sFEHLER) = 0 Then TxtWVBbetrag.Focus()
                sFEHLER = sFEHLER & "- Betrag fehlt" & vbCrLf
            End If

            ' All errors appear in one message, and nothing is written.
            If Len(sFEHLER) > 0 Then
                sFEHLER = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sFEHLER
                MsgBox(sFEHLER, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Sub
            End If


            ' On update, the stored record is reloaded so that properties this form never sets
            ' keep their saved values.
            If Me.Tag = "UPD" Then
                rWVBG = rWVBG.Read_WVERTRAG_BG(TxtWVBwvnr.Value, TxtWVBposnr.Value)
            End If

            rWVBG.WVBwvnr = TxtWVBwvnr.Value
            rWVBG.WVBgarantieart = TxtWVBgarantieart.SelectedItem.DataValue

            If Me.Tag = "UPD" Then
                rWVBG.WVBposnr = TxtWVBposnr.Value
            Else
                ' A new "E" guarantee tries position 1 first. If a record already holds contract
                ' and position 1, the next position comes from WVERTRAG_BG_GetPosnr. Other types
                ' always take it from there. The position is written back to the field so the
                ' re-read further down finds the record.
                If TxtWVBgarantieart.SelectedItem.DataValue = "E" Then
                    rWVBG.WVBposnr = 1
                    TxtWVBposnr.Value = rWVBG.WVBposnr
                    Dim rx As New WVERTRAG_BG
                    rx = rWVBG.Read_WVERTRAG_BG(TxtWVBwvnr.Value, TxtWVBposnr.Value)
                    If Not rx Is Nothing Then
                        rWVBG.WVBposnr = A_BO.WVERTRAG_BG_GetPosnr(rWVBG.WVBwvnr)
                        TxtWVBposnr.Value = rWVBG.WVBposnr
                    End If
                Else
                    rWVBG.WVBposnr = A_BO.WVERTRAG_BG_GetPosnr(rWVBG.WVBwvnr)
                    TxtWVBposnr.Value = rWVBG.WVBposnr
                End If
            End If
            rWVBG.WVBadnrbank = TxtWVBadnrbank.Value
            rWVBG.WVBadnrbankP = TxtWVBadnrbankP.Value
            rWVBG.WVBbetrag = TxtWVBbetrag.Value
            rWVBG.WVBdatausgestellt = TxtWVBdatausgestellt.Value

            rWVBG.WVBnummer = txtWVBnummer.Value
            rWVBG.WVBbemerkung = txtWVBbemerkung.Value

            rWVBG.WVBdatablauf = TxtWVBdatablauf.Value
            rWVBG.WVBdatrueckgabe = TxtWVBdatrueckgabe.Value

            ' When HaftrücklassERB is True and option PARKM8.x6 is "J", the store id from the form
            ' is not written: an update keeps the reloaded value and a new record keeps its
            ' default.
            If Not (HaftrücklassERB) Or Programmoptionen.PARKM8.x6 <> "J" Then
                rWVBG.WVBstoreid = txtWVBstoreid.Value
            End If
            rWVBG.WVBloek = TxtWVBloek.Value

            ' A failed insert or update leaves the dialog open with gCMDRC unchanged.
            If Me.Tag = "NEU" Then
                If Not rWVBG.Insert_WVERTRAG_BG(rWVBG) Then Exit Sub
            Else
                ' The change date as loaded into the form is handed to the update along with the
                ' record.
                rWVBG.WVBaeda = TxtWVBaeda.Text
                If Not rWVBG.Update_WVERTRAG_BG(rWVBG) Then Exit Sub
            End If

            ' sender is accessed late-bound, so any caller must pass an object with a text
            ' property. With the caption "Haftrücklass auszahlen", the dialog stays open: the
            ' record is re-read to show the new change date and user, and gCMDRC is "done".
            ' Otherwise gCMDRC is "ok" and the host window is disposed.
            If sender.text = "Haftrücklass auszahlen" Then
                rWVBG = rWVBG.Read_WVERTRAG_BG(TxtWVBwvnr.Value, TxtWVBposnr.Value) 'gleich nochmal einlesen!
                TxtWVBaeda.Text = CStr(rWVBG.WVBaeda)
                TxtWVBaeuser.Text = rWVBG.WVBaeuser
                gCMDRC = "done"
            Else
                gCMDRC = "ok"
                Me.Parent.Dispose()
            End If

        Catch myErr As Exception
            MsgBox(myErr.ToString, MsgBoxStyle.Critical, "Fehler in WVERTRAG_BG_cmdOK_Click")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Closes without saving; "exit" tells the caller nothing changed.
    ''' </summary>
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        gCMDRC = "exit"
        Me.Parent.Dispose()
    End Sub


    ''' <summary>
    ''' Creating the address window is the whole action. It gets the current access level and the
    ''' mouse position, and the instance is not kept.
    ''' </summary>
    Private Sub cmdADshowBank_Click(sender As System.Object, e As System.EventArgs) Handles cmdADshowBank.Click
        Dim frmADdtl As New Adresse_DTL_show(TxtWVBadnrbank.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub

    Private Sub cmdADshowbankP_Click(sender As System.Object, e As System.EventArgs) Handles cmdADshowbankP.Click
        Dim frmADdtl As New Adresse_DTL_show(TxtWVBadnrbankP.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub


    ''' <summary>
    ''' Only a contract number above 0 that can be read opens the contract window; anything else
    ''' does nothing.
    ''' </summary>
    Private Sub cmdWVshow_Click(sender As System.Object, e As System.EventArgs) Handles cmdWVshow.Click
        Dim rWVshow As WVERTRAG
        rWVshow = New WVERTRAG
        If TxtWVBwvnr.Value > 0 Then
            Dim nWVwvnr As Long
            nWVwvnr = TxtWVBwvnr.Value
            rWVshow = rWVshow.Read_WVERTRAG(nWVwvnr)
            If rWVshow Is Nothing Then Exit Sub
            Dim fargs As New WVERTRAG_Args(rWVshow)

            Dim DialogFrm As New FormWindow
            Dim frm As New WVERTRAG_DTL
            frm.WVERTRAG_DTL_show("", fargs, rWVshow.WVprojektnr, "", "", "")

            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y
            ' The mouse globals are set before CalcWindowPos and read after it to place the modal
            ' window, so this order must stay.
            CalcWindowPos(frm.Height, frm.Width)

            DialogFrm.Top = gMousePosY
            DialogFrm.Left = gMousePosX
            DialogFrm.StartPosition = FormStartPosition.Manual

            DialogFrm.Controls.Add(frm)
            DialogFrm.Text = "   Ändern"
            If gSec = "1" Then DialogFrm.Text = "   Anzeige"
            DialogFrm.ShowDialog()
            DialogFrm.Dispose()
            ' After the contract window closes, the contract field's exit-edit handler runs as if
            ' the user had just left that field.
            TxtWVBwvnr_AfterExitEditMode(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' F4 opens the lookup of whichever of the three fields has focus. The key is then passed on
    ''' to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F4 Then
            If TxtWVBwvnr.Focused Then
                TxtWVBwvnr_EditorButtonClick("", Nothing)
            End If
            If TxtWVBadnrbank.Focused Then
                txtWVBadnrbank_EditorButtonClick("", Nothing)
            End If
            If TxtWVBadnrbankP.Focused Then
                TxtWVBadnrbankP_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The lookup is limited by the project number stored in show. An ErgWVwvnr of 0 means nothing
    ''' was chosen and the form stays unchanged. Unlike show, the retention number and paid text are
    ''' not refreshed here; only the button state and RevCharge are.
    ''' </summary>
    Private Sub TxtWVBwvnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtWVBwvnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim frmSEL As New Wvertrag_SEL_WVprojektnr_show(lProjektnr, "")

        If frmSEL.ErgWVwvnr <> 0 Then
            TxtWVBwvnr.Value = frmSEL.ErgWVwvnr
            txtLIEF.Text = ADRESSE.GetF_ADsube(frmSEL.ErgWVadnr, False)
            rWV = New WVERTRAG
            rWV = rWV.Read_WVERTRAG(frmSEL.ErgWVwvnr)
            If rWV.WVhaftrl <> 0 And rWV.WVhaftrlbez <> "J" Then
                cmdHaftrl.Enabled = True
            Else
                cmdHaftrl.Enabled = False
            End If

            Dim rA As New ADRESSE
            rA = rA.Read_ADRESSE(rWV.WVadnr, False)
            RevCharge = False
            If rA.ADrevCharge = "J" Then RevCharge = True

        End If
    End Sub

End Class
