' Prepares the quick-entry (Schnellerfassung) view of the invoice detail control for one project
' context. The record is taken from the event arguments, and project data is read into rPJ and the
' global gPJwcd. Combo lists are then loaded for that context and the entry fields are reset. The
' context fields are locked, and the lists are passed on to the regular tab's combos. The LoadData
' flag is False while controls are being filled, so other handlers can tell setup from user edits.
Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    Public Sub ER_DTL_show_SE(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lERprojektnr As Long, ByVal lERbaulos As String, ByVal lERgewgruppe As String, ByVal lERgewerknr As String)
        On Error GoTo Fehler
        ' e must actually be an ER_Args; any other type makes this conversion fail, and the error
        ' handler takes over.
        Dim erArgs As ER_Args = e

        mRec = erArgs.ER_Get

        ' Stays False if the method leaves early through the security check or an error, because
        ' it is set back to True only after all fields are filled.
        LoadData = False
        ER_DTL_colors()
        ' A project number of 0 skips the read, so rPJ and gPJwcd keep their earlier values, and
        ' the later code still uses rPJ.PJland3.
        If lERprojektnr <> 0 Then
            rPJ = rPJ.Read_PROJEKT(lERprojektnr)
            VELLENIA.syKonstanten.gPJwcd = rPJ.PJwcd
        End If

        TabControl.Tabs("NEWS").Visible = True
        TabControl.Tabs("ER").Visible = False
        TabControl.Tabs("ZF").Visible = False
        TabControl.Tabs("NEW").Visible = False
        TabControl.Tabs("unsichtbar").Visible = False

        lblCHKweitere.Visible = True
        CHKweitere.Visible = True

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "ER")

        ' Codes "0" and "1" leave after the tabs are switched but before any field is filled. Any
        ' other code, including "2", continues, since there is no Case Else.
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                Exit Sub
            Case "2"
        End Select

        'RECHNUNGSPRÜFUNG ERFASSUNG ************************************ SE
        xxxWcode1SE.Text = VELLENIA.syKonstanten.gPJwcd
        xxxWcode2SE.Text = VELLENIA.syKonstanten.gPJwcd
        Me.Tag = "NEU"
        lblHeader.Text = "Schnellerfassung"
        txtERprojektnrSE.Text = lERprojektnr
        xxxPJNAMESE.Text = GBO.PROJEKT.GetF_PJname(Me.txtERprojektnrSE.Value)
        txtERrechnungsart.DataSource = GBO.A_BO.LadeCodetabelle_RECHNUNGSART("ER")
        txtERrechnungsart.Text = "ER"

        txtERbaulosSE.DataSource = GBO.A_BO.LadeBaulose(Me.txtERprojektnrSE.Value)
        txtERbaulosSE.Text = lERbaulos
        txtERgewgruppeSE.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
        txtERgewgruppeSE.Text = lERgewgruppe

        ' In VB, a String compared to Nothing with = is also True for "", so an empty lot passes
        ' Nothing as the lot filter.
        If lERbaulos = Nothing Then
            txtERgewerknrSE.DataSource = GBO.A_BO.LadeGewerke(txtERprojektnrSE.Text, Nothing, txtERgewgruppeSE.Text)
        Else
            txtERgewerknrSE.DataSource = GBO.A_BO.LadeGewerke(txtERprojektnrSE.Text, txtERbaulosSE.Text, txtERgewgruppeSE.Text)
        End If
        txtERgewerknrSE.Text = lERgewerknr

        Dim rListER As New ER_LIEF_LST
        txtERliefSE.DataSource = rListER.Unternehmer_einlesen(Me.txtERprojektnrSE.Value)

        txtERerechnungsnrSE.Text = ""
        txtERdatumSE.Value = Now.Date
        txtER1netSE.Text = 0
        txtER1ustSE.Text = 0
        txtER1bruSE.Text = 0
        txtER2netSE.Text = 0
        txtER2ustSE.Text = 0
        txtER2bruSE.Text = 0
        txtERbemerkungSE.Text = ""
        chkERrevChargeSE.Checked = False
        ChkERbezahlt.Checked = False

        ' Project, lot, trade group and trade stay fixed to the values passed in.
        txtERprojektnrSE.Enabled = False
        txtERprojektnrSE.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtERbaulosSE.Enabled = False
        txtERbaulosSE.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtERgewgruppeSE.Enabled = False
        txtERgewgruppeSE.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtERgewerknrSE.Enabled = False
        txtERgewerknrSE.Appearance = VELLENIA.syKonstanten.gAppDisabled

        txtER1bruSE.Enabled = False
        txtER1bruSE.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtER2bruSE.Enabled = False
        txtER2bruSE.Appearance = VELLENIA.syKonstanten.gAppDisabled

        LoadData = True

        cmdERdoc.Visible = False
        cmdZFdoc.Visible = False
        cmdOK.Visible = False
        cmdOKSE.Visible = True

        '***SE
        txtERbaulos.DataSource = txtERbaulosSE.DataSource
        txtERgewgruppe.DataSource = txtERgewgruppeSE.DataSource
        txtERgewerknr.DataSource = txtERgewerknrSE.DataSource

        Exit Sub
' Any runtime error in the method shows its number and description here and ends the method.
Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ER_DTL_show")
    End Sub

    Private Sub ER_DTL_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

End Class
