''' <summary>
''' Detail form for a single position of a Gewerk template. GEWERK_VORLAGE_POS_DTL_show must run
''' first: it loads the parent template, applies the user's security level and fills the fields
''' either empty for a new position (Tag "NEU") or from the record in the event args (Tag "UPD").
''' cmdOK_Click reads that Tag, checks the input, then inserts or updates the record and disposes
''' the parent container. The global gCmdRC tells the caller which button closed the form ("ok",
''' "exit", "next" or "prev"). TxtGWPart_ValueChanged shows only the fields that matter for the
''' chosen kind.
''' </summary>
Public Class GEWERK_VORLAGE_POS_DTL
    ''' <summary>
    ''' Security level from GetSecurity: "0" leaves show before anything is filled, and "1" makes
    ''' the form read-only.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Record passed in through the event args; Nothing means a new position is created.
    ''' </summary>
    Dim mRec As GBO.GEWERK_VORLAGE_POS
    ''' <summary>
    ''' Parent template, loaded in show; its GWKland filters the GEWGRUPPE code list.
    ''' </summary>
    Dim rGWK As New GBO.GEWERK_VORLAGE

    'Element-Detail anzeigen
    Public Sub GEWERK_VORLAGE_POS_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lGWPgwvorlage As String)
        ' Any runtime error jumps to L2 and shows a message, so the form may be left only partly
        ' filled.
        On Error GoTo L2
        rGWK = rGWK.Read_GEWERK_VORLAGE(lGWPgwvorlage)

        GEWERK_VORLAGE_POS_DTL_colors()

        ' "0" exits at once. "1" disables every input and hides cmdOK, so the user can view but
        ' not save. Any other value keeps the fields editable.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "GEWERK_VORLAGE_POS")
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"

                TxtGWPgwvorlage.Enabled = False
                TxtGWPgwvorlage.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGWPgewgruppe.Enabled = False
                TxtGWPgewgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGWPgewgruppeU.Enabled = False
                TxtGWPgewgruppeU.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGWPgewerknr.Enabled = False
                TxtGWPgewerknr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGWPbezeichnung.Enabled = False
                TxtGWPart.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGWPart.Enabled = False
                TxtGWPbezeichnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGWPwert.Enabled = False
                TxtGWPwert.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGWPberechnung.Enabled = False
                TxtGWPberechnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGWPustproz.Enabled = False
                TxtGWPustproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGWPloek.Enabled = False
                TxtGWPloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtGWPkostenart.Enabled = False
                txtGWPkostenart.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtGWPkonto.Enabled = False
                txtGWPkonto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtGWPkostst.Enabled = False
                txtGWPkostst.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtGWPkosttr.Enabled = False
                txtGWPkosttr.Appearance = VELLENIA.syKonstanten.gAppDisabled

                cmdOK.Visible = False
        End Select

        ' e must be a GEWERK_VORLAGE_POS_Args; any other type raises a conversion error, which is
        ' handled at L2.
        Dim DTLargs As GEWERK_VORLAGE_POS_Args = e
        mRec = DTLargs.GEWERK_VORLAGE_POS_Get

        If mRec Is Nothing Then
            'Neuanlage
            Me.Tag = "NEU"

            lblHeader.Text = "Gewerkvorlage » " & lGWPgwvorlage & " « - Neue Position"

            TxtGWPgwvorlage.Text = lGWPgwvorlage
            TxtGWPgwvorlage.Enabled = False
            TxtGWPgwvorlage.Appearance = VELLENIA.syKonstanten.gAppDisabled

            ' The group codes depend on the country of the template read above.
            TxtGWPgewgruppe.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rGWK.GWKland)
            TxtGWPgewgruppeU.Text = Nothing
            TxtGWPgewerknr.Text = Nothing
            TxtGWPbezeichnung.Text = Nothing
            ' Kind "2" is the default, and cmdOK_Click requires a Gewerknummer for that kind.
            TxtGWPart.Text = "2"
            TxtGWPwert.Text = 0
            TxtGWPberechnung.DataSource = GBO.A_BO.LadeCodetabelle("BERECHNUNG", "A")
            TxtGWPustproz.Text = 0
            txtGWPkostenart.DataSource = GBO.A_BO.LadeCodetabelle("KOSTENART", "A")
            txtGWPkonto.Text = Nothing
            txtGWPkostst.Text = Nothing
            txtGWPkosttr.Text = 0
            TxtGWPloek.Text = Nothing
            TxtGWPaeda.Text = Nothing
            ' A new record starts with the current Windows user in both user fields.
            TxtGWPaeuser.Text = VELLENIA.syKonstanten.gWinUser
            TxtGWPerda.Text = Nothing
            TxtGWPeruser.Text = VELLENIA.syKonstanten.gWinUser

            ' Moving to the previous or next position is only offered for existing positions.
            cmdLast.Visible = False
            cmdNext.Visible = False
        Else
            Me.Tag = "UPD"

            lblHeader.Text = "Gewerkvorlage » " & mRec.GWPgwvorlage & " « - Position " & mRec.GWPgewgruppe & "." & mRec.GWPgewerknr

            ' The key fields are locked because cmdOK_Click reloads the stored record by exactly
            ' these values.
            TxtGWPgwvorlage.Enabled = False
            TxtGWPgwvorlage.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtGWPgwvorlage.Text = mRec.GWPgwvorlage
            TxtGWPgewgruppe.Enabled = False
            TxtGWPgewgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtGWPgewgruppe.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rGWK.GWKland)
            TxtGWPgewgruppe.Text = mRec.GWPgewgruppe
            TxtGWPgewgruppeU.Enabled = False
            TxtGWPgewgruppeU.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtGWPgewgruppeU.Text = mRec.GWPgewgruppeU
            TxtGWPgewerknr.Enabled = False
            TxtGWPgewerknr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtGWPgewerknr.Text = mRec.GWPgewerknr
            TxtGWPart.Enabled = False
            TxtGWPart.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtGWPart.Text = mRec.GWPart
            TxtGWPbezeichnung.Text = mRec.GWPbezeichnung
            TxtGWPwert.Text = mRec.GWPwert
            TxtGWPberechnung.DataSource = GBO.A_BO.LadeCodetabelle("BERECHNUNG", "A")
            TxtGWPberechnung.Text = mRec.GWPberechnung
            TxtGWPustproz.Text = mRec.GWPustproz
            txtGWPkostenart.DataSource = GBO.A_BO.LadeCodetabelle("KOSTENART", "A")
            txtGWPkostenart.Text = mRec.GWPkostenart
            txtGWPkonto.Text = mRec.GWPkonto
            txtGWPkostst.Text = mRec.GWPkostSt
            ' An empty cost carrier shows as 0. For example, GWPkostTr "" displays "0", while
            ' "4711" displays "4711".
            txtGWPkosttr.Text = 0
            If Len(mRec.GWPkostTr) > 0 Then txtGWPkosttr.Text = mRec.GWPkostTr
            TxtGWPloek.Text = mRec.GWPloek
            ' Dates on or before 1/1/1900 count as unset and leave the field blank.
            If mRec.GWPaeda > #1/1/1900# Then
                TxtGWPaeda.Text = mRec.GWPaeda
            End If
            TxtGWPaeuser.Text = mRec.GWPaeuser
            If mRec.GWPerda > #1/1/1900# Then
                TxtGWPerda.Text = mRec.GWPerda
            End If
            TxtGWPeruser.Text = mRec.GWPeruser

            cmdLast.Visible = True
            cmdNext.Visible = True

        End If

        ' This option hides the cost carrier in both modes; TxtGWPart_ValueChanged repeats the
        ' rule after it changes visibility.
        If GBO.Programmoptionen.PARFB1.x1 = "N" Then
            lblGWPkosttr.Visible = False
            txtGWPkosttr.Visible = False
        End If

        Exit Sub
L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWERK_VORLAGE_POS_DTL_show")
    End Sub
    'Hintergrundfolgen Formular (Farben)
    Private Sub GEWERK_VORLAGE_POS_DTL_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Position sichern bzw. neu anlegen

        Dim rc As String
        Dim dbREC As New GBO.GEWERK_VORLAGE_POS
        ' On any error the handler at L0 shows a message and the form stays open without saving.
        On Error GoTo L0

        'Eingabe prüfen ---------------------------------------------------------------
        If TxtGWPgewgruppe.SelectedItem Is Nothing Then
            If Len(rc) = 0 Then TxtGWPgewgruppe.Focus()
            rc = rc & "- Gewerkgruppe ungültig" & vbNewLine
        End If

        ' Kind "2" needs a number other than "ZZZZZ". Kind "1" clears the number and kind "3"
        ' forces "ZZZZZ", so "ZZZZZ" is reserved for kind 3.
        If TxtGWPart.SelectedItem.DataValue = "2" Then
            If Len(TxtGWPgewerknr.Text) = 0 Then
                If Len(rc) = 0 Then TxtGWPgewerknr.Focus()
                rc = rc & "- Gewerknummer fehlt" & vbNewLine
            End If
            If TxtGWPgewerknr.Value = "ZZZZZ" Then
                If Len(rc) = 0 Then TxtGWPgewerknr.Focus()
                rc = rc & "- Gewerknummer ungültig" & vbNewLine
            End If
        Else
            If TxtGWPart.SelectedItem.DataValue = "1" Then
                TxtGWPgewerknr.Value = ""
            End If
            If TxtGWPart.SelectedItem.DataValue = "3" Then
                TxtGWPgewerknr.Value = "ZZZZZ"
            End If
        End If

        ' Duplicate check, for new records only. Kind 2 is looked up by template, group and
        ' number; other kinds are also looked up by sub-group. Finding any record blocks the save.
        If Me.Tag = "NEU" AndAlso Not TxtGWPgewgruppe.SelectedItem Is Nothing Then
            Dim chkREC As New GBO.GEWERK_VORLAGE_POS
            If TxtGWPart.SelectedItem.DataValue = "2" Then
                chkREC = chkREC.Read_GEWERK_VORLAGE_POS(TxtGWPgwvorlage.Value, TxtGWPgewgruppe.SelectedItem.DataValue, TxtGWPgewerknr.Value)
            Else
                chkREC = chkREC.Read_GEWERK_VORLAGE_POS(TxtGWPgwvorlage.Value, TxtGWPgewgruppe.SelectedItem.DataValue, TxtGWPgewgruppeU.Value, TxtGWPgewerknr.Value)
            End If

            If Not chkREC Is Nothing Then
                If Len(rc) = 0 Then TxtGWPgewerknr.Focus()
                rc = rc & "- Gewerknummer bereits vorhanden" & vbNewLine
            End If
        End If

        ' If any message was collected, nothing is saved and the form stays open.
        If Len(rc) > 0 Then
            rc = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & rc
            MsgBox(rc, vbOKOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' This is only a notice; saving continues even when the option is set and the cost carrier
        ' is 0.
        If GBO.Programmoptionen.PARFB2.x6 <> "" And txtGWPkosttr.Value = 0 Then
            MsgBox("Hinweis: Es wurde keine FIBU-Zuordnung eingegeben", vbInformation, Me.ParentForm.Text)
        End If
        '------------------------------------------------------------------------------

        If Me.Tag = "UPD" Then
            ' For an update the stored record is reloaded, so its fields that are not on the form
            ' keep their values. A new record starts from the fresh object.
            dbREC = dbREC.Read_GEWERK_VORLAGE_POS(TxtGWPgwvorlage.Value, TxtGWPgewgruppe.Value, TxtGWPgewgruppeU.Value, TxtGWPgewerknr.Value)
        End If

        dbREC.GWPgwvorlage = TxtGWPgwvorlage.Value
        ' Combo fields store the DataValue of the selected item.
        dbREC.GWPgewgruppe = TxtGWPgewgruppe.SelectedItem.DataValue
        dbREC.GWPgewgruppeU = TxtGWPgewgruppeU.Value
        dbREC.GWPgewerknr = TxtGWPgewerknr.Value
        dbREC.GWPart = TxtGWPart.SelectedItem.DataValue
        dbREC.GWPbezeichnung = TxtGWPbezeichnung.Value
        dbREC.GWPwert = TxtGWPwert.Value
        ' If nothing is selected, Berechnung (and Kostenart below) is stored as Nothing.
        If Not TxtGWPberechnung.SelectedItem Is Nothing Then
            dbREC.GWPberechnung = TxtGWPberechnung.SelectedItem.DataValue
        Else
            dbREC.GWPberechnung = Nothing
        End If
        dbREC.GWPustproz = TxtGWPustproz.Value
        If Not txtGWPkostenart.SelectedItem Is Nothing Then
            dbREC.GWPkostenart = txtGWPkostenart.SelectedItem.DataValue
        Else
            dbREC.GWPkostenart = Nothing
        End If
        dbREC.GWPkonto = txtGWPkonto.Value
        dbREC.GWPkostSt = txtGWPkostst.Value
        dbREC.GWPkostTr = txtGWPkosttr.Value
        dbREC.GWPloek = TxtGWPloek.Value

        If Me.Tag = "NEU" Then
            ' If insert or update returns False, the form stays open and gCmdRC is not set here.
            If Not dbREC.Insert_GEWERK_VORLAGE_POS(dbREC) Then Exit Sub
        Else
            ' On update the change date shown on the form is passed back with the record.
            dbREC.GWPaeda = TxtGWPaeda.Text
            If Not dbREC.Update_GEWERK_VORLAGE_POS(dbREC) Then Exit Sub
        End If

        ' Only a sender tagged "ok" sets "ok". cmdNext and cmdLast set their own value before
        ' calling, so that value is kept.
        If sender.tag = "ok" Then VELLENIA.syKonstanten.gCmdRC = "ok"

        ' Disposing the parent container closes the detail view, and the caller then reads gCmdRC.
        Me.Parent.Dispose()
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWERK_VORLAGE_POS_cmdOK_Click")
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Closes without saving.
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' The caller reads "next" after the save below has closed the form.
        VELLENIA.syKonstanten.gCmdRC = "next"
        cmdOK_Click(sender, e)
    End Sub
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        ' Same as cmdNext, but signals "prev".
        VELLENIA.syKonstanten.gCmdRC = "prev"
        cmdOK_Click(sender, e)
    End Sub
    Private Sub txtGWPwert_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGWPwert.GotFocus
        ' Selecting all text on focus lets typed input replace the old number.
        TxtGWPwert.SelectAll()
    End Sub
    Private Sub txtGWPustproz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGWPustproz.GotFocus
        TxtGWPustproz.SelectAll()
    End Sub
    Private Sub TxtGWPart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGWPart.ValueChanged
        ' For kinds other than "2", the number, value, VAT percent, calculation, account, cost
        ' centre and cost carrier fields are hidden; Kostenart stays visible. cmdOK_Click sets the
        ' number itself for kinds 1 and 3.
        If TxtGWPart.SelectedItem.DataValue <> "2" Then
            LblGWPgewerknr.Visible = False
            LblGWPustproz.Visible = False
            LblGWPwert.Visible = False
            lblGWPkonto.Visible = False
            lblGWPkosttr.Visible = False
            TxtGWPgewerknr.Visible = False
            TxtGWPustproz.Visible = False
            TxtGWPwert.Visible = False
            TxtGWPberechnung.Visible = False
            txtGWPkonto.Visible = False
            txtGWPkostst.Visible = False
            txtGWPkosttr.Visible = False
        Else
            LblGWPgewerknr.Visible = True
            LblGWPustproz.Visible = True
            LblGWPwert.Visible = True
            lblGWPkonto.Visible = True
            lblGWPkosttr.Visible = True
            TxtGWPgewerknr.Visible = True
            TxtGWPustproz.Visible = True
            TxtGWPwert.Visible = True
            TxtGWPberechnung.Visible = True
            txtGWPkonto.Visible = True
            txtGWPkostst.Visible = True
            txtGWPkosttr.Visible = True
        End If
        ' This option overrides the kind and keeps the cost carrier hidden.
        If GBO.Programmoptionen.PARFB1.x1 = "N" Then
            lblGWPkosttr.Visible = False
            txtGWPkosttr.Visible = False
        End If
    End Sub
End Class
