' Shows and edits one payment plan record of type GBO.ZAHLPLAN inside a parent container.
' ZAHLPLAN_DTL_show applies the user's security level, takes the record from the event args and
' fills the fields in new or update mode, storing that mode in Me.Tag. cmdOK_Click checks the
' input, copies the fields into a record and inserts or updates it. Both buttons report their
' outcome through the shared gCmdRC value and dispose the parent. ZAHLPLAN_DTL_show must run
' before OK is pressed, because cmdOK_Click relies on the Tag it sets.
Imports Infragistics.Win
Imports GBO.Enumerations

Public Class ZAHLPLAN_DTL
    ''' <summary>
    ''' Security level for "ZAHLPLAN": "0" stops before any field is filled, "1" makes the form
    ''' read-only, and any other value allows editing.
    ''' </summary>
    Private gSec As String

    ''' <summary>
    ''' Nothing means a new record is being created.
    ''' </summary>
    Private mRec As GBO.ZAHLPLAN          ' der Master-Record

    Public Sub ZAHLPLAN_DTL_show(ByVal sender As System.Object,
                            ByVal e As System.EventArgs)
        ' Any error jumps to L2 and shows a message, so the form may be left partly filled.
        On Error GoTo L2

        ZAHLPLAN_DTL_colors()

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "ZAHLPLAN")
        ' With "0" the sub exits before Me.Tag is set or any field is loaded.
        Select Case gSec
            Case "0"    ' darf nicht
                Exit Sub
            Case "1"    ' darf nur lesen
                TxtZPKzpname.Enabled = False : TxtZPKzpname.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtZPKbezeichnung.Enabled = False : TxtZPKbezeichnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZPKland.Enabled = False : txtZPKland.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtZPKgrundlage.Enabled = False : txtZPKgrundlage.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtZPKvorlagedokument.Enabled = False : TxtZPKvorlagedokument.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtZPKbemerkung.Enabled = False : TxtZPKbemerkung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtZPKsort.Enabled = False : TxtZPKsort.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtZPKloek.Enabled = False : TxtZPKloek.Appearance = VELLENIA.syKonstanten.gAppDisabled

                cmdOK.Visible = False
            Case Else
        End Select

        ' The cast assumes e is a ZAHLPLAN_Args. Any other args type raises an error that L2
        ' reports.
        mRec = CType(e, ZAHLPLAN_Args).ZAHLPLAN_Get
        If mRec Is Nothing Then     ' Neuanlage
            Me.Tag = "NEU"

            lblHeader.Text = "Neuer Zahlplan"
            TxtZPKzpname.Text = Nothing
            TxtZPKbezeichnung.Text = Nothing
            txtZPKland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A")
            ' A new plan defaults to the country stored in the program options.
            txtZPKland.Text = GBO.Programmoptionen.PARSY8.x4
            txtZPKgrundlage.SelectedIndex = 0
            TxtZPKvorlagedokument.Text = Nothing
            TxtZPKbemerkung.Text = Nothing
            TxtZPKsort.Value = 0
            TxtZPKloek.Text = Nothing
            TxtZPKaeda.Text = Nothing
            TxtZPKaeuser.Text = VELLENIA.syKonstanten.gWinUser
            TxtZPKerda.Text = Nothing
            TxtZPKeruser.Text = VELLENIA.syKonstanten.gWinUser
        Else
            Me.Tag = "UPD"

            lblHeader.Text = "Zahlplan » " & mRec.ZPKzpname & " «"
            ' The name is the key that cmdOK_Click uses to re-read the record, so it is locked in
            ' update mode.
            TxtZPKzpname.Enabled = False : TxtZPKzpname.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtZPKzpname.Text = mRec.ZPKzpname

            txtZPKland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A")
            txtZPKland.Text = mRec.ZPKland

            TxtZPKbezeichnung.Text = mRec.ZPKbezeichnung

            ' Only "GU" and "KV" are shown as stored. Any other value, for example "XY" or an
            ' empty one, is shown as "KV".
            If mRec.ZPKgrundlage = "GU" Or mRec.ZPKgrundlage = "KV" Then
                txtZPKgrundlage.Text = mRec.ZPKgrundlage
            Else
                txtZPKgrundlage.Text = "KV"
            End If
            TxtZPKvorlagedokument.Text = mRec.ZPKvorlagedokument
            TxtZPKbemerkung.Text = mRec.ZPKbemerkung
            TxtZPKsort.Value = mRec.ZPKsort
            TxtZPKloek.Text = mRec.ZPKloek
            ' A date on or before 1/1/1900 counts as unset, so the text field keeps its current
            ' content.
            If mRec.ZPKaeda > #1/1/1900# Then TxtZPKaeda.Text = CStr(mRec.ZPKaeda)
            TxtZPKaeuser.Text = mRec.ZPKaeuser
            If mRec.ZPKerda > #1/1/1900# Then TxtZPKerda.Text = CStr(mRec.ZPKerda)
            TxtZPKeruser.Text = mRec.ZPKeruser
        End If

        Exit Sub
L2:     ' Fehler aufgetreten
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ZAHLPLAN_DTL_show")
    End Sub

    Private Sub ZAHLPLAN_DTL_colors()
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim mZAHLPLAN As New GBO.ZAHLPLAN
        Dim msg As String
        Try
            ' The name is the only required field. Messages build up in msg, and focus goes to the
            ' first field that failed.
            If Len(TxtZPKzpname.Text) = 0 Then
                If Len(msg) = 0 Then TxtZPKzpname.Focus()
                msg = msg & "- Eingabe erforderlich"
            End If

            If Len(msg) > 0 Then    ' Fehlermeldung ausgeben
                msg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & msg
                MsgBox(msg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Sub
            End If

            ' In update mode the stored record is read again, so any property the form does not
            ' set keeps its stored value.
            If Me.Tag = "UPD" Then _
            mZAHLPLAN = mZAHLPLAN.Read_ZAHLPLAN(TxtZPKzpname.Value)

            mZAHLPLAN.ZPKzpname = TxtZPKzpname.Value
            mZAHLPLAN.ZPKbezeichnung = TxtZPKbezeichnung.Value
            ' Stores the DataValue of the selected list entry, not the displayed text.
            mZAHLPLAN.ZPKland = txtZPKland.SelectedItem.DataValue
            ' If no entry is selected, SelectedItem is Nothing and the access throws, so the value
            ' falls back to "KV".
            Try
                mZAHLPLAN.ZPKgrundlage = txtZPKgrundlage.SelectedItem.DataValue
            Catch
                mZAHLPLAN.ZPKgrundlage = "KV"
            End Try
            mZAHLPLAN.ZPKvorlagedokument = TxtZPKvorlagedokument.Value
            mZAHLPLAN.ZPKbemerkung = TxtZPKbemerkung.Value
            mZAHLPLAN.ZPKsort = CLng(TxtZPKsort.Value)
            mZAHLPLAN.ZPKloek = TxtZPKloek.Value

            If Me.Tag = "NEU" Then
                ' If the insert fails, the dialog stays open and gCmdRC is left unchanged.
                If Not mZAHLPLAN.Insert_ZAHLPLAN(mZAHLPLAN) Then Return
            Else
                ' Sends the change date shown at load time with the update.
                mZAHLPLAN.ZPKaeda = CDate(TxtZPKaeda.Text)

                If Not mZAHLPLAN.Update_ZAHLPLAN(mZAHLPLAN) Then Return
            End If

            ' The caller reads gCmdRC to tell a save ("ok") from a cancel ("exit").
            VELLENIA.syKonstanten.gCmdRC = "ok"
            Me.Parent.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ZAHLPLAN_cmdOK_Click")
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub


    Private Sub TxtZPKsort_GotFocus(sender As Object, e As EventArgs) Handles TxtZPKsort.GotFocus
        ' Selects the whole number, so typing replaces it instead of adding to it.
        TxtZPKsort.SelectAll()
    End Sub
End Class
